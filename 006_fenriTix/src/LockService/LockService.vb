' Acts as a SOAP client for a lock service. Each remote operation comes in two forms: a blocking
' call that sends one argument and casts the first result, and a pair of Async methods that start
' the call with a cached completion callback and later raise a matching Completed event. Every
' outgoing HTTP request goes through GetWebRequest, which adds the current SessionID as a header
' and wraps the request with the content encoding provider, so both should be set before any call.
' The Url, UseDefaultCredentials and ContentEncodingProvider setters share the
' useDefaultCredentialsSetExplicitly flag. That flag decides whether default credentials, switched
' on automatically for a localhost endpoint on port 1024 or above, are switched off again when the
' URL moves elsewhere.
Option Strict Off
Option Explicit On

Imports fenriTix.bus.ws
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LockService
    
    ''' <summary>
    ''' Binds to the SOAP binding named LockServiceSoap. The XmlInclude of Object() lets the
    ''' serializer handle object arrays in messages, and DebuggerStepThrough makes the debugger step
    ''' over these members. Through the two bus.ws interfaces, other code can set the session ID and
    ''' the content encoding provider without knowing this concrete type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LockServiceSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class LockService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider
        
        Implements ISessionContainer
        
        ''' <summary>
        ''' Each of these callback fields starts as Nothing. On the first async call of its
        ''' operation it is filled with a delegate to the matching private On...OperationCompleted
        ''' method, and that same delegate is reused for every later call of that operation.
        ''' </summary>
        Private GetCalendarIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocksAndRelaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLockBasicByNetworkModuleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRelayLockBasicOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRelayLockBasicByLockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLockBasicByCalendarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocksByNetworkModuleDeviceIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocksByLockIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLogicalValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTimeLimitValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CanProgramNewLockOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The callback for SaveLockOptionTypeAsync leads to a completion that carries no result
        ''' value, unlike the others.
        ''' </summary>
        Private SaveLockOptionTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLockOptionTypeMaskOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True when UseDefaultCredentials was assigned through this class's property, or when the
        ''' endpoint was not a localhost one at setup. It is reset to False when default credentials
        ''' were turned on automatically for a localhost URL, which is the state the Url setter will
        ''' undo.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Reads the endpoint from the application settings. The assignment goes through the
            ' shadowing Url setter below, not straight to the base property.
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_LockService_LockService
            ' For a localhost URL on port 1024 or higher, default credentials are turned on. The
            ' assignment below goes through the shadowing setter, which marks the value as
            ' explicit, so the flag is put back to False right after to mark it as automatic.
            ' Swapping the two assignments would leave the flag True, and the Url setter would
            ' then never revert the credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other URL is treated as explicitly configured, so a later Url change never
                ' touches UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that leaving an automatically credentialed localhost endpoint also
        ''' drops default credentials. Code holding this object typed as the base class bypasses
        ''' this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The old URL (MyBase.Url, not yet replaced) and the new value are both tested.
                ' Example: old host localhost on port 8080 with automatic credentials, new URL on
                ' another host, gives True, True and True, so default credentials are switched
                ' off. Moving from localhost port 8080 to localhost port 9090 fails the last test
                ' and keeps them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly. Going through the shadowing setter here
                    ' would set the flag to True and freeze the credential choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so every assignment made through this class records that the
        ''' caller chose the value. That shields the value from the automatic reset in the Url
        ''' setter.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set after the base value so the flag always reflects an assignment that has
                ' already happened.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetCalendarIdsCompleted As GetCalendarIdsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLocksAndRelaysCompleted As GetLocksAndRelaysCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockBasicByNetworkModuleCompleted As GetLockBasicByNetworkModuleCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRelayLockBasicCompleted As GetRelayLockBasicCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRelayLockBasicByLockCompleted As GetRelayLockBasicByLockCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockBasicByCalendarCompleted As GetLockBasicByCalendarCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLocksByNetworkModuleDeviceIdsCompleted As GetLocksByNetworkModuleDeviceIdsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLocksByLockIdsCompleted As GetLocksByLockIdsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetValuesCompleted As GetValuesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLogicalValuesCompleted As GetLogicalValuesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTimeLimitValuesCompleted As GetTimeLimitValuesCompletedEventHandler
        
        '''<remarks/>
        Public Event CanProgramNewLockCompleted As CanProgramNewLockCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveLockOptionTypeCompleted As SaveLockOptionTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockOptionTypeMaskCompleted As GetLockOptionTypeMaskCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCalendarIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCalendarIds(ByVal paramList As GetCalendarIdsParam) As GetCalendarIdsResult
            ' Invoke sends a wrapped document/literal request described by the SoapDocumentMethod
            ' attribute and blocks until the reply arrives. The argument is serialized as an
            ' element named after the parameter, paramList here, so renaming the parameter changes
            ' the message. A SOAP fault comes back as an exception from Invoke; otherwise
            ' results(0) holds the deserialized return value.
            Dim results() As Object = Me.Invoke("GetCalendarIds", New Object() {paramList})
            Return CType(results(0),GetCalendarIdsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCalendarIdsAsync(ByVal paramList As GetCalendarIdsParam)
            ' Forwards with no user state, so the Completed event will report a UserState of
            ' Nothing.
            Me.GetCalendarIdsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCalendarIdsAsync(ByVal paramList As GetCalendarIdsParam, ByVal userState As Object)
            ' Creates the callback delegate once and keeps it in its field, so repeated calls
            ' reuse it instead of building a new one each time.
            If (Me.GetCalendarIdsOperationCompleted Is Nothing) Then
                Me.GetCalendarIdsOperationCompleted = AddressOf Me.OnGetCalendarIdsOperationCompleted
            End If
            ' InvokeAsync returns at once. When the request ends, the base class calls the cached
            ' callback with an InvokeCompletedEventArgs holding the results, the error, the
            ' cancellation flag and the userState passed here. A userState given here also
            ' identifies the call to CancelAsync, so it should differ between calls that are in
            ' flight together.
            Me.InvokeAsync("GetCalendarIds", New Object() {paramList}, Me.GetCalendarIdsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCalendarIdsOperationCompleted(ByVal arg As Object)
            ' GetCalendarIdsCompletedEvent is the hidden backing delegate that VB creates for the
            ' event. Checking it skips building event args when nothing is subscribed.
            If (Not (Me.GetCalendarIdsCompletedEvent) Is Nothing) Then
                ' The base class hands the callback an InvokeCompletedEventArgs as its state
                ' object, and this cast relies on that.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the raw Results array and the Error into the typed args. A failed or
                ' cancelled call still raises the event with Error or Cancelled set, so handlers
                ' should check those before reading the result.
                RaiseEvent GetCalendarIdsCompleted(Me, New GetCalendarIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocksAndRelays", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocksAndRelays(ByVal params As GetLocksAndRelaysParam) As GetLocksAndRelaysResult
            ' Same blocking pattern, but the parameter here is named params. Under the wrapped
            ' style that name becomes the request element, unlike the paramList used by most other
            ' operations.
            Dim results() As Object = Me.Invoke("GetLocksAndRelays", New Object() {params})
            Return CType(results(0),GetLocksAndRelaysResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLocksAndRelaysAsync(ByVal params As GetLocksAndRelaysParam)
            ' Starts the call with no user state.
            Me.GetLocksAndRelaysAsync(params, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLocksAndRelaysAsync(ByVal params As GetLocksAndRelaysParam, ByVal userState As Object)
            If (Me.GetLocksAndRelaysOperationCompleted Is Nothing) Then
                Me.GetLocksAndRelaysOperationCompleted = AddressOf Me.OnGetLocksAndRelaysOperationCompleted
            End If
            ' The reply is delivered to OnGetLocksAndRelaysOperationCompleted through the cached
            ' callback.
            Me.InvokeAsync("GetLocksAndRelays", New Object() {params}, Me.GetLocksAndRelaysOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLocksAndRelaysOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless some handler is attached to GetLocksAndRelaysCompleted.
            If (Not (Me.GetLocksAndRelaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocksAndRelaysCompleted(Me, New GetLocksAndRelaysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockBasicByNetworkModule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockBasicByNetworkModule(ByVal params As GetLockBasicByNetworkModuleParam) As GetLockBasicByNetworkModuleResult
            ' Also sends its argument under the element name params; the reply's first element is
            ' cast to GetLockBasicByNetworkModuleResult.
            Dim results() As Object = Me.Invoke("GetLockBasicByNetworkModule", New Object() {params})
            Return CType(results(0),GetLockBasicByNetworkModuleResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockBasicByNetworkModuleAsync(ByVal params As GetLockBasicByNetworkModuleParam)
            Me.GetLockBasicByNetworkModuleAsync(params, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockBasicByNetworkModuleAsync(ByVal params As GetLockBasicByNetworkModuleParam, ByVal userState As Object)
            ' Fills the cached callback on first use, so every later async call of this operation
            ' shares one delegate.
            If (Me.GetLockBasicByNetworkModuleOperationCompleted Is Nothing) Then
                Me.GetLockBasicByNetworkModuleOperationCompleted = AddressOf Me.OnGetLockBasicByNetworkModuleOperationCompleted
            End If
            Me.InvokeAsync("GetLockBasicByNetworkModule", New Object() {params}, Me.GetLockBasicByNetworkModuleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockBasicByNetworkModuleOperationCompleted(ByVal arg As Object)
            ' The event args are built only when GetLockBasicByNetworkModuleCompleted has
            ' subscribers.
            If (Not (Me.GetLockBasicByNetworkModuleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLockBasicByNetworkModuleCompleted(Me, New GetLockBasicByNetworkModuleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRelayLockBasic", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRelayLockBasic(ByVal paramList As GetRelayLockBasicParam) As GetRelayLockBasicResult
            ' Blocks until the reply for GetRelayLockBasic arrives and casts results(0) to its
            ' result type.
            Dim results() As Object = Me.Invoke("GetRelayLockBasic", New Object() {paramList})
            Return CType(results(0),GetRelayLockBasicResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRelayLockBasicAsync(ByVal paramList As GetRelayLockBasicParam)
            Me.GetRelayLockBasicAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRelayLockBasicAsync(ByVal paramList As GetRelayLockBasicParam, ByVal userState As Object)
            If (Me.GetRelayLockBasicOperationCompleted Is Nothing) Then
                Me.GetRelayLockBasicOperationCompleted = AddressOf Me.OnGetRelayLockBasicOperationCompleted
            End If
            ' The userState is handed back unchanged in GetRelayLockBasicCompletedEventArgs, so a
            ' caller can match replies to requests.
            Me.InvokeAsync("GetRelayLockBasic", New Object() {paramList}, Me.GetRelayLockBasicOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRelayLockBasicOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRelayLockBasicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRelayLockBasicCompleted(Me, New GetRelayLockBasicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRelayLockBasicByLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRelayLockBasicByLock(ByVal paramList As GetRelayLockBasicByLockParam) As GetRelayLockBasicByLockResult
            ' Sends the lock-based relay query under the element name paramList and returns the
            ' first deserialized value.
            Dim results() As Object = Me.Invoke("GetRelayLockBasicByLock", New Object() {paramList})
            Return CType(results(0),GetRelayLockBasicByLockResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRelayLockBasicByLockAsync(ByVal paramList As GetRelayLockBasicByLockParam)
            Me.GetRelayLockBasicByLockAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRelayLockBasicByLockAsync(ByVal paramList As GetRelayLockBasicByLockParam, ByVal userState As Object)
            If (Me.GetRelayLockBasicByLockOperationCompleted Is Nothing) Then
                Me.GetRelayLockBasicByLockOperationCompleted = AddressOf Me.OnGetRelayLockBasicByLockOperationCompleted
            End If
            ' Returns without waiting; the result arrives only through
            ' GetRelayLockBasicByLockCompleted.
            Me.InvokeAsync("GetRelayLockBasicByLock", New Object() {paramList}, Me.GetRelayLockBasicByLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRelayLockBasicByLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRelayLockBasicByLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRelayLockBasicByLockCompleted(Me, New GetRelayLockBasicByLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockBasicByCalendar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockBasicByCalendar(ByVal paramList As GetLockBasicByCalendarParam) As GetLockBasicByCalendarResult
            ' A fault from GetLockBasicByCalendar is raised here as an exception; with the async
            ' form it lands in the event's Error instead.
            Dim results() As Object = Me.Invoke("GetLockBasicByCalendar", New Object() {paramList})
            Return CType(results(0),GetLockBasicByCalendarResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockBasicByCalendarAsync(ByVal paramList As GetLockBasicByCalendarParam)
            Me.GetLockBasicByCalendarAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockBasicByCalendarAsync(ByVal paramList As GetLockBasicByCalendarParam, ByVal userState As Object)
            If (Me.GetLockBasicByCalendarOperationCompleted Is Nothing) Then
                Me.GetLockBasicByCalendarOperationCompleted = AddressOf Me.OnGetLockBasicByCalendarOperationCompleted
            End If
            Me.InvokeAsync("GetLockBasicByCalendar", New Object() {paramList}, Me.GetLockBasicByCalendarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockBasicByCalendarOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the completed call is dropped silently.
            If (Not (Me.GetLockBasicByCalendarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLockBasicByCalendarCompleted(Me, New GetLockBasicByCalendarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocksByNetworkModuleDeviceIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocksByNetworkModuleDeviceIds(ByVal paramList As GetLocksByNetworkModuleDeviceIdsParam) As GetLocksByNetworkModuleDeviceIdsResult
            ' Sends the device ID query and casts the single returned value to
            ' GetLocksByNetworkModuleDeviceIdsResult.
            Dim results() As Object = Me.Invoke("GetLocksByNetworkModuleDeviceIds", New Object() {paramList})
            Return CType(results(0),GetLocksByNetworkModuleDeviceIdsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLocksByNetworkModuleDeviceIdsAsync(ByVal paramList As GetLocksByNetworkModuleDeviceIdsParam)
            Me.GetLocksByNetworkModuleDeviceIdsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLocksByNetworkModuleDeviceIdsAsync(ByVal paramList As GetLocksByNetworkModuleDeviceIdsParam, ByVal userState As Object)
            If (Me.GetLocksByNetworkModuleDeviceIdsOperationCompleted Is Nothing) Then
                Me.GetLocksByNetworkModuleDeviceIdsOperationCompleted = AddressOf Me.OnGetLocksByNetworkModuleDeviceIdsOperationCompleted
            End If
            ' The callback is cached in GetLocksByNetworkModuleDeviceIdsOperationCompleted before
            ' the call starts, so it is never Nothing when the base class invokes it.
            Me.InvokeAsync("GetLocksByNetworkModuleDeviceIds", New Object() {paramList}, Me.GetLocksByNetworkModuleDeviceIdsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLocksByNetworkModuleDeviceIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLocksByNetworkModuleDeviceIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocksByNetworkModuleDeviceIdsCompleted(Me, New GetLocksByNetworkModuleDeviceIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocksByLockIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocksByLockIds(ByVal paramList As GetLocksByLockIdsParam) As GetLocksByLockIdsResult
            ' Blocking lookup by lock IDs; results(0) is the whole response object.
            Dim results() As Object = Me.Invoke("GetLocksByLockIds", New Object() {paramList})
            Return CType(results(0),GetLocksByLockIdsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLocksByLockIdsAsync(ByVal paramList As GetLocksByLockIdsParam)
            Me.GetLocksByLockIdsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLocksByLockIdsAsync(ByVal paramList As GetLocksByLockIdsParam, ByVal userState As Object)
            If (Me.GetLocksByLockIdsOperationCompleted Is Nothing) Then
                Me.GetLocksByLockIdsOperationCompleted = AddressOf Me.OnGetLocksByLockIdsOperationCompleted
            End If
            ' Starts the lock ID lookup; the userState comes back in
            ' GetLocksByLockIdsCompletedEventArgs.
            Me.InvokeAsync("GetLocksByLockIds", New Object() {paramList}, Me.GetLocksByLockIdsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLocksByLockIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLocksByLockIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocksByLockIdsCompleted(Me, New GetLocksByLockIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValues(ByVal paramList As GetValuesParam) As GetValuesResult
            ' The request element name paramList is part of the message contract for GetValues.
            Dim results() As Object = Me.Invoke("GetValues", New Object() {paramList})
            Return CType(results(0),GetValuesResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam)
            Me.GetValuesAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam, ByVal userState As Object)
            If (Me.GetValuesOperationCompleted Is Nothing) Then
                Me.GetValuesOperationCompleted = AddressOf Me.OnGetValuesOperationCompleted
            End If
            ' The completion for GetValues is raised through OnGetValuesOperationCompleted.
            Me.InvokeAsync("GetValues", New Object() {paramList}, Me.GetValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetValuesCompleted(Me, New GetValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLogicalValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLogicalValues(ByVal paramList As GetLogicalValuesParam) As GetLogicalValuesResult
            ' Returns the first element of the reply as GetLogicalValuesResult.
            Dim results() As Object = Me.Invoke("GetLogicalValues", New Object() {paramList})
            Return CType(results(0),GetLogicalValuesResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLogicalValuesAsync(ByVal paramList As GetLogicalValuesParam)
            Me.GetLogicalValuesAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLogicalValuesAsync(ByVal paramList As GetLogicalValuesParam, ByVal userState As Object)
            If (Me.GetLogicalValuesOperationCompleted Is Nothing) Then
                Me.GetLogicalValuesOperationCompleted = AddressOf Me.OnGetLogicalValuesOperationCompleted
            End If
            Me.InvokeAsync("GetLogicalValues", New Object() {paramList}, Me.GetLogicalValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLogicalValuesOperationCompleted(ByVal arg As Object)
            ' Skips building the args when no handler listens to GetLogicalValuesCompleted.
            If (Not (Me.GetLogicalValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLogicalValuesCompleted(Me, New GetLogicalValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTimeLimitValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTimeLimitValues(ByVal paramList As GetTimeLimitValuesParam) As GetTimeLimitValuesResult
            ' Blocking call; the caller's thread waits until the GetTimeLimitValues reply or a
            ' fault returns.
            Dim results() As Object = Me.Invoke("GetTimeLimitValues", New Object() {paramList})
            Return CType(results(0),GetTimeLimitValuesResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTimeLimitValuesAsync(ByVal paramList As GetTimeLimitValuesParam)
            Me.GetTimeLimitValuesAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTimeLimitValuesAsync(ByVal paramList As GetTimeLimitValuesParam, ByVal userState As Object)
            If (Me.GetTimeLimitValuesOperationCompleted Is Nothing) Then
                Me.GetTimeLimitValuesOperationCompleted = AddressOf Me.OnGetTimeLimitValuesOperationCompleted
            End If
            ' Starts GetTimeLimitValues without blocking, through the same cached-callback path.
            Me.InvokeAsync("GetTimeLimitValues", New Object() {paramList}, Me.GetTimeLimitValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTimeLimitValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTimeLimitValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTimeLimitValuesCompleted(Me, New GetTimeLimitValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanProgramNewLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanProgramNewLock(ByVal paramList As CanProgramNewLockParam) As CanProgramNewLockResult
            ' The answer is whatever CanProgramNewLockResult the server returns in the first
            ' result slot.
            Dim results() As Object = Me.Invoke("CanProgramNewLock", New Object() {paramList})
            Return CType(results(0),CanProgramNewLockResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanProgramNewLockAsync(ByVal paramList As CanProgramNewLockParam)
            Me.CanProgramNewLockAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanProgramNewLockAsync(ByVal paramList As CanProgramNewLockParam, ByVal userState As Object)
            If (Me.CanProgramNewLockOperationCompleted Is Nothing) Then
                Me.CanProgramNewLockOperationCompleted = AddressOf Me.OnCanProgramNewLockOperationCompleted
            End If
            ' The outcome arrives in CanProgramNewLockCompleted with the same userState.
            Me.InvokeAsync("CanProgramNewLock", New Object() {paramList}, Me.CanProgramNewLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanProgramNewLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanProgramNewLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanProgramNewLockCompleted(Me, New CanProgramNewLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveLockOptionType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SaveLockOptionType(ByVal paramList As SaveLockOptionTypeParam)
            ' No return value is expected, so the results array from Invoke is discarded; a fault
            ' still arrives as an exception.
            Me.Invoke("SaveLockOptionType", New Object() {paramList})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveLockOptionTypeAsync(ByVal paramList As SaveLockOptionTypeParam)
            Me.SaveLockOptionTypeAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveLockOptionTypeAsync(ByVal paramList As SaveLockOptionTypeParam, ByVal userState As Object)
            If (Me.SaveLockOptionTypeOperationCompleted Is Nothing) Then
                Me.SaveLockOptionTypeOperationCompleted = AddressOf Me.OnSaveLockOptionTypeOperationCompleted
            End If
            ' Starts the save without waiting for the server to confirm.
            Me.InvokeAsync("SaveLockOptionType", New Object() {paramList}, Me.SaveLockOptionTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveLockOptionTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveLockOptionTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the plain AsyncCompletedEventArgs because this operation has no result to
                ' carry, so invokeArgs.Results is not read.
                RaiseEvent SaveLockOptionTypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockOptionTypeMask", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockOptionTypeMask(ByVal flockId As System.Guid) As GetLockOptionTypeMaskResult
            ' Unlike the other operations, the argument is a bare Guid, serialized as an element
            ' named flockId. Because Guid is a value type, this argument is never Nothing.
            Dim results() As Object = Me.Invoke("GetLockOptionTypeMask", New Object() {flockId})
            Return CType(results(0),GetLockOptionTypeMaskResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockOptionTypeMaskAsync(ByVal flockId As System.Guid)
            Me.GetLockOptionTypeMaskAsync(flockId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockOptionTypeMaskAsync(ByVal flockId As System.Guid, ByVal userState As Object)
            If (Me.GetLockOptionTypeMaskOperationCompleted Is Nothing) Then
                Me.GetLockOptionTypeMaskOperationCompleted = AddressOf Me.OnGetLockOptionTypeMaskOperationCompleted
            End If
            ' The Guid is boxed into the argument array just as the parameter objects are for the
            ' other operations.
            Me.InvokeAsync("GetLockOptionTypeMask", New Object() {flockId}, Me.GetLockOptionTypeMaskOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockOptionTypeMaskOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLockOptionTypeMaskCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply in GetLockOptionTypeMaskCompletedEventArgs together with the
                ' error and cancellation state.
                RaiseEvent GetLockOptionTypeMaskCompleted(Me, New GetLockOptionTypeMaskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending call started with this same
            ' userState object. A cancelled call still raises its Completed event, with Cancelled
            ' set.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the shared empty string returns False before parsing, since the Uri
            ' constructor below would reject either.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL reaching this point throws UriFormatException out of
            ' whichever constructor or setter called this method.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold: the host must be localhost in any letter case, and the
            ' port must be 1024 or above. A numeric loopback address does not match. Example:
            ' localhost on port 8080 gives True; localhost over http with no port uses 80 and
            ' gives False; another host on port 8080 gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        ''' <summary>
        ''' Holds the session identifier sent with every request. It starts as Nothing and is read
        ''' fresh in GetWebRequest, so changing it affects the next call without rebuilding the
        ''' client.
        ''' </summary>
        Private _SessionID As String
        
        '''<remarks/>
        Public Property SessionID() As String Implements ISessionContainer.SessionID
            Get
                Return _SessionID
            End Get
            Set
                _SessionID = value
            End Set
        End Property
        
        '''<remarks/>
        Protected Overrides Function GetWebRequest(ByVal uri As System.Uri) As System.Net.WebRequest
            ' The cast expects the base class to build an HttpWebRequest, which it does for http
            ' and https URLs.
            Dim webRequest As System.Net.HttpWebRequest = CType(MyBase.GetWebRequest(uri),System.Net.HttpWebRequest)
            ' Adds the SessionId header using whatever SessionID holds at that moment, so it
            ' should be set before any call, synchronous or async.
            webRequest.Headers.Add("SessionId", Me.SessionID)
            ' Returns the request wrapped in the bus.ws handler together with the current content
            ' encoding provider, so that provider should also be assigned before calls are made.
            Return New WSClientWebRequestHandlerSydeto(webRequest, _ContentProvider)
        End Function
        
        ''' <summary>
        ''' Backing field for ContentEncodingProvider. It is read on every request by GetWebRequest
        ''' and, in the setter below, for the decompression choice.
        ''' </summary>
        Private _ContentProvider As bus.ws.IHttpContentEncodingProvider
        
        '''<remarks/>
        Public Property ContentEncodingProvider() As bus.ws.IHttpContentEncodingProvider Implements bus.ws.IHasHttpContentEncodingProvider.ContentEncodingProvider
            Get
                Return _ContentProvider
            End Get
            Set
                ' Stores the provider first and then reapplies the constructor's localhost
                ' credential rule. On a local URL this overrides any UseDefaultCredentials value
                ' assigned earlier.
                _ContentProvider = value
                If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                    ' The shadowing setter marks the value explicit, so the flag is set back to
                    ' False right after. The order matters here just as it does in the
                    ' constructor.
                    Me.UseDefaultCredentials = true
                    Me.useDefaultCredentialsSetExplicitly = false
                Else
                    ' For a non-local URL the credential setting is frozen.
                    Me.useDefaultCredentialsSetExplicitly = true
                    ' Response decompression follows the provider's AcceptResponseCompress, so the
                    ' provider assigned must not be Nothing on this branch. On a local URL,
                    ' EnableDecompression is left as it was.
                    Me.EnableDecompression = _ContentProvider.AcceptResponseCompress
                End If
            End Set
        End Property
    End Class
    
End Namespace
