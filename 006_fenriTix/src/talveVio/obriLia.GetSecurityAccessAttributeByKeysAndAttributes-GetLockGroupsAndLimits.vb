' Calls a remote SOAP web service on the client side, one operation at a time, each sent as a
' document/literal request with its arguments wrapped in a single element. Every operation has a
' blocking function, which calls the base Invoke and casts the first element of the reply array to
' the declared return type. Each also has a pair of Async overloads that start the same request
' through InvokeAsync and return at once. The first time an Async overload runs, it caches a
' callback delegate in a per-operation field, and that callback later raises the matching
' Completed event. Most operations take the session ID string as their first argument, and every
' object array passed to Invoke or InvokeAsync lists the arguments in the order the method
' declares them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports fenriTix.talveVio

Namespace talveVio
    
    Partial Public Class obriLia
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider
        Implements ISessionContainer
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessAttributeByKeysAndAttributes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityAccessAttributeByKeysAndAttributes(ByVal vSessionID As String, ByVal voAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal vLockGroupID As System.Guid) As dsSecurityAccessAttribute.SecurityAccessAttributeCountDataTable
            ' Invoke serializes the four arguments in this order, sends them, and blocks the
            ' calling thread until the reply arrives or the proxy's Timeout runs out; a server
            ' fault comes back as an exception instead of a value.
            Dim results() As Object = Me.Invoke("GetSecurityAccessAttributeByKeysAndAttributes", New Object() {vSessionID, voAttributeDT, voFNKeyDT, vLockGroupID})
            ' Index 0 of the reply array holds the operation's return value; any out values would
            ' follow it. The cast assumes the reply was deserialized into this typed DataTable.
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeCountDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSecurityAccessAttributeByKeysAndAttributesAsync(ByVal vSessionID As String, ByVal voAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal vLockGroupID As System.Guid)
            ' Passes Nothing as userState, so a Completed handler cannot tell this call from other
            ' pending calls started without state.
            Me.GetSecurityAccessAttributeByKeysAndAttributesAsync(vSessionID, voAttributeDT, voFNKeyDT, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSecurityAccessAttributeByKeysAndAttributesAsync(ByVal vSessionID As String, ByVal voAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' The callback delegate is created on first use and then reused, so repeated async
            ' calls on one proxy instance do not allocate a new delegate each time.
            If (Me.GetSecurityAccessAttributeByKeysAndAttributesOperationCompleted Is Nothing) Then
                ' Binds the private completion handler below, which turns the raw callback
                ' argument into the typed Completed event.
                Me.GetSecurityAccessAttributeByKeysAndAttributesOperationCompleted = AddressOf Me.OnGetSecurityAccessAttributeByKeysAndAttributesOperationCompleted
            End If
            ' Returns at once. The base class runs the request and later invokes the cached
            ' callback, through the synchronization context captured here; userState travels with
            ' the call and can also be given to CancelAsync.
            Me.InvokeAsync("GetSecurityAccessAttributeByKeysAndAttributes", New Object() {vSessionID, voAttributeDT, voFNKeyDT, vLockGroupID}, Me.GetSecurityAccessAttributeByKeysAndAttributesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion argument from the base class; the only thing it does is forward
        ''' the outcome to subscribers.
        ''' </summary>
        Private Sub OnGetSecurityAccessAttributeByKeysAndAttributesOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the Completed event is Nothing while no handler is
            ' attached, and in that case the result is dropped without building an event-args
            ' object.
            If (Not (Me.GetSecurityAccessAttributeByKeysAndAttributesCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs here, so this cast
                ' turns the untyped callback argument back into that type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation's own
                ' event-args type, so handlers see a failed or cancelled call through the same
                ' event as a successful one.
                RaiseEvent GetSecurityAccessAttributeByKeysAndAttributesCompleted(Me, New GetSecurityAccessAttributeByKeysAndAttributesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LockGroupHasMasters", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LockGroupHasMasters(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As Boolean
            ' Sends the session ID and the lock group GUID in declaration order and blocks until
            ' the service replies.
            Dim results() As Object = Me.Invoke("LockGroupHasMasters", New Object() {vSessionID, vLockGroupID})
            ' The first reply element is the service's Boolean answer; with Option Strict Off,
            ' CType converts the boxed Object to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LockGroupHasMastersAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards to the full overload with no user state; all request handling lives there.
            Me.LockGroupHasMastersAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LockGroupHasMastersAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Caches the completion delegate for this operation on the first async call only;
            ' later calls reuse the same instance.
            If (Me.LockGroupHasMastersOperationCompleted Is Nothing) Then
                Me.LockGroupHasMastersOperationCompleted = AddressOf Me.OnLockGroupHasMastersOperationCompleted
            End If
            ' Starts the request without blocking; the outcome arrives only through the
            ' LockGroupHasMastersCompleted event, not as a return value.
            Me.InvokeAsync("LockGroupHasMasters", New Object() {vSessionID, vLockGroupID}, Me.LockGroupHasMastersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async request ends, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnLockGroupHasMastersOperationCompleted(ByVal arg As Object)
            ' Skips all work when nobody has subscribed to LockGroupHasMastersCompleted.
            If (Not (Me.LockGroupHasMastersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LockGroupHasMastersCompleted(Me, New LockGroupHasMastersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveLocationPicturePoint", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveLocationPicturePoint(ByVal vLocationPicturePointType As Short, ByVal vSessionID As String, ByVal vID As System.Guid) As Boolean
            ' The point type comes first here and the session ID second, unlike most operations;
            ' the array must follow this method's own signature, because Invoke binds the values
            ' by position.
            Dim results() As Object = Me.Invoke("RemoveLocationPicturePoint", New Object() {vLocationPicturePointType, vSessionID, vID})
            ' The Boolean reply from the service is passed straight through; the code does not
            ' interpret it.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RemoveLocationPicturePointAsync(ByVal vLocationPicturePointType As Short, ByVal vSessionID As String, ByVal vID As System.Guid)
            ' Keeps the same unusual argument order, with the point type before the session ID,
            ' and adds a Nothing user state.
            Me.RemoveLocationPicturePointAsync(vLocationPicturePointType, vSessionID, vID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RemoveLocationPicturePointAsync(ByVal vLocationPicturePointType As Short, ByVal vSessionID As String, ByVal vID As System.Guid, ByVal userState As Object)
            ' The delegate field stays Nothing until the first async call of this operation.
            If (Me.RemoveLocationPicturePointOperationCompleted Is Nothing) Then
                Me.RemoveLocationPicturePointOperationCompleted = AddressOf Me.OnRemoveLocationPicturePointOperationCompleted
            End If
            ' The array order here must match the synchronous call's order, or the Short and
            ' String values would be serialized into the wrong wrapped elements.
            Me.InvokeAsync("RemoveLocationPicturePoint", New Object() {vLocationPicturePointType, vSessionID, vID}, Me.RemoveLocationPicturePointOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveLocationPicturePointOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before casting, so an unhandled completion does nothing.
            If (Not (Me.RemoveLocationPicturePointCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply array so a handler can read the Boolean result from the event
                ' args.
                RaiseEvent RemoveLocationPicturePointCompleted(Me, New RemoveLocationPicturePointCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineBasicListByNotFloorPlan", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineBasicListByNotFloorPlan(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid) As dsFProgKey.FProgKeyOnlineSelectionDataTable
            ' Sends the session, lock group and real estate GUIDs, in that order, and blocks for
            ' the reply.
            Dim results() As Object = Me.Invoke("GetOnlineBasicListByNotFloorPlan", New Object() {vSessionID, vLockGroupID, vRealEstateID})
            ' The reply is cast to the key online-selection DataTable type, which the next three
            ' list operations also return.
            Return CType(results(0),dsFProgKey.FProgKeyOnlineSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBasicListByNotFloorPlanAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid)
            ' Delegates to the userState overload with Nothing.
            Me.GetOnlineBasicListByNotFloorPlanAsync(vSessionID, vLockGroupID, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBasicListByNotFloorPlanAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' The lazily created callback is shared by every async call of this operation on this
            ' proxy instance.
            If (Me.GetOnlineBasicListByNotFloorPlanOperationCompleted Is Nothing) Then
                Me.GetOnlineBasicListByNotFloorPlanOperationCompleted = AddressOf Me.OnGetOnlineBasicListByNotFloorPlanOperationCompleted
            End If
            ' Passes the same three-value array as the blocking version, so both paths send
            ' identical requests.
            Me.InvokeAsync("GetOnlineBasicListByNotFloorPlan", New Object() {vSessionID, vLockGroupID, vRealEstateID}, Me.GetOnlineBasicListByNotFloorPlanOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineBasicListByNotFloorPlanOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the completed result is discarded.
            If (Not (Me.GetOnlineBasicListByNotFloorPlanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event on the context captured when the async call started; with a UI
                ' context, handlers can touch controls directly.
                RaiseEvent GetOnlineBasicListByNotFloorPlanCompleted(Me, New GetOnlineBasicListByNotFloorPlanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineBasicListBySpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineBasicListBySpace(ByVal vSessionID As String, ByVal vSpaceID As System.Guid) As dsFProgKey.FProgKeyOnlineSelectionDataTable
            ' Only the session ID and a single space GUID are sent; the filtering happens on the
            ' service side.
            Dim results() As Object = Me.Invoke("GetOnlineBasicListBySpace", New Object() {vSessionID, vSpaceID})
            ' The return type is the same DataTable type as the other list operations, so callers
            ' can bind any of their results the same way.
            Return CType(results(0),dsFProgKey.FProgKeyOnlineSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBasicListBySpaceAsync(ByVal vSessionID As String, ByVal vSpaceID As System.Guid)
            ' Convenience overload; the call carries no state to identify it later.
            Me.GetOnlineBasicListBySpaceAsync(vSessionID, vSpaceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineBasicListBySpaceAsync(ByVal vSessionID As String, ByVal vSpaceID As System.Guid, ByVal userState As Object)
            ' The first async call creates the delegate, and every later one reuses it.
            If (Me.GetOnlineBasicListBySpaceOperationCompleted Is Nothing) Then
                Me.GetOnlineBasicListBySpaceOperationCompleted = AddressOf Me.OnGetOnlineBasicListBySpaceOperationCompleted
            End If
            ' Starts the two-argument request and returns before any result exists.
            Me.InvokeAsync("GetOnlineBasicListBySpace", New Object() {vSessionID, vSpaceID}, Me.GetOnlineBasicListBySpaceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineBasicListBySpaceOperationCompleted(ByVal arg As Object)
            ' Builds the event args only when at least one handler is attached.
            If (Not (Me.GetOnlineBasicListBySpaceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error stays set on the event args when the remote call failed, so handlers must
                ' check it before using the result.
                RaiseEvent GetOnlineBasicListBySpaceCompleted(Me, New GetOnlineBasicListBySpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineProgramStationsForUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineProgramStationsForUser(ByVal vSessionID As String) As dsFProgKey.FProgKeyOnlineSelectionDataTable
            ' The session ID is the only argument; any selection by user happens on the server.
            Dim results() As Object = Me.Invoke("GetOnlineProgramStationsForUser", New Object() {vSessionID})
            ' The reply is cast to the same key online-selection table type.
            Return CType(results(0),dsFProgKey.FProgKeyOnlineSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineProgramStationsForUserAsync(ByVal vSessionID As String)
            ' Forwards with a Nothing user state.
            Me.GetOnlineProgramStationsForUserAsync(vSessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineProgramStationsForUserAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' Caches the completion delegate the first time this operation runs asynchronously.
            If (Me.GetOnlineProgramStationsForUserOperationCompleted Is Nothing) Then
                Me.GetOnlineProgramStationsForUserOperationCompleted = AddressOf Me.OnGetOnlineProgramStationsForUserOperationCompleted
            End If
            ' Wraps the single session argument in an array, because InvokeAsync always takes an
            ' object array.
            Me.InvokeAsync("GetOnlineProgramStationsForUser", New Object() {vSessionID}, Me.GetOnlineProgramStationsForUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineProgramStationsForUserOperationCompleted(ByVal arg As Object)
            ' Avoids a cast and an allocation when nothing listens.
            If (Not (Me.GetOnlineProgramStationsForUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands Results, Error, Cancelled and UserState to the typed args for this
                ' operation.
                RaiseEvent GetOnlineProgramStationsForUserCompleted(Me, New GetOnlineProgramStationsForUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRemoteStationsForUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRemoteStationsForUser(ByVal vSessionID As String) As dsFProgKey.FProgKeyOnlineSelectionDataTable
            ' Same request shape as the previous operation, one session string, but under a
            ' different SOAP action name.
            Dim results() As Object = Me.Invoke("GetRemoteStationsForUser", New Object() {vSessionID})
            ' The cast to the key online-selection table type applies to this operation's reply
            ' too.
            Return CType(results(0),dsFProgKey.FProgKeyOnlineSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRemoteStationsForUserAsync(ByVal vSessionID As String)
            ' Delegates to the stateful overload with Nothing.
            Me.GetRemoteStationsForUserAsync(vSessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRemoteStationsForUserAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' The completion delegate field is filled on first use.
            If (Me.GetRemoteStationsForUserOperationCompleted Is Nothing) Then
                Me.GetRemoteStationsForUserOperationCompleted = AddressOf Me.OnGetRemoteStationsForUserOperationCompleted
            End If
            ' Non-blocking; the result is delivered through GetRemoteStationsForUserCompleted.
            Me.InvokeAsync("GetRemoteStationsForUser", New Object() {vSessionID}, Me.GetRemoteStationsForUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRemoteStationsForUserOperationCompleted(ByVal arg As Object)
            ' The completion is ignored when no handler is registered.
            If (Not (Me.GetRemoteStationsForUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRemoteStationsForUserCompleted(Me, New GetRemoteStationsForUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocationPictureListByFLoorPlan", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocationPictureListByFLoorPlan(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid, ByVal vLocationPicturePointTypeMask As Integer) As dsLocationPicture.LocationPicturePointDataTable
            ' The mask is sent as a plain Integer and passed on unchanged; this code gives it no
            ' meaning and does no bit work on it.
            Dim results() As Object = Me.Invoke("GetLocationPictureListByFLoorPlan", New Object() {vSessionID, vLocationPictureID, vLocationPicturePointTypeMask})
            ' The reply is cast to the location picture point DataTable type.
            Return CType(results(0),dsLocationPicture.LocationPicturePointDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLocationPictureListByFLoorPlanAsync(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid, ByVal vLocationPicturePointTypeMask As Integer)
            ' Keeps the three request values and adds Nothing as state.
            Me.GetLocationPictureListByFLoorPlanAsync(vSessionID, vLocationPictureID, vLocationPicturePointTypeMask, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLocationPictureListByFLoorPlanAsync(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid, ByVal vLocationPicturePointTypeMask As Integer, ByVal userState As Object)
            ' The delegate is created only once per proxy instance for this operation.
            If (Me.GetLocationPictureListByFLoorPlanOperationCompleted Is Nothing) Then
                Me.GetLocationPictureListByFLoorPlanOperationCompleted = AddressOf Me.OnGetLocationPictureListByFLoorPlanOperationCompleted
            End If
            ' Sends the same three values in the same order as the blocking call, mask last.
            Me.InvokeAsync("GetLocationPictureListByFLoorPlan", New Object() {vSessionID, vLocationPictureID, vLocationPicturePointTypeMask}, Me.GetLocationPictureListByFLoorPlanOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLocationPictureListByFLoorPlanOperationCompleted(ByVal arg As Object)
            ' Skips raising the event if no one subscribed.
            If (Not (Me.GetLocationPictureListByFLoorPlanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Packs the call's outcome into the floor-plan list event args.
                RaiseEvent GetLocationPictureListByFLoorPlanCompleted(Me, New GetLocationPictureListByFLoorPlanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EditFloorPlanName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EditFloorPlanName(ByVal vSessionID As String, ByVal vFloorPlanID As System.Guid, ByVal vName As String) As Boolean
            ' The new name goes last in the array, matching the declared parameter order.
            Dim results() As Object = Me.Invoke("EditFloorPlanName", New Object() {vSessionID, vFloorPlanID, vName})
            ' Returns the Boolean the service sends back; the proxy adds no rules of its own.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EditFloorPlanNameAsync(ByVal vSessionID As String, ByVal vFloorPlanID As System.Guid, ByVal vName As String)
            ' Forwards with a Nothing user state.
            Me.EditFloorPlanNameAsync(vSessionID, vFloorPlanID, vName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EditFloorPlanNameAsync(ByVal vSessionID As String, ByVal vFloorPlanID As System.Guid, ByVal vName As String, ByVal userState As Object)
            ' Creates the completion delegate lazily on first async use.
            If (Me.EditFloorPlanNameOperationCompleted Is Nothing) Then
                Me.EditFloorPlanNameOperationCompleted = AddressOf Me.OnEditFloorPlanNameOperationCompleted
            End If
            ' The rename request runs in the background, and its Boolean outcome arrives in the
            ' Completed event.
            Me.InvokeAsync("EditFloorPlanName", New Object() {vSessionID, vFloorPlanID, vName}, Me.EditFloorPlanNameOperationCompleted, userState)
        End Sub
        
        Private Sub OnEditFloorPlanNameOperationCompleted(ByVal arg As Object)
            ' Nothing happens at completion when no handler is attached.
            If (Not (Me.EditFloorPlanNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EditFloorPlanNameCompleted(Me, New EditFloorPlanNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteFloorPlan", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFloorPlan(ByVal vSessionID As String, ByVal vFloorPlanID As System.Guid) As Boolean
            ' Sends only the session and the floor plan GUID; the delete takes place on the
            ' service.
            Dim results() As Object = Me.Invoke("DeleteFloorPlan", New Object() {vSessionID, vFloorPlanID})
            ' The Boolean reply is passed straight to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteFloorPlanAsync(ByVal vSessionID As String, ByVal vFloorPlanID As System.Guid)
            ' Convenience overload with no user state.
            Me.DeleteFloorPlanAsync(vSessionID, vFloorPlanID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteFloorPlanAsync(ByVal vSessionID As String, ByVal vFloorPlanID As System.Guid, ByVal userState As Object)
            ' The callback field is filled once and reused after that.
            If (Me.DeleteFloorPlanOperationCompleted Is Nothing) Then
                Me.DeleteFloorPlanOperationCompleted = AddressOf Me.OnDeleteFloorPlanOperationCompleted
            End If
            ' Starts the delete request without waiting for it.
            Me.InvokeAsync("DeleteFloorPlan", New Object() {vSessionID, vFloorPlanID}, Me.DeleteFloorPlanOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteFloorPlanOperationCompleted(ByVal arg As Object)
            ' The event args are built only when the Completed event has subscribers.
            If (Not (Me.DeleteFloorPlanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFloorPlanCompleted(Me, New DeleteFloorPlanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockBasicDataHasNoFloorPlanByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockBasicDataHasNoFloorPlanByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid) As dsFLock.FLockBasicDataTable
            ' Lock group first, real estate second, after the session ID, as the signature lists
            ' them.
            Dim results() As Object = Me.Invoke("GetLockBasicDataHasNoFloorPlanByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID})
            ' The reply is cast to the lock basic DataTable type.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockBasicDataHasNoFloorPlanByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid)
            ' Delegates with Nothing as userState.
            Me.GetLockBasicDataHasNoFloorPlanByLockGroupAsync(vSessionID, vLockGroupID, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockBasicDataHasNoFloorPlanByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Creates the delegate for this operation on the first async call.
            If (Me.GetLockBasicDataHasNoFloorPlanByLockGroupOperationCompleted Is Nothing) Then
                Me.GetLockBasicDataHasNoFloorPlanByLockGroupOperationCompleted = AddressOf Me.OnGetLockBasicDataHasNoFloorPlanByLockGroupOperationCompleted
            End If
            ' The argument array mirrors the synchronous version exactly.
            Me.InvokeAsync("GetLockBasicDataHasNoFloorPlanByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID}, Me.GetLockBasicDataHasNoFloorPlanByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockBasicDataHasNoFloorPlanByLockGroupOperationCompleted(ByVal arg As Object)
            ' A completion without subscribers is dropped.
            If (Not (Me.GetLockBasicDataHasNoFloorPlanByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLockBasicDataHasNoFloorPlanByLockGroupCompleted(Me, New GetLockBasicDataHasNoFloorPlanByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLockGroup(ByVal vSessionID As String, ByVal voDT As dsLockGroup.LockGroupVer2DataTable) As Integer
            ' A whole typed DataTable goes into the request, serialized by Invoke along with the
            ' session string.
            Dim results() As Object = Me.Invoke("UpdateLockGroup", New Object() {vSessionID, voDT})
            ' The Integer reply is returned unchanged; with Option Strict Off, CType converts the
            ' boxed value to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLockGroupAsync(ByVal vSessionID As String, ByVal voDT As dsLockGroup.LockGroupVer2DataTable)
            ' Forwards the table and the session with no user state.
            Me.UpdateLockGroupAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLockGroupAsync(ByVal vSessionID As String, ByVal voDT As dsLockGroup.LockGroupVer2DataTable, ByVal userState As Object)
            ' Caches the completion delegate at the first async update.
            If (Me.UpdateLockGroupOperationCompleted Is Nothing) Then
                Me.UpdateLockGroupOperationCompleted = AddressOf Me.OnUpdateLockGroupOperationCompleted
            End If
            ' The DataTable reference is placed in the array as it is and serialized when the
            ' request is sent.
            Me.InvokeAsync("UpdateLockGroup", New Object() {vSessionID, voDT}, Me.UpdateLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLockGroupOperationCompleted(ByVal arg As Object)
            ' Does no work when nobody listens for the update's completion.
            If (Not (Me.UpdateLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLockGroupCompleted(Me, New UpdateLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockLimitByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockLimitByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As Integer
            ' Sends the session and the lock group GUID and waits for an Integer.
            Dim results() As Object = Me.Invoke("GetLockLimitByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' Returns the first reply element converted to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockLimitByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Delegates to the overload that takes a user state.
            Me.GetLockLimitByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockLimitByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Lazily creates and caches the delegate for this operation.
            If (Me.GetLockLimitByLockGroupOperationCompleted Is Nothing) Then
                Me.GetLockLimitByLockGroupOperationCompleted = AddressOf Me.OnGetLockLimitByLockGroupOperationCompleted
            End If
            ' Starts the two-argument request in the background.
            Me.InvokeAsync("GetLockLimitByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetLockLimitByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockLimitByLockGroupOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before casting the completion argument.
            If (Not (Me.GetLockLimitByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLockLimitByLockGroupCompleted(Me, New GetLockLimitByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockGroupsAndLimits", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockGroupsAndLimits(ByVal vSessionID As String) As dsLockGroup.LockGroupAndLimitsDataTable
            ' Only the session ID is sent; the service returns the full table of groups and
            ' limits.
            Dim results() As Object = Me.Invoke("GetLockGroupsAndLimits", New Object() {vSessionID})
            ' The reply is cast to the typed group-and-limits DataTable.
            Return CType(results(0),dsLockGroup.LockGroupAndLimitsDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockGroupsAndLimitsAsync(ByVal vSessionID As String)
            ' Forwards with a Nothing user state.
            Me.GetLockGroupsAndLimitsAsync(vSessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockGroupsAndLimitsAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' As with every other operation, the callback field is set the first time only.
            If (Me.GetLockGroupsAndLimitsOperationCompleted Is Nothing) Then
                Me.GetLockGroupsAndLimitsOperationCompleted = AddressOf Me.OnGetLockGroupsAndLimitsOperationCompleted
            End If
            ' Starts the request in the background, and the cached callback handles its completion
            ' once the reply arrives.
            Me.InvokeAsync("GetLockGroupsAndLimits", New Object() {vSessionID}, Me.GetLockGroupsAndLimitsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
