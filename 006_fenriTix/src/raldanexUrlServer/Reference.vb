' Client for a SOAP service with two URL lookup operations, each offered as a blocking call and as
' an event-based asynchronous call. The constructor takes the endpoint from application settings
' and turns on default credentials when that endpoint is a localhost port of 1024 or above. The
' shadowed Url and UseDefaultCredentials properties share a flag, so that moving off such a local
' endpoint undoes only that automatic choice. Asynchronous calls create their callback delegate on
' first use and pass it to InvokeAsync. The callback converts the framework's completion arguments
' into a typed EventArgs and raises the matching event only when a handler is attached.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace raldanexUrlServer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="raldanexUrlServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class raldanexUrlService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first GetUrlAddressAsync call and reused after that.
        ''' </summary>
        Private GetUrlAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUrlAddressByServiceCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while credentials still reflect the constructor's automatic local default;
        ''' the constructor sets it True for non-local URLs, and any assignment to
        ''' UseDefaultCredentials sets it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' A relative or malformed setting makes IsLocalFileSystemWebService throw
            ' UriFormatException here, so construction fails.
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_raldanexUrlServer_raldanexUrlService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Left False so the Url setter may later revoke this automatic choice.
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
                ' Must run before MyBase.Url is assigned, because it inspects the old URL. For
                ' example, an instance created on localhost:8080 whose Url is then set to a remote
                ' host gets UseDefaultCredentials turned off.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False.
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
                ' Any assignment, even of the current value, marks the setting explicit, so later
                ' Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetUrlAddressCompleted As GetUrlAddressCompletedEventHandler
        
        Public Event GetUrlAddressByServiceCodeCompleted As GetUrlAddressByServiceCodeCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUrlAddress", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUrlAddress(ByVal vCode As String, ByVal vDefaultUrl As String, ByVal vClientVersion As Integer) As String
            ' Invoke sends the three arguments as the request body and blocks until the response
            ' arrives; SOAP faults and transport errors surface as exceptions from this call.
            Dim results() As Object = Me.Invoke("GetUrlAddress", New Object() {vCode, vDefaultUrl, vClientVersion})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetUrlAddressAsync(ByVal vCode As String, ByVal vDefaultUrl As String, ByVal vClientVersion As Integer)
            Me.GetUrlAddressAsync(vCode, vDefaultUrl, vClientVersion, Nothing)
        End Sub
        
        Public Overloads Sub GetUrlAddressAsync(ByVal vCode As String, ByVal vDefaultUrl As String, ByVal vClientVersion As Integer, ByVal userState As Object)
            ' Lazily builds the callback once per instance, so repeated calls share one delegate.
            If (Me.GetUrlAddressOperationCompleted Is Nothing) Then
                Me.GetUrlAddressOperationCompleted = AddressOf Me.OnGetUrlAddressOperationCompleted
            End If
            ' Returns without waiting; userState is handed back in the completion event and is the
            ' key CancelAsync uses.
            Me.InvokeAsync("GetUrlAddress", New Object() {vCode, vDefaultUrl, vClientVersion}, Me.GetUrlAddressOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUrlAddressOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field; with no handler attached, the result and any
            ' error are dropped.
            If (Not (Me.GetUrlAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged; the Result
                ' property reads Results element zero on demand.
                RaiseEvent GetUrlAddressCompleted(Me, New GetUrlAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUrlAddressByServiceCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUrlAddressByServiceCode(ByVal vCode As String, ByVal vDefaultUrl As String, ByVal serviceCode As String, ByVal vClientVersion As Integer) As String
            ' The array order must match the parameter list, with serviceCode placed third, before
            ' vClientVersion.
            Dim results() As Object = Me.Invoke("GetUrlAddressByServiceCode", New Object() {vCode, vDefaultUrl, serviceCode, vClientVersion})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetUrlAddressByServiceCodeAsync(ByVal vCode As String, ByVal vDefaultUrl As String, ByVal serviceCode As String, ByVal vClientVersion As Integer)
            Me.GetUrlAddressByServiceCodeAsync(vCode, vDefaultUrl, serviceCode, vClientVersion, Nothing)
        End Sub
        
        Public Overloads Sub GetUrlAddressByServiceCodeAsync(ByVal vCode As String, ByVal vDefaultUrl As String, ByVal serviceCode As String, ByVal vClientVersion As Integer, ByVal userState As Object)
            If (Me.GetUrlAddressByServiceCodeOperationCompleted Is Nothing) Then
                ' Created once per instance, as for GetUrlAddressAsync.
                Me.GetUrlAddressByServiceCodeOperationCompleted = AddressOf Me.OnGetUrlAddressByServiceCodeOperationCompleted
            End If
            Me.InvokeAsync("GetUrlAddressByServiceCode", New Object() {vCode, vDefaultUrl, serviceCode, vClientVersion}, Me.GetUrlAddressByServiceCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUrlAddressByServiceCodeOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completion is ignored.
            If (Not (Me.GetUrlAddressByServiceCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUrlAddressByServiceCodeCompleted(Me, New GetUrlAddressByServiceCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call started with this userState; its event then reports Cancelled,
        ''' and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url returns False before any parsing, so an unset endpoint is treated as
            ' non-local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for relative or malformed text, and callers do not catch
            ' it.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUrlAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Called from the completion callback with the framework's results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws first if the call failed or was cancelled; otherwise returns the
                ' looked-up URL text, or Nothing if the reply had no value.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUrlAddressByServiceCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Called from the completion callback with the framework's results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Same rule as GetUrlAddressCompletedEventArgs: any error or cancellation is
                ' rethrown before the cast.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
