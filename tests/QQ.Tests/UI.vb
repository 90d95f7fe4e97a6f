Imports System.IO
Imports Xunit.Abstractions
Imports System.Net
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports App = 邦宁QQ专版定时发送器

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: TestCollectionOrderer("QQ.Tests.ByName", "QQ.Tests")>

Public Class ByName
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(collections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return collections.OrderBy(Function(c) c.DisplayName)
    End Function
End Class

''' <summary>
''' Runs every test body on one UI thread, as the program's forms (My.Forms default instances) live on
''' one thread, with the chat stand-in serving on a free port.
''' </summary>
Friend Module UI
    Friend ReadOnly Port As Integer = FreePort()
    Private ctl As Control
    Private uiError As Exception

    Friend ReadOnly Property Msg As App.frmMessage
        Get
            Return App.My.MyProject.Forms.frmMessage
        End Get
    End Property

    Friend ReadOnly Property Login As App.frmLogin
        Get
            Return App.My.MyProject.Forms.frmLogin
        End Get
    End Property

    Private loggedIn As Boolean

    ''' <summary>
    ''' Opens the login window and logs in by the stand-in's phone scan, once for all tests.
    ''' </summary>
    Friend Sub EnsureLogin()
        If loggedIn Then Return
        Login.Show()
        Login.Timer1.Enabled = False
        Assert.True(WaitFor(Function() (Login.ChromeWebBrowser1.EvaluateScript("document.readyState == 'complete' && location.host") & "") = "w.qq.com"))
        Assert.False(Login.IsLogin())
        Chat("/scan?nick=" & Uri.EscapeDataString("小美"))
        ' The friend list comes after the logged-in view: the first try fails and a later tick lists the contacts.
        Assert.True(WaitFor(Function() Login.IsLogin()))
        Login.ChromeWebBrowser1.ExecuteScript("document.getElementById('friend_groupList').id = 'later'")
        Login.Timer1.Enabled = True
        Assert.True(WaitFor(Function() Msg.Visible))
        Assert.Equal(0, Msg.ListView2.Items.Count)
        Login.ChromeWebBrowser1.ExecuteScript("document.getElementById('later').id = 'friend_groupList'")
        Assert.True(WaitFor(Function() Msg.Visible AndAlso Msg.ListView2.Items.Count > 0, 40))
        loggedIn = True
    End Sub

    ''' <summary>
    ''' Shows the main window on its first tab pages, with the schedule stopped and empty.
    ''' </summary>
    Friend Sub ShowMain(Optional page As TabPage = Nothing)
        EnsureLogin()
        Msg.Show()
        Msg.TabControl1.SelectedTab = Msg.TabPage1
        Msg.TabControl2.SelectedTab = Msg.TabPage5
        Msg.btnStop.PerformClick()
        Msg.DataGridAll.Rows.Clear()
        Msg.TabControl1.SelectedTab = If(page, Msg.TabPage1)
    End Sub

    Friend Sub Run(body As Action)
        If ctl Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    Try
                                        Dim c As New Control
                                        c.CreateControl()
                                        ' The chat stand-in and chromium end with this thread (pdeathsig).
                                        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
                                        Process.Start("setpriv", "--pdeathsig TERM mono """ & Path.Combine(dir, "webqq.exe") & """ " & Port)
                                        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
                                        Environment.SetEnvironmentVariable("SASHULIN_CHROMIUM_FLAGS", "--host-resolver-rules=MAP w.qq.com 127.0.0.1:" & Port)
                                        ctl = c
                                    Catch ex As Exception
                                        uiError = ex
                                    Finally
                                        ready.Set()
                                    End Try
                                    If ctl Is Nothing Then Return
                                    ' An exception from a timer tick leaves Application.Run: keep the loop, fail the test.
                                    Do
                                        Try
                                            Application.Run()
                                            Exit Do
                                        Catch ex As Exception
                                            uiError = ex
                                        End Try
                                    Loop
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne(TimeSpan.FromMinutes(1))
            If ctl Is Nothing Then Throw New InvalidOperationException("the UI thread could not start", uiError)
            For i As Integer = 1 To 50
                Try
                    Chat("/sent")
                    Exit For
                Catch ex As WebException
                    Thread.Sleep(200)
                End Try
            Next
        End If
        Dim err As Exception = Nothing
        Dim done As IAsyncResult = ctl.BeginInvoke(Sub()
                                                       Try
                                                           body()
                                                       Catch ex As Exception
                                                           err = ex
                                                       End Try
                                                   End Sub)
        If Not done.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(3)) Then err = New TimeoutException("the UI thread did not answer", uiError)
        If err Is Nothing Then err = uiError
        uiError = Nothing
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>
    ''' Pumps the UI thread until the condition holds or the seconds run out.
    ''' </summary>
    Friend Function WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim till As Date = Date.Now.AddSeconds(seconds)
        Do Until cond()
            If Date.Now > till Then Return False
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs act on the next modal window once it shows (a message box, a dialog form, a file dialog).
    ''' </summary>
    Friend Sub OnModal(act As Action(Of Form))
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not before.Contains(x))
                               If f Is Nothing Then Return
                               t.Stop()
                               act(f)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Types a path into the open file dialog and presses its Open/Save button.
    ''' </summary>
    Friend Sub ChooseFile(f As Form, fileName As String)
        Dim dlg As Object = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic).GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        CType(Field(dlg, "fileNameComboBox", GetType(FileDialog)), ComboBox).Text = fileName
        CType(Field(dlg, "openSaveButton", GetType(FileDialog)), Button).PerformClick()
    End Sub

    Friend Function Field(o As Object, name As String, Optional t As Type = Nothing) As Object
        Return If(t, o.GetType()).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>
    ''' Raises a protected On... event method, as a user's click on the control would.
    ''' </summary>
    Friend Sub Raise(o As Object, method As String, e As EventArgs)
        o.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, New Object() {e})
    End Sub

    Private Function FreePort() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    Friend Function Chat(path As String) As String
        Using wc As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Return wc.DownloadString("http://127.0.0.1:" & Port & path)
        End Using
    End Function
End Module
