Imports App = 邦宁QQ专版定时发送器

''' <summary>
''' The main window's own jobs, run through its buttons, menus and grids as a user runs them.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Sets Selected on every item so only the one at index stays selected and FocusedItem points
    ''' at it as well; Raise then calls the protected OnClick so the ListView's Click handlers run
    ''' without a real mouse event.
    ''' </summary>
    Private Sub ClickContact(index As Integer)
        For Each item As ListViewItem In Msg.ListView2.Items
            item.Selected = (item.Index = index)
        Next
        Msg.ListView2.FocusedItem = Msg.ListView2.Items(index)
        Raise(Msg.ListView2, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Fills name, message and time, then clicks the add button. The add button's refusals (empty
    ''' name, empty message, past time, running schedule) show only in lbMessage, which callers
    ''' assert right after.
    ''' </summary>
    Private Sub AddRow(name As String, message As String, time As Date)
        Msg.txtFriendName.Text = name
        Msg.txtMessage.Text = message
        Msg.DateTimePicker1.Value = time
        Msg.btnAddGrid.PerformClick()
    End Sub

    ''' <summary>
    ''' A content click in column 4 of the given row is how both DataGridAll and DataGridView1
    ''' delete a row here; whether it is refused depends on the running state.
    ''' </summary>
    Private Sub DeleteRow(grid As DataGridView, row As Integer)
        Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(4, row))
    End Sub

    <Fact>
    Public Sub StartShowsTheAgreementFirst()
        ' Both answers are tried in turn with a new MyApplication and empty command-line args.
        ' OnModal is armed before OnStartup, because the Draft dialog is shown modally and blocks
        ' until its handler presses a button.
        Run(Sub()
                ' Declining ends the program; agreeing starts it.
                For Each agree As Boolean In {False, True}
                    Dim seen As Form = Nothing
                    OnModal(Sub(f)
                                seen = f
                                Dim d As App.Draft = CType(f, App.Draft)
                                If agree Then d.btnOk.PerformClick() Else d.btnNotOk.PerformClick()
                            End Sub)
                    Dim args As New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))
                    Raise(New App.My.MyApplication, "OnStartup", args)
                    Assert.IsType(Of App.Draft)(seen)
                    Assert.False(seen.Visible)
                    ' A decline should set args.Cancel to True and an agreement should leave it
                    ' False, so Cancel always equals Not agree; the dialog is hidden either way.
                    Assert.Equal(Not agree, args.Cancel)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub PickRecipients()
        Run(Sub()
                ShowMain()
                Dim first As String = Msg.ListView2.Items(0).Text, second As String = Msg.ListView2.Items(1).Text
                ' Button5 empties the recipient box, and with CheckBox1 off each click replaces
                ' the name: clicking item 0 and then item 1 leaves only the second name.
                Msg.CheckBox1.Checked = False
                Msg.Button5.PerformClick()
                ClickContact(0)
                Assert.Equal(first, Msg.txtFriendName.Text)
                ClickContact(1)
                Assert.Equal(second, Msg.txtFriendName.Text)
                ' With CheckBox1 on, the names are joined by "♀". Traced: the text is second,
                ' clicking item 0 gives second♀first, and clicking with items 0 and 1 both
                ' selected gives first♀second.
                Msg.CheckBox1.Checked = True
                ClickContact(0)
                Assert.Equal(second & "♀" & first, Msg.txtFriendName.Text)
                Msg.ListView2.Items(0).Selected = True
                Msg.ListView2.Items(1).Selected = True
                Raise(Msg.ListView2, "OnClick", EventArgs.Empty)
                Assert.Equal(first & "♀" & second, Msg.txtFriendName.Text)
                Msg.Button5.PerformClick()
                Assert.Equal("", Msg.txtFriendName.Text)
                ' The forms are shared default instances for all tests, so the checkbox is turned
                ' back off for the tests that follow.
                Msg.CheckBox1.Checked = False
            End Sub)
    End Sub

    <Fact>
    Public Sub ScheduleRefusesBadRowsMovesTheTimeAndDeletes()
        Run(Sub()
                ShowMain()
                ' The refusals are checked in the add button's order (no name, no message, a time
                ' not after now); none of the three adds a row.
                AddRow("", "你好", Date.Now.AddHours(1))
                Assert.Equal("未选择好友！", Msg.lbMessage.Text)
                AddRow("张三", "", Date.Now.AddHours(1))
                Assert.Equal("未填写信息！", Msg.lbMessage.Text)
                AddRow("张三", "你好", Date.Now.AddMinutes(-1))
                Assert.Equal("时间应大于当前时间！", Msg.lbMessage.Text)
                Assert.Equal(0, Msg.DataGridAll.Rows.Count)

                ' 加时间 moves the picker on by the seconds given.
                Dim time As New Date(Date.Now.Year + 1, 1, 1, 10, 0, 0)
                ' New Year's Day of next year at 10:00:00 is always in the future and has whole
                ' seconds. Button2 adds txtSecond seconds to it, giving 10:00:05.
                Msg.DateTimePicker1.Value = time
                Msg.txtSecond.Text = "5"
                Msg.Button2.PerformClick()
                Assert.Equal(time.AddSeconds(5), Msg.DateTimePicker1.Value)

                AddRow("张三", "你好", Msg.DateTimePicker1.Value)
                Assert.Equal(1, Msg.DataGridAll.Rows.Count)
                ' A new row starts as "待发送". Its SendDate cell holds the time as text in
                ' "yyyy-MM-dd HH:mm:ss" form, and the message box is emptied after the add.
                Assert.Equal("待发送", Msg.DataGridAll.Rows(0).Cells("typ").Value)
                Assert.Equal(time.AddSeconds(5).ToString("yyyy-MM-dd HH:mm:ss"), Msg.DataGridAll.Rows(0).Cells("SendDate").Value)
                Assert.Equal("", Msg.txtMessage.Text)

                ' While the schedule runs, both adding and deleting are refused and the row stays;
                ' once btnStop is pressed, the same delete works.
                Msg.btnRun.PerformClick()
                AddRow("张三", "你好", Date.Now.AddHours(1))
                Assert.Equal("运行状态下不能添加！请先停止运行", Msg.lbMessage.Text)
                DeleteRow(Msg.DataGridAll, 0)
                Assert.Equal("运行状态下不允许删除,请停止后再试", Msg.lbMessage.Text)
                Assert.Equal(1, Msg.DataGridAll.Rows.Count)
                Msg.btnStop.PerformClick()
                DeleteRow(Msg.DataGridAll, 0)
                Assert.Equal(0, Msg.DataGridAll.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub RunSendsDueRowsRepeatsAndStops()
        Run(Sub()
                ShowMain()
                ' ShowMain has already emptied the schedule, so Run refuses with its "nothing to
                ' send" message.
                Msg.btnRun.PerformClick()
                Assert.Equal("列表中没有需要发送的信息!!", Msg.lbMessage.Text)

                Msg.TabControl1.SelectedTab = Msg.TabPage2
                Msg.TxtSetRepeater.Text = "30"
                Msg.ChkSetRepeater.Checked = True
                Msg.TabControl1.SelectedTab = Msg.TabPage1
                ' One second ahead is enough to pass the future check and soon be due. The unknown
                ' recipient makes the send fail, so the history row added reads "失败".
                Dim due As Date = Date.Now.AddSeconds(1)
                AddRow("无此人", "重复消息", due)
                ' The history count is taken before the run, so the row added by the send is found
                ' at index history.
                Dim history As Integer = Msg.DataGridView1.Rows.Count
                Msg.btnRun.PerformClick()
                Assert.Equal("正在运行", Msg.Label10.Text)
                Assert.True(WaitFor(Function() Msg.DataGridAll.Rows.Count = 0, 10))
                Assert.Equal(history + 1, Msg.DataGridView1.Rows.Count)
                Assert.Equal("无此人", Msg.DataGridView1.Rows(history).Cells(1).Value)
                Assert.Equal("失败", Msg.DataGridView1.Rows(history).Cells("typ2").Value)
                ' Repeat mode queues the job again, its time moved on by the minutes.
                Dim queue = CType(Field(Msg, "ll"), List(Of App.MessageInfo))
                ' With repeat set to 30, the private list ll gets the job back with its time moved
                ' on: a due time of 12:00:01 comes back as 12:30:01. Both sides are formatted to
                ' whole seconds before the compare.
                Assert.Equal(1, queue.Count)
                Assert.Equal(due.AddMinutes(30).ToString("yyyy-MM-dd HH:mm:ss"), queue(0).MDate.ToString("yyyy-MM-dd HH:mm:ss"))

                ' Stop both changes the label and disables TimerRun; repeat is then switched off
                ' so later runs do not queue jobs again.
                Msg.btnStop.PerformClick()
                Assert.Equal("停止运行", Msg.Label10.Text)
                Assert.False(Msg.TimerRun.Enabled)
                Msg.TabControl1.SelectedTab = Msg.TabPage2
                Msg.ChkSetRepeater.Checked = False
            End Sub)
    End Sub

    <Fact>
    Public Sub MessageOptionsRefuseEmptyOrBadValues()
        Run(Sub()
                ShowMain(Msg.TabPage2)
                ' Checking an option with a blank value (whitespace counts as blank) unchecks it
                ' again and says why. The values are then put back for the tests that use them.
                Msg.TxtSetTimeRep.Text = " "
                Msg.ChkSetTimeRep.Checked = True
                Assert.False(Msg.ChkSetTimeRep.Checked)
                Assert.Equal("请输入时间替换字符", Msg.lbMessage.Text)
                Msg.TxtSetTimeRep.Text = "##NowTime"

                Msg.TxtSetRamdomRep.Text = ""
                Msg.ChkSetRamdomRep.Checked = True
                Assert.False(Msg.ChkSetRamdomRep.Checked)
                Assert.Equal("请输入随机消息分割符", Msg.lbMessage.Text)
                Msg.TxtSetRamdomRep.Text = "##Random"

                ' Empty, zero and fractional minutes are each refused: the box unchecks itself and
                ' the minutes field is cleared. A valid "2" keeps it checked and locks the field
                ' until it is unchecked.
                For Each minutes As String In {"", "0", "1.5"}
                    Msg.TxtSetRepeater.Text = minutes
                    Msg.ChkSetRepeater.Checked = True
                    Assert.False(Msg.ChkSetRepeater.Checked, minutes)
                    Assert.Equal("请输入大于0的分钟数", Msg.lbMessage.Text)
                    Assert.Equal("", Msg.TxtSetRepeater.Text)
                Next
                Msg.TxtSetRepeater.Text = "2"
                Msg.ChkSetRepeater.Checked = True
                Assert.True(Msg.ChkSetRepeater.Checked)
                Assert.False(Msg.TxtSetRepeater.Enabled)
                Msg.ChkSetRepeater.Checked = False
                Assert.True(Msg.TxtSetRepeater.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub HistoryDeletesARowAndClears()
        Run(Sub()
                ShowMain(Msg.TabPage3)
                ' Button4 empties the history so row indexes start at 0. AddToAllGrid appends rows
                ' as name, message, status, and deleting row 0 leaves 李四 first.
                Msg.Button4.PerformClick()
                Msg.AddToAllGrid("张三", "一", "成功")
                Msg.AddToAllGrid("李四", "二", "失败")
                DeleteRow(Msg.DataGridView1, 0)
                Assert.Equal(1, Msg.DataGridView1.Rows.Count)
                Assert.Equal("李四", Msg.DataGridView1.Rows(0).Cells(1).Value)

                Msg.TabControl1.SelectedTab = Msg.TabPage1
                AddRow("张三", "你好", Date.Now.AddHours(1))
                ' Running a future row locks the history too: its delete is refused with the
                ' schedule's message.
                Msg.btnRun.PerformClick()
                Msg.TabControl1.SelectedTab = Msg.TabPage3
                DeleteRow(Msg.DataGridView1, 0)
                Assert.Equal("运行状态下不允许删除,请停止后再试", Msg.lbMessage.Text)
                Assert.Equal(1, Msg.DataGridView1.Rows.Count)
                Msg.TabControl1.SelectedTab = Msg.TabPage1
                Msg.btnStop.PerformClick()
                Msg.TabControl1.SelectedTab = Msg.TabPage3

                ' Button6 leaves the single history row in place, and Button4 then empties it. The
                ' scheduled row added above is removed by hand.
                Msg.Button6.PerformClick()
                Assert.Equal(1, Msg.DataGridView1.Rows.Count)
                Msg.Button4.PerformClick()
                Assert.Equal(0, Msg.DataGridView1.Rows.Count)
                Msg.DataGridAll.Rows.Clear()
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutHelpAndGroupOpenAndClose()
        Run(Sub()
                ShowMain()
                Dim seen As New List(Of Form)
                Dim helpText As String = ""
                Dim pictures As Integer = 0
                ' Each menu item opens its window modally, so a fresh OnModal watcher is armed
                ' before every click. The watcher records and closes the window, letting
                ' PerformClick return.
                For Each item As ToolStripMenuItem In {Msg.关于ToolStripMenuItem, Msg.使用方法ToolStripMenuItem, Msg.加入QQToolStripMenuItem}
                    OnModal(Sub(f)
                                seen.Add(f)
                                If TypeOf f Is App.frmHelp Then
                                    Dim h = CType(f, App.frmHelp)
                                    helpText = h.TextBox1.Text
                                    pictures = {h.PictureBox1, h.PictureBox2, h.PictureBox3}.Count(Function(p) p.Image IsNot Nothing)
                                End If
                                f.Close()
                            End Sub)
                    item.PerformClick()
                Next
                Assert.IsType(Of App.Guanyu)(seen(0))
                Assert.IsType(Of App.frmHelp)(seen(1))
                Assert.IsType(Of App.frmQQqun)(seen(2))
                ' The help window must show all three pictures and text containing "使用方法".
                Assert.Equal(3, pictures)
                Assert.Contains("使用方法", helpText)
                Assert.True(seen.All(Function(f) Not f.Visible))
            End Sub)
    End Sub

    <Fact>
    Public Sub TrayHidesRestoresAndOffersItsMenu()
        Run(Sub()
                ShowMain()
                ' Minimising needs a window manager, which Xvfb has none of; closing takes the same way to the tray.
                Msg.Close()
                ' Close only hides the main window and does not dispose it; a left click on the
                ' tray icon shows it again.
                Assert.False(Msg.Visible)
                Assert.False(Msg.IsDisposed)
                Raise(Msg.NotifyIcon1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                Assert.True(Msg.Visible)
                ' An exit call (the restart after going offline) closes the windows: no tray, no end of the process.
                For Each f As Form In {Msg, Login}
                    ' Closing events raised with ApplicationExitCall must not be cancelled on
                    ' either form. Only the handler runs, so the main window stays visible.
                    Dim exiting As New FormClosingEventArgs(CloseReason.ApplicationExitCall, False)
                    Raise(f, "OnFormClosing", exiting)
                    Assert.False(exiting.Cancel)
                Next
                Assert.True(Msg.Visible)

                Dim seen As New List(Of Form)
                For Each item As ToolStripMenuItem In {Msg.注册ToolStripMenuItem, Msg.加入QQToolStripMenuItem1}
                    OnModal(Sub(f)
                                seen.Add(f)
                                f.Close()
                            End Sub)
                    item.PerformClick()
                Next
                Assert.IsType(Of App.Register)(seen(0))
                Assert.IsType(Of App.frmQQqun)(seen(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksAndNoKeepsRunning()
        Run(Sub()
                ShowMain()
                Dim question As String = ""
                OnModal(Sub(f)
                            ' The message box keeps its text in the private field msgbox_text.
                            ' Answering No must leave the main window open.
                            question = Field(f, "msgbox_text")
                            f.DialogResult = DialogResult.No
                        End Sub)
                Msg.退出ToolStripMenuItem.PerformClick()
                Assert.Equal("是否退出？", question)
                Assert.True(Msg.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub EmoticonListOpensAndCloses()
        Run(Sub()
                ShowMain()
                ' The close button hides the emoticon panel and resets btnBQ's caption to the
                ' "open" text.
                Msg.btnBQ.PerformClick()
                Assert.True(Msg.PanelBQ.Visible)
                Msg.Button3.PerformClick()
                Assert.False(Msg.PanelBQ.Visible)
                Assert.Equal("打开表情库", Msg.btnBQ.Text)
            End Sub)
    End Sub
End Class
