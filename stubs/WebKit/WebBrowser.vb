' Stand-in for a web browser engine, which is not rebuilt here. Mono's WebBrowser control loads the
' assembly mono-webkit and creates Mono.WebKit.WebBrowser as its IWebBrowser when
' MONO_BROWSER_ENGINE=webkit. This one draws nothing: Navigation.Go fetches the page with
' WebRequest (which honours http_proxy) and raises LoadFinished; Document's Url is the page's
' address and its Body's InnerHTML is the text between <body> and </body>.
' The interfaces are answered by transparent proxies (IWebBrowser has an event whose delegate
' returns a value, which Visual Basic can't implement): each member is handled by its name, and
' one that nothing here calls throws NotImplementedException.
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies

<EngineProxy()>
Public Class WebBrowser
    Inherits ContextBoundObject
End Class

<AttributeUsage(AttributeTargets.Class)>
Friend Class EngineProxyAttribute
    Inherits ProxyAttribute

    Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
        Return CType(New Engine(serverType).GetTransparentProxy(), MarshalByRefObject)
    End Function
End Class

''' <summary>The browser: IWebBrowser and its INavigation.</summary>
Friend Class Engine
    Inherits DomProxy
    Implements IRemotingTypeInfo

    Private ReadOnly handlers As New Collections.Generic.Dictionary(Of String, [Delegate])
    Private address As String

    Public Sub New(ByVal type As Type)
        MyBase.New(type)
        values("get_Initialized") = True
        values("get_Document") = Nothing
        For Each name As String In {"Resize", "Activate", "Deactivate", "FocusIn", "FocusOut", "Shutdown"}
            values(name) = Nothing
        Next
    End Sub

    Protected Overrides Function Answer(ByVal met As IMethodCallMessage) As Object
        Select Case met.MethodName
            Case "Load"
                ' The control's finalizer would call Shutdown through this proxy while the
                ' process ends, when remoting calls no longer work.
                GC.SuppressFinalize(Windows.Forms.Control.FromHandle(CType(met.Args(0), IntPtr)))
                Return True
            Case "get_Navigation"
                Return GetTransparentProxy()
            Case "Go"
                If TypeOf met.Args(0) Is String Then Go(CStr(met.Args(0))) : Return Nothing
            Case "Reload"
                If address IsNot Nothing Then Go(address)
                Return Nothing
        End Select
        If met.MethodName.StartsWith("add_") Then
            Dim name As String = met.MethodName.Substring(4)
            handlers(name) = [Delegate].Combine(If(handlers.ContainsKey(name), handlers(name), Nothing), CType(met.Args(0), [Delegate]))
            Return Nothing
        End If
        If met.MethodName.StartsWith("remove_") Then Return Nothing
        Return MyBase.Answer(met)
    End Function

    Private Sub Go(ByVal url As String)
        address = url
        Dim response As Net.WebResponse
        Try
            response = Net.WebRequest.Create(url).GetResponse()
        Catch ex As Net.WebException When ex.Response IsNot Nothing
            response = ex.Response
        End Try
        Dim html As String
        Using reader As New IO.StreamReader(response.GetResponseStream())
            html = reader.ReadToEnd()
        End Using
        response.Close()
        Dim body As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(html, "<body[^>]*>(.*)</body>", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
        Dim element As New DomProxy(GetType(IElement))
        element.values("get_InnerHTML") = body.Groups(1).Value
        Dim page As New DomProxy(GetType(IDocument))
        page.values("get_Url") = url
        page.values("get_Body") = element.GetTransparentProxy()
        values("get_Document") = page.GetTransparentProxy()
        If handlers.ContainsKey("LoadFinished") Then handlers("LoadFinished").DynamicInvoke(GetTransparentProxy(), New LoadFinishedEventArgs(url))
    End Sub

    Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

    Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
        Return fromType Is GetType(IWebBrowser) OrElse fromType Is GetType(INavigation)
    End Function
End Class

''' <summary>A DOM object (IDocument, IElement): each member in values returns its value.</summary>
Friend Class DomProxy
    Inherits RealProxy

    Friend ReadOnly values As New Collections.Generic.Dictionary(Of String, Object)

    Public Sub New(ByVal type As Type)
        MyBase.New(type)
    End Sub

    Protected Overridable Function Answer(ByVal met As IMethodCallMessage) As Object
        If values.ContainsKey(met.MethodName) Then Return values(met.MethodName)
        If met.MethodName = "GetHashCode" Then Return values.GetHashCode()
        Throw New NotImplementedException(met.MethodName)
    End Function

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        If TypeOf msg Is IConstructionCallMessage Then Return Services.EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(msg, IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
        Dim met As IMethodCallMessage = CType(msg, IMethodCallMessage)
        Try
            Return New ReturnMessage(Answer(met), Nothing, 0, met.LogicalCallContext, met)
        Catch ex As System.Exception
            Return New ReturnMessage(ex, met)
        End Try
    End Function
End Class
