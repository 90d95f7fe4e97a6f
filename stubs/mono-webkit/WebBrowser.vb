' Stand-in for the browser engine behind System.Windows.Forms.WebBrowser under Mono (MONO_BROWSER_ENGINE=webkit):
' it only holds documents, parsed with HtmlAgilityPack; no network, no rendering.
Imports HtmlAgilityPack
Imports Mono.WebBrowser.DOM
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports System.Text.RegularExpressions

Namespace Mono.WebKit

    ' Mono creates this class and casts it to Mono.WebBrowser.IWebBrowser. VB can't implement that interface
    ' (an event's delegate returns a value), so the object Mono gets is the Engine proxy below.
    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    Public Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return New Engine(serverType).GetTransparentProxy()
        End Function
    End Class

    ' Answers the calls made on an interface by the member's name.
    Friend MustInherit Class Proxy
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Sub New(t As Type)
            MyBase.New(t)
        End Sub

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return True
        End Function

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(msg, GetTransparentProxy())
            End If
            Dim m As IMethodCallMessage = msg
            Try
                Return New ReturnMessage(Answer(m.MethodName, m.Args), Nothing, 0, m.LogicalCallContext, m)
            Catch ex As Exception
                Return New ReturnMessage(ex, m)
            End Try
        End Function

        Protected MustOverride Function Answer(name As String, a As Object()) As Object
    End Class

    ' IWebBrowser and its INavigation: every page it goes to is an empty one.
    Friend Class Engine
        Inherits Proxy
        Private Page As Doc
        Private Url As String = "about:blank"
        Private Finished As Global.Mono.WebBrowser.LoadFinishedEventHandler

        Sub New(t As Type)
            MyBase.New(t)
        End Sub

        Protected Overrides Function Answer(name As String, a As Object()) As Object
            Select Case name
                Case "Load"
                    Return True
                Case "get_Navigation"
                    Return GetTransparentProxy()
                Case "get_Document"
                    Return If(Page Is Nothing, Nothing, Page.GetTransparentProxy())
                Case "add_LoadFinished"
                    Finished = [Delegate].Combine(Finished, a(0))
                Case "remove_LoadFinished"
                    Finished = [Delegate].Remove(Finished, a(0))
                Case "Go", "Reload"
                    If name = "Go" Then
                        If Not TypeOf a(0) Is String Then Throw New NotSupportedException("Go(index)")
                        Url = a(0)
                    End If
                    Page = New Doc()
                    ' LoadFinished is raised at once, inside Go or Reload and before they return,
                    ' unlike a real engine, which raises it later, once the page has loaded.
                    If Finished IsNot Nothing Then Finished(GetTransparentProxy(), New Global.Mono.WebBrowser.LoadFinishedEventArgs(Url))
                Case "Resize", "Activate", "Deactivate", "FocusIn", "FocusOut", "Shutdown"
                Case Else
                    If Not name.StartsWith("add_") AndAlso Not name.StartsWith("remove_") Then Throw New NotSupportedException(name)
            End Select
            Return Nothing
        End Function
    End Class

    ' IDocument over an HtmlAgilityPack document.
    Friend Class Doc
        Inherits Proxy
        Private Html As New HtmlDocument()

        Sub New()
            MyBase.New(GetType(IDocument))
            Html.LoadHtml("<html><head></head><body></body></html>")
        End Sub

        Protected Overrides Function Answer(name As String, a As Object()) As Object
            Select Case name
                Case "CreateElement"
                    Dim n As HtmlNode = Html.CreateElement(CStr(a(0)).ToLowerInvariant())
                    ' A page has one body: a new one takes the place of the old, so the page's searches see it.
                    If n.Name = "body" Then
                        Dim old As HtmlNode = Html.DocumentNode.Descendants("body").First()
                        old.ParentNode.ReplaceChild(n, old)
                    End If
                    Return Elem.Wrap(n, Me)
                Case "GetElementsByTagName"
                    Return Elem.List(Html.DocumentNode, a(0), Me)
                Case "GetElementById"
                    Return Elem.Wrap(Html.DocumentNode.Descendants().FirstOrDefault(Function(n) n.GetAttributeValue("id", "") = CStr(a(0))), Me)
            End Select
            ' Any other document member throws NotSupportedException; the engine's own document
            ' implements them.
            Throw New NotSupportedException(name)
        End Function
    End Class

    ' IElement over an HtmlAgilityPack node.
    Friend Class Elem
        Inherits Proxy
        Private Node As HtmlNode
        Private Page As Doc

        Sub New(n As HtmlNode, p As Doc)
            MyBase.New(GetType(IElement))
            Node = n
            Page = p
        End Sub

        Shared Function Wrap(n As HtmlNode, p As Doc) As Object
            Return If(n Is Nothing, Nothing, New Elem(n, p).GetTransparentProxy())
        End Function

        ' The elements under a node with a tag name, as an IElementCollection.
        Shared Function List(n As HtmlNode, tag As String, p As Doc) As Object
            Dim found As New ArrayList()
            For Each d As HtmlNode In n.Descendants()
                If d.NodeType = HtmlNodeType.Element AndAlso String.Equals(d.Name, tag, StringComparison.OrdinalIgnoreCase) Then found.Add(Wrap(d, p))
            Next
            Return New Items(found).GetTransparentProxy()
        End Function

        Protected Overrides Function Answer(name As String, a As Object()) As Object
            Select Case name
                Case "set_InnerHTML"
                    Node.InnerHtml = a(0)
                    Return Nothing
                Case "get_InnerText"
                    ' Text as shown: runs of white space become one space.
                    Return HtmlEntity.DeEntitize(Regex.Replace(Node.InnerText, "[ \t\r\n\f]+", " ").Trim())
                Case "GetAttribute"
                    Dim key As String = a(0)
                    If key.Equals("className", StringComparison.OrdinalIgnoreCase) Then key = "class"
                    Return HtmlEntity.DeEntitize(Node.GetAttributeValue(key, ""))
                Case "GetElementsByTagName"
                    Return List(Node, a(0), Page)
                Case "get_Owner"
                    Return Page.GetTransparentProxy()
            End Select
            Throw New NotSupportedException(name)
        End Function
    End Class

    ' IElementCollection over a list of element proxies.
    Friend Class Items
        Inherits Proxy
        Private Found As ArrayList

        Sub New(f As ArrayList)
            MyBase.New(GetType(IElementCollection))
            Found = f
        End Sub

        Protected Overrides Function Answer(name As String, a As Object()) As Object
            If name = "GetEnumerator" Then Return Found.GetEnumerator()
            Throw New NotSupportedException(name)
        End Function
    End Class

End Namespace
