' Calls one key-checking SOAP operation, either blocking or asynchronously with a completion
' event. The constructor reads the endpoint from application settings. When that endpoint passes
' IsLocalFileSystemWebService, it switches default credentials on and records that this was
' automatic. The shadowed Url and UseDefaultCredentials properties share
' useDefaultCredentialsSetExplicitly, so moving away from such an endpoint drops the automatic
' credentials but keeps any a caller set. Asynchronous replies flow through
' OnCheckKeyOperationCompleted into CheckKeyCompleted.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace quickrdcCheckkey
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://www.updates.example/updates")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Filled on the first asynchronous call and reused by later ones, so every call completes
        ''' through the same method.
        ''' </summary>
        Private CheckKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were enabled automatically; any assignment to
        ''' UseDefaultCredentials makes it True for good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.QuickRDC_quickrdcCheckkey_Service1
            ' Only an endpoint passing the port and host test gets default credentials here; the
            ' flag marks them as not chosen by a caller.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Reverts automatic credentials only when leaving a matching endpoint for a
                ' non-matching one; for example, the current URL matches, the flag is False, and
                ' the new URL uses port 80, so credentials turn off before the URL changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Marks the choice as deliberate so later Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckKeyCompleted As CheckKeyCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.updates.example/updates/CheckKey", RequestNamespace:="http://www.updates.example/updates", ResponseNamespace:="http://www.updates.example/updates", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckKey(ByVal key As String) As Object
            ' Invoke takes the StringResources string as the method name, sends key as the single
            ' parameter and blocks for the reply, whose return value is element 0.
            Dim results() As Object = Me.Invoke(StringResources.GetString(-1097308905), New Object() {key})
            Return CType(results(0),Object)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckKeyAsync(ByVal key As String)
            Me.CheckKeyAsync(key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckKeyAsync(ByVal key As String, ByVal userState As Object)
            If (Me.CheckKeyOperationCompleted Is Nothing) Then
                Me.CheckKeyOperationCompleted = AddressOf Me.OnCheckKeyOperationCompleted
            End If
            ' Completion arrives later through the callback; userState lets a caller tell
            ' overlapping calls apart and pick one for CancelAsync.
            Me.InvokeAsync(StringResources.GetString(-1097308905), New Object() {key}, Me.CheckKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckKeyOperationCompleted(ByVal arg As Object)
            ' With no subscriber attached, the finished result is dropped.
            If (Not (Me.CheckKeyCompletedEvent) Is Nothing) Then
                ' Results, Error, Cancelled and UserState pass through unchanged into the event
                ' arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckKeyCompleted(Me, New CheckKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call that was started with this same userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null URL, or the String.Empty instance itself, returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes this constructor throw into the
            ' constructor or Url setter that called here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both must hold: port 1024 or above, and host equal, ignoring case, to the
            ' StringResources string; that host on 8080 gives True, on 80 gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, StringResources.GetString(-1097308890), System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
    Public Delegate Sub CheckKeyCompletedEventHandler(ByVal sender As Object, ByVal e As CheckKeyCompletedEventArgs)
    
End Namespace
