Imports System.IO
Imports System.Threading

''' <summary>
''' Login, sending and the schedule, through frmLogin and frmMessage with the
''' chat stand-in, chromium and the browser engine stand-in running.
''' </summary>
Public Class ChatTests

    Private Function Sent(text As String) As Boolean
        Return WaitFor(Function() Chat("/sent").Contains(text), 10)
    End Function

    Private Function LastHistory() As String
        Return Msg.DataGridView1.Rows(Msg.DataGridView1.Rows.Count - 1).Cells("typ2").Value & ""
    End Function

    <Fact>
    Public Sub LoginSendAndSchedule()
        Run(Sub()
                EnsureLogin()
                Assert.Equal("小美", Msg.lbName.Text)
                Dim names = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "contacts.txt")).Select(Function(l) l.Split("|"c)(1))
                Assert.Equal(names.OrderBy(Function(n) n), Msg.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n))
                ' GetWebImage: every contact gets the avatar the stand-in served.
                For Each item As ListViewItem In Msg.ListView2.Items
                    Assert.True(item.ImageKey <> "" AndAlso Msg.ImageList1.Images.ContainsKey(item.ImageKey), item.Text)
                Next

                ' 立即发送 to two recipients: emoticon names and the unregistered suffix; an unknown one fails.
                Msg.txtFriendName.Text = "张三♀同学群"
                Msg.txtMessage.Text = "你好[微笑]"
                Msg.Button1.PerformClick()
                Assert.True(Sent("to 张三: 你好[Smile]" & vbLf & "--来自邦宁网络定时消息"))
                Assert.True(Sent("to 同学群: 你好[Smile]" & vbLf & "--来自邦宁网络定时消息"))
                Assert.Equal("成功", LastHistory())
                Msg.txtFriendName.Text = "无此人"
                Msg.Button1.PerformClick()
                Assert.Equal("失败", LastHistory())

                ' Time marker and random separator.
                Msg.ChkSetTimeRep.Checked = True
                Msg.ChkSetRamdomRep.Checked = True
                Msg.txtFriendName.Text = "王小明"
                Msg.txtMessage.Text = "甲##NowTime##Random甲##NowTime"
                Msg.Button1.PerformClick()
                Assert.True(Sent("to 王小明: 甲" & Date.Now.ToString("yyyy年MM月dd日")))
                Msg.ChkSetTimeRep.Checked = False
                Msg.ChkSetRamdomRep.Checked = False

                ' A due scheduled row is sent, logged and removed.
                Msg.TabControl2.SelectedTab = Msg.TabPage5
                Msg.txtFriendName.Text = "李四"
                Msg.txtMessage.Text = "定时消息一"
                Msg.DateTimePicker1.Value = Date.Now
                Msg.btnAddGrid.PerformClick()
                Msg.btnRun.PerformClick()
                Assert.True(Sent("to 李四: 定时消息一"))
                Assert.True(WaitFor(Function() Msg.DataGridAll.Rows.Count = 0, 5))
                Assert.Equal("成功", LastHistory())

                ' The contact refresh is refused while running, and works after the stop.
                Msg.刷新好友列表ToolStripMenuItem.PerformClick()
                Assert.Equal("运行状态下不允许刷新好友！请先停止运行", Msg.lbMessage.Text)
                Msg.btnStop.PerformClick()
                Msg.刷新好友列表ToolStripMenuItem.PerformClick()
                Assert.Equal("刷新好友列表完成", Msg.lbMessage.Text)
                Assert.Equal(names.Count, Msg.ListView2.Items.Count)

            End Sub)
    End Sub
End Class

''' <summary>
''' Runs last (collections run by name): its message box stays open, since closing it restarts the process.
''' </summary>
Public Class WhileRunningKickTests

    <Fact>
    Public Sub KickedWhileRunningStopsTheRun()
        Run(Sub()
                EnsureLogin()
                Msg.TabControl1.SelectedTab = Msg.TabPage1
                Msg.TabControl2.SelectedTab = Msg.TabPage4
                Msg.txtFriendName.Text = "张三"
                Msg.txtMessage.Text = "在吗"
                Msg.Button1.PerformClick()
                Msg.TabControl2.SelectedTab = Msg.TabPage5
                Msg.txtMessage.Text = "一小时后"
                Msg.DateTimePicker1.Value = Date.Now.AddHours(1)
                Msg.btnAddGrid.PerformClick()
                Msg.btnRun.PerformClick()
                Chat("/kick")
            End Sub)
        Dim box As Form = Nothing
        For i As Integer = 1 To 100
            Run(Sub() box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible))
            If box IsNot Nothing Then Exit For
            Thread.Sleep(200)
        Next
        Assert.NotNull(box)
        Run(Sub()
                Assert.Equal("检测到您已经掉线,点击确定重新登录", Field(box, "msgbox_text"))
                Assert.Equal("帐号在另一地点登录，您已被迫下线。", Msg.lbMessage.Text)
                Assert.Equal("停止运行", Msg.Label10.Text)
                Assert.False(Msg.TimerRun.Enabled)
            End Sub)
    End Sub
End Class
