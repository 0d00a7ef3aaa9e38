' Acts as a SOAP client proxy: each remote operation gets a blocking method that sends its
' arguments through the base class Invoke and casts the first returned element to the declared
' type, plus a pair of asynchronous overloads that start the same call through InvokeAsync. The
' overload without userState forwards Nothing to the one with it, which stores a callback delegate
' in a per-operation field the first time and then starts the call. When the call finishes, that
' callback unwraps the InvokeCompletedEventArgs and raises the matching Completed event with the
' results, error, cancellation flag and userState. Every call passes a session identifier as its
' first argument to the service unchanged, and the only state these methods touch is the delegate
' fields and events. Option Strict Off permits late binding and implicit narrowing here, though
' every result is converted with an explicit CType.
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
        
        ''' <summary>
        ''' Completion callback for the CanSecurityAccessEdit operation, with the same shape as the
        ''' other On...OperationCompleted handlers: it turns the base class's untyped completion
        ''' data into the operation's own typed event args.
        ''' </summary>
        Private Sub OnCanSecurityAccessEditOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing delegate, so with no subscribers no event args are built
            ' and the outcome of the call is dropped, including any error it carried.
            If (Not (Me.CanSecurityAccessEditCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its SendOrPostCallback an InvokeCompletedEventArgs boxed as
                ' Object, which is why this cast matches what arrives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded unchanged so subscribers can tell a failed or
                ' cancelled call from a finished one before reading the results; UserState is the
                ' object given when the call was started.
                RaiseEvent CanSecurityAccessEditCompleted(Me, New CanSecurityAccessEditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute sets the SOAPAction header and, with Literal use and Wrapped style, makes
        ''' the request one element named after the operation in the given namespace, with one child
        ''' per parameter named after it, so renaming a parameter changes the message on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLockToSecurityAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLockToSecurityAccess(ByVal vSessionID As String, ByVal voFLocks As dsFLock.FLockBasicDataTable, ByVal voSecurityDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal relayDt As dsFLock.FlockSecurityAccessRelayDataTable) As dsFLock.FLockBasicDataTable
            ' Invoke finds this method by the name string through reflection, so the string must
            ' match the method name exactly, and the array must list the arguments in parameter
            ' order. The call blocks until the response arrives, and a SOAP fault surfaces as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("UpdateLockToSecurityAccess", New Object() {vSessionID, voFLocks, voSecurityDT, relayDt})
            ' Element zero of results is the return value; a Nothing table passes through CType as
            ' Nothing, so callers should allow for a missing result.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so its Completed event carries no
        ''' marker to tell this call apart from others started the same way.
        ''' </summary>
        Public Overloads Sub UpdateLockToSecurityAccessAsync(ByVal vSessionID As String, ByVal voFLocks As dsFLock.FLockBasicDataTable, ByVal voSecurityDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal relayDt As dsFLock.FlockSecurityAccessRelayDataTable)
            Me.UpdateLockToSecurityAccessAsync(vSessionID, voFLocks, voSecurityDT, relayDt, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same arguments as the blocking call plus userState, which is handed back
        ''' untouched in the Completed event args so overlapping calls can be matched to their
        ''' results.
        ''' </summary>
        Public Overloads Sub UpdateLockToSecurityAccessAsync(ByVal vSessionID As String, ByVal voFLocks As dsFLock.FLockBasicDataTable, ByVal voSecurityDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal relayDt As dsFLock.FlockSecurityAccessRelayDataTable, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous call of this
            ' operation and reused for every later one on this instance.
            If (Me.UpdateLockToSecurityAccessOperationCompleted Is Nothing) Then
                Me.UpdateLockToSecurityAccessOperationCompleted = AddressOf Me.OnUpdateLockToSecurityAccessOperationCompleted
            End If
            ' InvokeAsync returns at once; when the response or an error arrives, the stored
            ' delegate runs on the synchronization context captured when the call started, for
            ' example the UI thread of a forms application.
            Me.InvokeAsync("UpdateLockToSecurityAccess", New Object() {vSessionID, voFLocks, voSecurityDT, relayDt}, Me.UpdateLockToSecurityAccessOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateLockToSecurityAccessCompleted; the lock table returned by the server sits
        ''' at index zero of the forwarded Results array.
        ''' </summary>
        Private Sub OnUpdateLockToSecurityAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLockToSecurityAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' New typed args are built for each completion, so one subscriber never sees
                ' another call's results.
                RaiseEvent UpdateLockToSecurityAccessCompleted(Me, New UpdateLockToSecurityAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as the lock operation, but with two parameters besides the
        ''' session: a key table and the security access table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateKeyToSecurityAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateKeyToSecurityAccess(ByVal vSessionID As String, ByVal voKeys As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable) As dsFNKey.FNKeySelectionDataTable
            ' Unlike UpdateLockToSecurityAccess, no relay table is sent; the array holds exactly
            ' the session, the keys and the security table in that order.
            Dim results() As Object = Me.Invoke("UpdateKeyToSecurityAccess", New Object() {vSessionID, voKeys, voSecurityDT})
            ' The server's reply is cast to the same key selection table type that was sent, so a
            ' reply of any other type fails here with an InvalidCastException.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        Public Overloads Sub UpdateKeyToSecurityAccessAsync(ByVal vSessionID As String, ByVal voKeys As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            Me.UpdateKeyToSecurityAccessAsync(vSessionID, voKeys, voSecurityDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the key update without blocking; the reply table reaches subscribers only through
        ''' UpdateKeyToSecurityAccessCompleted.
        ''' </summary>
        Public Overloads Sub UpdateKeyToSecurityAccessAsync(ByVal vSessionID As String, ByVal voKeys As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal userState As Object)
            If (Me.UpdateKeyToSecurityAccessOperationCompleted Is Nothing) Then
                Me.UpdateKeyToSecurityAccessOperationCompleted = AddressOf Me.OnUpdateKeyToSecurityAccessOperationCompleted
            End If
            ' Argument order must match the blocking call exactly, since both send the same
            ' wrapped message for this operation name.
            Me.InvokeAsync("UpdateKeyToSecurityAccess", New Object() {vSessionID, voKeys, voSecurityDT}, Me.UpdateKeyToSecurityAccessOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the finished key update to subscribers of UpdateKeyToSecurityAccessCompleted,
        ''' or drops it when there are none.
        ''' </summary>
        Private Sub OnUpdateKeyToSecurityAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateKeyToSecurityAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateKeyToSecurityAccessCompleted(Me, New UpdateKeyToSecurityAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two Guid parameters are serialized as their string form inside elements named
        ''' vLockGroupID and vRealEstateID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeySelectionCanEditSecurityAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeySelectionCanEditSecurityAccess(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid) As dsFNKey.FNKeySelectionDataTable
            ' Lock group comes before real estate in both the parameter list and the array;
            ' swapping them in one place but not the other would send each value under the wrong
            ' element name.
            Dim results() As Object = Me.Invoke("GetFNKeySelectionCanEditSecurityAccess", New Object() {vSessionID, vLockGroupID, vRealEstateID})
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState; use the longer overload to tag the call when several may be
        ''' outstanding.
        ''' </summary>
        Public Overloads Sub GetFNKeySelectionCanEditSecurityAccessAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid)
            Me.GetFNKeySelectionCanEditSecurityAccessAsync(vSessionID, vLockGroupID, vRealEstateID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both Guids are value types, so the array boxes copies and later changes to the caller's
        ''' variables cannot alter the request.
        ''' </summary>
        Public Overloads Sub GetFNKeySelectionCanEditSecurityAccessAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            If (Me.GetFNKeySelectionCanEditSecurityAccessOperationCompleted Is Nothing) Then
                Me.GetFNKeySelectionCanEditSecurityAccessOperationCompleted = AddressOf Me.OnGetFNKeySelectionCanEditSecurityAccessOperationCompleted
            End If
            ' The query runs on the server while the caller continues; the key table comes back
            ' through GetFNKeySelectionCanEditSecurityAccessCompleted.
            Me.InvokeAsync("GetFNKeySelectionCanEditSecurityAccess", New Object() {vSessionID, vLockGroupID, vRealEstateID}, Me.GetFNKeySelectionCanEditSecurityAccessOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the key selection query; the selection table is at index zero of the
        ''' forwarded results.
        ''' </summary>
        Private Sub OnGetFNKeySelectionCanEditSecurityAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFNKeySelectionCanEditSecurityAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFNKeySelectionCanEditSecurityAccessCompleted(Me, New GetFNKeySelectionCanEditSecurityAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an Integer serial number and a Boolean flag in addition to the session and lock
        ''' group, each sent as its own wrapped element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataBySerialNumber", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataBySerialNumber(ByVal vSessionID As String, ByVal vSerialNumber As Integer, ByVal vLockGroupID As System.Guid, ByVal vOnlyIfProgrammingPacket As Boolean) As dsFLock.FLockBasicDataTable
            ' The Boolean flag is sent as given; what it filters is decided on the server, and
            ' this method only passes it on.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataBySerialNumber", New Object() {vSessionID, vSerialNumber, vLockGroupID, vOnlyIfProgrammingPacket})
            ' Returns the lock table as the server sends it; the table may contain any number of
            ' rows, including none.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Short overload that forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataBySerialNumberAsync(ByVal vSessionID As String, ByVal vSerialNumber As Integer, ByVal vLockGroupID As System.Guid, ByVal vOnlyIfProgrammingPacket As Boolean)
            Me.GetFLockBasicDataBySerialNumberAsync(vSessionID, vSerialNumber, vLockGroupID, vOnlyIfProgrammingPacket, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same four values as the blocking call, plus the caller's state object returned in the
        ''' event args.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataBySerialNumberAsync(ByVal vSessionID As String, ByVal vSerialNumber As Integer, ByVal vLockGroupID As System.Guid, ByVal vOnlyIfProgrammingPacket As Boolean, ByVal userState As Object)
            If (Me.GetFLockBasicDataBySerialNumberOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataBySerialNumberOperationCompleted = AddressOf Me.OnGetFLockBasicDataBySerialNumberOperationCompleted
            End If
            ' Boxes the serial number and flag into the argument array in declaration order before
            ' the request is built.
            Me.InvokeAsync("GetFLockBasicDataBySerialNumber", New Object() {vSessionID, vSerialNumber, vLockGroupID, vOnlyIfProgrammingPacket}, Me.GetFLockBasicDataBySerialNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFLockBasicDataBySerialNumberCompleted with the lock table, error and
        ''' cancellation status of the finished call.
        ''' </summary>
        Private Sub OnGetFLockBasicDataBySerialNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockBasicDataBySerialNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockBasicDataBySerialNumberCompleted(Me, New GetFLockBasicDataBySerialNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The third parameter here is named realEstateId, so its element name on the wire differs
        ''' in case from the vRealEstateID used by the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockFirstTimeProgrammingList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockFirstTimeProgrammingList(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realEstateId As System.Guid) As dsFLock.FLockBasicDataTable
            ' Sends the lock group before the real estate identifier, matching the parameter order
            ' of this method.
            Dim results() As Object = Me.Invoke("GetFLockFirstTimeProgrammingList", New Object() {vSessionID, vLockGroupID, realEstateId})
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no user state.
        ''' </summary>
        Public Overloads Sub GetFLockFirstTimeProgrammingListAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realEstateId As System.Guid)
            Me.GetFLockFirstTimeProgrammingListAsync(vSessionID, vLockGroupID, realEstateId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the list query asynchronously with the same three inputs as the blocking call.
        ''' </summary>
        Public Overloads Sub GetFLockFirstTimeProgrammingListAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realEstateId As System.Guid, ByVal userState As Object)
            If (Me.GetFLockFirstTimeProgrammingListOperationCompleted Is Nothing) Then
                Me.GetFLockFirstTimeProgrammingListOperationCompleted = AddressOf Me.OnGetFLockFirstTimeProgrammingListOperationCompleted
            End If
            ' The result table is delivered through GetFLockFirstTimeProgrammingListCompleted on
            ' the captured synchronization context.
            Me.InvokeAsync("GetFLockFirstTimeProgrammingList", New Object() {vSessionID, vLockGroupID, realEstateId}, Me.GetFLockFirstTimeProgrammingListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the first-time programming list query; index zero of the results holds
        ''' the lock table.
        ''' </summary>
        Private Sub OnGetFLockFirstTimeProgrammingListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockFirstTimeProgrammingListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockFirstTimeProgrammingListCompleted(Me, New GetFLockFirstTimeProgrammingListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The count parameter is ByRef, so the proxy sends its current value in the request and
        ''' the server returns a new value as an extra element of the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataCanEditSecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataCanEditSecurityAccesses(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceFLockCount As Integer, ByVal vRealEstateID As System.Guid) As dsFLock.FLockBasicDataTable
            ' The caller's current count is boxed into the array and sent as an input value, so
            ' whatever it holds before the call reaches the server.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataCanEditSecurityAccesses", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID})
            ' Response values come back with the return value first and ByRef values after it. For
            ' a reply carrying a table and the number 3, results is {table, 3}, so the caller's
            ' variable becomes 3 and the table is returned on the next line.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' In the asynchronous overloads the count is ByVal, so the caller's variable is never
        ''' updated; the server's count appears only at index one of the Results array carried by
        ''' the completed event args.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataCanEditSecurityAccessesAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal vRealEstateID As System.Guid)
            Me.GetFLockBasicDataCanEditSecurityAccessesAsync(vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the count by value plus userState, mirroring the blocking call's inputs.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataCanEditSecurityAccessesAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            If (Me.GetFLockBasicDataCanEditSecurityAccessesOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataCanEditSecurityAccessesOperationCompleted = AddressOf Me.OnGetFLockBasicDataCanEditSecurityAccessesOperationCompleted
            End If
            ' The count is still sent as an input value, in the same position as in the blocking
            ' call.
            Me.InvokeAsync("GetFLockBasicDataCanEditSecurityAccesses", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID}, Me.GetFLockBasicDataCanEditSecurityAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the whole Results array on, so both the lock table and the returned count reach
        ''' subscribers of GetFLockBasicDataCanEditSecurityAccessesCompleted.
        ''' </summary>
        Private Sub OnGetFLockBasicDataCanEditSecurityAccessesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockBasicDataCanEditSecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockBasicDataCanEditSecurityAccessesCompleted(Me, New GetFLockBasicDataCanEditSecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The user identifier here is a String, not a Guid, and is sent as text exactly as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSpaceDataByLockGroupUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSpaceDataByLockGroupUser(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String) As dsSpace.SpaceDataTable
            ' Sends session, lock group and user identifier in that order and expects a space
            ' table back.
            Dim results() As Object = Me.Invoke("GetSpaceDataByLockGroupUser", New Object() {vSessionID, vLockGroupID, vZalrorioUserID})
            ' The reply is cast to dsSpace.SpaceDataTable; a reply of any other table type fails
            ' here with an InvalidCastException.
            Return CType(results(0),dsSpace.SpaceDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no user state.
        ''' </summary>
        Public Overloads Sub GetSpaceDataByLockGroupUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String)
            Me.GetSpaceDataByLockGroupUserAsync(vSessionID, vLockGroupID, vZalrorioUserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the space query; its results arrive through
        ''' GetSpaceDataByLockGroupUserCompleted.
        ''' </summary>
        Public Overloads Sub GetSpaceDataByLockGroupUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String, ByVal userState As Object)
            If (Me.GetSpaceDataByLockGroupUserOperationCompleted Is Nothing) Then
                Me.GetSpaceDataByLockGroupUserOperationCompleted = AddressOf Me.OnGetSpaceDataByLockGroupUserOperationCompleted
            End If
            ' Reuses the stored completion delegate for every call after the first.
            Me.InvokeAsync("GetSpaceDataByLockGroupUser", New Object() {vSessionID, vLockGroupID, vZalrorioUserID}, Me.GetSpaceDataByLockGroupUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the space query; the space table is at index zero of the forwarded
        ''' results.
        ''' </summary>
        Private Sub OnGetSpaceDataByLockGroupUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSpaceDataByLockGroupUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSpaceDataByLockGroupUserCompleted(Me, New GetSpaceDataByLockGroupUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Guid array is serialized as one child element per identifier, in array order, inside
        ''' the vSpaceIDList element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSpaceUserLinks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSpaceUserLinks(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid, ByVal voUserChangesDT As dsPerson.BasicDataTable) As Boolean
            ' Sends the space list together with a person table of changes; the server reports the
            ' outcome as a single Boolean.
            Dim results() As Object = Me.Invoke("UpdateSpaceUserLinks", New Object() {vSessionID, vLockGroupID, vSpaceIDList, voUserChangesDT})
            ' The Boolean reply is cast from element zero of the results array.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no user state.
        ''' </summary>
        Public Overloads Sub UpdateSpaceUserLinksAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid, ByVal voUserChangesDT As dsPerson.BasicDataTable)
            Me.UpdateSpaceUserLinksAsync(vSessionID, vLockGroupID, vSpaceIDList, voUserChangesDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' The space list array is placed in the argument array as is, so changing its contents
        ''' before the request is serialized would change what is sent.
        ''' </summary>
        Public Overloads Sub UpdateSpaceUserLinksAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid, ByVal voUserChangesDT As dsPerson.BasicDataTable, ByVal userState As Object)
            If (Me.UpdateSpaceUserLinksOperationCompleted Is Nothing) Then
                Me.UpdateSpaceUserLinksOperationCompleted = AddressOf Me.OnUpdateSpaceUserLinksOperationCompleted
            End If
            ' Starts the link update; its Boolean outcome comes back through
            ' UpdateSpaceUserLinksCompleted.
            Me.InvokeAsync("UpdateSpaceUserLinks", New Object() {vSessionID, vLockGroupID, vSpaceIDList, voUserChangesDT}, Me.UpdateSpaceUserLinksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the space-to-user link update, forwarding the Boolean result and any
        ''' error.
        ''' </summary>
        Private Sub OnUpdateSpaceUserLinksOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSpaceUserLinksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSpaceUserLinksCompleted(Me, New UpdateSpaceUserLinksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Counterpart of UpdateSpaceUserLinks driven from the user side: it sends a person table
        ''' and a space table, with the lock group as the last parameter rather than the second.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateUserSpaceLinks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUserSpaceLinks(ByVal vSessionID As String, ByVal voUserDT As dsPerson.PersonDataTable, ByVal voSpaceDT As dsSpace.SpaceDataTable, ByVal vLockGroupID As System.Guid) As Boolean
            ' Argument order here is session, users, spaces, lock group, which differs from the
            ' neighbouring operations and must match this method's parameter list.
            Dim results() As Object = Me.Invoke("UpdateUserSpaceLinks", New Object() {vSessionID, voUserDT, voSpaceDT, vLockGroupID})
            ' Returns the server's Boolean outcome.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no user state.
        ''' </summary>
        Public Overloads Sub UpdateUserSpaceLinksAsync(ByVal vSessionID As String, ByVal voUserDT As dsPerson.PersonDataTable, ByVal voSpaceDT As dsSpace.SpaceDataTable, ByVal vLockGroupID As System.Guid)
            Me.UpdateUserSpaceLinksAsync(vSessionID, voUserDT, voSpaceDT, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the user-to-space link update, with the lock group still passed
        ''' last.
        ''' </summary>
        Public Overloads Sub UpdateUserSpaceLinksAsync(ByVal vSessionID As String, ByVal voUserDT As dsPerson.PersonDataTable, ByVal voSpaceDT As dsSpace.SpaceDataTable, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.UpdateUserSpaceLinksOperationCompleted Is Nothing) Then
                Me.UpdateUserSpaceLinksOperationCompleted = AddressOf Me.OnUpdateUserSpaceLinksOperationCompleted
            End If
            ' Starts the call with the same four values in the same order as the blocking method.
            Me.InvokeAsync("UpdateUserSpaceLinks", New Object() {vSessionID, voUserDT, voSpaceDT, vLockGroupID}, Me.UpdateUserSpaceLinksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the user-to-space link update.
        ''' </summary>
        Private Sub OnUpdateUserSpaceLinksOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUserSpaceLinksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateUserSpaceLinksCompleted(Me, New UpdateUserSpaceLinksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Check with no side effects visible in this proxy: it sends a person table and a lock
        ''' group and receives a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DoesUserSpaceLinksMatch", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DoesUserSpaceLinksMatch(ByVal vSessionID As String, ByVal voUserDT As dsPerson.PersonDataTable, ByVal vLockGroupID As System.Guid) As Boolean
            ' Unlike UpdateUserSpaceLinks, the lock group comes after the person table and no
            ' space table is sent.
            Dim results() As Object = Me.Invoke("DoesUserSpaceLinksMatch", New Object() {vSessionID, voUserDT, vLockGroupID})
            ' The Boolean result is element zero of the response.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no user state.
        ''' </summary>
        Public Overloads Sub DoesUserSpaceLinksMatchAsync(ByVal vSessionID As String, ByVal voUserDT As dsPerson.PersonDataTable, ByVal vLockGroupID As System.Guid)
            Me.DoesUserSpaceLinksMatchAsync(vSessionID, voUserDT, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the user-side link check.
        ''' </summary>
        Public Overloads Sub DoesUserSpaceLinksMatchAsync(ByVal vSessionID As String, ByVal voUserDT As dsPerson.PersonDataTable, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.DoesUserSpaceLinksMatchOperationCompleted Is Nothing) Then
                Me.DoesUserSpaceLinksMatchOperationCompleted = AddressOf Me.OnDoesUserSpaceLinksMatchOperationCompleted
            End If
            ' The result reaches subscribers of DoesUserSpaceLinksMatchCompleted.
            Me.InvokeAsync("DoesUserSpaceLinksMatch", New Object() {vSessionID, voUserDT, vLockGroupID}, Me.DoesUserSpaceLinksMatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the user-side link check, forwarding the Boolean result and status.
        ''' </summary>
        Private Sub OnDoesUserSpaceLinksMatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.DoesUserSpaceLinksMatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DoesUserSpaceLinksMatchCompleted(Me, New DoesUserSpaceLinksMatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Space-side counterpart of DoesUserSpaceLinksMatch that takes a list of space identifiers
        ''' instead of a person table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DoesSpaceUserLinksMatch", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DoesSpaceUserLinksMatch(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid) As Boolean
            ' Sends session, lock group and the space identifier array in that order.
            Dim results() As Object = Me.Invoke("DoesSpaceUserLinksMatch", New Object() {vSessionID, vLockGroupID, vSpaceIDList})
            ' Returns the Boolean answer from element zero of the results.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no user state.
        ''' </summary>
        Public Overloads Sub DoesSpaceUserLinksMatchAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid)
            Me.DoesSpaceUserLinksMatchAsync(vSessionID, vLockGroupID, vSpaceIDList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the space-side link check.
        ''' </summary>
        Public Overloads Sub DoesSpaceUserLinksMatchAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid, ByVal userState As Object)
            If (Me.DoesSpaceUserLinksMatchOperationCompleted Is Nothing) Then
                Me.DoesSpaceUserLinksMatchOperationCompleted = AddressOf Me.OnDoesSpaceUserLinksMatchOperationCompleted
            End If
            ' The Boolean result arrives through DoesSpaceUserLinksMatchCompleted.
            Me.InvokeAsync("DoesSpaceUserLinksMatch", New Object() {vSessionID, vLockGroupID, vSpaceIDList}, Me.DoesSpaceUserLinksMatchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the space-side link check.
        ''' </summary>
        Private Sub OnDoesSpaceUserLinksMatchOperationCompleted(ByVal arg As Object)
            If (Not (Me.DoesSpaceUserLinksMatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DoesSpaceUserLinksMatchCompleted(Me, New DoesSpaceUserLinksMatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two separate Guid arrays, one of spaces and one of persons, each serialized as its
        ''' own wrapped element with one child per identifier.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DoesSpaceUserHaveOtherSpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DoesSpaceUserHaveOtherSpace(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid, ByVal vPersonIDList() As System.Guid) As dsSpace.PersonDataTable
            ' The space list is sent before the person list, matching the parameter order.
            Dim results() As Object = Me.Invoke("DoesSpaceUserHaveOtherSpace", New Object() {vSessionID, vLockGroupID, vSpaceIDList, vPersonIDList})
            ' The reply is cast to dsSpace.PersonDataTable, a different type from the
            ' dsPerson.PersonDataTable used as input by UpdateUserSpaceLinks, so the two are not
            ' interchangeable.
            Return CType(results(0),dsSpace.PersonDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no user state.
        ''' </summary>
        Public Overloads Sub DoesSpaceUserHaveOtherSpaceAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid, ByVal vPersonIDList() As System.Guid)
            Me.DoesSpaceUserHaveOtherSpaceAsync(vSessionID, vLockGroupID, vSpaceIDList, vPersonIDList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the query; both identifier arrays are passed through unchanged.
        ''' </summary>
        Public Overloads Sub DoesSpaceUserHaveOtherSpaceAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vSpaceIDList() As System.Guid, ByVal vPersonIDList() As System.Guid, ByVal userState As Object)
            If (Me.DoesSpaceUserHaveOtherSpaceOperationCompleted Is Nothing) Then
                Me.DoesSpaceUserHaveOtherSpaceOperationCompleted = AddressOf Me.OnDoesSpaceUserHaveOtherSpaceOperationCompleted
            End If
            ' Starts the request with the stored delegate as callback, so the person table is
            ' delivered through OnDoesSpaceUserHaveOtherSpaceOperationCompleted on the captured
            ' synchronization context.
            Me.InvokeAsync("DoesSpaceUserHaveOtherSpace", New Object() {vSessionID, vLockGroupID, vSpaceIDList, vPersonIDList}, Me.DoesSpaceUserHaveOtherSpaceOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
