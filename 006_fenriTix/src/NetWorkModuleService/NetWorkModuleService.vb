' Client proxy that calls a SOAP web service over HTTP for network modules, their devices, relays,
' relay locks, calendars, request types, equipment, error codes and relay logs. Every operation
' has the same shape. A blocking method wraps one parameter object in an array, calls the base
' Invoke and casts the first result. An Async pair hands the same array to InvokeAsync and later
' raises a matching Completed event. All calls share the instance's URL, credential flag, session
' id and content encoding provider, and GetWebRequest reads the last two for each outgoing
' request, so set SessionID and ContentEncodingProvider before the first call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NetWorkModuleService
    
    ''' <summary>
    ''' The binding attribute gives the SOAP binding name and XML namespace that the base class uses
    ''' for every operation below. The two XmlInclude attributes register FProgKey and Object arrays
    ''' with the serializer, so values of those types can be written and read where a member is
    ''' declared as Object or as a base type. The debugger attribute makes the debugger step over
    ''' these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="NetWorkModuleServiceSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FProgKey)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class NetWorkModuleService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Each asynchronous operation owns one callback field like this. Its Async overload
        ''' creates the delegate on first use and reuses it on every later call. InvokeAsync runs it
        ''' when the reply, fault or cancellation arrives. Because every operation has its own field
        ''' and event, a completion of one operation never reaches another operation's handlers.
        ''' </summary>
        Private GetCalendarIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRelaysByCalendarDataTitleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This operation returns no value, like SaveNetworkModuleDeviceRelayData,
        ''' SetCalendarsToRelays and AddNetworkModuleRequest, so its completion handler reports only
        ''' error, cancellation and user state through a plain AsyncCompletedEventArgs.
        ''' </summary>
        Private UpdateRelaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetWorkModulesAndRelaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRelaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModuleDevicesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRelaysByDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCalendarIdsByNetworkModuleDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLockIdsByNetworkModuleDeviceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModulesAndConnectionsByCalendarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModuleDevicesWithRelaysByNetworkModuleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModuleDeviceAndRelayAndRelayLockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveNetworkModuleDeviceRelayDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetCalendarsToRelaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModuleDeviceRelayLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModuleRelayCalendarConnectionsCountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModuleRequestTypeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNetworkModuleRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModuleDeviceEquipmentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLatestLogsByRelayIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNetworkModuleErrorCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' While False, changing Url from a localhost address to any other host switches default
        ''' credentials off automatically. It becomes True once UseDefaultCredentials is assigned
        ''' through this class, or once a non-local URL is seen by the constructor or the
        ''' ContentEncodingProvider setter. After that, Url changes leave credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the base Url and credential properties exist
            ' before this class reads or writes them.
            MyBase.New
            ' The endpoint comes from the application settings. The assignment goes through the
            ' shadowed Url setter below rather than straight to the base property, so the setter's
            ' credential check also runs here.
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_NetWorkModuleService_NetWorkModuleService
            ' A URL counts as local when its host is localhost and its port is 1024 or above. For
            ' example, host localhost with port 8080 is local, while host localhost with the
            ' default HTTP port 80 is not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which also sets the flag to
                ' True. The next line must follow to put the flag back to False, so that a later
                ' move to a remote URL can still turn the credentials off. With the two lines
                ' swapped, the flag would stay True.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the credentials keep the base default. Marking the flag
                ' True turns off the automatic reset in the Url setter for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property only for callers that hold this class's type. A caller
        ''' that holds a SoapHttpClientProtocol reference sets the base Url directly and skips the
        ''' credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current URL is local, credentials were not
                ' chosen explicitly, and the new URL is not local. For example, going from
                ' localhost port 8080 with the flag False to host server turns default credentials
                ' off; going to localhost port 9000 changes nothing. AndAlso short-circuits, so
                ' the new value is parsed as a URI only when the first two conditions pass.
                ' MyBase.Url is read before it is overwritten, which is why the check comes first.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False. Going
                    ' through Me.UseDefaultCredentials would mark the choice as explicit and block
                    ' any later automatic reset.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this class counts as an explicit choice, even one that repeats
        ''' the current value, and stops the Url setter from changing credentials afterwards.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' The flag is set after the base value is stored. From now on only the caller
                ' decides credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetCalendarIdsCompleted As GetCalendarIdsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRelaysByCalendarDataTitleCompleted As GetRelaysByCalendarDataTitleCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateRelaysCompleted As UpdateRelaysCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetWorkModulesAndRelaysCompleted As GetNetWorkModulesAndRelaysCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRelaysCompleted As GetRelaysCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModuleDevicesCompleted As GetNetworkModuleDevicesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRelaysByDeviceCompleted As GetRelaysByDeviceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCalendarIdsByNetworkModuleDeviceCompleted As GetCalendarIdsByNetworkModuleDeviceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockIdsByNetworkModuleDeviceCompleted As GetLockIdsByNetworkModuleDeviceCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModulesAndConnectionsByCalendarCompleted As GetNetworkModulesAndConnectionsByCalendarCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModuleDevicesWithRelaysByNetworkModuleCompleted As GetNetworkModuleDevicesWithRelaysByNetworkModuleCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModuleDeviceAndRelayAndRelayLockCompleted As GetNetworkModuleDeviceAndRelayAndRelayLockCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveNetworkModuleDeviceRelayDataCompleted As SaveNetworkModuleDeviceRelayDataCompletedEventHandler
        
        '''<remarks/>
        Public Event SetCalendarsToRelaysCompleted As SetCalendarsToRelaysCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModuleDeviceRelayLogsCompleted As GetNetworkModuleDeviceRelayLogsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModuleRelayCalendarConnectionsCountCompleted As GetNetworkModuleRelayCalendarConnectionsCountCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModuleRequestTypeCompleted As GetNetworkModuleRequestTypeCompletedEventHandler
        
        '''<remarks/>
        Public Event AddNetworkModuleRequestCompleted As AddNetworkModuleRequestCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModuleDeviceEquipmentsCompleted As GetNetworkModuleDeviceEquipmentsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLatestLogsByRelayIdsCompleted As GetLatestLogsByRelayIdsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNetworkModuleErrorCodeCompleted As GetNetworkModuleErrorCodeCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCalendarIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCalendarIds(ByVal paramList As LockService.GetCalendarIdsParam) As GetCalendarIdsResult
            ' Invoke looks up the GetCalendarIds method on this class by name and reads its SOAP
            ' attribute for the action and namespaces. It serializes paramList as the wrapped
            ' request element and blocks until the response arrives. It returns the deserialized
            ' return value as the first array element. A server fault surfaces as a SoapException
            ' and a transport failure as a WebException. Unlike the other operations, this
            ' parameter type comes from the LockService namespace.
            Dim results() As Object = Me.Invoke("GetCalendarIds", New Object() {paramList})
            ' results(0) is typed Object, so CType converts it to the declared result type. An
            ' empty return element deserializes to Nothing, which passes through unchanged.
            Return CType(results(0),GetCalendarIdsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCalendarIdsAsync(ByVal paramList As LockService.GetCalendarIdsParam)
            ' This overload passes Nothing as the user state, so its completion carries no token
            ' to tell it apart from other pending GetCalendarIds calls in the shared event
            ' handler.
            Me.GetCalendarIdsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCalendarIdsAsync(ByVal paramList As LockService.GetCalendarIdsParam, ByVal userState As Object)
            ' The delegate is created only once per instance. Every later GetCalendarIdsAsync call
            ' reuses the same callback instead of allocating a new one.
            If (Me.GetCalendarIdsOperationCompleted Is Nothing) Then
                Me.GetCalendarIdsOperationCompleted = AddressOf Me.OnGetCalendarIdsOperationCompleted
            End If
            ' InvokeAsync returns at once and runs the request in the background. The base
            ' captures the caller's synchronization context, so the callback runs there, for
            ' example on a UI thread. userState comes back unchanged in the event arguments and is
            ' the key CancelAsync uses, so two pending calls should not share the same non-Nothing
            ' state.
            Me.InvokeAsync("GetCalendarIds", New Object() {paramList}, Me.GetCalendarIdsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the callback InvokeAsync runs on completion. It turns the base's generic
        ''' completion data into the typed event for this operation.
        ''' </summary>
        Private Sub OnGetCalendarIdsOperationCompleted(ByVal arg As Object)
            ' GetCalendarIdsCompletedEvent is the hidden delegate field Visual Basic creates for
            ' the event. Checking it skips building the event arguments when no handler is
            ' attached.
            If (Not (Me.GetCalendarIdsCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs to this callback, so the
                ' cast cannot fail here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the deserialized reply, or no usable value when Error is set or
                ' the call was cancelled. Handlers should check Error and Cancelled before reading
                ' the result.
                RaiseEvent GetCalendarIdsCompleted(Me, New GetCalendarIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRelaysByCalendarDataTitle", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRelaysByCalendarDataTitle(ByVal paramList As GetRelaysByCalendarDataTitleParam) As GetRelaysByCalendarDataTitleResult
            ' This call serializes the GetRelaysByCalendarDataTitleParam and blocks the calling
            ' thread until the service replies. Use the Async variant when the caller must not
            ' wait.
            Dim results() As Object = Me.Invoke("GetRelaysByCalendarDataTitle", New Object() {paramList})
            Return CType(results(0),GetRelaysByCalendarDataTitleResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRelaysByCalendarDataTitleAsync(ByVal paramList As GetRelaysByCalendarDataTitleParam)
            ' This overload delegates with a Nothing user state, so every completion it causes
            ' looks the same to a handler of GetRelaysByCalendarDataTitleCompleted.
            Me.GetRelaysByCalendarDataTitleAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRelaysByCalendarDataTitleAsync(ByVal paramList As GetRelaysByCalendarDataTitleParam, ByVal userState As Object)
            If (Me.GetRelaysByCalendarDataTitleOperationCompleted Is Nothing) Then
                Me.GetRelaysByCalendarDataTitleOperationCompleted = AddressOf Me.OnGetRelaysByCalendarDataTitleOperationCompleted
            End If
            ' The callback field set just above is passed here, so the completion comes back
            ' through OnGetRelaysByCalendarDataTitleOperationCompleted on the captured context.
            Me.InvokeAsync("GetRelaysByCalendarDataTitle", New Object() {paramList}, Me.GetRelaysByCalendarDataTitleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRelaysByCalendarDataTitleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRelaysByCalendarDataTitleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the raw result array together with the error,
                ' cancelled and state values.
                RaiseEvent GetRelaysByCalendarDataTitleCompleted(Me, New GetRelaysByCalendarDataTitleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateRelays", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateRelays(ByVal paramList As UpdateRelayParam)
            ' The service returns nothing for UpdateRelays. Invoke's result array is ignored, but
            ' faults and transport errors still raise exceptions to the caller.
            Me.Invoke("UpdateRelays", New Object() {paramList})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateRelaysAsync(ByVal paramList As UpdateRelayParam)
            ' Without a user state, an UpdateRelays completion can only be told apart from others
            ' by the order in which the events arrive.
            Me.UpdateRelaysAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateRelaysAsync(ByVal paramList As UpdateRelayParam, ByVal userState As Object)
            If (Me.UpdateRelaysOperationCompleted Is Nothing) Then
                Me.UpdateRelaysOperationCompleted = AddressOf Me.OnUpdateRelaysOperationCompleted
            End If
            ' A failure of this one-way update shows up only as the Error value in the completion
            ' event, never as an exception thrown from this call.
            Me.InvokeAsync("UpdateRelays", New Object() {paramList}, Me.UpdateRelaysOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateRelaysOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateRelaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No Results are passed because the operation has no return value. The plain
                ' AsyncCompletedEventArgs carries only error, cancellation and user state.
                RaiseEvent UpdateRelaysCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetWorkModulesAndRelays", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetWorkModulesAndRelays(ByVal paramList As GetNetWorkModulesAndRelaysParam) As GetNetWorkModulesAndRelaysResult
            ' This call sends the GetNetWorkModulesAndRelaysParam and waits for a
            ' GetNetWorkModulesAndRelaysResult. The operation name string must match the method
            ' name, because Invoke finds the SOAP attribute through it.
            Dim results() As Object = Me.Invoke("GetNetWorkModulesAndRelays", New Object() {paramList})
            Return CType(results(0),GetNetWorkModulesAndRelaysResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetWorkModulesAndRelaysAsync(ByVal paramList As GetNetWorkModulesAndRelaysParam)
            Me.GetNetWorkModulesAndRelaysAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetWorkModulesAndRelaysAsync(ByVal paramList As GetNetWorkModulesAndRelaysParam, ByVal userState As Object)
            If (Me.GetNetWorkModulesAndRelaysOperationCompleted Is Nothing) Then
                Me.GetNetWorkModulesAndRelaysOperationCompleted = AddressOf Me.OnGetNetWorkModulesAndRelaysOperationCompleted
            End If
            ' Each call starts a separate request. Several GetNetWorkModulesAndRelaysAsync calls
            ' can be pending at once as long as their user states differ or are Nothing.
            Me.InvokeAsync("GetNetWorkModulesAndRelays", New Object() {paramList}, Me.GetNetWorkModulesAndRelaysOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetWorkModulesAndRelaysOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetWorkModulesAndRelaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments carry invokeArgs.UserState, so a handler can match a reply
                ' to the request that caused it.
                RaiseEvent GetNetWorkModulesAndRelaysCompleted(Me, New GetNetWorkModulesAndRelaysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRelays", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRelays(ByVal paramList As GetRelaysParam) As GetRelaysResult
            ' This call blocks for the whole round trip. The returned GetRelaysResult is whatever
            ' the service serialized, with no further checks in this class.
            Dim results() As Object = Me.Invoke("GetRelays", New Object() {paramList})
            Return CType(results(0),GetRelaysResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRelaysAsync(ByVal paramList As GetRelaysParam)
            Me.GetRelaysAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRelaysAsync(ByVal paramList As GetRelaysParam, ByVal userState As Object)
            If (Me.GetRelaysOperationCompleted Is Nothing) Then
                Me.GetRelaysOperationCompleted = AddressOf Me.OnGetRelaysOperationCompleted
            End If
            ' The operation name string here must match the one used by the blocking GetRelays, so
            ' both forms reach the same SOAP action.
            Me.InvokeAsync("GetRelays", New Object() {paramList}, Me.GetRelaysOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRelaysOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRelaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler is skipped entirely when nobody subscribes to GetRelaysCompleted. In
                ' that case the reply is discarded without error.
                RaiseEvent GetRelaysCompleted(Me, New GetRelaysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModuleDevices", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModuleDevices(ByVal paramList As GetNetworkModuleDevicesParam) As GetNetworkModuleDevicesResult
            ' The parameter is wrapped in a one-element array because Invoke takes the operation's
            ' arguments positionally, in the order the method declares them.
            Dim results() As Object = Me.Invoke("GetNetworkModuleDevices", New Object() {paramList})
            Return CType(results(0),GetNetworkModuleDevicesResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDevicesAsync(ByVal paramList As GetNetworkModuleDevicesParam)
            Me.GetNetworkModuleDevicesAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDevicesAsync(ByVal paramList As GetNetworkModuleDevicesParam, ByVal userState As Object)
            If (Me.GetNetworkModuleDevicesOperationCompleted Is Nothing) Then
                Me.GetNetworkModuleDevicesOperationCompleted = AddressOf Me.OnGetNetworkModuleDevicesOperationCompleted
            End If
            ' The captured synchronization context decides the thread for
            ' OnGetNetworkModuleDevicesOperationCompleted. Without one, such as in a console or
            ' service process, it runs on a thread-pool thread.
            Me.InvokeAsync("GetNetworkModuleDevices", New Object() {paramList}, Me.GetNetworkModuleDevicesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModuleDevicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModuleDevicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is True when CancelAsync stopped this call with a matching user state.
                ' In that case the result should not be read.
                RaiseEvent GetNetworkModuleDevicesCompleted(Me, New GetNetworkModuleDevicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRelaysByDevice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRelaysByDevice(ByVal paramList As GetRelaysByDeviceParam) As GetRelaysByDeviceResult
            ' This call sends the GetRelaysByDeviceParam and returns the relays the service lists
            ' for it, as a GetRelaysByDeviceResult.
            Dim results() As Object = Me.Invoke("GetRelaysByDevice", New Object() {paramList})
            Return CType(results(0),GetRelaysByDeviceResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRelaysByDeviceAsync(ByVal paramList As GetRelaysByDeviceParam)
            Me.GetRelaysByDeviceAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRelaysByDeviceAsync(ByVal paramList As GetRelaysByDeviceParam, ByVal userState As Object)
            If (Me.GetRelaysByDeviceOperationCompleted Is Nothing) Then
                Me.GetRelaysByDeviceOperationCompleted = AddressOf Me.OnGetRelaysByDeviceOperationCompleted
            End If
            ' The user state given here comes back in GetRelaysByDeviceCompletedEventArgs and can
            ' be passed to CancelAsync to stop this request.
            Me.InvokeAsync("GetRelaysByDevice", New Object() {paramList}, Me.GetRelaysByDeviceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRelaysByDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRelaysByDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as sender, so one handler can serve several proxy
                ' instances and still tell them apart.
                RaiseEvent GetRelaysByDeviceCompleted(Me, New GetRelaysByDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCalendarIdsByNetworkModuleDevice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCalendarIdsByNetworkModuleDevice(ByVal paramList As GetCalendarIdsByNetworkModuleDeviceParam) As GetCalendarIdsByNetworkModuleDeviceResult
            ' This call blocks until GetCalendarIdsByNetworkModuleDevice replies. A response that
            ' does not match the expected result type fails during deserialization inside Invoke.
            Dim results() As Object = Me.Invoke("GetCalendarIdsByNetworkModuleDevice", New Object() {paramList})
            Return CType(results(0),GetCalendarIdsByNetworkModuleDeviceResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCalendarIdsByNetworkModuleDeviceAsync(ByVal paramList As GetCalendarIdsByNetworkModuleDeviceParam)
            Me.GetCalendarIdsByNetworkModuleDeviceAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCalendarIdsByNetworkModuleDeviceAsync(ByVal paramList As GetCalendarIdsByNetworkModuleDeviceParam, ByVal userState As Object)
            If (Me.GetCalendarIdsByNetworkModuleDeviceOperationCompleted Is Nothing) Then
                Me.GetCalendarIdsByNetworkModuleDeviceOperationCompleted = AddressOf Me.OnGetCalendarIdsByNetworkModuleDeviceOperationCompleted
            End If
            ' Only the first call builds the callback delegate. Later calls pass the stored field.
            Me.InvokeAsync("GetCalendarIdsByNetworkModuleDevice", New Object() {paramList}, Me.GetCalendarIdsByNetworkModuleDeviceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCalendarIdsByNetworkModuleDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCalendarIdsByNetworkModuleDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed to the event arguments unchanged. Reading the
                ' typed result is left to that class.
                RaiseEvent GetCalendarIdsByNetworkModuleDeviceCompleted(Me, New GetCalendarIdsByNetworkModuleDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockIdsByNetworkModuleDevice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockIdsByNetworkModuleDevice(ByVal paramList As GetLockIdsByNetworkModuleDeviceParam) As GetLockIdsByNetworkModuleDeviceResult
            ' This call sends the GetLockIdsByNetworkModuleDeviceParam and casts the first reply
            ' value to GetLockIdsByNetworkModuleDeviceResult.
            Dim results() As Object = Me.Invoke("GetLockIdsByNetworkModuleDevice", New Object() {paramList})
            Return CType(results(0),GetLockIdsByNetworkModuleDeviceResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockIdsByNetworkModuleDeviceAsync(ByVal paramList As GetLockIdsByNetworkModuleDeviceParam)
            Me.GetLockIdsByNetworkModuleDeviceAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockIdsByNetworkModuleDeviceAsync(ByVal paramList As GetLockIdsByNetworkModuleDeviceParam, ByVal userState As Object)
            If (Me.GetLockIdsByNetworkModuleDeviceOperationCompleted Is Nothing) Then
                Me.GetLockIdsByNetworkModuleDeviceOperationCompleted = AddressOf Me.OnGetLockIdsByNetworkModuleDeviceOperationCompleted
            End If
            ' This call returns immediately. Any exception from the request arrives later as the
            ' Error of GetLockIdsByNetworkModuleDeviceCompleted, not here.
            Me.InvokeAsync("GetLockIdsByNetworkModuleDevice", New Object() {paramList}, Me.GetLockIdsByNetworkModuleDeviceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockIdsByNetworkModuleDeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLockIdsByNetworkModuleDeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied straight from the base arguments, so a
                ' fault raised by the service keeps its original exception type.
                RaiseEvent GetLockIdsByNetworkModuleDeviceCompleted(Me, New GetLockIdsByNetworkModuleDeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModulesAndConnectionsByCalendar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModulesAndConnectionsByCalendar(ByVal paramList As GetNetworkModulesAndConnectionsByCalendarParam) As GetNetworkModulesAndConnectionsByCalendarResult
            ' This call sends the GetNetworkModulesAndConnectionsByCalendarParam through the
            ' shared request pipeline. The session header and content provider therefore apply
            ' here as for every other operation.
            Dim results() As Object = Me.Invoke("GetNetworkModulesAndConnectionsByCalendar", New Object() {paramList})
            Return CType(results(0),GetNetworkModulesAndConnectionsByCalendarResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModulesAndConnectionsByCalendarAsync(ByVal paramList As GetNetworkModulesAndConnectionsByCalendarParam)
            Me.GetNetworkModulesAndConnectionsByCalendarAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModulesAndConnectionsByCalendarAsync(ByVal paramList As GetNetworkModulesAndConnectionsByCalendarParam, ByVal userState As Object)
            If (Me.GetNetworkModulesAndConnectionsByCalendarOperationCompleted Is Nothing) Then
                Me.GetNetworkModulesAndConnectionsByCalendarOperationCompleted = AddressOf Me.OnGetNetworkModulesAndConnectionsByCalendarOperationCompleted
            End If
            ' The SOAP action comes from the attribute on the blocking method with the same name,
            ' so both forms send an identical request.
            Me.InvokeAsync("GetNetworkModulesAndConnectionsByCalendar", New Object() {paramList}, Me.GetNetworkModulesAndConnectionsByCalendarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModulesAndConnectionsByCalendarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModulesAndConnectionsByCalendarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This handler runs once per completed request, whether it succeeded, failed or
                ' was cancelled.
                RaiseEvent GetNetworkModulesAndConnectionsByCalendarCompleted(Me, New GetNetworkModulesAndConnectionsByCalendarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModuleDevicesWithRelaysByNetworkModule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModuleDevicesWithRelaysByNetworkModule(ByVal paramList As GetNetworkModuleDevicesWithRelaysByNetworkModuleParam) As GetNetworkModuleDevicesWithRelaysByNetworkModuleResult
            ' This call blocks and returns a
            ' GetNetworkModuleDevicesWithRelaysByNetworkModuleResult. Its contents are defined by
            ' the service contract, not checked here.
            Dim results() As Object = Me.Invoke("GetNetworkModuleDevicesWithRelaysByNetworkModule", New Object() {paramList})
            Return CType(results(0),GetNetworkModuleDevicesWithRelaysByNetworkModuleResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDevicesWithRelaysByNetworkModuleAsync(ByVal paramList As GetNetworkModuleDevicesWithRelaysByNetworkModuleParam)
            Me.GetNetworkModuleDevicesWithRelaysByNetworkModuleAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDevicesWithRelaysByNetworkModuleAsync(ByVal paramList As GetNetworkModuleDevicesWithRelaysByNetworkModuleParam, ByVal userState As Object)
            If (Me.GetNetworkModuleDevicesWithRelaysByNetworkModuleOperationCompleted Is Nothing) Then
                Me.GetNetworkModuleDevicesWithRelaysByNetworkModuleOperationCompleted = AddressOf Me.OnGetNetworkModuleDevicesWithRelaysByNetworkModuleOperationCompleted
            End If
            ' This request is tracked by the base class until it completes or is cancelled, so the
            ' proxy instance should stay alive until then.
            Me.InvokeAsync("GetNetworkModuleDevicesWithRelaysByNetworkModule", New Object() {paramList}, Me.GetNetworkModuleDevicesWithRelaysByNetworkModuleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModuleDevicesWithRelaysByNetworkModuleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModuleDevicesWithRelaysByNetworkModuleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raising the event on the captured context lets a UI handler touch controls
                ' directly, without marshalling.
                RaiseEvent GetNetworkModuleDevicesWithRelaysByNetworkModuleCompleted(Me, New GetNetworkModuleDevicesWithRelaysByNetworkModuleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModuleDeviceAndRelayAndRelayLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModuleDeviceAndRelayAndRelayLock(ByVal paramList As GetNetworkModuleDeviceAndRelayAndRelayLockParam) As GetNetworkModuleDeviceAndRelayAndRelayLockResult
            ' This call sends the GetNetworkModuleDeviceAndRelayAndRelayLockParam and blocks until
            ' the combined result comes back.
            Dim results() As Object = Me.Invoke("GetNetworkModuleDeviceAndRelayAndRelayLock", New Object() {paramList})
            Return CType(results(0),GetNetworkModuleDeviceAndRelayAndRelayLockResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDeviceAndRelayAndRelayLockAsync(ByVal paramList As GetNetworkModuleDeviceAndRelayAndRelayLockParam)
            Me.GetNetworkModuleDeviceAndRelayAndRelayLockAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDeviceAndRelayAndRelayLockAsync(ByVal paramList As GetNetworkModuleDeviceAndRelayAndRelayLockParam, ByVal userState As Object)
            If (Me.GetNetworkModuleDeviceAndRelayAndRelayLockOperationCompleted Is Nothing) Then
                Me.GetNetworkModuleDeviceAndRelayAndRelayLockOperationCompleted = AddressOf Me.OnGetNetworkModuleDeviceAndRelayAndRelayLockOperationCompleted
            End If
            ' The same callback field serves every call of this operation. A completion is told
            ' apart only by the user state passed here.
            Me.InvokeAsync("GetNetworkModuleDeviceAndRelayAndRelayLock", New Object() {paramList}, Me.GetNetworkModuleDeviceAndRelayAndRelayLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModuleDeviceAndRelayAndRelayLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModuleDeviceAndRelayAndRelayLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When the request failed, Error holds the exception and the result held by the
                ' event arguments should not be used.
                RaiseEvent GetNetworkModuleDeviceAndRelayAndRelayLockCompleted(Me, New GetNetworkModuleDeviceAndRelayAndRelayLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveNetworkModuleDeviceRelayData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SaveNetworkModuleDeviceRelayData(ByVal paramList As SaveNetworkModuleDeviceRelayDataParam)
            ' This call saves through a one-way style operation with no return value. Success
            ' means only that no exception was raised.
            Me.Invoke("SaveNetworkModuleDeviceRelayData", New Object() {paramList})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveNetworkModuleDeviceRelayDataAsync(ByVal paramList As SaveNetworkModuleDeviceRelayDataParam)
            Me.SaveNetworkModuleDeviceRelayDataAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveNetworkModuleDeviceRelayDataAsync(ByVal paramList As SaveNetworkModuleDeviceRelayDataParam, ByVal userState As Object)
            If (Me.SaveNetworkModuleDeviceRelayDataOperationCompleted Is Nothing) Then
                Me.SaveNetworkModuleDeviceRelayDataOperationCompleted = AddressOf Me.OnSaveNetworkModuleDeviceRelayDataOperationCompleted
            End If
            ' Completion of the save is reported only through
            ' SaveNetworkModuleDeviceRelayDataCompleted. Without a subscriber, a failure goes
            ' unnoticed.
            Me.InvokeAsync("SaveNetworkModuleDeviceRelayData", New Object() {paramList}, Me.SaveNetworkModuleDeviceRelayDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveNetworkModuleDeviceRelayDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveNetworkModuleDeviceRelayDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only error, cancellation and state are reported, because the service returns no
                ' data for this operation.
                RaiseEvent SaveNetworkModuleDeviceRelayDataCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetCalendarsToRelays", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetCalendarsToRelays(ByVal paramList As SetCalendarTitlesToRelaysParam)
            ' The public name is SetCalendarsToRelays, but the parameter type is
            ' SetCalendarTitlesToRelaysParam. The SOAP action follows the method name.
            Me.Invoke("SetCalendarsToRelays", New Object() {paramList})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetCalendarsToRelaysAsync(ByVal paramList As SetCalendarTitlesToRelaysParam)
            Me.SetCalendarsToRelaysAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetCalendarsToRelaysAsync(ByVal paramList As SetCalendarTitlesToRelaysParam, ByVal userState As Object)
            If (Me.SetCalendarsToRelaysOperationCompleted Is Nothing) Then
                Me.SetCalendarsToRelaysOperationCompleted = AddressOf Me.OnSetCalendarsToRelaysOperationCompleted
            End If
            ' The action name passed here must stay SetCalendarsToRelays, to match the blocking
            ' method whose attribute defines the request.
            Me.InvokeAsync("SetCalendarsToRelays", New Object() {paramList}, Me.SetCalendarsToRelaysOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetCalendarsToRelaysOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetCalendarsToRelaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with the other operations that return no value, handlers learn about success
                ' only through an Error value of Nothing.
                RaiseEvent SetCalendarsToRelaysCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModuleDeviceRelayLogs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModuleDeviceRelayLogs(ByVal paramList As GetNetworkModuleDeviceRelayLogsParam) As GetNetworkModuleDeviceRelayLogsResult
            ' This call blocks and returns the GetNetworkModuleDeviceRelayLogsResult built from
            ' the reply.
            Dim results() As Object = Me.Invoke("GetNetworkModuleDeviceRelayLogs", New Object() {paramList})
            Return CType(results(0),GetNetworkModuleDeviceRelayLogsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDeviceRelayLogsAsync(ByVal paramList As GetNetworkModuleDeviceRelayLogsParam)
            Me.GetNetworkModuleDeviceRelayLogsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDeviceRelayLogsAsync(ByVal paramList As GetNetworkModuleDeviceRelayLogsParam, ByVal userState As Object)
            If (Me.GetNetworkModuleDeviceRelayLogsOperationCompleted Is Nothing) Then
                Me.GetNetworkModuleDeviceRelayLogsOperationCompleted = AddressOf Me.OnGetNetworkModuleDeviceRelayLogsOperationCompleted
            End If
            ' This call starts the log request in the background and returns at once. The reply
            ' arrives in GetNetworkModuleDeviceRelayLogsCompleted.
            Me.InvokeAsync("GetNetworkModuleDeviceRelayLogs", New Object() {paramList}, Me.GetNetworkModuleDeviceRelayLogsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModuleDeviceRelayLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModuleDeviceRelayLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments carry the raw result array, the error, the
                ' cancellation flag and the caller's state.
                RaiseEvent GetNetworkModuleDeviceRelayLogsCompleted(Me, New GetNetworkModuleDeviceRelayLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModuleRelayCalendarConnectionsCount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModuleRelayCalendarConnectionsCount(ByVal paramList As GetNetworkModuleRelayCalendarConnectionsCountParam) As GetNetworkModuleRelayCalendarConnectionsCountResult
            ' This call sends the GetNetworkModuleRelayCalendarConnectionsCountParam. The count
            ' comes back inside the returned result object, not as a bare number.
            Dim results() As Object = Me.Invoke("GetNetworkModuleRelayCalendarConnectionsCount", New Object() {paramList})
            Return CType(results(0),GetNetworkModuleRelayCalendarConnectionsCountResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleRelayCalendarConnectionsCountAsync(ByVal paramList As GetNetworkModuleRelayCalendarConnectionsCountParam)
            Me.GetNetworkModuleRelayCalendarConnectionsCountAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleRelayCalendarConnectionsCountAsync(ByVal paramList As GetNetworkModuleRelayCalendarConnectionsCountParam, ByVal userState As Object)
            If (Me.GetNetworkModuleRelayCalendarConnectionsCountOperationCompleted Is Nothing) Then
                Me.GetNetworkModuleRelayCalendarConnectionsCountOperationCompleted = AddressOf Me.OnGetNetworkModuleRelayCalendarConnectionsCountOperationCompleted
            End If
            ' Pending calls of this operation share one callback but each carries its own user
            ' state.
            Me.InvokeAsync("GetNetworkModuleRelayCalendarConnectionsCount", New Object() {paramList}, Me.GetNetworkModuleRelayCalendarConnectionsCountOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModuleRelayCalendarConnectionsCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModuleRelayCalendarConnectionsCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler runs only if at least one subscriber is attached to
                ' GetNetworkModuleRelayCalendarConnectionsCountCompleted.
                RaiseEvent GetNetworkModuleRelayCalendarConnectionsCountCompleted(Me, New GetNetworkModuleRelayCalendarConnectionsCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModuleRequestType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModuleRequestType(ByVal paramList As GetNetworkModuleRequestTypeParam) As GetNetworkModuleRequestTypeResult
            ' This call blocks until the service answers with a GetNetworkModuleRequestTypeResult.
            Dim results() As Object = Me.Invoke("GetNetworkModuleRequestType", New Object() {paramList})
            Return CType(results(0),GetNetworkModuleRequestTypeResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleRequestTypeAsync(ByVal paramList As GetNetworkModuleRequestTypeParam)
            Me.GetNetworkModuleRequestTypeAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleRequestTypeAsync(ByVal paramList As GetNetworkModuleRequestTypeParam, ByVal userState As Object)
            If (Me.GetNetworkModuleRequestTypeOperationCompleted Is Nothing) Then
                Me.GetNetworkModuleRequestTypeOperationCompleted = AddressOf Me.OnGetNetworkModuleRequestTypeOperationCompleted
            End If
            ' The request runs in the background. Its outcome reaches
            ' OnGetNetworkModuleRequestTypeOperationCompleted on the captured context.
            Me.InvokeAsync("GetNetworkModuleRequestType", New Object() {paramList}, Me.GetNetworkModuleRequestTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModuleRequestTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModuleRequestTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments wrap the base results unchanged, so no conversion happens on
                ' this thread.
                RaiseEvent GetNetworkModuleRequestTypeCompleted(Me, New GetNetworkModuleRequestTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddNetworkModuleRequest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AddNetworkModuleRequest(ByVal paramList As AddNetworkModuleRequestParam)
            ' This call returns no value. An exception is the only sign that the request was not
            ' accepted.
            Me.Invoke("AddNetworkModuleRequest", New Object() {paramList})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNetworkModuleRequestAsync(ByVal paramList As AddNetworkModuleRequestParam)
            Me.AddNetworkModuleRequestAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNetworkModuleRequestAsync(ByVal paramList As AddNetworkModuleRequestParam, ByVal userState As Object)
            If (Me.AddNetworkModuleRequestOperationCompleted Is Nothing) Then
                Me.AddNetworkModuleRequestOperationCompleted = AddressOf Me.OnAddNetworkModuleRequestOperationCompleted
            End If
            ' The outcome of the add request is reported only through
            ' AddNetworkModuleRequestCompleted's Error and Cancelled values.
            Me.InvokeAsync("AddNetworkModuleRequest", New Object() {paramList}, Me.AddNetworkModuleRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNetworkModuleRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNetworkModuleRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No Results are passed because AddNetworkModuleRequest returns nothing.
                RaiseEvent AddNetworkModuleRequestCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModuleDeviceEquipments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModuleDeviceEquipments(ByVal paramList As GetNetworkModuleDeviceEquipmentsParam) As GetNetworkModuleDeviceEquipmentsResult
            ' This call sends the GetNetworkModuleDeviceEquipmentsParam and casts the first reply
            ' value to the equipment result type.
            Dim results() As Object = Me.Invoke("GetNetworkModuleDeviceEquipments", New Object() {paramList})
            Return CType(results(0),GetNetworkModuleDeviceEquipmentsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDeviceEquipmentsAsync(ByVal paramList As GetNetworkModuleDeviceEquipmentsParam)
            Me.GetNetworkModuleDeviceEquipmentsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleDeviceEquipmentsAsync(ByVal paramList As GetNetworkModuleDeviceEquipmentsParam, ByVal userState As Object)
            If (Me.GetNetworkModuleDeviceEquipmentsOperationCompleted Is Nothing) Then
                Me.GetNetworkModuleDeviceEquipmentsOperationCompleted = AddressOf Me.OnGetNetworkModuleDeviceEquipmentsOperationCompleted
            End If
            ' The user state given here is echoed back in the equipment completion event, so it
            ' can match a reply to the device that was asked about.
            Me.InvokeAsync("GetNetworkModuleDeviceEquipments", New Object() {paramList}, Me.GetNetworkModuleDeviceEquipmentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModuleDeviceEquipmentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModuleDeviceEquipmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments get the full Results array. The first element holds the
                ' equipment result when Error is Nothing.
                RaiseEvent GetNetworkModuleDeviceEquipmentsCompleted(Me, New GetNetworkModuleDeviceEquipmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLatestLogsByRelayIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLatestLogsByRelayIds(ByVal paramList As GetLatestLogsByRelayIdsParam) As GetLatestLogsByRelayIdsResult
            ' This call blocks until the latest logs for the given relays return as a
            ' GetLatestLogsByRelayIdsResult.
            Dim results() As Object = Me.Invoke("GetLatestLogsByRelayIds", New Object() {paramList})
            Return CType(results(0),GetLatestLogsByRelayIdsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLatestLogsByRelayIdsAsync(ByVal paramList As GetLatestLogsByRelayIdsParam)
            Me.GetLatestLogsByRelayIdsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLatestLogsByRelayIdsAsync(ByVal paramList As GetLatestLogsByRelayIdsParam, ByVal userState As Object)
            If (Me.GetLatestLogsByRelayIdsOperationCompleted Is Nothing) Then
                Me.GetLatestLogsByRelayIdsOperationCompleted = AddressOf Me.OnGetLatestLogsByRelayIdsOperationCompleted
            End If
            ' The request starts at once. Several calls with different user states can be pending
            ' together and complete in any order.
            Me.InvokeAsync("GetLatestLogsByRelayIds", New Object() {paramList}, Me.GetLatestLogsByRelayIdsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLatestLogsByRelayIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLatestLogsByRelayIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments are handed to GetLatestLogsByRelayIdsCompletedEventArgs unchanged,
                ' so Cancelled and Error keep their base values.
                RaiseEvent GetLatestLogsByRelayIdsCompleted(Me, New GetLatestLogsByRelayIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNetworkModuleErrorCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNetworkModuleErrorCode(ByVal paramList As GetNetworkModuleErrorCodeParam) As GetNetworkModuleErrorCodeResult
            ' This call sends the GetNetworkModuleErrorCodeParam and waits for the result, like
            ' every other blocking operation here.
            Dim results() As Object = Me.Invoke("GetNetworkModuleErrorCode", New Object() {paramList})
            Return CType(results(0),GetNetworkModuleErrorCodeResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleErrorCodeAsync(ByVal paramList As GetNetworkModuleErrorCodeParam)
            Me.GetNetworkModuleErrorCodeAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNetworkModuleErrorCodeAsync(ByVal paramList As GetNetworkModuleErrorCodeParam, ByVal userState As Object)
            If (Me.GetNetworkModuleErrorCodeOperationCompleted Is Nothing) Then
                Me.GetNetworkModuleErrorCodeOperationCompleted = AddressOf Me.OnGetNetworkModuleErrorCodeOperationCompleted
            End If
            ' This is the last asynchronous operation. It follows the same pattern of lazy
            ' callback creation followed by InvokeAsync.
            Me.InvokeAsync("GetNetworkModuleErrorCode", New Object() {paramList}, Me.GetNetworkModuleErrorCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNetworkModuleErrorCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNetworkModuleErrorCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error code result reaches handlers inside
                ' GetNetworkModuleErrorCodeCompletedEventArgs, only when a subscriber exists.
                RaiseEvent GetNetworkModuleErrorCodeCompleted(Me, New GetNetworkModuleErrorCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This forwards to the base class, which finds the pending call by its user state and
            ' aborts it. The matching Completed event then fires with Cancelled set to True.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' This helper decides the credential behavior used by the constructor, the Url setter and
        ''' the ContentEncodingProvider setter. It returns True only for host localhost, compared
        ''' without regard to case, on a port of 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the empty string returns False before any parsing. The empty-string test
            ' uses Is, which compares references.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Any other string must be an absolute URI. A relative or malformed value throws
            ' UriFormatException here, and that exception propagates out of whichever setter
            ' called this helper.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        ''' <summary>
        ''' Holds the session id sent with each request. It stays Nothing until a caller assigns it.
        ''' </summary>
        Private _SessionID As String
        
        ''' <summary>
        ''' This implements the session container contract. GetWebRequest reads the value on every
        ''' request, so changing it affects later calls.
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
        ''' The base class calls this method for each request, both blocking and asynchronous, so
        ''' every operation gets the header and the wrapper.
        ''' </summary>
        Protected Overrides Function GetWebRequest(ByVal uri As System.Uri) As System.Net.WebRequest
            ' The base creates the request for the current Url. The cast to HttpWebRequest throws
            ' InvalidCastException if that URL produces a non-HTTP request, such as one for a file
            ' scheme.
            Dim request As System.Net.HttpWebRequest = CType(MyBase.GetWebRequest(uri),System.Net.HttpWebRequest)
            ' The current SessionID is copied into a SessionId header at the moment of the
            ' request. A value assigned later affects only later requests.
            request.Headers.Add("SessionId", Me.SessionID)
            ' Instead of the raw request, the base class receives a wrapper built from the request
            ' and the current content provider. The provider is passed as it stands, including
            ' Nothing if it was never set.
            Return New WSClientWebRequestHandlerSydeto(request, Me._ContentProvider)
        End Function
        
        ''' <summary>
        ''' Shared by GetWebRequest and the ContentEncodingProvider setter. It stays Nothing until a
        ''' caller assigns it.
        ''' </summary>
        Private _ContentProvider As IHttpContentEncodingProvider
        
        ''' <summary>
        ''' Setting this property also reapplies the constructor's credential rule for the current
        ''' Url. For a non-local endpoint it also sets response decompression from the provider.
        ''' </summary>
        Public Property ContentEncodingProvider() As IHttpContentEncodingProvider Implements IHasHttpContentEncodingProvider.ContentEncodingProvider
            Get
                Return Me._ContentProvider
            End Get
            Set
                Me._ContentProvider = value
                ' This branch repeats the constructor's logic. Setting the provider after changing
                ' Url therefore resets credentials to match the new address.
                If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                    ' This assignment goes through the shadowed setter, which marks the choice
                    ' explicit. The next line must run after it to restore the automatic reset.
                    Me.UseDefaultCredentials = true
                    Me.useDefaultCredentialsSetExplicitly = false
                Else
                    ' For a non-local URL the flag becomes True even if the caller never chose
                    ' credentials. After this, later Url changes no longer switch default
                    ' credentials off.
                    Me.useDefaultCredentialsSetExplicitly = true
                    ' This reads the new provider, so for a non-local URL the value assigned must
                    ' not be Nothing. The provider's setting decides whether the base asks for and
                    ' unpacks compressed responses.
                    Me.EnableDecompression = Me._ContentProvider.AcceptResponseCompress
                End If
            End Set
        End Property
    End Class
    
End Namespace
