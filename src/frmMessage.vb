' Runs a scheduled sender that delivers text messages to one or more friends through
' frmLogin.SendMessage, either at once or at a chosen time. Pending jobs are added as rows of
' DataGridAll and copied into the list ll by UpdateGrid when running starts. TimerRun then sends
' one due job per tick, removes its grid row, and may requeue it for a later repeat. Every send
' attempt, immediate or scheduled, is logged to DataGridView1 through AddToAllGrid. Several
' recipients are held in one string joined by "♀", which ListView2_Click builds and both send
' paths split.
Imports cwber

Friend Class frmMessage

    ''' <summary>
    ''' This is the in-memory send queue, filled from the grid by UpdateGrid. Grid changes made while
    ''' the timer runs are not picked up, which is why adding, importing and deleting are refused
    ''' while it runs.
    ''' </summary>
    Dim ll As New List(Of MessageInfo) '把需要发送的信息保存在LIST里面！

    ''' <summary>
    ''' Exposes the IsZc flag to other forms; frmMessage_Load sets it to True when Tools.Yan is
    ''' true.
    ''' </summary>
    Friend Property GsIsZc As Boolean
        Get
            Return IsZc
        End Get
        Set(ByVal value As Boolean)
            IsZc = value
        End Set
    End Property

    Dim IsZc As Boolean
    Private Sub frmMessage_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ToolStripLabel8.Text = " V" & Application.ProductVersion

        ' The default send time is ten minutes ahead, so a job added without touching the picker
        ' passes the time check in btnAddGrid_Click.
        DateTimePicker1.Value = Date.Now.AddMinutes(10)
        ToolStripMenuItemms.SelectedIndex = 0

        Dim ss As New Tools
        If ss.Yan = True Then
            IsZc = True

            Me.Label11.Text = "高端奢华的VIP版"
            Register.Button1.Visible = False
            Register.LbMes.Text = "已注册"
            lbMessage.Text = "尊贵的会员,欢迎回来!"
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Trim with a "= Nothing" comparison also treats an all-blank name as empty, because VB
        ' compares Nothing as an empty string.
        If txtFriendName.Text.Trim = Nothing Then
            lbMessage.Text = "还没有选择好友，请单击【好友列表】添加"
            Exit Sub
        End If

        If txtMessage.Text & "" = "" Then
            lbMessage.Text = "您还未填写需要发送的内容"
            Exit Sub
        End If

        ' Splitting on "♀" turns "a♀b" into "a" and "b", each sent and logged separately; a single
        ' name gives a one-element array.
        Dim ss() As String = txtFriendName.Text.Split("♀")
        For Each sr As String In ss
            If frmLogin.SendMessage(sr, txtMessage.Text) Then
                lbMessage.Text = "发送到[" & sr & "]成功"
                AddToAllGrid(sr, txtMessage.Text, "成功")
            Else
                lbMessage.Text = "发送到[" & sr & "]失败"
                AddToAllGrid(sr, txtMessage.Text, "失败")
            End If
            ' Lets the form repaint the per-recipient status and stay responsive between sends.
            Application.DoEvents()
        Next
        lbMessage.Text = "已全部发送!"
    End Sub

    Private Sub btnBQ_Click(sender As System.Object, e As System.EventArgs)
        If btnBQ.Text = "打开表情库" Then
            PanelBQ.Visible = True
            btnBQ.Text = "关闭表情库"
        Else
            PanelBQ.Visible = False
            btnBQ.Text = "打开表情库"
        End If
    End Sub

    Private Sub btnAddGrid_Click(sender As System.Object, e As System.EventArgs) Handles btnAddGrid.Click
        lbMessage.Text = ""
        If Me.txtFriendName.Text = "" Then
            lbMessage.Text = "未选择好友！"
            Exit Sub
        End If

        If Me.txtMessage.Text = "" Then
            lbMessage.Text = "未填写信息！"
            Exit Sub
        End If

        ' Allows up to five seconds in the past: a picker value of 10:00:00 checked at 10:00:04
        ' gives 10:00:05, which is not earlier than now, so the row is accepted.
        If DateTimePicker1.Value.AddSeconds(5) < Date.Now Then
            lbMessage.Text = "时间应大于当前时间！"
            Exit Sub
        End If

        ' The queue ll is only rebuilt in btnRun_Click, so the add is refused while the timer
        ' runs.
        If TimerRun.Enabled Then
            lbMessage.Text = "运行状态下不能添加！请先停止运行"
            Exit Sub
        End If
        lbMessage.Text = "正在添加！请勿操作!"
        Dim Addfs As Integer
        Addfs = DataGridAll.Rows.Add
        ' The millisecond timestamp in column 0 identifies the row; TimerRun_Tick finds the row to
        ' delete by matching the Num value against MRowindex.
        DataGridAll.Rows(Addfs).Cells(0).Value = Date.Now.ToString("yyyyMMddHHmmssfff")
        DataGridAll.Rows(Addfs).Cells(1).Value = txtFriendName.Text
        DataGridAll.Rows(Addfs).Cells(2).Value = DateTimePicker1.Value.ToString("yyyy-MM-dd HH:mm:ss")
        DataGridAll.Rows(Addfs).Cells(3).Value = txtMessage.Text
        ' This status text must match the filter in UpdateGrid, or the row is never queued.
        DataGridAll.Rows(Addfs).Cells("typ").Value = "待发送"

        lbMessage.Text = "点击[开始运行]按钮后生效"

        txtMessage.Text = ""

    End Sub

    ''' <summary>
    ''' 把符合条件的行添加到内部列表，准备发送
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub UpdateGrid()
        ' Clearing first means repeated calls rebuild the queue instead of adding duplicates.
        ll.Clear()
        Dim i As Integer
        For i = 0 To DataGridAll.Rows.Count - 1
            ' Every row needs a typ value, since ToString is called on it directly; only rows
            ' whose status matches exactly are queued.
            If DataGridAll.Rows(i).Cells("typ").Value.ToString = "待发送" Then
                Dim m As MessageInfo = New MessageInfo
                m.MRowindex = DataGridAll.Rows(i).Cells("Num").Value & ""
                m.MName = DataGridAll.Rows(i).Cells("Friends").Value & ""
                m.MDate = DataGridAll.Rows(i).Cells("SendDate").Value & ""
                m.MMessage = DataGridAll.Rows(i).Cells("SendMessage").Value & ""

                ll.Add(m)
            End If
        Next
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try
            ' Val reads the leading number and gives 0 for text with none, so "30s" adds 30
            ' seconds and "abc" adds nothing; the Try absorbs a result outside the picker's
            ' allowed range.
            DateTimePicker1.Value = DateTimePicker1.Value.AddSeconds(Val(txtSecond.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmMessage_SizeChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.SizeChanged
        ' Minimizing sends the window to the tray; NotifyIcon1_MouseClick brings it back.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
            NotifyIcon1.ShowBalloonTip(2000) 'Show a balloon tip to explain that the app is still running.
        End If
    End Sub


    Private Sub TimerRun_Tick(sender As System.Object, e As System.EventArgs) Handles TimerRun.Tick
        ' A non-empty result from Get_diao is treated as being offline: running stops, the text is
        ' shown, and the application restarts so the user can sign in again.
        Dim offline As String = frmLogin.Get_diao
        If offline <> "" Then
            btnStop.PerformClick()
            lbMessage.Text = offline
            MessageBox.Show("检测到您已经掉线,点击确定重新登录", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Restart()
            Exit Sub
        End If
        ' The timer is disabled before sending so that DoEvents and the slow sends cannot start a
        ' second tick over the same list.
        TimerRun.Enabled = False
        Application.DoEvents()
        Dim zt As String = ""
        Try
            ' With an empty queue the sub returns before the last line, so the timer stays off and
            ' running ends once every job has been sent.
            If ll.Count < 1 Then Exit Sub
            Dim i As Integer
            For i = 0 To ll.Count - 1

                ' A job counts as due nine seconds early: one set for 10:00:05 is sent on the
                ' first tick at or after 09:59:56.
                If ll(i).MDate < Date.Now.AddSeconds(9) Then
                    '符合条件才开始发送！
                    Dim ss() As String = ll(i).MName.Split("♀")
                    For Each sr As String In ss
                        If frmLogin.SendMessage(sr, ll(i).MMessage) Then
                            zt = "成功"
                        Else
                            zt = "失败"
                        End If
                        AddToAllGrid(sr, ll(i).MMessage, zt) '记录发送记录
                    Next

                    '删除掉已经完成的行
                    For Each r As DataGridViewRow In DataGridAll.Rows
                        If (r.Cells("Num").Value & "") = ll(i).MRowindex Then
                            DataGridAll.Rows.Remove(r)
                            Exit For
                        End If
                    Next

                    '重复发送到指定任务
                    If ChkSetRepeater.Checked Then
                        Dim lr As MessageInfo = ll(i)
                        lr.MDate = lr.MDate.AddMinutes(Val(TxtSetRepeater.Text))
                        ll.Add(lr)
                    End If
                    '删除内部任务
                    ll.RemoveAt(i)
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
        TimerRun.Enabled = True
    End Sub

    Private Sub btnRun_Click(sender As System.Object, e As System.EventArgs) Handles btnRun.Click
        ' Only checks that the grid has rows; if none is pending, ll stays empty and the first
        ' tick ends running.
        If DataGridAll.Rows.Count < 1 Then
            lbMessage.Text = "列表中没有需要发送的信息!!"
            Exit Sub
        End If

        Me.Label10.Text = "正在运行"
        ' Snapshot the pending rows into ll before the timer starts reading it.
        UpdateGrid()
        TimerRun.Enabled = True
        lbMessage.Text = "已开始运行!!"
    End Sub

    Private Sub btnStop_Click(sender As System.Object, e As System.EventArgs) Handles btnStop.Click
        Me.Label10.Text = "停止运行"
        TimerRun.Enabled = False

        ' The timer is disposed as well as disabled here; TimerRun_Tick also uses this through
        ' PerformClick when the connection drops.
        TimerRun.Dispose()
        lbMessage.Text = "已停止运行!!"

    End Sub

    Private Sub 立即注册ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 立即注册ToolStripMenuItem.Click, 注册ToolStripMenuItem.Click
        Register.ShowDialog()
    End Sub

    Private Sub 关于ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        Guanyu.ShowDialog()
    End Sub

    Private Sub frmMessage_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only the user's close goes to the tray; an exit, a restart or a shutdown closes the window.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        Me.Hide()
        NotifyIcon1.ShowBalloonTip(2000) 'Show a balloon tip to explain that the app is still running.
        ' Cancelling the close keeps the form and the timer alive while hidden in the tray.
        e.Cancel = True
    End Sub

    Public Shared Function TestExcel() As Boolean
        Dim xl As Object
        Try

            ' Late-bound COM creation of Excel; any failure, such as Excel not being registered,
            ' ends in the Catch and returns False.
            xl = CreateObject("Excel.Application") '创建新的对象
            xl.Quit()

            xl = Nothing 'xl赋值为空

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        PanelBQ.Visible = False
        btnBQ.Text = "打开表情库"
    End Sub

    Private Sub 导出消息列表为ExcelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 导出消息列表为ExcelToolStripMenuItem.Click
        If DataGridAll.Rows.Count < 1 Then
            lbMessage.Text = "当前列表无数据!!"
            Exit Sub
        End If
        If TestExcel() = False Then
            lbMessage.Text = "电脑未安装 Office Excel!!"
            Exit Sub
        End If
        Dim ts As New Tools
        ' On False the tool reports the rows it skipped through ts.Errors.
        If ts.DataGridViewToExcel("", Me.DataGridAll) = False Then
            MessageBox.Show("已跳过了错误行：" & ts.Errors & "！")
            Exit Sub
        End If
    End Sub

    Private Sub 导入消息列表ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 导入消息列表ToolStripMenuItem.Click
        If TimerRun.Enabled Then
            lbMessage.Text = "运行状态下不能添加！请先停止运行"
            Exit Sub
        End If

        Dim ShowF As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        ShowF.Filter = "xls文件|*.xls"
        ' The dialog result is not checked; a cancel leaves FileName empty, which the next test
        ' catches because an empty string equals Nothing in VB.
        ShowF.ShowDialog()
        If ShowF.FileName = Nothing Then
            lbMessage.Text = "用户未选择文件!!"
            Exit Sub
        End If

        If TestExcel() = False Then
            lbMessage.Text = "电脑未安装 Office Excel!!"
            Exit Sub
        End If


        Dim ts As New Tools
        If ts.ExcelToDataGridView(ShowF.FileName, Me.DataGridAll) = False Then
            MessageBox.Show("已跳过了错误行：" & ts.Errors & "！")
            Exit Sub
        End If
    End Sub

    Private Sub 退出ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 退出ToolStripMenuItem.Click, 退出ToolStripMenuItem1.Click
        If DialogResult.Yes = MessageBox.Show("是否退出？", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
            ' Ends the process directly, so FormClosing does not send the window to the tray.
            Environment.Exit(0)
        End If

    End Sub

    Private Sub 使用方法ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 使用方法ToolStripMenuItem.Click
        frmHelp.ShowDialog()
    End Sub

    Private Sub ChkSetTimeRep_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkSetTimeRep.CheckedChanged
        If ChkSetTimeRep.Checked Then
            TxtSetTimeRep.Enabled = False
            If TxtSetTimeRep.Text.Trim() = "" Then
                ' Unchecking here raises CheckedChanged again, and that call takes the Else branch
                ' and re-enables the text box.
                ChkSetTimeRep.Checked = False
                lbMessage.Text = "请输入时间替换字符"
            End If
        Else
            TxtSetTimeRep.Enabled = True
        End If
    End Sub

    Private Sub ChkSetRamdomRep_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkSetRamdomRep.CheckedChanged
        If ChkSetRamdomRep.Checked Then
            TxtSetRamdomRep.Enabled = False
            If TxtSetRamdomRep.Text.Trim() = "" Then
                ChkSetRamdomRep.Checked = False
                lbMessage.Text = "请输入随机消息分割符"
            End If
        Else
            TxtSetRamdomRep.Enabled = True
        End If
    End Sub

    Private Sub ChkSetRepeater_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkSetRepeater.CheckedChanged
        If ChkSetRepeater.Checked Then
            TxtSetRepeater.Enabled = False
            PicRereat.Visible = True
            Dim IsFs As Integer = 0
            Try
                ' A value that is not a whole number, such as "1.5", makes Convert throw, leaving
                ' IsFs at 0, so the check below rejects it even though Val gives 1.5.
                IsFs = Convert.ToInt32(TxtSetRepeater.Text)
            Catch ex As Exception

            End Try

            ' Rejects blank, zero, negative and non-integer minute counts; clearing the box makes
            ' the user enter it again, and unchecking runs this handler once more to re-enable the
            ' box.
            If TxtSetRepeater.Text.Trim = Nothing OrElse Val(TxtSetRepeater.Text) <= 0 OrElse IsFs = 0 Then
                ChkSetRepeater.Checked = False
                lbMessage.Text = "请输入大于0的分钟数"
                TxtSetRepeater.Text = ""

            End If
        Else
            TxtSetRepeater.Enabled = True
            PicRereat.Visible = False
        End If

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        txtFriendName.Text = ""
    End Sub

    Private Sub ListView2_Click(sender As System.Object, e As System.EventArgs) Handles ListView2.Click
        Try
            Dim s As String = ""
            '判断是否多选？
            If ListView2.SelectedItems.Count > 1 Then
                For i = 0 To ListView2.SelectedItems.Count - 1
                    s = s & "♀" & ListView2.SelectedItems(i).Text
                Next
                txtFriendName.Text = s.Substring(1)
                Exit Sub
            End If
            ' For a single click, CheckBox1 chooses between appending the focused friend with the
            ' separator or replacing the current name.
            If txtFriendName.Text & "" = "" Then
                txtFriendName.Text = ListView2.FocusedItem.Text
            Else
                If CheckBox1.Checked Then
                    txtFriendName.Text &= "♀" & ListView2.FocusedItem.Text & ""
                Else
                    txtFriendName.Text = ListView2.FocusedItem.Text & ""
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NotifyIcon1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Visible = True
            Me.WindowState = FormWindowState.Normal
            ' Switching TopMost on and off brings the restored window to the front without leaving
            ' it always on top.
            Me.TopMost = True
            Application.DoEvents()
            Me.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' Writes one log row to DataGridView1 for each send attempt; zt holds the result text shown in
    ''' the typ2 column.
    ''' </summary>
    Public Sub AddToAllGrid(ByVal man As String, ByVal message As String, ByVal zt As String)
        Dim Addfs As Integer
        Addfs = DataGridView1.Rows.Add
        DataGridView1.Rows(Addfs).Cells(0).Value = Date.Now.ToString("yyyyMMddHHmmssfff")
        DataGridView1.Rows(Addfs).Cells(1).Value = man
        ' The logged send time is set two seconds before now.
        DataGridView1.Rows(Addfs).Cells(2).Value = Date.Now.AddSeconds(-2).ToString("yyyy-MM-dd HH:mm:ss")
        DataGridView1.Rows(Addfs).Cells(3).Value = message
        DataGridView1.Rows(Addfs).Cells("typ2").Value = zt
    End Sub

    Private Sub 加入QQToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 加入QQToolStripMenuItem.Click, 加入QQToolStripMenuItem1.Click
        frmQQqun.ShowDialog()
    End Sub

    Private Sub btnBQ_Click_1(sender As System.Object, e As System.EventArgs) Handles btnBQ.Click
        ' Button3_Click hides this panel again and resets btnBQ's caption.
        PanelBQ.Visible = True
    End Sub

    Private Sub 刷新好友列表ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 刷新好友列表ToolStripMenuItem.Click

        ' Refreshing friends is refused while the timer runs, in the same way as adding and
        ' importing.
        If TimerRun.Enabled Then
            lbMessage.Text = "运行状态下不允许刷新好友！请先停止运行"
            Exit Sub
        End If
        lbMessage.Text = "正在获取好友列表，请勿操作...."
        frmLogin.ShuaFriend(True)
        lbMessage.Text = "刷新好友列表完成"

    End Sub

    Private Sub DataGridAll_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridAll.CellContentClick
        '取得当前点击的单元格
        If e.RowIndex >= 0 Then
            Dim x As DataGridViewColumn = DataGridAll.Columns(e.ColumnIndex)
            '判断点击的是否是删除按钮
            If x.CellType.ToString = "System.Windows.Forms.DataGridViewButtonCell" Then
                If TimerRun.Enabled Then
                    lbMessage.Text = "运行状态下不允许删除,请停止后再试"
                    Exit Sub
                End If
                Try
                    DataGridAll.Rows.RemoveAt(e.RowIndex)
                Catch ex As Exception

                End Try

            End If

        End If
    End Sub

    Private Sub DataGridView1_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        '取得当前点击的单元格
        If e.RowIndex >= 0 Then
            Dim x As DataGridViewColumn = DataGridView1.Columns(e.ColumnIndex)
            '判断点击的是否是删除按钮
            If x.CellType.ToString = "System.Windows.Forms.DataGridViewButtonCell" Then
                ' Deleting log rows is blocked while running, the same way as for pending jobs in
                ' DataGridAll.
                If TimerRun.Enabled Then
                    lbMessage.Text = "运行状态下不允许删除,请停止后再试"
                    Exit Sub
                End If
                Try
                    DataGridView1.Rows.RemoveAt(e.RowIndex)
                Catch ex As Exception

                End Try

            End If

        End If
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Empties the send log only; pending jobs in DataGridAll and the queue ll are unchanged.
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

    End Sub
End Class
