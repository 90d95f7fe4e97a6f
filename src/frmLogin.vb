' Drives a web chat page in an embedded browser to find the signed-in user's contacts and send
' messages to them. On load the browser opens the page and a timer polls until the page looks
' signed in. It then hides this form, shows frmMessage and fills its contact list through
' ShuaFriend. ShuaFriend also collects the page's contact and group elements in Fri. SendMessage
' searches Fri by name, clicks the match and types and sends the text through injected script.
' Because of that, SendMessage can only succeed after ShuaFriend has run.
Imports System.Threading
Imports System.Security.Permissions
Imports System.Web
Imports System.Text.RegularExpressions
Imports Sashulin

Friend Class frmLogin

    ''' <summary>
    ''' Contact and group elements gathered by ShuaFriend, in page order. SendMessage reads them
    ''' under FriendLock.
    ''' </summary>
    Dim Fri As New List(Of HtmlElement)
    Dim Nowstate As String = state.Open
    Dim FriendLock As New Object

    ''' <summary>
    ''' Plain string labels for the page state, compared by value through Nowstate and Tools.tz.
    ''' </summary>
    Public Structure state
        Shared Open As String = "打开页面等待加载"
        Shared Login As String = "登录页面加载完成"
    End Structure

    ''' <summary>
    ''' Clears the temp folder and caches browser data under the startup folder. It then starts
    ''' Timer1, which polls for a signed-in page.
    ''' </summary>
    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
        Tools.deleteTemp()
        Tools.tz = state.Open
        Dim _settings As New Sashulin.CSharpBrowserSettings()
        _settings.DefaultUrl = "http://w.qq.com/"
        _settings.CachePath = Application.StartupPath + "\temp\caches"
        Me.ChromeWebBrowser1.Initialize(_settings)
        Timer1.Enabled = True
    End Sub
    Private Sub frmLogin_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this window ends the whole process, not just this form; an exit call (a restart) ends it itself.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Environment.Exit(0)
    End Sub
    ''' <summary>
    ''' Only the first completed document moves Nowstate from Open to Login; later loads leave it
    ''' unchanged.
    ''' </summary>
    Private Sub ChromeWebBrowser1_BrowserDocumentCompleted(sender As Object, e As EventArgs) Handles ChromeWebBrowser1.BrowserDocumentCompleted
        CheckForIllegalCrossThreadCalls = False
        If Nowstate = state.Open Then
            Nowstate = state.Login
        End If
    End Sub

    Friend Function SendMessage(ByVal na As String, ByVal message As String) As Boolean
        SyncLock FriendLock
            ' The text goes inside a single-quoted script string, so backslashes are doubled
            ' before quotes are escaped. For example, it's becomes it\'s. Escaping in the other
            ' order would double the backslash just added.
            message = message.Replace("\", "\\").Replace("'", "\'")
            ' Each line-break form becomes the two-character escape \n, so the script literal
            ' stays on one line.
            message = message.Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n")
            ' Bracketed emoticon codes are mapped to English names.
            message = message.Replace("[微笑]", "[Smile]").Replace("[撇嘴]", "[Grimace]").Replace("[色]", "[Drool]").Replace("[发呆]", "[Scowl]").Replace("[得意]", "[CoolGuy]")
            message = message.Replace("[流泪]", "[Sob]").Replace("[害羞]", "[Shy]").Replace("[闭嘴]", "[Silent]").Replace("[睡]", "[Sleep]").Replace("[大哭]", "[Cry]")
            message = message.Replace("[尴尬]", "[Awkward]").Replace("[发怒]", "[Angry]").Replace("[调皮]", "[Tongue]").Replace("[呲牙]", "[Grin]").Replace("[惊讶]", "[Surprise]")
            message = message.Replace("[难过]", "[Frown]").Replace("[酷]", "[Ruthless]").Replace("[冷汗]", "[Blush]").Replace("[抓狂]", "[Scream]").Replace("[吐]", "[Puke]")
            ' Fri is empty until ShuaFriend has run, so the send fails.
            If Fri.Count = 0 Then Return False
            If frmMessage.ChkSetTimeRep.Checked Then
                ' Each occurrence of the user's placeholder text is replaced with the current
                ' local time.
                message = message.Replace(frmMessage.TxtSetTimeRep.Text, Date.Now.ToString("yyyy年MM月dd日HH时mm分ss秒"))
            End If
            ' Every occurrence of the separator text becomes one marker character, and one segment
            ' is kept at random. With separator | and text a|b|c, Next(0, 3) returns 0, 1 or 2,
            ' giving a, b or c.
            If frmMessage.ChkSetRamdomRep.Checked Then
                message = message.Replace(frmMessage.TxtSetRamdomRep.Text, "ㄨ")
                Dim sa() As String = message.Split("ㄨ"c)
                Dim rd As New Random
                message = sa(rd.Next(0, sa.Count))
            End If

            ' This is a substring match on the element text, so the first element in Fri whose
            ' text contains na is used.
            For iii = 0 To Fri.Count - 1
                Application.DoEvents()
                If (Fri(iii).InnerText & "").Contains(na) Then

                    ChromeWebBrowser1.ExecuteScript("document.getElementById('" & Fri(iii).GetAttribute("id") & "').click()")

                    Dim xinxi As String = ""
                    Dim bnw As String = ""
                    Dim luo As String = ""
                    Dim dingshi As String = ""
                    ' A fixed footer is added after the message unless frmMessage.GsIsZc is set.
                    If Not frmMessage.GsIsZc Then
                        xinxi = "\n--来自"
                        bnw = "邦宁网"
                        luo = "络"
                        dingshi = "定时消息"
                    End If
                    ChromeWebBrowser1.ExecuteScript("document.getElementById('chat_textarea').value = '" & message & xinxi & bnw & luo & dingshi & "';void(0);")
                    ' The pause gives the clicked chat time to open before the send button is
                    ' clicked.
                    Thread.Sleep(500)
                    Application.DoEvents()
                    ChromeWebBrowser1.ExecuteScript("document.getElementById('send_chat_btn').click()")
                    Return True
                End If
            Next
            Return False
        End SyncLock
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Application.DoEvents()
        Try
            If IsLogin() Then
                ' Disabled before the DoEvents and Sleep calls so the tick cannot re-enter. An
                ' exception after this point turns polling on again, so a later tick tries again.
                Timer1.Enabled = False
                Me.Hide()
                Application.DoEvents()
                Thread.Sleep(2000)
                Application.DoEvents()
                Dim li As HtmlElementCollection
                ' The browser's body HTML is copied into a WinForms HtmlElement so it can be
                ' searched with the HtmlElement API.
                Dim doc As HtmlElement = WebBrowser1.Document.CreateElement("body")
                doc.InnerHtml = ChromeWebBrowser1.EvaluateScript("document.getElementsByTagName('body').item(0).innerHTML").ToString()

                li = doc.Document.GetElementsByTagName("span")
                For Each element As HtmlElement In li
                    Application.DoEvents()
                    ' The first span with this class supplies the signed-in user's name for
                    ' frmMessage.
                    If element.GetAttribute("className") = "text_ellipsis user_nick" Then
                        frmMessage.lbName.Text = element.InnerText
                        Exit For
                    End If
                Next

                frmMessage.Show()
                ShuaFriend()
            End If
        Catch ex As Exception
            Timer1.Enabled = True
        End Try
    End Sub
    Friend Function IsLogin() As Boolean
        Try
            ' The page counts as signed in once main_container holds at least 10 characters after
            ' trimming. Any error during the check counts as not signed in.
            If ChromeWebBrowser1.GetElementValueById("main_container").Trim.Length < 10 Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Sub ShuaFriend(Optional ShuaQun As Boolean = True)
        Dim li As HtmlElementCollection
        Dim doc As HtmlElement = WebBrowser1.Document.CreateElement("body")
        doc.InnerHtml = ChromeWebBrowser1.EvaluateScript("document.getElementsByTagName('body').item(0).innerHTML").ToString()

        ' This clears only the list view. Fri keeps its earlier entries, and new ones are added
        ' after them.
        frmMessage.ListView2.Items.Clear()

        Dim friend_groupList As HtmlElement = doc.Document.GetElementById("friend_groupList")
        li = friend_groupList.Document.GetElementsByTagName("li")

        For Each element As HtmlElement In li
            If element.GetAttribute("_type") = "friend" Then
                Fri.Add(element)
                Dim img As Image = GetWebImage(element.GetElementsByTagName("img")(0))
                Dim lvi As New ListViewItem
                ' If adding the image fails, the item is still listed, just without an ImageKey.
                Try
                    frmMessage.ImageList1.Images.Add((element.InnerText & "").Trim, img)
                    lvi.ImageKey = (element.InnerText & "").Trim
                Catch ex As Exception
                End Try
                ' Friend names drop the [Offline] and [Online] tags; group names below keep their
                ' text as it is.
                lvi.Name = (element.InnerText & "").Replace("[Offline]", "").Replace("[Online]", "").Trim
                lvi.Text = (element.InnerText & "").Replace("[Offline]", "").Replace("[Online]", "").Trim
                lvi.Group = frmMessage.ListView2.Groups("ListViewGroupFriend")
                frmMessage.ListView2.Items.Add(lvi)
            End If
            Application.DoEvents()
        Next
        ' Groups are added only when ShuaQun is True, which is the default.
        If ShuaQun Then
            Dim g_list As HtmlElement = doc.Document.GetElementById("g_list")
            Dim lis As HtmlElementCollection = g_list.Document.GetElementsByTagName("li")

            For Each element As HtmlElement In lis
                If element.GetAttribute("_type") = "group" Then
                    Fri.Add(element)
                    Dim img As Image = GetWebImage(element.GetElementsByTagName("img")(0))
                    Dim lvi As New ListViewItem
                    Try
                        frmMessage.ImageList1.Images.Add((element.InnerText & "").Trim, img)
                        lvi.ImageKey = (element.InnerText & "").Trim
                    Catch ex As Exception
                    End Try
                    lvi.Name = (element.InnerText & "").Trim
                    lvi.Text = (element.InnerText & "").Trim
                    lvi.Group = frmMessage.ListView2.Groups("ListViewGroupGroup")
                    frmMessage.ListView2.Items.Add(lvi)
                End If
                Application.DoEvents()
            Next
        End If
    End Sub

    Friend Function Get_diao() As String
        ' A missing panel evaluates to the text nulls, and adding 1 gives nulls1. Only when the
        ' panel exists is the body scanned for the two sign-out messages.
        Dim by As String = ChromeWebBrowser1.EvaluateScript("document.getElementById('panelBody-0')+'s'") & "1"
        If by <> "nulls1" Then
            Dim da As String = ChromeWebBrowser1.EvaluateScript("document.getElementsByTagName('body').item(0).innerHTML").ToString()
            If da.Contains("您的帐号在另一地点登录") Then
                Return "帐号在另一地点登录，您已被迫下线。"
            End If
            If da.Contains("身份验证失效") Then
                Return "网络断开！请重新登录"
            End If
        End If
        ' An empty string means neither sign-out message was found.
        Return ""
    End Function

    ''' <summary>
    ''' Downloads the image from the tag's src. It returns Nothing on any failure, including a
    ''' missing tag or a download error.
    ''' </summary>
    Private Function GetWebImage(ImageTag As HtmlElement) As Image
        Try
            Using wc As New Net.WebClient
                Return Image.FromStream(New IO.MemoryStream(wc.DownloadData(ImageTag.GetAttribute("src"))))
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
