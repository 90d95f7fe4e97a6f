' Stand-in for the web chat service at http://w.qq.com/: login by a simulated QR scan (/scan?nick=), contacts from
' contacts.txt, a chat page with the element ids the program scripts; /send records messages, /sent lists them, /kick forces offline.
Imports System.Drawing
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module WebQQ
    Dim Port As Integer = 8765
    Dim State As String = "0" ' 0 logged out, 1 logged in, 2 forced offline
    Dim Nick As String = ""
    Dim Contacts As New List(Of String())
    Dim Sent As New List(Of String)

    Const Script As String = "var st=document.body.getAttribute('st'),to;
setInterval(function(){fetch('/state').then(function(r){return r.text()}).then(function(s){if(s==st)return;if(s.length<2)return location.reload();st=s;
var d=document.createElement('div');d.textContent=s;document.body.appendChild(d)})},1000);
document.onclick=function(e){var li=e.target.closest('li[_type]'),t=document.getElementById('chat_textarea');
if(li){to=li.id;document.getElementById('chat').innerHTML='<div id=""panelBody-0""><b></b><textarea id=""chat_textarea""></textarea><button id=""send_chat_btn"">发送</button></div>';
document.querySelector('#panelBody-0 b').textContent=li.textContent}
if(e.target.id=='send_chat_btn'&&t.value){fetch('/send?id='+to+'&text='+encodeURIComponent(t.value),{method:'POST'});t.value=''}}"

    Sub Main(args As String())
        If args.Length > 0 Then Port = CInt(args(0))
        Console.OutputEncoding = New UTF8Encoding(False)
        For Each line In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "contacts.txt"))
            If line.Contains("|") Then Contacts.Add(line.Trim.Split("|"c))
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, Port)
        listener.Start()
        Console.WriteLine("webqq on http://127.0.0.1:" & Port & "/")
        Do
            Dim c = listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub() Serve(c))
        Loop
    End Sub

    Sub Serve(c As TcpClient)
        Try
            Using c
                Dim s = c.GetStream()
                Dim r As New StreamReader(s, Encoding.ASCII)
                Dim req = r.ReadLine().Split(" "c)
                Do While r.ReadLine() <> ""
                Loop
                Dim u = req(1)
                If u.StartsWith("http") Then u = New Uri(u).PathAndQuery
                Dim p = u.Split("?"c)(0), code = "200 OK", type = "text/plain; charset=utf-8", text = "ok", body As Byte() = Nothing
                If p = "/" Then
                    type = "text/html; charset=utf-8" : text = Page()
                ElseIf p = "/state" Then
                    text = If(State = "2", "您的帐号在另一地点登录，您已被迫下线。", State)
                ElseIf p = "/scan" Then
                    Nick = If(Arg(u, "nick"), "QQ用户") : State = "1"
                ElseIf p = "/kick" Then
                    If State = "1" Then State = "2"
                ElseIf p = "/send" AndAlso State = "1" Then
                    Dim line = "to " & Contacts(CInt(Arg(u, "id").Substring(1)))(1) & ": " & Arg(u, "text")
                    SyncLock Sent
                        Sent.Add(line)
                        Console.WriteLine(line)
                    End SyncLock
                ElseIf p = "/sent" Then
                    SyncLock Sent
                        text = String.Concat(Sent.Select(Function(m) m & vbLf))
                    End SyncLock
                ElseIf p.StartsWith("/avatar/c") Then
                    type = "image/png" : body = Avatar(Contacts(CInt(p.Substring(9).Replace(".png", "")))(1))
                Else
                    code = "404 Not Found" : text = "not found"
                End If
                If body Is Nothing Then body = Encoding.UTF8.GetBytes(text)
                Dim head = Encoding.ASCII.GetBytes("HTTP/1.1 " & code & vbCrLf & "Date: " & DateTime.UtcNow.ToString("r") & vbCrLf &
                    "Content-Type: " & type & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Cache-Control: no-store" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                s.Write(head, 0, head.Length)
                If req(0) <> "HEAD" Then s.Write(body, 0, body.Length)
            End Using
        Catch
        End Try
    End Sub

    Function Arg(u As String, name As String) As String
        For Each kv In u.Substring(u.IndexOf("?"c) + 1).Split("&"c)
            If kv.StartsWith(name & "=") Then Return Uri.UnescapeDataString(kv.Substring(name.Length + 1).Replace("+", " "))
        Next
        Return Nothing
    End Function

    Function Page() As String
        Dim h As New StringBuilder("<!DOCTYPE html><html><head><meta charset=""utf-8""><title>WebQQ</title></head><body st=""" & State & """>")
        If State = "1" Then
            h.Append("<div id=""main_container""><span class=""text_ellipsis user_nick"">" & WebUtility.HtmlEncode(Nick) & "</span>")
            For Each kind In {"friend", "group"}
                h.Append(If(kind = "friend", "<ul id=""friend_groupList"">", "<ul id=""g_list"">"))
                For i = 0 To Contacts.Count - 1
                    Dim f = Contacts(i)
                    If f(0) = kind Then h.Append("<li _type=""" & kind & """ id=""c" & i & """><img src=""http://127.0.0.1:" & Port & "/avatar/c" & i & ".png"">" &
                        WebUtility.HtmlEncode(f(1)) & If(f.Length > 2, "[" & f(2) & "]", "") & "</li>")
                Next
                h.Append("</ul>")
            Next
            h.Append("<div id=""chat""></div></div>")
        Else
            ' The qrcode box holds no image, and only a GET of /scan logs in, unlike the web chat
            ' site, which shows a QR code for the phone app to scan.
            h.Append("<div id=""login""><div id=""qrcode"" style=""width:160px;height:160px;border:1px solid #999""></div>请使用手机QQ扫描二维码登录</div>")
        End If
        Return h.Append("<script>" & Script & "</script></body></html>").ToString()
    End Function

    Function Avatar(name As String) As Byte()
        Using b As New Bitmap(40, 40), g = Graphics.FromImage(b), m As New MemoryStream
            ' Each avatar is a plain square coloured from the hash of the contact's name, not the
            ' contact's own picture as on the web chat site.
            g.Clear(Color.FromArgb(&HFF000000 Or (name.GetHashCode() And &HFFFFFF)))
            b.Save(m, Imaging.ImageFormat.Png)
            Return m.ToArray()
        End Using
    End Function
End Module
