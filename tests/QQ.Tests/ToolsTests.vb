Imports System.IO
Imports App = 邦宁QQ专版定时发送器

''' <summary>
''' What runs through cwber.Tools: Register's checks, the registration file and the list's .xls files.
''' </summary>
Public Class ToolsTests

    <Fact>
    Public Sub RegisterRefusesBadCaptchaAndCodes()
        Run(Sub()
                ' The default Register instance fills txtID on show and keeps a 4-character
                ' captcha in the private field ma. The first picture is kept so that a redraw can
                ' be detected.
                Dim r As App.Register = App.My.MyProject.Forms.Register
                r.Show()
                r.TabControl2.SelectedTab = r.TabPage3
                Assert.NotEqual("", r.txtID.Text)
                Dim ma As String = Field(r, "ma")
                Assert.Equal(4, ma.Length)
                Dim picture As Image = r.PictureBox1.Image

                ' The checks run in order (empty captcha, empty code, wrong captcha), and a wrong
                ' captcha draws a new picture.
                r.txtMa.Text = ""
                r.txtCode.Text = "abc"
                r.Button1.PerformClick()
                Assert.Equal("请填写验证码", r.LbMes.Text)
                r.txtMa.Text = ma
                r.txtCode.Text = ""
                r.Button1.PerformClick()
                Assert.Equal("请填写注册码", r.LbMes.Text)

                r.txtMa.Text = "@@@@"
                r.txtCode.Text = "abc"
                r.Button1.PerformClick()
                Assert.Equal("无效的验证码", r.LbMes.Text)
                Assert.NotSame(picture, r.PictureBox1.Image)

                ' The captcha is compared ignoring case; garbage and a cipher of no registration are refused.
                For Each code As String In {"abc", New cwber.Tools().DesEncrypt(New String("x"c, 120))}
                    ' The wrong captcha may have replaced ma, so it is read again on each pass and
                    ' lowercased to show that case is ignored. Button1 stays visible because no
                    ' code was accepted.
                    r.txtMa.Text = CStr(Field(r, "ma")).ToLower
                    r.txtCode.Text = code
                    r.Button1.PerformClick()
                    Assert.Equal("无效的注册码", r.LbMes.Text)
                Next
                Assert.True(r.Button1.Visible)
                r.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub GarbageRegistrationFileKeepsTheFreeVersion()
        ' The form reads freg.dll from the current directory when it is shown. Garbage there must
        ' leave GsIsZc False and keep the VIP caption off Label11.
        Dim reg As String = Path.Combine(Environment.CurrentDirectory, "freg.dll")
        File.WriteAllText(reg, "garbage")
        Try
            Run(Sub()
                    Dim f As New App.frmMessage
                    f.Show()
                    Assert.False(f.GsIsZc)
                    Assert.NotEqual("高端奢华的VIP版", f.Label11.Text)
                    f.Dispose()
                End Sub)
        Finally
            ' The file is emptied again even when an assertion fails, so later forms do not read
            ' the garbage.
            File.WriteAllText(reg, "")
        End Try
    End Sub

    Private Function Rows() As List(Of String)
        ' Each grid row is turned into its text cells' values joined by "|", with Nothing becoming
        ' an empty string, so rows can be compared as plain strings.
        Return Msg.DataGridAll.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.OfType(Of DataGridViewTextBoxCell).Select(Function(c) c.Value & ""))).ToList
    End Function

    <Fact>
    Public Sub ExportThenImportGivesTheSameRows()
        Dim xls As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
        Run(Sub()
                ShowMain()
                ' Exporting an empty grid is refused with a message before any file dialog opens.
                Msg.导出消息列表为ExcelToolStripMenuItem.PerformClick()
                Assert.Equal("当前列表无数据!!", Msg.lbMessage.Text)

                For Each name As String In {"张三", "李四♀同学群"}
                    Msg.txtFriendName.Text = name
                    Msg.txtMessage.Text = "明天见，" & name
                    Msg.DateTimePicker1.Value = Date.Now.AddDays(1)
                    Msg.btnAddGrid.PerformClick()
                Next
                Dim before As List(Of String) = Rows()
                ' The file dialog is modal, so the watcher is armed first; ChooseFile types the
                ' temporary path and presses Save or Open.
                OnModal(Sub(f) ChooseFile(f, xls))
                Msg.导出消息列表为ExcelToolStripMenuItem.PerformClick()
                Assert.True(File.Exists(xls))

                ' After the grid is emptied, importing the exported file must give back identical
                ' rows, including the "♀" multi-recipient name.
                Msg.DataGridAll.Rows.Clear()
                OnModal(Sub(f) ChooseFile(f, xls))
                Msg.导入消息列表ToolStripMenuItem.PerformClick()
                Assert.Equal(before, Rows())

                Msg.btnRun.PerformClick()
                Msg.导入消息列表ToolStripMenuItem.PerformClick()
                Assert.Equal("运行状态下不能添加！请先停止运行", Msg.lbMessage.Text)
                Msg.btnStop.PerformClick()

                ' Cancelling the file dialog imports nothing and reports that no file was chosen.
                OnModal(Sub(f) f.DialogResult = DialogResult.Cancel)
                Msg.导入消息列表ToolStripMenuItem.PerformClick()
                Assert.Equal("用户未选择文件!!", Msg.lbMessage.Text)
                Msg.DataGridAll.Rows.Clear()
            End Sub)
        File.Delete(xls)
    End Sub

    <Fact>
    Public Sub ImportSkipsAndNamesABadRow()
        Dim xls As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
        ' The sheet is written through Excel's COM automation. Its header is row 1, so the data
        ' row with the unparseable time "明天" is sheet row 3.
        Dim xl As Object = CreateObject("Excel.Application")
        Dim wb As Object = xl.Workbooks.Add()
        Dim ws As Object = wb.Worksheets(1)
        Dim sheet = {
            {"编号", "发送到", "发送时间", "消息内容", "状态"},
            {"1", "张三", "2030-01-01 10:00:00", "好", "待发送"},
            {"2", "李四", "明天", "坏", "待发送"}}
        For r As Integer = 0 To 2
            For c As Integer = 0 To 4
                ws.Cells(r + 1, c + 1).Value = sheet(r, c)
            Next
        Next
        wb.SaveAs(xls)
        Run(Sub()
                ShowMain()
                Dim report As String = ""
                ' The report box appears only after the file is chosen, so the file dialog's
                ' handler arms a second watcher for it.
                OnModal(Sub(f)
                            ChooseFile(f, xls)
                            OnModal(Sub(box)
                                        report = Field(box, "msgbox_text")
                                        box.DialogResult = DialogResult.OK
                                    End Sub)
                        End Sub)
                Msg.导入消息列表ToolStripMenuItem.PerformClick()
                Assert.Equal("已跳过了错误行： 3！", report)
                ' Only the good row is imported, and the report names sheet row 3.
                Assert.Equal({"1|张三|2030-01-01 10:00:00|好|待发送"}, Rows())
                Msg.DataGridAll.Rows.Clear()
            End Sub)
        File.Delete(xls)
    End Sub
End Class
