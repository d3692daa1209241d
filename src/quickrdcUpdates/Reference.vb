' Calls one parameterless update-checking SOAP operation and returns its string reply, either
' blocking or through a completion event. Service1 takes its endpoint from application settings
' and applies the same automatic default-credential rule as its key-checking counterpart. The rule
' rests on the private useDefaultCredentialsSetExplicitly flag, which the shadowed Url and
' UseDefaultCredentials properties share. Asynchronous replies go from InvokeAsync to
' OnCheckUpdatesOperationCompleted. That method wraps them in CheckUpdatesCompletedEventArgs and
' raises CheckUpdatesCompleted, and the handler reads Result from those arguments.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace quickrdcUpdates
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckUpdatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply values from the SOAP call; element 0 holds the operation's string result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' If the call failed or was cancelled, this throws instead of returning, so Result
                ' must only be read after checking Error and Cancelled, or inside a handler ready
                ' for the exception.
                Me.RaiseExceptionIfNecessary
                ' The cast assumes element 0 is a string or Nothing; a null reply yields Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on first asynchronous use and reused, so all calls share one completion path.
        ''' </summary>
        Private CheckUpdatesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were turned on automatically; setting
        ''' UseDefaultCredentials directly fixes it at True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.QuickRDC_com_quickrdc_www_Service1
            ' A matching endpoint gets default credentials automatically; otherwise the flag is
            ' True so the Url setter never changes credentials.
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
                ' Automatic credentials are cleared only when moving from a matching URL to a
                ' non-matching one and the caller never set them; every other case keeps the
                ' current setting.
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
                ' Records the caller's choice so later Url changes keep it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckUpdatesCompleted As CheckUpdatesCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckUpdates", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUpdates() As String
            ' The operation takes no arguments, so an empty parameter array is sent; Invoke blocks
            ' and the string result is element 0.
            Dim results() As Object = Me.Invoke(StringResources.GetString(-1097308874), New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckUpdatesAsync()
            Me.CheckUpdatesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckUpdatesAsync(ByVal userState As Object)
            If (Me.CheckUpdatesOperationCompleted Is Nothing) Then
                Me.CheckUpdatesOperationCompleted = AddressOf Me.OnCheckUpdatesOperationCompleted
            End If
            ' userState travels to the completion event and identifies this call for CancelAsync.
            Me.InvokeAsync(StringResources.GetString(-1097308874), New Object(-1) {}, Me.CheckUpdatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckUpdatesOperationCompleted(ByVal arg As Object)
            ' Without a handler attached, the reply is ignored.
            If (Not (Me.CheckUpdatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on, so reading Result rethrows a failure there
                ' instead of here.
                RaiseEvent CheckUpdatesCompleted(Me, New CheckUpdatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call that was started with this same userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null URL, or the String.Empty instance itself, counts as non-matching and skips
            ' Uri parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes this throw, which reaches the constructor or the
            ' Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Matches only ports 1024 and up with a host equal, case-insensitively, to the
            ' StringResources string; port 443 on that host returns False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, StringResources.GetString(-1097308890), System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
    Public Delegate Sub CheckUpdatesCompletedEventHandler(ByVal sender As Object, ByVal e As CheckUpdatesCompletedEventArgs)
    
End Namespace
