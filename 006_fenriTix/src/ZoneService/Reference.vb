' Provides a SOAP client for zone operations, sending its requests to the address held in
' application settings, together with the request type used by GetValues. Each operation has a
' blocking method that calls Invoke and casts the first response element. Each also has Async
' overloads that call InvokeAsync with a cached callback, which in turn raises the matching
' Completed event. Every HTTP request carries a SessionId header taken from SessionID and is
' wrapped together with the current ContentEncodingProvider, so both should be set before the
' first call. The Url, UseDefaultCredentials and ContentEncodingProvider setters share a flag that
' records whether default credentials were chosen by the caller or switched on automatically for a
' local endpoint.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ZoneService
    
    ''' <summary>
    ''' Inherits SOAP serialization and HTTP transport from SoapHttpClientProtocol; the two
    ''' interfaces let outside code supply the session id and the content encoding provider without
    ''' knowing this concrete class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ZoneServiceSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class ZoneService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Completion callbacks are created lazily on the first async call of each operation and
        ''' then reused, so repeated calls do not allocate a new delegate each time.
        ''' </summary>
        Private GetValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGeneralValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CanSetToKeysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetToKeysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CanSetToPersonsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetToPersonsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetDefaultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True when the caller chose default credentials, or when the endpoint is not local; False
        ''' only while they were switched on automatically for a local endpoint, which lets the Url
        ''' setter undo that choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint comes from the dalbeNia_bus_ws_ZoneService_ZoneService setting; a local
        ''' endpoint on a high port gets default credentials turned on automatically.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_ZoneService_ZoneService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the previous line: the shadowed UseDefaultCredentials setter sets
                ' the flag to True, and this resets it to mark the choice as automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving away from a local endpoint can also undo
        ''' automatically enabled default credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Only when the old URL is local, credentials were turned on automatically, and
                ' the new URL is not local, are they switched off. For example, moving from
                ' localhost port 8080 to a remote host turns them off, but a caller's explicit
                ' True survives the move.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes through MyBase so the flag stays False; going through the shadowed
                    ' property would mark the value as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even False, marks credentials as chosen by the caller, which stops the
        ''' Url setter from changing them afterwards.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised from the matching On...OperationCompleted callback once
        ''' InvokeAsync finishes.
        ''' </summary>
        Public Event GetValuesCompleted As GetValuesCompletedEventHandler
        
        Public Event GetGeneralValuesCompleted As GetGeneralValuesCompletedEventHandler
        
        Public Event CanSetToKeysCompleted As CanSetToKeysCompletedEventHandler
        
        Public Event SetToKeysCompleted As SetToKeysCompletedEventHandler
        
        Public Event CanSetToPersonsCompleted As CanSetToPersonsCompletedEventHandler
        
        Public Event SetToPersonsCompleted As SetToPersonsCompletedEventHandler
        
        Public Event SetDefaultCompleted As SetDefaultCompletedEventHandler
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces in this attribute must match the
        ''' service contract, or the server will not dispatch the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValues(ByVal paramList As GetValuesParam) As GetValuesResult
            ' Blocks until the response arrives; SOAP faults and transport errors surface as
            ' exceptions from Invoke, and nothing is returned.
            Dim results() As Object = Me.Invoke("GetValues", New Object() {paramList})
            ' The wrapped response has a single element, the GetValuesResult.
            Return CType(results(0),GetValuesResult)
        End Function
        
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam)
            ' Passes Nothing as user state, so completion handlers cannot tell concurrent calls
            ' started this way apart.
            Me.GetValuesAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam, ByVal userState As Object)
            If (Me.GetValuesOperationCompleted Is Nothing) Then
                Me.GetValuesOperationCompleted = AddressOf Me.OnGetValuesOperationCompleted
            End If
            ' Returns at once; the result comes later through GetValuesCompleted, carrying the
            ' userState given here so the handler can match the reply to its request.
            Me.InvokeAsync("GetValues", New Object() {paramList}, Me.GetValuesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async invocation ends, whether by success, fault or cancellation; arg is
        ''' always the InvokeCompletedEventArgs built by the base class.
        ''' </summary>
        Private Sub OnGetValuesOperationCompleted(ByVal arg As Object)
            ' Reads the delegate field VB declares for the event, so the event-argument object is
            ' built only when at least one handler is attached.
            If (Not (Me.GetValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are forwarded unchanged; the handler's read of
                ' Result will throw if Error is set.
                RaiseEvent GetValuesCompleted(Me, New GetValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetGeneralValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGeneralValues(ByVal paramList As GetGeneralValuesParam) As GetGeneralValuesResult
            Dim results() As Object = Me.Invoke("GetGeneralValues", New Object() {paramList})
            Return CType(results(0),GetGeneralValuesResult)
        End Function
        
        Public Overloads Sub GetGeneralValuesAsync(ByVal paramList As GetGeneralValuesParam)
            Me.GetGeneralValuesAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub GetGeneralValuesAsync(ByVal paramList As GetGeneralValuesParam, ByVal userState As Object)
            If (Me.GetGeneralValuesOperationCompleted Is Nothing) Then
                Me.GetGeneralValuesOperationCompleted = AddressOf Me.OnGetGeneralValuesOperationCompleted
            End If
            Me.InvokeAsync("GetGeneralValues", New Object() {paramList}, Me.GetGeneralValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGeneralValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGeneralValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGeneralValuesCompleted(Me, New GetGeneralValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSetToKeys", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSetToKeys(ByVal paramList As CanSetToKeysParam) As CanSetToKeysResult
            ' Same blocking pattern as GetValues, but the wrapped response element is a
            ' CanSetToKeysResult.
            Dim results() As Object = Me.Invoke("CanSetToKeys", New Object() {paramList})
            Return CType(results(0),CanSetToKeysResult)
        End Function
        
        Public Overloads Sub CanSetToKeysAsync(ByVal paramList As CanSetToKeysParam)
            Me.CanSetToKeysAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub CanSetToKeysAsync(ByVal paramList As CanSetToKeysParam, ByVal userState As Object)
            If (Me.CanSetToKeysOperationCompleted Is Nothing) Then
                Me.CanSetToKeysOperationCompleted = AddressOf Me.OnCanSetToKeysOperationCompleted
            End If
            Me.InvokeAsync("CanSetToKeys", New Object() {paramList}, Me.CanSetToKeysOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanSetToKeysOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanSetToKeysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanSetToKeysCompleted(Me, New CanSetToKeysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no return value; success is signalled only by Invoke returning without an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetToKeys", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetToKeys(ByVal paramList As SetToKeysParam)
            Me.Invoke("SetToKeys", New Object() {paramList})
        End Sub
        
        Public Overloads Sub SetToKeysAsync(ByVal paramList As SetToKeysParam)
            Me.SetToKeysAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub SetToKeysAsync(ByVal paramList As SetToKeysParam, ByVal userState As Object)
            If (Me.SetToKeysOperationCompleted Is Nothing) Then
                Me.SetToKeysOperationCompleted = AddressOf Me.OnSetToKeysOperationCompleted
            End If
            Me.InvokeAsync("SetToKeys", New Object() {paramList}, Me.SetToKeysOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetToKeysOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetToKeysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A plain AsyncCompletedEventArgs is used because a call with no return value has
                ' no Results to expose; handlers check Error and Cancelled.
                RaiseEvent SetToKeysCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSetToPersons", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSetToPersons(ByVal paramList As CanSetToPersonsParam) As CanSetToPersonsResult
            Dim results() As Object = Me.Invoke("CanSetToPersons", New Object() {paramList})
            Return CType(results(0),CanSetToPersonsResult)
        End Function
        
        Public Overloads Sub CanSetToPersonsAsync(ByVal paramList As CanSetToPersonsParam)
            Me.CanSetToPersonsAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub CanSetToPersonsAsync(ByVal paramList As CanSetToPersonsParam, ByVal userState As Object)
            If (Me.CanSetToPersonsOperationCompleted Is Nothing) Then
                Me.CanSetToPersonsOperationCompleted = AddressOf Me.OnCanSetToPersonsOperationCompleted
            End If
            Me.InvokeAsync("CanSetToPersons", New Object() {paramList}, Me.CanSetToPersonsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanSetToPersonsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanSetToPersonsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanSetToPersonsCompleted(Me, New CanSetToPersonsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetToPersons", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetToPersons(ByVal paramList As SetToPersonsParam)
            Me.Invoke("SetToPersons", New Object() {paramList})
        End Sub
        
        Public Overloads Sub SetToPersonsAsync(ByVal paramList As SetToPersonsParam)
            Me.SetToPersonsAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub SetToPersonsAsync(ByVal paramList As SetToPersonsParam, ByVal userState As Object)
            If (Me.SetToPersonsOperationCompleted Is Nothing) Then
                Me.SetToPersonsOperationCompleted = AddressOf Me.OnSetToPersonsOperationCompleted
            End If
            Me.InvokeAsync("SetToPersons", New Object() {paramList}, Me.SetToPersonsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetToPersonsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetToPersonsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Same as SetToKeys: no result, so only error, cancellation and user state reach
                ' the handler.
                RaiseEvent SetToPersonsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDefault", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetDefault(ByVal paramList As SetDefaultParam)
            ' Blocking call with no return value; a server fault arrives as an exception from
            ' Invoke.
            Me.Invoke("SetDefault", New Object() {paramList})
        End Sub
        
        Public Overloads Sub SetDefaultAsync(ByVal paramList As SetDefaultParam)
            Me.SetDefaultAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub SetDefaultAsync(ByVal paramList As SetDefaultParam, ByVal userState As Object)
            If (Me.SetDefaultOperationCompleted Is Nothing) Then
                Me.SetDefaultOperationCompleted = AddressOf Me.OnSetDefaultOperationCompleted
            End If
            Me.InvokeAsync("SetDefault", New Object() {paramList}, Me.SetDefaultOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDefaultOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDefaultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers of SetDefaultCompleted get no result, only error, cancellation and user
                ' state.
                RaiseEvent SetDefaultCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending async call registered with this
        ''' userState; its Completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an endpoint as local when its host is localhost, compared without regard to case,
        ''' and its port is 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed URL, so Url and the
            ' constructor can fail here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' For localhost on port 8080, the port is at least 1024 and the host matches, so the
            ' result is True. For localhost with no port, Uri reports 80 for http, so the result
            ' is False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        ''' <summary>
        ''' Only stored here; the value is read by GetWebRequest for each outgoing request.
        ''' </summary>
        Public Property SessionID() As String Implements ISessionContainer.SessionID
            Get
                Return Me._SessionID
            End Get
            Set
                Me._SessionID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Called by the base class for every request, both blocking and async, so the header and
        ''' the wrapper apply to all operations.
        ''' </summary>
        Protected Overrides Function GetWebRequest(uri As Uri) As System.Net.WebRequest
            ' The cast assumes an HTTP or HTTPS endpoint, since the base returns an HttpWebRequest
            ' for those schemes.
            Dim webRequest = DirectCast(MyBase.GetWebRequest(uri), System.Net.HttpWebRequest)
            ' Sends the current session id as a custom header on every call, so changing SessionID
            ' affects later requests only.
            webRequest.Headers.Add("SessionId", SessionID)
            ' The request handed back to the base class is the wrapper around the prepared request
            ' and the current provider, so the provider must be set before a call is made.
            Return New WSClientWebRequestHandlerSydeto(webRequest, _ContentProvider)
        End Function
        
        ''' <summary>
        ''' Setting the provider also re-applies the credential defaults for the current Url.
        ''' </summary>
        Public Property ContentEncodingProvider() As IHttpContentEncodingProvider Implements IHasHttpContentEncodingProvider.ContentEncodingProvider
            Get
                Return _ContentProvider
            End Get
            Set
                Me._ContentProvider = value
                
                If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                    ' Goes through the shadowed setter, which marks the choice as explicit; the
                    ' next line must follow it to restore the automatic state.
                    Me.UseDefaultCredentials = true
                    Me.useDefaultCredentialsSetExplicitly = false
                Else
                    Me.useDefaultCredentialsSetExplicitly = true
                    ' Response decompression follows the provider's AcceptResponseCompress, but
                    ' only for non-local endpoints; on a local endpoint EnableDecompression keeps
                    ' its previous value.
                    Me.EnableDecompression = _ContentProvider.AcceptResponseCompress
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Held only for GetWebRequest; starts as Nothing until a caller assigns it.
        ''' </summary>
        Private _SessionID As String
        
        ''' <summary>
        ''' Shared by GetWebRequest and the ContentEncodingProvider setter; starts as Nothing until
        ''' assigned.
        ''' </summary>
        Private _ContentProvider As IHttpContentEncodingProvider
    End Class
    
    ''' <summary>
    ''' Request body for GetValues, serialized in the service's XML namespace; the property names
    ''' become the XML element names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesParam
        
        ''' <summary>
        ''' Identifiers of the zones to query, sent as a GUID array; it is sent as is, with no
        ''' length or content checks.
        ''' </summary>
        Private zoneIdsField() As System.Guid
        
        ''' <summary>
        ''' Query options typed in LockService and reused here, so its XML shape must match what the
        ''' zone service expects.
        ''' </summary>
        Private queryParamField As LockService.QueryParam
        
        Public Property ZoneIds() As System.Guid()
            Get
                Return Me.zoneIdsField
            End Get
            Set
                Me.zoneIdsField = value
            End Set
        End Property
        
        Public Property QueryParam() As LockService.QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
    End Class
    
End Namespace
