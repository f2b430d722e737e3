Option Strict Off
Option Explicit On

'
'SOAP client of the PBX: the login, the members of a group and the call events (Poll).
'
Namespace pbx_wsdl

    <System.Web.Services.WebServiceBindingAttribute(Name:="pbxBinding", [Namespace]:="urn:pbx")> _
    Partial Public Class pbx
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first PollAsync and then reused, so every asynchronous Poll of this
        ''' instance reports through the same handler.
        ''' </summary>
        Private PollOperationCompleted As System.Threading.SendOrPostCallback

        Public Sub New()
            MyBase.New()
            ' The endpoint comes from the application settings, not from the binding attribute;
            ' assign Url after construction to reach a different server.
            Me.Url = Global.cyraRio.My.MySettings.Default.cyraRio_pbx_wsdl_pbx
        End Sub

        ''' <summary>
        ''' Raised once for each PollAsync call; handlers read the outcome through
        ''' PollCompletedEventArgs.Result.
        ''' </summary>
        Public Event PollCompleted As PollCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:pbx#Login", RequestNamespace:="urn:pbx", ResponseNamespace:="urn:pbx", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Login(ByVal user As String, <System.Runtime.InteropServices.Out()> ByRef key As Integer) As Integer
            ' Invoke returns the return value first and then each out parameter in declared order,
            ' so index 0 is the function result and index 1 becomes key.
            Dim results() As Object = Me.Invoke("Login", New Object() {user})
            key = CType(results(1), Integer)
            Return CType(results(0), Integer)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:pbx#GroupMembers", RequestNamespace:="urn:pbx", ResponseNamespace:="urn:pbx", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GroupMembers(ByVal session As Integer, ByVal group As String) As UserInfo()
            ' The session value is passed to the server as given and is not checked here.
            Dim results() As Object = Me.Invoke("GroupMembers", New Object() {session, group})
            Return CType(results(0), UserInfo())
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:pbx#Poll", RequestNamespace:="urn:pbx", ResponseNamespace:="urn:pbx", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Poll(ByVal session As Integer) As PollInfo
            ' This blocks the calling thread until the server answers; PollAsync is the
            ' non-blocking form.
            Dim results() As Object = Me.Invoke("Poll", New Object() {session})
            Return CType(results(0), PollInfo)
        End Function

        Public Overloads Sub PollAsync(ByVal session As Integer)
            Me.PollAsync(session, Nothing)
        End Sub

        Public Overloads Sub PollAsync(ByVal session As Integer, ByVal userState As Object)
            If (Me.PollOperationCompleted Is Nothing) Then
                Me.PollOperationCompleted = AddressOf Me.OnPollOperationCompleted
            End If
            ' The completion callback is posted through the synchronization context captured when
            ' the call starts, so a Windows Forms caller receives PollCompleted on its UI thread.
            Me.InvokeAsync("Poll", New Object() {session}, Me.PollOperationCompleted, userState)
        End Sub

        Private Sub OnPollOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is passed on even when Error is set; the Result property then throws instead
            ' of reading it.
            RaiseEvent PollCompleted(Me, New PollCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:pbx")> _
    Partial Public Class UserInfo
        Public cn As String
        Public e164 As String
        Public id As Integer
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:pbx")> _
    Partial Public Class PollInfo
        ''' <summary>
        ''' Call is a VB keyword, hence the brackets; the serialized name stays call, a wrapper
        ''' element whose items are CallInfo elements. If the response has no call element, the
        ''' field stays Nothing.
        ''' </summary>
        Public [call]() As CallInfo
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:pbx")> _
    Partial Public Class CallInfo
        Public msg As String
        Public user As Integer
        Public [call] As Integer
        Public state As Integer
        Public reg As Integer
        Public active As Boolean
        ''' <summary>
        ''' Like call above, info and No are wrapper elements holding Info and No items
        ''' respectively, and either stays Nothing when its element is absent.
        ''' </summary>
        Public info() As Info
        Public No() As No
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:pbx")> _
    Partial Public Class Info
        Public vals As String
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:pbx")> _
    Partial Public Class No
        Public e164 As String
    End Class

    Public Delegate Sub PollCompletedEventHandler(ByVal sender As Object, ByVal e As PollCompletedEventArgs)

    Partial Public Class PollCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' This is the raw object array from the SOAP layer; only index 0 is ever read.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As PollInfo
            Get
                ' This throws when the call failed or was cancelled, so check Error and Cancelled
                ' first to avoid an exception.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), PollInfo)
            End Get
        End Property
    End Class
End Namespace
