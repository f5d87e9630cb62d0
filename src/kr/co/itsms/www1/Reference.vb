Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace kr.co.itsms.www1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://itsms.org/")>  _
    Partial Public Class WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Built on the first ItintSMSAsync call and reused for every later one.
        ''' </summary>
        Private ItintSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItintSMSNoticeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials are set by hand or the starting URL is not local. False only after
        ''' the constructor enabled them automatically.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The address comes from the same gardeBex_kr_co_itsms_www_WebService setting the www
            ' client uses, so both clients start at one endpoint.
            Me.Url = My.MySettings.Default.gardeBex_kr_co_itsms_www_WebService
            ' Local means host localhost with port 1024 or above; only then are default
            ' credentials enabled and marked automatic.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL locks credentials, so the Url setter will never reset
                ' them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Resets credentials only when leaving a local address for a non-local one while
                ' they were still automatic. For example, localhost port 5000 to a remote host
                ' clears them; remote to remote changes nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Goes to the base property so the explicit-set flag is not flipped.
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
                ' Setting a value here, even the current one, stops the Url setter from resetting
                ' it later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event ItintSMSCompleted As ItintSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event ItintSMSNoticeCompleted As ItintSMSNoticeCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://itsms.org/ItintSMS", RequestNamespace:="http://itsms.org/", ResponseNamespace:="http://itsms.org/")>  _
        Public Function ItintSMS(ByVal custcode As String) As String
            ' Blocks until the service replies; a SOAP fault comes back as an exception from
            ' Invoke.
            Dim results() As Object = Me.Invoke("ItintSMS", New Object() {custcode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItintSMSAsync(ByVal custcode As String)
            ' Forwards with a Nothing userState.
            Me.ItintSMSAsync(custcode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItintSMSAsync(ByVal custcode As String, ByVal userState As Object)
            If (Me.ItintSMSOperationCompleted Is Nothing) Then
                Me.ItintSMSOperationCompleted = AddressOf Me.OnItintSMSOperationCompleted
            End If
            ' Starts the request and returns; the result is delivered to
            ' OnItintSMSOperationCompleted.
            Me.InvokeAsync("ItintSMS", New Object() {custcode}, Me.ItintSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnItintSMSOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing delegate so nothing is built when no one listens.
            If (Not (Me.ItintSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies results, error, cancel state and userState into the typed args that
                ' subscribers read.
                RaiseEvent ItintSMSCompleted(Me, New ItintSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://itsms.org/ItintSMSNotice", RequestNamespace:="http://itsms.org/", ResponseNamespace:="http://itsms.org/")>  _
        Public Function ItintSMSNotice(ByVal SearchDate As String) As String
            ' Element 0 of the reply is the string returned by ItintSMSNotice.
            Dim results() As Object = Me.Invoke("ItintSMSNotice", New Object() {SearchDate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItintSMSNoticeAsync(ByVal SearchDate As String)
            ' Forwards with a Nothing userState.
            Me.ItintSMSNoticeAsync(SearchDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItintSMSNoticeAsync(ByVal SearchDate As String, ByVal userState As Object)
            ' The callback is created once and reused.
            If (Me.ItintSMSNoticeOperationCompleted Is Nothing) Then
                Me.ItintSMSNoticeOperationCompleted = AddressOf Me.OnItintSMSNoticeOperationCompleted
            End If
            Me.InvokeAsync("ItintSMSNotice", New Object() {SearchDate}, Me.ItintSMSNoticeOperationCompleted, userState)
        End Sub
        
        Private Sub OnItintSMSNoticeOperationCompleted(ByVal arg As Object)
            ' No subscriber means the notice result is ignored.
            If (Not (Me.ItintSMSNoticeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args rethrow any error when Result is read.
                RaiseEvent ItintSMSNoticeCompleted(Me, New ItintSMSNoticeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call tied to this userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Nothing or empty returns False before parsing; other strings must parse as an absolute
        ''' URI or New Uri throws. For example, localhost on port 1024 is local, while localhost on
        ''' port 443 is not.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ItintSMSCompletedEventHandler(ByVal sender As Object, ByVal e As ItintSMSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ItintSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array as received; Result reads element 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without copying or checking.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call before any result is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ItintSMSNoticeCompletedEventHandler(ByVal sender As Object, ByVal e As ItintSMSNoticeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ItintSMSNoticeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The ItintSMSNotice reply array; element 0 is its string.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guards Result so failures surface as exceptions rather than a Nothing value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
