' Stand-in for a browser engine (a renderer), not a browser: Mono's Windows Forms WebBrowser loads
' this class when MONO_BROWSER_ENGINE=webkit and this assembly is on MONO_PATH. It fetches a page
' with WebClient (which honours http_proxy), parses it with HtmlAgilityPack and answers the members
' that Windows Forms calls. Nothing is rendered, no script runs and there is no history.

' Every new WebBrowser is an Engine's proxy, which Mono hands to Windows Forms as its IWebBrowser.
<EngineProxy>
Public Class WebBrowser
    Inherits ContextBoundObject
End Class

<AttributeUsage(AttributeTargets.Class)>
Public Class EngineProxyAttribute
    Inherits ProxyAttribute

    Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
        Return CType(New Engine().GetTransparentProxy(), MarshalByRefObject)
    End Function
End Class

' The interfaces are large: one proxy answers the members that Windows Forms calls, by method name,
' as the browser and its navigation, as a document or an element (node), or as an element
' collection (items).
Public Class Engine
    Inherits RealProxy
    Implements IRemotingTypeInfo

    Private ReadOnly node As HtmlNode
    Private ReadOnly items As List(Of Object)
    Private ReadOnly events As New Dictionary(Of String, [Delegate])
    Private url As String
    Private page As HtmlDocument

    Public Sub New(Optional ByVal node As HtmlNode = Nothing, Optional ByVal items As List(Of Object) = Nothing)
        MyBase.New(GetType(MarshalByRefObject))
        Me.node = node
        Me.items = items
    End Sub

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        If TypeOf msg Is IConstructionCallMessage Then Return New ConstructionResponse(Nothing, Nothing)
        Dim c = CType(msg, IMethodCallMessage)
        Dim result As Object = Nothing
        Select Case c.MethodName
            Case "Load"
                result = True
            Case "get_Navigation"
                result = GetTransparentProxy()
            Case "get_Document"
                If page IsNot Nothing Then result = New Engine(page.DocumentNode).GetTransparentProxy()
            Case "Go"
                If TypeOf c.Args(0) Is String Then Go(CStr(c.Args(0)))
            Case "Reload"
                If url IsNot Nothing Then Go(url)
            Case "GetElementsByTagName"
                result = New Engine(items:=node.Descendants(CStr(c.Args(0)).ToLowerInvariant()).Select(Function(n) New Engine(n).GetTransparentProxy()).ToList()).GetTransparentProxy()
            Case "GetAttribute"
                result = node.GetAttributeValue(CStr(c.Args(0)).ToLowerInvariant(), "")
            Case "GetEnumerator"
                result = items.GetEnumerator()
            Case "get_Count"
                result = items.Count
            Case Else
                If c.MethodName.StartsWith("add_") Then
                    Dim name = c.MethodName.Substring(4)
                    events(name) = [Delegate].Combine(If(events.ContainsKey(name), events(name), Nothing), CType(c.Args(0), [Delegate]))
                End If
        End Select
        Dim type = CType(c.MethodBase, MethodInfo).ReturnType
        If result Is Nothing AndAlso type.IsValueType AndAlso type IsNot GetType(Void) Then result = Activator.CreateInstance(type)
        Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
    End Function

    ' Loads the page in the background, as an engine does, and reports it loaded on the caller's
    ' thread; one that cannot be fetched gives an empty document, as a browser shows an error page.
    Private Sub Go(ByVal address As String)
        url = address
        Dim client As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
        AddHandler client.DownloadStringCompleted,
            Sub(sender, e)
                client.Dispose()
                page = New HtmlDocument()
                If e.Error Is Nothing Then page.LoadHtml(e.Result)
                If events.ContainsKey("LoadFinished") Then events("LoadFinished").DynamicInvoke(GetTransparentProxy(), New LoadFinishedEventArgs(address))
            End Sub
        client.DownloadStringAsync(New Uri(address))
    End Sub

    Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

    Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
        Return True
    End Function
End Class
