Imports System.IO
Imports System.Web
''' <summary>
''' A registration form that checks a captcha and an encrypted registration code, then binds the
''' licence to this machine. Button1_Click runs the cheap checks and hands the decrypted code to
''' Yan, which checks fixed character positions, an expiry date from network time, and the MAC and
''' CPU identifiers. On success it writes an encrypted record to a file. Every failed check
''' regenerates the captcha through Tools.CreateMa, so each retry needs a fresh captcha answer.
''' Button2 opens a prefilled payment page built from the selected item and phone number.
''' </summary>
Class Register
    ''' <summary>
    ''' Holds the captcha text that CreateMa last drew into PictureBox1. The user's entry is
    ''' compared against it.
    ''' </summary>
    Dim ma As String
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Process.Start("http://wpa.qq.com/msgrd?v=3&uin=123456789&site=qq&menu=yes")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The checks run from cheapest to most expensive, so decryption and machine lookups happen
        ' only once both fields are filled and the captcha matches.
        If Me.txtMa.Text = "" Then
            Me.LbMes.Text = "请填写验证码"
            Return
        End If
        If Me.txtCode.Text = "" Then
            Me.LbMes.Text = "请填写注册码"
            Return
        End If
        ' The captcha comparison ignores case. A mismatch redraws the image, so the same wrong
        ' answer cannot be resubmitted.
        If Not ma.ToLower = Me.txtMa.Text.ToLower Then
            Me.LbMes.Text = "无效的验证码"
            ma = New Tools().CreateMa(PictureBox1)
            Return
        End If


        ' Yan reads fixed positions up to index 99 and a tail from index 100. Rejecting decrypted
        ' text shorter than 100 characters keeps those Substring calls within range.
        If New Tools().DesDecrypt(Me.txtCode.Text).Length < 100 Then

            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return
        End If

        ' Yan sets its own messages and writes the registration file. This branch only adds the
        ' registered state to frmMessage.
        If Yan() Then
            '注册成功
            frmMessage.GsIsZc = True
            frmMessage.Label11.Text = "高端奢华的VIP版"
            Me.Button1.Visible = False
            Me.LbMes.Text = "已注册"
        Else
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return
        End If

    End Sub

    Private Sub Register_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Item 0 is preselected so that Button2 always has an item to parse for the amount.
        Me.ComboBox1.SelectedIndex = 0
        Me.txtID.Text = New Tools().GetRobotID
        ma = New Tools().CreateMa(PictureBox1)

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ma = New Tools().CreateMa(PictureBox1)
    End Sub

    ''' <summary>
    ''' Returns True only after every positional check passes, the date has not expired, and the
    ''' machine identifiers match. Success also persists the result. Each failure returns early with
    ''' a message.
    ''' </summary>
    Private Function Yan() As Boolean
        Dim cdk As String = New Tools().DesDecrypt(Me.txtCode.Text)
        ' Positions 54, 61 and 21 must each hold one of three permitted characters.
        If Not (cdk.Substring(54, 1).ToString = "k" OrElse cdk.Substring(54, 1).ToString = "3" OrElse cdk.Substring(54, 1).ToString = "G") Then
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If

        If Not (cdk.Substring(61, 1).ToString = "3" OrElse cdk.Substring(61, 1).ToString = "5" OrElse cdk.Substring(61, 1).ToString = "d") Then
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If

        If Not (cdk.Substring(21, 1).ToString = "3" OrElse cdk.Substring(21, 1).ToString = "2" OrElse cdk.Substring(21, 1).ToString = "1") Then
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If

        ' The first three and last three of positions 0 to 99 must each come from a fixed set of
        ' seven triples.
        If Not (cdk.Substring(0, 3) = "5dy" OrElse cdk.Substring(0, 3) = "4ks" OrElse cdk.Substring(0, 3) = "95E" OrElse cdk.Substring(0, 3) = "hf7" OrElse cdk.Substring(0, 3) = "gsd" OrElse cdk.Substring(0, 3) = "xge" OrElse cdk.Substring(0, 3) = "43y") Then
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If

        If Not (cdk.Substring(97, 3) = "evw" OrElse cdk.Substring(97, 3) = "Dsg" OrElse cdk.Substring(97, 3) = "2gb" OrElse cdk.Substring(97, 3) = "he4" OrElse cdk.Substring(97, 3) = "GS5" OrElse cdk.Substring(97, 3) = "3b6" OrElse cdk.Substring(97, 3) = "qbg") Then
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If

        ' Each single character maps to a digit through getymd. knian is decoded only so that it
        ' can be rejected when invalid.
        Dim knian As Int32 = getymd(cdk.Substring(4, 1))
        Dim nian As Int32 = getymd(cdk.Substring(36, 1))
        Dim yue As Int32 = getymd(cdk.Substring(83, 1))
        Dim yue1 As Int32 = getymd(cdk.Substring(31, 1))
        Dim ri As Int32 = getymd(cdk.Substring(64, 1))
        Dim ri1 As Int32 = getymd(cdk.Substring(22, 1))

        ' 99 is getymd's marker for a character outside every group.
        If knian = 99 OrElse nian = 99 OrElse yue = 99 OrElse yue1 = 99 OrElse ri = 99 OrElse ri1 = 99 Then
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If
        Dim riqi As DateTime, nowri As DateTime
        ' The current time comes from Tools.GetNowTime. If it throws, Yan reports a network error
        ' and returns without redrawing the captcha.
        Try
            nowri = New Tools().GetNowTime
        Catch ex As Exception
            Me.LbMes.Text = "无效的网络连接"
            Return False
        End Try
        ' For example, nian=5, yue=1, yue1=2, ri=3 and ri1=0 give "20" & 15, which is 2015. The
        ' month is 1*10+2 = 12 and the day is 3*10+0 = 30, so the date is 2015-12-30. Any date
        ' earlier than now counts as expired.
        riqi = New DateTime(Convert.ToInt32("20" & (10 + nian)), yue * 10 + yue1, ri * 10 + ri1)
        If riqi < nowri Then
            '过期
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If

        ' The permission digit is only checked for validity; its value of 0 to 9 is not used
        ' further.
        Dim qx As Int32 = getqx(cdk.Substring(71, 1))
        If qx = 99 Then
            '没权限
            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If

        ' Position 30 must fall into one of two character groups. lx is reassigned to a label but
        ' is not read after this.
        Dim lx As String = cdk.Substring(30, 1)
        Select Case lx
            Case "u", "3", "9", "T"
                lx = "yue"
            Case "V", "d", "2", "0"
                lx = "nian"
            Case Else
                Me.LbMes.Text = "无效的注册码"
                ma = New Tools().CreateMa(PictureBox1)
                Return False
        End Select

        Dim tip As String = ""

        Try
            tip = New Tools().FirstMacByWMI(False)
        Catch ex As Exception
            Me.LbMes.Text = "网卡初始化错误,请检查WMI服务是否启动"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End Try
        ' An empty MAC result is treated like a WMI failure, because an empty string would pass
        ' any Contains check.
        If tip = "" Then
            Me.LbMes.Text = "网卡初始化错误,请检查WMI服务是否启动"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If

        ' Everything from index 100 on must contain both this machine's first MAC address and its
        ' CPU identifier. This ties the code to one computer.
        Dim cpumac As String = cdk.Substring(100)
        If Not cpumac.Trim.Contains(tip.Trim) Then
            Me.LbMes.Text = "无效的注册码！"
            Return False
        End If
        If Not cpumac.Trim.Contains(New Tools().GetCpu()) Then
            Me.LbMes.Text = "无效的注册码！"
            Return False
        End If

        ' The stored record is the current time, the "[/./]" separator and the decrypted code,
        ' encrypted again as a whole.
        Dim ni As String = nowri.ToString & "[/./]" & cdk

        ni = New Tools().DesEncrypt(ni)
        Dim fileName = Environment.CurrentDirectory & "\\freg.dll"
        ' Registration is refused unless freg.dll already exists in the working directory.
        If Not File.Exists(fileName) Then

            Me.LbMes.Text = "无效的注册码"
            ma = New Tools().CreateMa(PictureBox1)
            Return False
        End If
        Dim fs As New FileStream(fileName, FileMode.OpenOrCreate)
        Dim sw As New StreamWriter(fs, System.Text.Encoding.Default)
        sw.WriteLine(ni)
        sw.Close()
        fs.Close()
        Me.Button1.Visible = False
        Me.LbMes.Text = "已注册!"
        MessageBox.Show("注册成功")
        Return True
    End Function
    ''' <summary>
    ''' Maps each of 30 characters to a digit 0–9 in groups of three. Any other input gives 99.
    ''' </summary>
    Private Function getymd(co As String) As Int32
        Select Case co
            Case "k", "L", "b"
                Return 1
            Case "6", "5", "J"
                Return 2
            Case "F", "m", "K"
                Return 3
            Case "8", "e", "T"
                Return 4
            Case "j", "2", "Y"
                Return 5
            Case "4", "V", "y"
                Return 6
            Case "g", "q", "W"
                Return 7
            Case "9", "u", "s"
                Return 8
            Case "l", "0", "w"
                Return 9
            Case "3", "7", "S"
                Return 0
            Case Else
                Return 99
        End Select
    End Function
    ''' <summary>
    ''' Uses the same scheme as getymd with a different character table. Unknown characters return
    ''' 99.
    ''' </summary>
    Private Function getqx(co As String) As Int32
        Select Case co
            Case "e", "b", "9"
                Return 1
            Case "2", "J", "L"
                Return 2
            Case "5", "k", "K"
                Return 3
            Case "W", "F", "l"
                Return 4
            Case "s", "0", "3"
                Return 5
            Case "w", "4", "V"
                Return 6
            Case "m", "T", "q"
                Return 7
            Case "g", "Y", "u"
                Return 8
            Case "6", "y", "8"
                Return 9
            Case "7", "S", "j"
                Return 0
            Case Else
                Return 99
        End Select
    End Function
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim title As String = "QQ定时发送" + Application.ProductVersion
        Dim memo As String = "系统生成，请勿修改|type:" & ComboBox1.SelectedItem & "" & "|tel:" & Me.txtTel.Text
        ' Val reads the leading number of the item text, so an item such as "30 yuan" gives 30.
        Dim pay As Decimal = Val(ComboBox1.SelectedItem)
        ' The title and memo are URL-encoded as GBK bytes rather than UTF-8.
        Dim url As String = "https://shenghuo.alipay.com/send/payment/fill.htm?optEmail=payee@shop.example&title=" & HttpUtility.UrlEncode(title, System.Text.Encoding.GetEncoding("GBK")) & "&memo=" & HttpUtility.UrlEncode(memo, System.Text.Encoding.GetEncoding("GBK")) & "&payAmount=" & pay.ToString
        Process.Start(url)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Process.Start("http://wpa.qq.com/msgrd?v=3&uin=123456789&site=qq&menu=yes")
    End Sub
End Class
