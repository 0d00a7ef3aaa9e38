' Wraps a set of remote SOAP operations as client calls, each offered three ways: a blocking
' function that sends the request and casts the returned values, a pair of Async overloads that
' start the same request without waiting, and a private handler that turns the completion into a
' public event. Data goes from the caller's arguments into an Object array whose positions match
' the declared parameters, through the base protocol's Invoke or InvokeAsync, and comes back as an
' array whose element 0 is the return value and whose later elements hold ByRef values. Each
' operation keeps its own completion delegate field and its own completion event. The field is
' created on the first asynchronous call and reused after that. Handlers must be attached before
' an Async call finishes, or its result is dropped. Strict typing is off, so the explicit CType
' casts are what enforce the expected result types at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    Partial Public Class obriLia
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        '''<remarks/>
        Public Overloads Sub CanFLockRealEstateUpdateAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vRealEstateID As System.Guid)
            ' The three-argument form passes Nothing as the user state, so requests started this
            ' way cannot be told apart by UserState in the completion event. Use the four-argument
            ' overload when several requests may be in flight at once.
            Me.CanFLockRealEstateUpdateAsync(vSessionID, voDT, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanFLockRealEstateUpdateAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' The field starts as Nothing, so this test builds the completion delegate once per
            ' proxy instance. Every later call of this operation then reuses the same delegate.
            If (Me.CanFLockRealEstateUpdateOperationCompleted Is Nothing) Then
                Me.CanFLockRealEstateUpdateOperationCompleted = AddressOf Me.OnCanFLockRealEstateUpdateOperationCompleted
            End If
            ' The operation name string must match a method on this class that carries the SOAP
            ' method attribute, because the base class looks up the message layout by that name.
            ' The argument order must follow that method's parameter list. The call returns at
            ' once, and transport or server failures arrive later in the event arguments' Error
            ' instead of being thrown here.
            Me.InvokeAsync("CanFLockRealEstateUpdate", New Object() {vSessionID, voDT, vRealEstateID}, Me.CanFLockRealEstateUpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous request finishes, on the context that was captured when
        ''' InvokeAsync was called (the UI thread in a forms application). The arg it receives is
        ''' the InvokeCompletedEventArgs supplied by the base class.
        ''' </summary>
        Private Sub OnCanFLockRealEstateUpdateOperationCompleted(ByVal arg As Object)
            ' CanFLockRealEstateUpdateCompletedEvent is the hidden backing delegate that VB
            ' creates for the event. Testing it for Nothing skips building event arguments when no
            ' handler is attached, so a result that arrives with no subscriber is silently
            ' discarded.
            If (Not (Me.CanFLockRealEstateUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array, the Error, the Cancelled flag and the caller's
                ' userState are passed on unchanged. When Error is set the results are not
                ' meaningful, so handlers should check Error and Cancelled before reading any
                ' result.
                RaiseEvent CanFLockRealEstateUpdateCompleted(Me, New CanFLockRealEstateUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSecurityAccessRealEstateUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSecurityAccessRealEstateUpdate(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vNewRealEstateID As System.Guid) As dsSecurityAccess.SecurityAccessDataTable
            ' Blocks until the response arrives. Because the binding is document/literal wrapped,
            ' the parameter names vSessionID, voDT and vNewRealEstateID become XML element names
            ' in the request, so renaming them changes the message the service receives. A SOAP
            ' fault from the service surfaces here as an exception rather than as a return value.
            Dim results() As Object = Me.Invoke("CanSecurityAccessRealEstateUpdate", New Object() {vSessionID, voDT, vNewRealEstateID})
            ' results(0) holds the deserialized return table. If the response carries none, CType
            ' of Nothing yields Nothing, so callers must allow for a Nothing table.
            Return CType(results(0),dsSecurityAccess.SecurityAccessDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanSecurityAccessRealEstateUpdateAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vNewRealEstateID As System.Guid)
            ' Forwards with no user state. Cancelling through the base class's CancelAsync needs
            ' the state object the request was started with, so call the four-argument overload if
            ' the request may need to be cancelled.
            Me.CanSecurityAccessRealEstateUpdateAsync(vSessionID, voDT, vNewRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanSecurityAccessRealEstateUpdateAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vNewRealEstateID As System.Guid, ByVal userState As Object)
            If (Me.CanSecurityAccessRealEstateUpdateOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so the completion event is raised
                ' by the proxy that started the request even when several proxies exist.
                Me.CanSecurityAccessRealEstateUpdateOperationCompleted = AddressOf Me.OnCanSecurityAccessRealEstateUpdateOperationCompleted
            End If
            ' The attribute table object itself goes into the argument array, so leave it
            ' unchanged until the completion event has fired.
            Me.InvokeAsync("CanSecurityAccessRealEstateUpdate", New Object() {vSessionID, voDT, vNewRealEstateID}, Me.CanSecurityAccessRealEstateUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanSecurityAccessRealEstateUpdateOperationCompleted(ByVal arg As Object)
            ' With no subscriber to CanSecurityAccessRealEstateUpdateCompleted, the returned
            ' security access table is never surfaced to the caller.
            If (Not (Me.CanSecurityAccessRealEstateUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 corresponds to the table the synchronous function would have
                ' returned.
                RaiseEvent CanSecurityAccessRealEstateUpdateCompleted(Me, New CanSecurityAccessRealEstateUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineConnectionDataByGuid", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineConnectionDataByGuid(ByVal vSessionID As String, ByVal venuOnlineDataSource As Short, ByVal vID As System.Guid) As dsFProgKey.OnlineConnectionDataTable
            ' venuOnlineDataSource travels as a plain Short, so the value goes out as a number.
            ' The caller must choose one the service understands, because no range check is made
            ' on this side.
            Dim results() As Object = Me.Invoke("GetOnlineConnectionDataByGuid", New Object() {vSessionID, venuOnlineDataSource, vID})
            ' A missing table comes back as Nothing through CType, not as an empty table.
            Return CType(results(0),dsFProgKey.OnlineConnectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineConnectionDataByGuidAsync(ByVal vSessionID As String, ByVal venuOnlineDataSource As Short, ByVal vID As System.Guid)
            ' Same forwarding pattern as the other short overloads. Concurrent lookups started
            ' this way all report a UserState of Nothing.
            Me.GetOnlineConnectionDataByGuidAsync(vSessionID, venuOnlineDataSource, vID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineConnectionDataByGuidAsync(ByVal vSessionID As String, ByVal venuOnlineDataSource As Short, ByVal vID As System.Guid, ByVal userState As Object)
            ' This check makes the delegate creation lazy, so proxies that only use the blocking
            ' call never allocate the delegate.
            If (Me.GetOnlineConnectionDataByGuidOperationCompleted Is Nothing) Then
                Me.GetOnlineConnectionDataByGuidOperationCompleted = AddressOf Me.OnGetOnlineConnectionDataByGuidOperationCompleted
            End If
            ' The three values are placed in declaration order: session, source code, then ID.
            ' Swapping them would send the wrong value under each XML element.
            Me.InvokeAsync("GetOnlineConnectionDataByGuid", New Object() {vSessionID, venuOnlineDataSource, vID}, Me.GetOnlineConnectionDataByGuidOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineConnectionDataByGuidOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached.
            If (Not (Me.GetOnlineConnectionDataByGuidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the results unchanged, including when the request failed, and
                ' then the Error property is set.
                RaiseEvent GetOnlineConnectionDataByGuidCompleted(Me, New GetOnlineConnectionDataByGuidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByOnlineBoard", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByOnlineBoard(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByRef vrOutsideUserSpaceFLockCount As Integer) As dsFLock.FLockBasicDataTable
            ' The ByRef count is sent too, as the third array element, and its new value is then
            ' taken from the response.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByOnlineBoard", New Object() {vSessionID, vFProgKeyID, vrOutsideUserSpaceFLockCount})
            ' The response array holds the return value first and then each ByRef parameter in
            ' order. For example, a reply carrying a table and the count 3 gives results = {table,
            ' 3}, so vrOutsideUserSpaceFLockCount becomes 3 and the table is returned. If the
            ' count is absent, CType of Nothing sets it to 0.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByOnlineBoardAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer)
            ' The asynchronous form takes the count ByVal, so the caller's variable is never
            ' updated. The returned count reaches the caller only through the completion event's
            ' Results, at index 1.
            Me.GetFLockBasicDataByOnlineBoardAsync(vSessionID, vFProgKeyID, vrOutsideUserSpaceFLockCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByOnlineBoardAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal userState As Object)
            ' Each operation has its own delegate field. Sharing one field between operations
            ' would route completions to the wrong handler.
            If (Me.GetFLockBasicDataByOnlineBoardOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByOnlineBoardOperationCompleted = AddressOf Me.OnGetFLockBasicDataByOnlineBoardOperationCompleted
            End If
            ' The count's current value is sent as the third argument, just as in the blocking
            ' call.
            Me.InvokeAsync("GetFLockBasicDataByOnlineBoard", New Object() {vSessionID, vFProgKeyID, vrOutsideUserSpaceFLockCount}, Me.GetFLockBasicDataByOnlineBoardOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockBasicDataByOnlineBoardOperationCompleted(ByVal arg As Object)
            ' A completion that arrives while no handler is attached loses both the table and the
            ' returned count.
            If (Not (Me.GetFLockBasicDataByOnlineBoardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is passed whole, so it still contains the count at index 1
                ' beside the table at index 0.
                RaiseEvent GetFLockBasicDataByOnlineBoardCompleted(Me, New GetFLockBasicDataByOnlineBoardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicConnectedToOnline", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicConnectedToOnline(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal vSlot As Short, ByVal vKeyChamber As String) As dsFLock.FLockBasicDataTable
            ' vSlot and vKeyChamber are sent alongside the key ID, in that order. The client does
            ' no validation of slot range or chamber text.
            Dim results() As Object = Me.Invoke("GetFLockBasicConnectedToOnline", New Object() {vSessionID, vFProgKeyID, vSlot, vKeyChamber})
            ' The first result element is cast to the lock table. If the service returned none,
            ' the result is Nothing.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicConnectedToOnlineAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal vSlot As Short, ByVal vKeyChamber As String)
            ' Forwards all four lookup values plus a Nothing user state.
            Me.GetFLockBasicConnectedToOnlineAsync(vSessionID, vFProgKeyID, vSlot, vKeyChamber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicConnectedToOnlineAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal vSlot As Short, ByVal vKeyChamber As String, ByVal userState As Object)
            If (Me.GetFLockBasicConnectedToOnlineOperationCompleted Is Nothing) Then
                Me.GetFLockBasicConnectedToOnlineOperationCompleted = AddressOf Me.OnGetFLockBasicConnectedToOnlineOperationCompleted
            End If
            ' The argument array must keep the same four elements in the same order as the
            ' blocking call, because both go through the same operation metadata.
            Me.InvokeAsync("GetFLockBasicConnectedToOnline", New Object() {vSessionID, vFProgKeyID, vSlot, vKeyChamber}, Me.GetFLockBasicConnectedToOnlineOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockBasicConnectedToOnlineOperationCompleted(ByVal arg As Object)
            ' No event arguments are built when nobody listens.
            If (Not (Me.GetFLockBasicConnectedToOnlineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the same lock table result the blocking call would return, plus the
                ' error and cancel state.
                RaiseEvent GetFLockBasicConnectedToOnlineCompleted(Me, New GetFLockBasicConnectedToOnlineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateOnlineConnectionData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOnlineConnectionData(ByVal vSessionID As String, ByVal voDT As dsFProgKey.OnlineConnectionDataTable) As Boolean
            ' The connection table is sent whole in the request body. The reply carries only a
            ' Boolean, so no updated rows come back through this call.
            Dim results() As Object = Me.Invoke("UpdateOnlineConnectionData", New Object() {vSessionID, voDT})
            ' CType of Nothing to Boolean gives False, so a reply without a value reads the same
            ' as a refusal.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOnlineConnectionDataAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.OnlineConnectionDataTable)
            ' Shorthand that starts the update without a user state.
            Me.UpdateOnlineConnectionDataAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOnlineConnectionDataAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.OnlineConnectionDataTable, ByVal userState As Object)
            ' The delegate is created on first use and then kept for this instance's lifetime.
            If (Me.UpdateOnlineConnectionDataOperationCompleted Is Nothing) Then
                Me.UpdateOnlineConnectionDataOperationCompleted = AddressOf Me.OnUpdateOnlineConnectionDataOperationCompleted
            End If
            ' The table object goes into the argument array as it is, so keep it unchanged until
            ' completion.
            Me.InvokeAsync("UpdateOnlineConnectionData", New Object() {vSessionID, voDT}, Me.UpdateOnlineConnectionDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateOnlineConnectionDataOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the Boolean outcome of the update is never seen.
            If (Not (Me.UpdateOnlineConnectionDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean sits in Results at index 0. When Error is set, it should not be
                ' trusted.
                RaiseEvent UpdateOnlineConnectionDataCompleted(Me, New UpdateOnlineConnectionDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineBoardSettingsData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineBoardSettingsData(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid) As String
            ' Only the session and the key ID are sent. The reply is a single string.
            Dim results() As Object = Me.Invoke("GetOnlineBoardSettingsData", New Object() {vSessionID, vFProgKeyID})
            ' The string is returned as received, with no parsing here. A missing value yields
            ' Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBoardSettingsDataAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid)
            ' Starts the settings request with no user state.
            Me.GetOnlineBoardSettingsDataAsync(vSessionID, vFProgKeyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBoardSettingsDataAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal userState As Object)
            ' A Nothing field is what triggers the one-time delegate creation.
            If (Me.GetOnlineBoardSettingsDataOperationCompleted Is Nothing) Then
                Me.GetOnlineBoardSettingsDataOperationCompleted = AddressOf Me.OnGetOnlineBoardSettingsDataOperationCompleted
            End If
            ' Returns immediately. The settings string arrives later through the completion event.
            Me.InvokeAsync("GetOnlineBoardSettingsData", New Object() {vSessionID, vFProgKeyID}, Me.GetOnlineBoardSettingsDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineBoardSettingsDataOperationCompleted(ByVal arg As Object)
            ' The event fires only when a handler is attached.
            If (Not (Me.GetOnlineBoardSettingsDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The settings text is delivered inside Results exactly as the blocking call would
                ' return it.
                RaiseEvent GetOnlineBoardSettingsDataCompleted(Me, New GetOnlineBoardSettingsDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineBoardAndUserByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineBoardAndUserByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid) As dsFProgKey
            ' Unlike the table-returning calls, this one returns a whole DataSet, so the caller
            ' receives every table the service filled in the response.
            Dim results() As Object = Me.Invoke("GetOnlineBoardAndUserByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID})
            ' The first result element is cast to the whole DataSet type. If the reply carries
            ' none, the result is Nothing.
            Return CType(results(0),dsFProgKey)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBoardAndUserByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid)
            ' Forwards the lock group and real estate IDs with no user state.
            Me.GetOnlineBoardAndUserByLockGroupAsync(vSessionID, vLockGroupID, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBoardAndUserByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' This is the lazy one-time setup of this operation's completion delegate.
            If (Me.GetOnlineBoardAndUserByLockGroupOperationCompleted Is Nothing) Then
                Me.GetOnlineBoardAndUserByLockGroupOperationCompleted = AddressOf Me.OnGetOnlineBoardAndUserByLockGroupOperationCompleted
            End If
            ' The lock group comes before the real estate ID, as in the declaration. Both are
            ' Guids, so swapping them would compile but send the wrong IDs.
            Me.InvokeAsync("GetOnlineBoardAndUserByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID}, Me.GetOnlineBoardAndUserByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineBoardAndUserByLockGroupOperationCompleted(ByVal arg As Object)
            ' No subscriber means the DataSet result is dropped.
            If (Not (Me.GetOnlineBoardAndUserByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet is passed inside Results, together with the error, cancel and user
                ' state values.
                RaiseEvent GetOnlineBoardAndUserByLockGroupCompleted(Me, New GetOnlineBoardAndUserByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineBoardAndUserByLockGroupAndType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineBoardAndUserByLockGroupAndType(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vType As pniProgrammingKeyType) As dsFProgKey
            ' Adds a single programming key type to the lock group query. It is sent as the fourth
            ' argument.
            Dim results() As Object = Me.Invoke("GetOnlineBoardAndUserByLockGroupAndType", New Object() {vSessionID, vLockGroupID, vRealEstateID, vType})
            ' The first result element is again cast to the whole DataSet type.
            Return CType(results(0),dsFProgKey)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBoardAndUserByLockGroupAndTypeAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vType As pniProgrammingKeyType)
            ' Forwards all four query values with no user state.
            Me.GetOnlineBoardAndUserByLockGroupAndTypeAsync(vSessionID, vLockGroupID, vRealEstateID, vType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBoardAndUserByLockGroupAndTypeAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vType As pniProgrammingKeyType, ByVal userState As Object)
            ' Creates the delegate on first use and reuses it afterwards.
            If (Me.GetOnlineBoardAndUserByLockGroupAndTypeOperationCompleted Is Nothing) Then
                Me.GetOnlineBoardAndUserByLockGroupAndTypeOperationCompleted = AddressOf Me.OnGetOnlineBoardAndUserByLockGroupAndTypeOperationCompleted
            End If
            ' vType is placed after the two IDs, matching the order the blocking call uses.
            Me.InvokeAsync("GetOnlineBoardAndUserByLockGroupAndType", New Object() {vSessionID, vLockGroupID, vRealEstateID, vType}, Me.GetOnlineBoardAndUserByLockGroupAndTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineBoardAndUserByLockGroupAndTypeOperationCompleted(ByVal arg As Object)
            ' Only raised when a handler is attached.
            If (Not (Me.GetOnlineBoardAndUserByLockGroupAndTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the DataSet inside Results, plus the error, cancel and user
                ' state values.
                RaiseEvent GetOnlineBoardAndUserByLockGroupAndTypeCompleted(Me, New GetOnlineBoardAndUserByLockGroupAndTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineBoardAndUserByLockGroupAndTypes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineBoardAndUserByLockGroupAndTypes(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vTypes() As pniProgrammingKeyType) As dsFProgKey
            ' The whole vTypes array is a single element of the argument array, not spread across
            ' several elements. Neither Nothing nor an empty array is checked here, so either is
            ' passed to the serializer as it is.
            Dim results() As Object = Me.Invoke("GetOnlineBoardAndUserByLockGroupAndTypes", New Object() {vSessionID, vLockGroupID, vRealEstateID, vTypes})
            ' The first result element is cast to the whole DataSet type.
            Return CType(results(0),dsFProgKey)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBoardAndUserByLockGroupAndTypesAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vTypes() As pniProgrammingKeyType)
            ' Forwards the type array unchanged with no user state.
            Me.GetOnlineBoardAndUserByLockGroupAndTypesAsync(vSessionID, vLockGroupID, vRealEstateID, vTypes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBoardAndUserByLockGroupAndTypesAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vTypes() As pniProgrammingKeyType, ByVal userState As Object)
            ' Sets up this operation's delegate once per proxy instance.
            If (Me.GetOnlineBoardAndUserByLockGroupAndTypesOperationCompleted Is Nothing) Then
                Me.GetOnlineBoardAndUserByLockGroupAndTypesOperationCompleted = AddressOf Me.OnGetOnlineBoardAndUserByLockGroupAndTypesOperationCompleted
            End If
            ' The array reference itself is queued. Changing its elements before the request
            ' completes can change what is sent.
            Me.InvokeAsync("GetOnlineBoardAndUserByLockGroupAndTypes", New Object() {vSessionID, vLockGroupID, vRealEstateID, vTypes}, Me.GetOnlineBoardAndUserByLockGroupAndTypesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineBoardAndUserByLockGroupAndTypesOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the result is discarded.
            If (Not (Me.GetOnlineBoardAndUserByLockGroupAndTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the DataSet inside Results, plus the error, cancel and user
                ' state values.
                RaiseEvent GetOnlineBoardAndUserByLockGroupAndTypesCompleted(Me, New GetOnlineBoardAndUserByLockGroupAndTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanUserAccountFromOnline", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanUserAccountFromOnline(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String, ByVal vPW As String) As Boolean
            ' vPW is sent as an ordinary string parameter in the request body, with no processing
            ' on this side. The four values go out in declaration order.
            Dim results() As Object = Me.Invoke("CanUserAccountFromOnline", New Object() {vSessionID, vLockGroupID, vZalrorioUserID, vPW})
            ' A reply with no value converts to False through CType, so it cannot be told apart
            ' from a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanUserAccountFromOnlineAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String, ByVal vPW As String)
            ' Forwards the credentials with no user state.
            Me.CanUserAccountFromOnlineAsync(vSessionID, vLockGroupID, vZalrorioUserID, vPW, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanUserAccountFromOnlineAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String, ByVal vPW As String, ByVal userState As Object)
            ' Same one-time delegate creation as the other operations.
            If (Me.CanUserAccountFromOnlineOperationCompleted Is Nothing) Then
                Me.CanUserAccountFromOnlineOperationCompleted = AddressOf Me.OnCanUserAccountFromOnlineOperationCompleted
            End If
            ' The argument array keeps the password until the request completes, because it is
            ' passed by reference to the base class.
            Me.InvokeAsync("CanUserAccountFromOnline", New Object() {vSessionID, vLockGroupID, vZalrorioUserID, vPW}, Me.CanUserAccountFromOnlineOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanUserAccountFromOnlineOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the Boolean answer is never delivered.
            If (Not (Me.CanUserAccountFromOnlineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer is in Results at index 0. Check Error first, because a failed
                ' call also reaches this point.
                RaiseEvent CanUserAccountFromOnlineCompleted(Me, New CanUserAccountFromOnlineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserListByLockGroupAndUserType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserListByLockGroupAndUserType(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal venuZalrorioUserType As Short) As dsPerson.PersonDataTable
            ' venuZalrorioUserType is sent as a raw Short, so any numeric value goes to the
            ' service unchecked.
            Dim results() As Object = Me.Invoke("GetUserListByLockGroupAndUserType", New Object() {vSessionID, vLockGroupID, venuZalrorioUserType})
            ' The first result element is cast to the person table. A missing table gives Nothing.
            Return CType(results(0),dsPerson.PersonDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUserListByLockGroupAndUserTypeAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal venuZalrorioUserType As Short)
            ' Forwards the lock group and user type with no user state.
            Me.GetUserListByLockGroupAndUserTypeAsync(vSessionID, vLockGroupID, venuZalrorioUserType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUserListByLockGroupAndUserTypeAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal venuZalrorioUserType As Short, ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call.
            If (Me.GetUserListByLockGroupAndUserTypeOperationCompleted Is Nothing) Then
                Me.GetUserListByLockGroupAndUserTypeOperationCompleted = AddressOf Me.OnGetUserListByLockGroupAndUserTypeOperationCompleted
            End If
            ' The three values are sent in the same order as the blocking call.
            Me.InvokeAsync("GetUserListByLockGroupAndUserType", New Object() {vSessionID, vLockGroupID, venuZalrorioUserType}, Me.GetUserListByLockGroupAndUserTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserListByLockGroupAndUserTypeOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nobody has subscribed.
            If (Not (Me.GetUserListByLockGroupAndUserTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the person table inside Results, plus the error, cancel and
                ' user state values.
                RaiseEvent GetUserListByLockGroupAndUserTypeCompleted(Me, New GetUserListByLockGroupAndUserTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockRequestType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockRequestType(ByVal vSessionID As String, ByVal vFLockID As System.Guid) As Short
            ' Sends only the session and the lock ID. The reply is a single Short.
            Dim results() As Object = Me.Invoke("GetFLockRequestType", New Object() {vSessionID, vFLockID})
            ' CType of Nothing to Short gives 0, so a missing value cannot be told apart from a
            ' real 0 result.
            Return CType(results(0),Short)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockRequestTypeAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid)
            ' Starts the request-type lookup with no user state.
            Me.GetFLockRequestTypeAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockRequestTypeAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal userState As Object)
            ' Same lazy delegate creation as the other operations.
            If (Me.GetFLockRequestTypeOperationCompleted Is Nothing) Then
                Me.GetFLockRequestTypeOperationCompleted = AddressOf Me.OnGetFLockRequestTypeOperationCompleted
            End If
            ' Returns at once. The Short result arrives later through the completion event.
            Me.InvokeAsync("GetFLockRequestType", New Object() {vSessionID, vFLockID}, Me.GetFLockRequestTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockRequestTypeOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the request type is never reported.
            If (Not (Me.GetFLockRequestTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Short result sits in Results at index 0. Handlers should check Error and
                ' Cancelled before reading it.
                RaiseEvent GetFLockRequestTypeCompleted(Me, New GetFLockRequestTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
