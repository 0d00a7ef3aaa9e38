' Exposes a set of SOAP web service operations as methods on a client proxy. Each call packs its
' arguments into an object array, sends them through the base SoapHttpClientProtocol, and casts
' the reply back to a value or a typed DataTable. Each operation has a blocking method and
' asynchronous overloads: the shorter one forwards a Nothing user state, and the longer one binds
' a completion delegate on first use and starts InvokeAsync. When an asynchronous call finishes, a
' private handler wraps the base-class result in operation-specific event args and raises the
' matching Completed event. Every operation takes a session ID as its first argument except the
' start-page query.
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
        Implements fenriTix.bus.ws.IHasHttpContentEncodingProvider, fenriTix.bus.ws.ISessionContainer
        
        ''' <summary>
        ''' The attribute supplies the SOAP action and the request and response namespaces. In
        ''' wrapped, literal style the parameter names become XML element names, so renaming a
        ''' parameter changes the message the server must accept.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRequiredAdapterVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRequiredAdapterVersion(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As Short
            ' Invoke blocks until the reply arrives and finds the operation by this string, which
            ' must match the method carrying the attribute. An error reply from the server comes
            ' back as a thrown exception, not as a return value.
            Dim results() As Object = Me.Invoke("GetRequiredAdapterVersion", New Object() {vSessionID, vLockGroupID})
            ' Slot 0 of the result array holds the return value. If that slot were Nothing, CType
            ' to Short would yield 0 rather than throw.
            Return CType(results(0),Short)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so the caller cannot tell overlapping replies of this
        ''' operation apart by state.
        ''' </summary>
        Public Overloads Sub GetRequiredAdapterVersionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            Me.GetRequiredAdapterVersionAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state reaches the completion event unchanged, which lets callers match replies
        ''' to requests. The base class rejects a non-Nothing state that is already in use by a call
        ''' still pending.
        ''' </summary>
        Public Overloads Sub GetRequiredAdapterVersionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' The delegate is created on first use and kept, so later asynchronous calls of this
            ' operation on this proxy instance reuse one callback object.
            If (Me.GetRequiredAdapterVersionOperationCompleted Is Nothing) Then
                Me.GetRequiredAdapterVersionOperationCompleted = AddressOf Me.OnGetRequiredAdapterVersionOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later calls the delegate with an
            ' InvokeCompletedEventArgs, through the synchronization context captured when the call
            ' began.
            Me.InvokeAsync("GetRequiredAdapterVersion", New Object() {vSessionID, vLockGroupID}, Me.GetRequiredAdapterVersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the untyped callback from InvokeAsync to the strongly typed
        ''' GetRequiredAdapterVersionCompleted event.
        ''' </summary>
        Private Sub OnGetRequiredAdapterVersionOperationCompleted(ByVal arg As Object)
            ' The event's hidden backing field is Nothing while no handler is attached. In that
            ' case the reply, including any error, is discarded without notice.
            If (Not (Me.GetRequiredAdapterVersionCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes its callback an InvokeCompletedEventArgs, which is why this
                ' cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, cancellation flag and user state are carried over with the results, so a
                ' failed or cancelled call still raises the event.
                RaiseEvent GetRequiredAdapterVersionCompleted(Me, New GetRequiredAdapterVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a new adapter version for a lock group and returns the server's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateAdapterVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAdapterVersion(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vVersion As Short) As Boolean
            ' The array order (session, lock group, version) must follow the parameter order
            ' declared on the method.
            Dim results() As Object = Me.Invoke("UpdateAdapterVersion", New Object() {vSessionID, vLockGroupID, vVersion})
            ' A Nothing in slot 0 would convert to False, which looks the same as a negative
            ' answer from the server.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateAdapterVersionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vVersion As Short)
            ' Forwards with Nothing as the user state.
            Me.UpdateAdapterVersionAsync(vSessionID, vLockGroupID, vVersion, Nothing)
        End Sub
        
        Public Overloads Sub UpdateAdapterVersionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vVersion As Short, ByVal userState As Object)
            ' This uses the same lazy-binding pattern as the other operations, so the delegate
            ' field stays Nothing until the first asynchronous call.
            If (Me.UpdateAdapterVersionOperationCompleted Is Nothing) Then
                Me.UpdateAdapterVersionOperationCompleted = AddressOf Me.OnUpdateAdapterVersionOperationCompleted
            End If
            ' The Short version is boxed into the array here, so later changes to the caller's
            ' variable do not affect the request in flight.
            Me.InvokeAsync("UpdateAdapterVersion", New Object() {vSessionID, vLockGroupID, vVersion}, Me.UpdateAdapterVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateAdapterVersionOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the result of the update is lost, including whether it
            ' succeeded.
            If (Not (Me.UpdateAdapterVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base-class results in UpdateAdapterVersionCompletedEventArgs before
                ' handlers see them.
                RaiseEvent UpdateAdapterVersionCompleted(Me, New UpdateAdapterVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a typed lock table and receives a table of the same type. The reply is rebuilt
        ''' from XML, so the returned object is not the table passed in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockHasNotSerialnumberByFLockList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockHasNotSerialnumberByFLockList(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable) As dsFLock.FLockBasicDataTable
            ' The whole DataTable, schema and rows, is serialized into the request body. Large
            ' tables therefore make large messages.
            Dim results() As Object = Me.Invoke("GetFLockHasNotSerialnumberByFLockList", New Object() {vSessionID, voDT})
            ' If the reply deserialized to some other type, this cast would throw
            ' InvalidCastException.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        Public Overloads Sub GetFLockHasNotSerialnumberByFLockListAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable)
            ' Forwards with Nothing as the user state.
            Me.GetFLockHasNotSerialnumberByFLockListAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub GetFLockHasNotSerialnumberByFLockListAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            If (Me.GetFLockHasNotSerialnumberByFLockListOperationCompleted Is Nothing) Then
                Me.GetFLockHasNotSerialnumberByFLockListOperationCompleted = AddressOf Me.OnGetFLockHasNotSerialnumberByFLockListOperationCompleted
            End If
            ' The table reference is captured in the array at call time. Changing its rows before
            ' the request is serialized may change what is sent.
            Me.InvokeAsync("GetFLockHasNotSerialnumberByFLockList", New Object() {vSessionID, voDT}, Me.GetFLockHasNotSerialnumberByFLockListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockHasNotSerialnumberByFLockListOperationCompleted(ByVal arg As Object)
            ' No handler attached means the returned table is dropped.
            If (Not (Me.GetFLockHasNotSerialnumberByFLockListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockHasNotSerialnumberByFLockListCompleted(Me, New GetFLockHasNotSerialnumberByFLockListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request type travels as a Short. The error code is ByRef, so its current value is
        ''' sent and the server's value is written back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MakeLockSocketRequest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MakeLockSocketRequest(ByVal vSessionID As String, ByVal venuLockSocketRequestType As Short, ByVal voFLockBasicDT As dsFLock.FLockBasicDataTable, ByVal vReturnLockNotIPData As Boolean, ByRef vrenuSocketRequestErrorCode As Short) As dsFLock.FLockBasicDataTable
            ' Because the error code is ByRef, its incoming value also fills the fifth slot of the
            ' request.
            Dim results() As Object = Me.Invoke("MakeLockSocketRequest", New Object() {vSessionID, venuLockSocketRequestType, voFLockBasicDT, vReturnLockNotIPData, vrenuSocketRequestErrorCode})
            ' Invoke returns the return value at index 0, followed by the ByRef parameters in
            ' declaration order. Here the only ByRef parameter, the error code, lands at index 1.
            ' For a result of {table, 3}, the caller's variable becomes 3.
            vrenuSocketRequestErrorCode = CType(results(1),Short)
            ' The error code is assigned before this cast. If the cast throws, the caller's
            ' variable already holds the server's code.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Here the error code is ByVal, so the caller's variable is not updated. The server's code
        ''' reaches the caller only through the completion event args.
        ''' </summary>
        Public Overloads Sub MakeLockSocketRequestAsync(ByVal vSessionID As String, ByVal venuLockSocketRequestType As Short, ByVal voFLockBasicDT As dsFLock.FLockBasicDataTable, ByVal vReturnLockNotIPData As Boolean, ByVal vrenuSocketRequestErrorCode As Short)
            Me.MakeLockSocketRequestAsync(vSessionID, venuLockSocketRequestType, voFLockBasicDT, vReturnLockNotIPData, vrenuSocketRequestErrorCode, Nothing)
        End Sub
        
        Public Overloads Sub MakeLockSocketRequestAsync(ByVal vSessionID As String, ByVal venuLockSocketRequestType As Short, ByVal voFLockBasicDT As dsFLock.FLockBasicDataTable, ByVal vReturnLockNotIPData As Boolean, ByVal vrenuSocketRequestErrorCode As Short, ByVal userState As Object)
            If (Me.MakeLockSocketRequestOperationCompleted Is Nothing) Then
                Me.MakeLockSocketRequestOperationCompleted = AddressOf Me.OnMakeLockSocketRequestOperationCompleted
            End If
            ' The error code sent is just the value passed in. Nothing written back by the server
            ' reaches this argument.
            Me.InvokeAsync("MakeLockSocketRequest", New Object() {vSessionID, venuLockSocketRequestType, voFLockBasicDT, vReturnLockNotIPData, vrenuSocketRequestErrorCode}, Me.MakeLockSocketRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnMakeLockSocketRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.MakeLockSocketRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array handed to the event args keeps the same layout as the blocking
                ' call: table at index 0, error code at index 1.
                RaiseEvent MakeLockSocketRequestCompleted(Me, New MakeLockSocketRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a packet-header table as the source and receives a table of the same type in
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetObsoleteProgrammingPacketsBySource", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetObsoleteProgrammingPacketsBySource(ByVal vSessionID As String, ByVal voSourceDT As dsAdapter.AdapterPacketHeaderDataDataTable) As dsAdapter.AdapterPacketHeaderDataDataTable
            ' Arguments are the session and the source table, in the declared order.
            Dim results() As Object = Me.Invoke("GetObsoleteProgrammingPacketsBySource", New Object() {vSessionID, voSourceDT})
            ' The typed cast ties this method to the dsAdapter table type; a reply of any other
            ' type throws.
            Return CType(results(0),dsAdapter.AdapterPacketHeaderDataDataTable)
        End Function
        
        Public Overloads Sub GetObsoleteProgrammingPacketsBySourceAsync(ByVal vSessionID As String, ByVal voSourceDT As dsAdapter.AdapterPacketHeaderDataDataTable)
            ' Forwards with Nothing as the user state.
            Me.GetObsoleteProgrammingPacketsBySourceAsync(vSessionID, voSourceDT, Nothing)
        End Sub
        
        Public Overloads Sub GetObsoleteProgrammingPacketsBySourceAsync(ByVal vSessionID As String, ByVal voSourceDT As dsAdapter.AdapterPacketHeaderDataDataTable, ByVal userState As Object)
            If (Me.GetObsoleteProgrammingPacketsBySourceOperationCompleted Is Nothing) Then
                Me.GetObsoleteProgrammingPacketsBySourceOperationCompleted = AddressOf Me.OnGetObsoleteProgrammingPacketsBySourceOperationCompleted
            End If
            ' Starts the call and returns without waiting for the reply table.
            Me.InvokeAsync("GetObsoleteProgrammingPacketsBySource", New Object() {vSessionID, voSourceDT}, Me.GetObsoleteProgrammingPacketsBySourceOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetObsoleteProgrammingPacketsBySourceOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned packet table is discarded.
            If (Not (Me.GetObsoleteProgrammingPacketsBySourceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetObsoleteProgrammingPacketsBySourceCompleted(Me, New GetObsoleteProgrammingPacketsBySourceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The input is a table of lock IDs with location codes; the reply is a different table
        ''' type, a lock selection table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLocksSelectionByFLockList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLocksSelectionByFLockList(ByVal vSessionID As String, ByVal voFLockIDListDT As dsFLock.FLockIDAndLocationCodeDataTable) As dsFLock.FLockSelectionDataTable
            ' Only the session and the ID table are sent.
            Dim results() As Object = Me.Invoke("GetFLocksSelectionByFLockList", New Object() {vSessionID, voFLockIDListDT})
            ' The cast target differs from the input table type, so the two must not be confused
            ' when changing the signature.
            Return CType(results(0),dsFLock.FLockSelectionDataTable)
        End Function
        
        Public Overloads Sub GetFLocksSelectionByFLockListAsync(ByVal vSessionID As String, ByVal voFLockIDListDT As dsFLock.FLockIDAndLocationCodeDataTable)
            ' Forwards with Nothing as the user state.
            Me.GetFLocksSelectionByFLockListAsync(vSessionID, voFLockIDListDT, Nothing)
        End Sub
        
        Public Overloads Sub GetFLocksSelectionByFLockListAsync(ByVal vSessionID As String, ByVal voFLockIDListDT As dsFLock.FLockIDAndLocationCodeDataTable, ByVal userState As Object)
            If (Me.GetFLocksSelectionByFLockListOperationCompleted Is Nothing) Then
                Me.GetFLocksSelectionByFLockListOperationCompleted = AddressOf Me.OnGetFLocksSelectionByFLockListOperationCompleted
            End If
            ' The delegate passed here is the one bound just above, or the one kept from an
            ' earlier call.
            Me.InvokeAsync("GetFLocksSelectionByFLockList", New Object() {vSessionID, voFLockIDListDT}, Me.GetFLocksSelectionByFLockListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLocksSelectionByFLockListOperationCompleted(ByVal arg As Object)
            ' No handler means the selection table is dropped.
            If (Not (Me.GetFLocksSelectionByFLockListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLocksSelectionByFLockListCompleted(Me, New GetFLocksSelectionByFLockListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a single lock by its Guid and returns its data as a typed table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockDataByFLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockDataByFLock(ByVal vSessionID As String, ByVal vFLockID As System.Guid) As dsFLock.FLockDataTable
            ' The Guid is boxed as a value, so a Guid.Empty argument is sent as-is; any check for
            ' it would happen on the server.
            Dim results() As Object = Me.Invoke("GetFLockDataByFLock", New Object() {vSessionID, vFLockID})
            ' The reply comes back as a table, not a single row, so callers need to read its rows.
            Return CType(results(0),dsFLock.FLockDataTable)
        End Function
        
        Public Overloads Sub GetFLockDataByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid)
            ' Forwards with Nothing as the user state.
            Me.GetFLockDataByFLockAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        Public Overloads Sub GetFLockDataByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal userState As Object)
            If (Me.GetFLockDataByFLockOperationCompleted Is Nothing) Then
                Me.GetFLockDataByFLockOperationCompleted = AddressOf Me.OnGetFLockDataByFLockOperationCompleted
            End If
            ' Starts the asynchronous lookup; the result arrives only through
            ' GetFLockDataByFLockCompleted.
            Me.InvokeAsync("GetFLockDataByFLock", New Object() {vSessionID, vFLockID}, Me.GetFLockDataByFLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockDataByFLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockDataByFLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockDataByFLockCompleted(Me, New GetFLockDataByFLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation string uses the spelling "Flock" while the table types use "FLock". The
        ''' string must stay exactly as written to match the SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFlockData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFlockData(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable) As Boolean
            ' The same operation string appears in both the Invoke and the InvokeAsync call, so
            ' changing it means changing both.
            Dim results() As Object = Me.Invoke("UpdateFlockData", New Object() {vSessionID, voDT})
            ' A Nothing slot here would read as False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateFlockDataAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable)
            ' Forwards with Nothing as the user state.
            Me.UpdateFlockDataAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFlockDataAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable, ByVal userState As Object)
            If (Me.UpdateFlockDataOperationCompleted Is Nothing) Then
                Me.UpdateFlockDataOperationCompleted = AddressOf Me.OnUpdateFlockDataOperationCompleted
            End If
            ' The table is captured by reference and serialized when the request is sent.
            Me.InvokeAsync("UpdateFlockData", New Object() {vSessionID, voDT}, Me.UpdateFlockDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFlockDataOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the caller never learns whether the update succeeded.
            If (Not (Me.UpdateFlockDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFlockDataCompleted(Me, New UpdateFlockDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks whether a person is online within a lock group. Both IDs are Guids and are sent
        ''' after the session ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsOnlineUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsOnlineUser(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPersonID As System.Guid) As Boolean
            ' The array order is session, lock group, person. Swapping the two Guids would still
            ' compile but send them under the wrong names.
            Dim results() As Object = Me.Invoke("IsOnlineUser", New Object() {vSessionID, vLockGroupID, vPersonID})
            ' A Nothing slot would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsOnlineUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPersonID As System.Guid)
            ' Forwards with Nothing as the user state.
            Me.IsOnlineUserAsync(vSessionID, vLockGroupID, vPersonID, Nothing)
        End Sub
        
        Public Overloads Sub IsOnlineUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPersonID As System.Guid, ByVal userState As Object)
            If (Me.IsOnlineUserOperationCompleted Is Nothing) Then
                Me.IsOnlineUserOperationCompleted = AddressOf Me.OnIsOnlineUserOperationCompleted
            End If
            ' Starts the asynchronous query; the answer is delivered only by
            ' IsOnlineUserCompleted.
            Me.InvokeAsync("IsOnlineUser", New Object() {vSessionID, vLockGroupID, vPersonID}, Me.IsOnlineUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsOnlineUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsOnlineUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsOnlineUserCompleted(Me, New IsOnlineUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the IDs of online users for one lock group as a typed user-ID table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineLockUserIDListByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineLockUserIDListByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsZalrorioUser.ZalrorioUserIDDataTable
            ' Sends the session and the lock group ID.
            Dim results() As Object = Me.Invoke("GetOnlineLockUserIDListByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' An empty group still arrives as a table object, unless the server returns Nothing,
            ' in which case this cast yields Nothing.
            Return CType(results(0),dsZalrorioUser.ZalrorioUserIDDataTable)
        End Function
        
        Public Overloads Sub GetOnlineLockUserIDListByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards with Nothing as the user state.
            Me.GetOnlineLockUserIDListByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        Public Overloads Sub GetOnlineLockUserIDListByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.GetOnlineLockUserIDListByLockGroupOperationCompleted Is Nothing) Then
                Me.GetOnlineLockUserIDListByLockGroupOperationCompleted = AddressOf Me.OnGetOnlineLockUserIDListByLockGroupOperationCompleted
            End If
            ' Starts the asynchronous query with the shared completion delegate.
            Me.InvokeAsync("GetOnlineLockUserIDListByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetOnlineLockUserIDListByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineLockUserIDListByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOnlineLockUserIDListByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOnlineLockUserIDListByLockGroupCompleted(Me, New GetOnlineLockUserIDListByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here without a session ID. The byte array is marked base64Binary, so
        ''' it travels as base64 text inside the XML. Three parameters are ByRef and are filled from
        ''' the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProgramStartHTMLFileIF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProgramStartHTMLFileIF(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByRef vorHTMLFile() As Byte, ByRef vrenuProgramStartHTMLFileMode As Short, ByVal vReturnVersionInfo As Boolean, ByRef vrServerUtcTime As Date) As Boolean
            ' The current contents of the three ByRef parameters are sent too, because ByRef
            ' values are part of the request.
            Dim results() As Object = Me.Invoke("GetProgramStartHTMLFileIF", New Object() {vorHTMLFile, vrenuProgramStartHTMLFileMode, vReturnVersionInfo, vrServerUtcTime})
            ' Index 0 is the return value, and indices 1 to 3 follow the ByRef parameters in
            ' order. vReturnVersionInfo is ByVal and is skipped. For example, {True, bytes, 2,
            ' time} sets the file, then mode 2, then the time.
            vorHTMLFile = CType(results(1),Byte())
            vrenuProgramStartHTMLFileMode = CType(results(2),Short)
            ' A Nothing slot would convert to Date.MinValue rather than throw.
            vrServerUtcTime = CType(results(3),Date)
            ' The Boolean is read last, so the ByRef outputs are already assigned even if this
            ' cast throws.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' All arguments here are ByVal, so the file, mode and server time reach the caller only
        ''' through the completion event args.
        ''' </summary>
        Public Overloads Sub GetProgramStartHTMLFileIFAsync(ByVal vorHTMLFile() As Byte, ByVal vrenuProgramStartHTMLFileMode As Short, ByVal vReturnVersionInfo As Boolean, ByVal vrServerUtcTime As Date)
            Me.GetProgramStartHTMLFileIFAsync(vorHTMLFile, vrenuProgramStartHTMLFileMode, vReturnVersionInfo, vrServerUtcTime, Nothing)
        End Sub
        
        Public Overloads Sub GetProgramStartHTMLFileIFAsync(ByVal vorHTMLFile() As Byte, ByVal vrenuProgramStartHTMLFileMode As Short, ByVal vReturnVersionInfo As Boolean, ByVal vrServerUtcTime As Date, ByVal userState As Object)
            If (Me.GetProgramStartHTMLFileIFOperationCompleted Is Nothing) Then
                Me.GetProgramStartHTMLFileIFOperationCompleted = AddressOf Me.OnGetProgramStartHTMLFileIFOperationCompleted
            End If
            ' The byte array given as input is sent as well, so passing a large array makes the
            ' request large.
            Me.InvokeAsync("GetProgramStartHTMLFileIF", New Object() {vorHTMLFile, vrenuProgramStartHTMLFileMode, vReturnVersionInfo, vrServerUtcTime}, Me.GetProgramStartHTMLFileIFOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProgramStartHTMLFileIFOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetProgramStartHTMLFileIFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array keeps the blocking-call layout: Boolean at index 0, file at
                ' index 1, mode at index 2, time at index 3.
                RaiseEvent GetProgramStartHTMLFileIFCompleted(Me, New GetProgramStartHTMLFileIFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a key's time limits. vProgrammedView is sent to the server as a plain Boolean,
        ''' and its effect is decided there.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetKeyTimeLimit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetKeyTimeLimit(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean) As dsLNKey.LNKeyTimeLimitBasicDataTable
            ' The argument order is session, key ID, then the Boolean.
            Dim results() As Object = Me.Invoke("GetKeyTimeLimit", New Object() {vSessionID, vFNKeyID, vProgrammedView})
            ' Casts to the typed key time-limit table.
            Return CType(results(0),dsLNKey.LNKeyTimeLimitBasicDataTable)
        End Function
        
        Public Overloads Sub GetKeyTimeLimitAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean)
            ' Forwards with Nothing as the user state.
            Me.GetKeyTimeLimitAsync(vSessionID, vFNKeyID, vProgrammedView, Nothing)
        End Sub
        
        Public Overloads Sub GetKeyTimeLimitAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal userState As Object)
            If (Me.GetKeyTimeLimitOperationCompleted Is Nothing) Then
                Me.GetKeyTimeLimitOperationCompleted = AddressOf Me.OnGetKeyTimeLimitOperationCompleted
            End If
            ' Starts the asynchronous fetch; the table arrives via GetKeyTimeLimitCompleted.
            Me.InvokeAsync("GetKeyTimeLimit", New Object() {vSessionID, vFNKeyID, vProgrammedView}, Me.GetKeyTimeLimitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetKeyTimeLimitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetKeyTimeLimitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetKeyTimeLimitCompleted(Me, New GetKeyTimeLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an ID typed as FLock but returns a table from the dsLLock set, so the input and
        ''' output come from different dataset classes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockTimeLimit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockTimeLimit(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean) As dsLLock.LLockTimeLimitDataTable
            ' The argument order is session, lock ID, Boolean, mirroring GetKeyTimeLimit.
            Dim results() As Object = Me.Invoke("GetLockTimeLimit", New Object() {vSessionID, vFLockID, vProgrammedView})
            ' A reply of any other table type would make this cast throw.
            Return CType(results(0),dsLLock.LLockTimeLimitDataTable)
        End Function
        
        Public Overloads Sub GetLockTimeLimitAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean)
            ' Forwards with Nothing as the user state.
            Me.GetLockTimeLimitAsync(vSessionID, vFLockID, vProgrammedView, Nothing)
        End Sub
        
        Public Overloads Sub GetLockTimeLimitAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean, ByVal userState As Object)
            If (Me.GetLockTimeLimitOperationCompleted Is Nothing) Then
                Me.GetLockTimeLimitOperationCompleted = AddressOf Me.OnGetLockTimeLimitOperationCompleted
            End If
            ' Starts the asynchronous fetch with the shared completion delegate.
            Me.InvokeAsync("GetLockTimeLimit", New Object() {vSessionID, vFLockID, vProgrammedView}, Me.GetLockTimeLimitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockTimeLimitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLockTimeLimitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLockTimeLimitCompleted(Me, New GetLockTimeLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a lock table and receives a table of the same type back. The reply is a new
        ''' object, separate from the input.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanLockSetTimeLimit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanLockSetTimeLimit(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable) As dsFLock.FLockBasicDataTable
            ' Sends the session and the table in the declared order.
            Dim results() As Object = Me.Invoke("CanLockSetTimeLimit", New Object() {vSessionID, voDT})
            ' Casts slot 0 to the typed lock table.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        Public Overloads Sub CanLockSetTimeLimitAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable)
            ' Forwards to the overload that takes a user state, passing Nothing.
            Me.CanLockSetTimeLimitAsync(vSessionID, voDT, Nothing)
        End Sub
        
    End Class
    
End Namespace
