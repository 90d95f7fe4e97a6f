' Stand-in for Sashulin's embedded Chromium control (Sashulin.ChromeWebBrowser): the page runs in
' Debian's chromium, started headless and driven over the DevTools protocol.
Imports System.IO
Imports System.Net
Imports System.Net.WebSockets
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace Sashulin

    Public Class CSharpBrowserSettings
        Public Property DefaultUrl As String
        Public Property CachePath As String
    End Class

    Public Class ChromeWebBrowser
        Inherits Control

        Public Event BrowserDocumentCompleted(sender As Object, e As EventArgs)

        Private proc As Process
        Private ws As ClientWebSocket
        Private ReadOnly ready As New ManualResetEvent(False)
        Private ReadOnly sendLock As New Object
        Private ReadOnly pending As New Dictionary(Of Integer, TaskCompletionSource(Of JObject))
        Private lastId As Integer

        Public Sub Initialize(settings As CSharpBrowserSettings)
            Dim dir As String = settings.CachePath.Replace("\"c, "/"c)
            Directory.CreateDirectory(dir)
            Dim portFile As String = Path.Combine(dir, "DevToolsActivePort")
            File.Delete(portFile)
            ' Chromium runs headless in a process of its own, so nothing is ever drawn in this
            ' control, unlike Sashulin's control, which shows the page inside it.
            Dim args As New List(Of String) From {"--pdeathsig", "TERM", "chromium", "--headless", "--no-sandbox",
                "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking",
                "--disable-component-update", "--disable-sync", "--disable-features=HttpsUpgrades",
                "--remote-debugging-port=0", "--user-data-dir=" & dir}
            Dim extra As String = Environment.GetEnvironmentVariable("SASHULIN_CHROMIUM_FLAGS")
            If Not String.IsNullOrWhiteSpace(extra) Then
                For Each f As String In (" " & extra.Trim()).Split(New String() {" --"}, StringSplitOptions.RemoveEmptyEntries)
                    args.Add("--" & f.Trim())
                Next
            End If
            args.Add("about:blank")
            Dim psi As New ProcessStartInfo("setpriv", String.Join(" ", args.ConvertAll(Function(a) """" & a.Replace("\", "\\").Replace("""", "\""") & """")))
            psi.UseShellExecute = False
            psi.RedirectStandardOutput = True
            psi.RedirectStandardError = True
            ' Started from this (long-lived) thread: pdeathsig ends chromium when the program dies.
            proc = Process.Start(psi)
            proc.BeginOutputReadLine()
            proc.BeginErrorReadLine()
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() StopChromium()
            Dim t As New Thread(Sub() Connect(portFile, settings.DefaultUrl))
            t.IsBackground = True
            t.Start()
        End Sub

        Private Sub Connect(portFile As String, url As String)
            Try
                Try
                    Dim port As String = Nothing
                    Do Until port IsNot Nothing
                        Thread.Sleep(100)
                        If proc.HasExited Then Return
                        Dim lines As String() = If(File.Exists(portFile), File.ReadAllLines(portFile), New String() {})
                        If lines.Length > 1 Then port = lines(0) ' line 2 written: line 1 is whole
                    Loop
                    Dim page As JToken = Nothing
                    Using wc As New WebClient()
                        wc.Proxy = Nothing
                        Do While page Is Nothing
                            page = JArray.Parse(wc.DownloadString("http://127.0.0.1:" & port & "/json/list")).FirstOrDefault(Function(p) CStr(p("type")) = "page")
                            If page Is Nothing Then Thread.Sleep(100)
                        Loop
                    End Using
                    Dim sock As New ClientWebSocket()
                    sock.Options.Proxy = Nothing
                    sock.ConnectAsync(New Uri(CStr(page("webSocketDebuggerUrl"))), CancellationToken.None).Wait()
                    ws = sock
                    Dim reader As New Thread(AddressOf ReadLoop)
                    reader.IsBackground = True
                    reader.Start()
                Finally
                    ready.Set()
                End Try
                Send("Page.enable", New JObject())
                Send("Page.navigate", New JObject(New JProperty("url", url)))
            Catch ex As Exception
            End Try
        End Sub

        Private Sub ReadLoop()
            Dim buf(65535) As Byte
            Dim ms As New MemoryStream()
            Try
                Do
                    Dim r As WebSocketReceiveResult = ws.ReceiveAsync(New ArraySegment(Of Byte)(buf), CancellationToken.None).Result
                    If r.MessageType = WebSocketMessageType.Close Then Exit Do
                    ms.Write(buf, 0, r.Count)
                    If Not r.EndOfMessage Then Continue Do
                    Dim msg As JObject = JObject.Parse(Encoding.UTF8.GetString(ms.ToArray()))
                    ms.SetLength(0)
                    If msg("id") IsNot Nothing Then
                        Dim tcs As TaskCompletionSource(Of JObject) = Nothing
                        SyncLock pending
                            If pending.TryGetValue(CInt(msg("id")), tcs) Then pending.Remove(CInt(msg("id")))
                        End SyncLock
                        If tcs IsNot Nothing Then tcs.TrySetResult(msg)
                    ElseIf CStr(msg("method")) = "Page.loadEventFired" Then
                        ThreadPool.QueueUserWorkItem(Sub(s) RaiseEvent BrowserDocumentCompleted(Me, EventArgs.Empty))
                    End If
                Loop
            Catch ex As Exception
            End Try
            SyncLock pending
                For Each tcs As TaskCompletionSource(Of JObject) In pending.Values
                    tcs.TrySetException(New IOException("chromium connection closed"))
                Next
                pending.Clear()
            End SyncLock
        End Sub

        Private Function Send(method As String, params As JObject) As JObject
            ready.WaitOne(60000)
            If ws Is Nothing Then Throw New InvalidOperationException("chromium is not running")
            Dim tcs As New TaskCompletionSource(Of JObject)()
            Dim id As Integer = Interlocked.Increment(lastId)
            SyncLock pending
                pending(id) = tcs
            End SyncLock
            Dim data As Byte() = Encoding.UTF8.GetBytes(New JObject(New JProperty("id", id), New JProperty("method", method), New JProperty("params", params)).ToString(Formatting.None))
            SyncLock sendLock
                ws.SendAsync(New ArraySegment(Of Byte)(data), WebSocketMessageType.Text, True, CancellationToken.None).Wait()
            End SyncLock
            If Not tcs.Task.Wait(60000) Then Throw New TimeoutException(method & " got no reply from chromium")
            Return tcs.Task.Result
        End Function

        Public Function EvaluateScript(script As String) As Object
            Dim reply As JObject = Send("Runtime.evaluate", New JObject(New JProperty("expression", script), New JProperty("returnByValue", True)))
            Dim res As JToken = reply.SelectToken("result.result.value")
            If reply("error") IsNot Nothing OrElse reply.SelectToken("result.exceptionDetails") IsNot Nothing OrElse res Is Nothing Then Return Nothing
            If TypeOf res Is JValue Then Return DirectCast(res, JValue).Value
            Return res.ToString(Formatting.None)
        End Function

        Public Sub ExecuteScript(script As String)
            EvaluateScript(script)
        End Sub

        Public Function GetElementValueById(id As String) As String
            Return EvaluateScript("(function(e){return e==null?null:typeof e.value=='string'?e.value:e.innerHTML})(document.getElementById(" & JsonConvert.ToString(id) & "))")
        End Function

        <Runtime.InteropServices.DllImport("libc")>
        Private Shared Function kill(pid As Integer, sig As Integer) As Integer
        End Function

        Private Sub StopChromium()
            If proc IsNot Nothing AndAlso Not proc.HasExited Then kill(proc.Id, 15) ' SIGTERM lets chromium end its children
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            StopChromium()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
