' Client-side proxy calls to a SOAP web service for event-log selection data, security access
' attributes by space or lock group, lock data, key copy checks, and person and security-role
' reads and updates. Each remote operation appears as a blocking function that passes its
' arguments to Invoke and casts the returned slots, plus Async overloads that start the same call
' through InvokeAsync. The shorter Async overload forwards to the longer one with a Nothing user
' state. When an async call finishes, a private handler wraps the InvokeCompletedEventArgs in an
' operation-specific args object and raises the matching Completed event; each handler delegate is
' created on first use and kept in a per-operation field.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    Partial Public Class obriLia
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Completion handler for the DoesSpaceUserHaveOtherSpace async call. The base class hands
        ''' over its InvokeCompletedEventArgs typed as Object, so the cast below is needed before
        ''' the fields can be read.
        ''' </summary>
        Private Sub OnDoesSpaceUserHaveOtherSpaceOperationCompleted(ByVal arg As Object)
            ' DoesSpaceUserHaveOtherSpaceCompletedEvent is the hidden delegate field Visual Basic
            ' keeps behind the event. It is Nothing while no handler is attached, and in that case
            ' the result is dropped without building an args object.
            If (Not (Me.DoesSpaceUserHaveOtherSpaceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. With
                ' InvokeAsync a server fault or transport failure is reported here in Error rather
                ' than thrown, so subscribers must check Error before using the results.
                RaiseEvent DoesSpaceUserHaveOtherSpaceCompleted(Me, New DoesSpaceUserHaveOtherSpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets the SOAPAction URI, the request and response namespaces, literal use and the
        ''' wrapped parameter style. In wrapped style the operation name and parameter names become
        ''' XML element names, so renaming a parameter changes the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSBEventLogSelectionData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSBEventLogSelectionData(ByVal vSessionID As String) As dsSBEventLog.SBEventLogSRDataTable
            ' Invoke serializes the arguments in array order and blocks the calling thread until
            ' the response arrives. Failures surface as exceptions, for example a SoapException
            ' for a server fault, rather than as a return value.
            Dim results() As Object = Me.Invoke("GetSBEventLogSelectionData", New Object() {vSessionID})
            ' Slot 0 of the result array holds the operation's return value. An absent or nil
            ' return element comes back as Nothing, so callers should not assume a table is always
            ' returned.
            Return CType(results(0),dsSBEventLog.SBEventLogSRDataTable)
        End Function
        
        ''' <summary>
        ''' Handlers of calls started through this overload receive Nothing as UserState.
        ''' Overlapping calls started this way therefore cannot be told apart by their state.
        ''' </summary>
        Public Overloads Sub GetSBEventLogSelectionDataAsync(ByVal vSessionID As String)
            Me.GetSBEventLogSelectionDataAsync(vSessionID, Nothing)
        End Sub
        
        Public Overloads Sub GetSBEventLogSelectionDataAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' The callback is built only once and cached in a field. Because it is bound to Me,
            ' every completion returns to this instance's private handler.
            If (Me.GetSBEventLogSelectionDataOperationCompleted Is Nothing) Then
                Me.GetSBEventLogSelectionDataOperationCompleted = AddressOf Me.OnGetSBEventLogSelectionDataOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. The cached
            ' callback is then posted through the synchronization context captured when the call
            ' began, for example a Windows Forms UI thread.
            Me.InvokeAsync("GetSBEventLogSelectionData", New Object() {vSessionID}, Me.GetSBEventLogSelectionDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the generic completion data into the GetSBEventLogSelectionData event;
        ''' nothing happens when no handler is subscribed.
        ''' </summary>
        Private Sub OnGetSBEventLogSelectionDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSBEventLogSelectionDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSBEventLogSelectionDataCompleted(Me, New GetSBEventLogSelectionDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vrOutsideUserSpaceAccessCount is ByRef, so it goes out in the request and also comes
        ''' back in the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessAttributeBySpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityAccessAttributeBySpace(ByVal vSessionID As String, ByVal vSpaceID As System.Guid, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' The caller's current count is serialized as the third request element, even though
            ' the server's reply overwrites it.
            Dim results() As Object = Me.Invoke("GetSecurityAccessAttributeBySpace", New Object() {vSessionID, vSpaceID, vrOutsideUserSpaceAccessCount})
            ' Results hold the return value first, then each ByRef parameter in order, so slot 1
            ' carries the count. For example, a caller passing 0 to a server that reports 3 ends
            ' up with 3 in its variable, and the table is in slot 0.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        ''' <summary>
        ''' The async form takes the count ByVal because it cannot write back to the caller after
        ''' returning. The server's count is available only through the Results that reach the
        ''' completion event.
        ''' </summary>
        Public Overloads Sub GetSecurityAccessAttributeBySpaceAsync(ByVal vSessionID As String, ByVal vSpaceID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer)
            Me.GetSecurityAccessAttributeBySpaceAsync(vSessionID, vSpaceID, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Four-argument overload that the three-argument version forwards to; userState is handed
        ''' to InvokeAsync and comes back unchanged in the completion event.
        ''' </summary>
        Public Overloads Sub GetSecurityAccessAttributeBySpaceAsync(ByVal vSessionID As String, ByVal vSpaceID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            If (Me.GetSecurityAccessAttributeBySpaceOperationCompleted Is Nothing) Then
                Me.GetSecurityAccessAttributeBySpaceOperationCompleted = AddressOf Me.OnGetSecurityAccessAttributeBySpaceOperationCompleted
            End If
            ' The count is still sent as the third element, so the request matches the synchronous
            ' call's message.
            Me.InvokeAsync("GetSecurityAccessAttributeBySpace", New Object() {vSessionID, vSpaceID, vrOutsideUserSpaceAccessCount}, Me.GetSecurityAccessAttributeBySpaceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Routes the completion of GetSecurityAccessAttributeBySpace to its own event. Results
        ''' carry both the table and the updated count for subscribers to unpack.
        ''' </summary>
        Private Sub OnGetSecurityAccessAttributeBySpaceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSecurityAccessAttributeBySpaceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSecurityAccessAttributeBySpaceCompleted(Me, New GetSecurityAccessAttributeBySpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The argument array must follow this parameter order, because Invoke maps array positions
        ''' to the method's declared parameters by position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessAttributeSelectionByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityAccessAttributeSelectionByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceAccessCount As Integer, ByVal vRealEstateID As System.Guid, ByVal selectedSecurityAccessIds() As System.Guid) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' selectedSecurityAccessIds is sent as an array of Guids alongside the lock group and
            ' the second Guid argument.
            Dim results() As Object = Me.Invoke("GetSecurityAccessAttributeSelectionByLockGroup", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceAccessCount, vRealEstateID, selectedSecurityAccessIds})
            ' Only the return value and ByRef parameters take result slots. Here the count is the
            ' third parameter but slot 1, because vSessionID and vLockGroupID are ByVal and come
            ' back nowhere.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        ''' <summary>
        ''' Starts the lock-group selection query with no user state; the count passed here is sent
        ''' but never updated in the caller.
        ''' </summary>
        Public Overloads Sub GetSecurityAccessAttributeSelectionByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal vRealEstateID As System.Guid, ByVal selectedSecurityAccessIds() As System.Guid)
            Me.GetSecurityAccessAttributeSelectionByLockGroupAsync(vSessionID, vLockGroupID, vrOutsideUserSpaceAccessCount, vRealEstateID, selectedSecurityAccessIds, Nothing)
        End Sub
        
        Public Overloads Sub GetSecurityAccessAttributeSelectionByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal vRealEstateID As System.Guid, ByVal selectedSecurityAccessIds() As System.Guid, ByVal userState As Object)
            ' Caches the callback for this operation on first use, the same way every other
            ' operation in this class does, so repeated calls allocate no new delegate.
            If (Me.GetSecurityAccessAttributeSelectionByLockGroupOperationCompleted Is Nothing) Then
                Me.GetSecurityAccessAttributeSelectionByLockGroupOperationCompleted = AddressOf Me.OnGetSecurityAccessAttributeSelectionByLockGroupOperationCompleted
            End If
            ' The five values must stay in the order the synchronous version uses, or the server
            ' would bind them to the wrong elements.
            Me.InvokeAsync("GetSecurityAccessAttributeSelectionByLockGroup", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceAccessCount, vRealEstateID, selectedSecurityAccessIds}, Me.GetSecurityAccessAttributeSelectionByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the lock-group selection query. Its Results array holds two
        ''' slots, the table and the count, in that order.
        ''' </summary>
        Private Sub OnGetSecurityAccessAttributeSelectionByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSecurityAccessAttributeSelectionByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSecurityAccessAttributeSelectionByLockGroupCompleted(Me, New GetSecurityAccessAttributeSelectionByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole data table plus a space Guid and receives a Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSecurityAccessesSpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSecurityAccessesSpace(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vSpaceID As System.Guid) As Boolean
            ' voDT is serialized with its rows into the request. The call does not write anything
            ' back into it, so any changes made on the server are seen only through a later read.
            Dim results() As Object = Me.Invoke("UpdateSecurityAccessesSpace", New Object() {vSessionID, voDT, vSpaceID})
            ' Because Invoke throws on failure, a False here is the server's own answer and not a
            ' transport error.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state. The table handed in should not be changed until the
        ''' call completes, because serialization happens on the background request.
        ''' </summary>
        Public Overloads Sub UpdateSecurityAccessesSpaceAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vSpaceID As System.Guid)
            Me.UpdateSecurityAccessesSpaceAsync(vSessionID, voDT, vSpaceID, Nothing)
        End Sub
        
        Public Overloads Sub UpdateSecurityAccessesSpaceAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vSpaceID As System.Guid, ByVal userState As Object)
            If (Me.UpdateSecurityAccessesSpaceOperationCompleted Is Nothing) Then
                Me.UpdateSecurityAccessesSpaceOperationCompleted = AddressOf Me.OnUpdateSecurityAccessesSpaceOperationCompleted
            End If
            ' The table is handed to InvokeAsync by reference and serialized later on the
            ' background request.
            Me.InvokeAsync("UpdateSecurityAccessesSpace", New Object() {vSessionID, voDT, vSpaceID}, Me.UpdateSecurityAccessesSpaceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the space update. Subscribers find the server's Boolean in the
        ''' Results array unless Error is set.
        ''' </summary>
        Private Sub OnUpdateSecurityAccessesSpaceOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSecurityAccessesSpaceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSecurityAccessesSpaceCompleted(Me, New UpdateSecurityAccessesSpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' selectedIds travels as a Guid array next to the two Guid arguments; the response is a
        ''' lock data table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFLock.FLockBasicDataTable
            ' All four arguments are ByVal, so the result array contains only the return table.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID, selectedIds})
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Convenience form that leaves user state empty.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            Me.GetFLockBasicDataByLockGroupAsync(vSessionID, vLockGroupID, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        Public Overloads Sub GetFLockBasicDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            ' Lazily creates the callback for the lock-data query and keeps it for later calls.
            If (Me.GetFLockBasicDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByLockGroupOperationCompleted = AddressOf Me.OnGetFLockBasicDataByLockGroupOperationCompleted
            End If
            ' Arguments are sent in the same positions as in the synchronous form.
            Me.InvokeAsync("GetFLockBasicDataByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID, selectedIds}, Me.GetFLockBasicDataByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the lock-data query by lock group.
        ''' </summary>
        Private Sub OnGetFLockBasicDataByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockBasicDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockBasicDataByLockGroupCompleted(Me, New GetFLockBasicDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Accepts a lock data table and a space Guid and returns the server's Boolean result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFLockSpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFLockSpace(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vSpaceID As System.Guid) As Boolean
            ' The table's rows are carried in the request body, so a large table makes the message
            ' and the blocking wait larger.
            Dim results() As Object = Me.Invoke("UpdateFLockSpace", New Object() {vSessionID, voDT, vSpaceID})
            ' Slot 0 is the Boolean; no ByRef values follow it.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub UpdateFLockSpaceAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vSpaceID As System.Guid)
            Me.UpdateFLockSpaceAsync(vSessionID, voDT, vSpaceID, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFLockSpaceAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vSpaceID As System.Guid, ByVal userState As Object)
            ' Creates the callback once and then reuses it for every later call.
            If (Me.UpdateFLockSpaceOperationCompleted Is Nothing) Then
                Me.UpdateFLockSpaceOperationCompleted = AddressOf Me.OnUpdateFLockSpaceOperationCompleted
            End If
            ' Starts the update without blocking; the result arrives only through the completion
            ' event.
            Me.InvokeAsync("UpdateFLockSpace", New Object() {vSessionID, voDT, vSpaceID}, Me.UpdateFLockSpaceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the lock-space update.
        ''' </summary>
        Private Sub OnUpdateFLockSpaceOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFLockSpaceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFLockSpaceCompleted(Me, New UpdateFLockSpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a key selection table and returns a key description table, a different type from
        ''' the input.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanMakeCopiesFromKeys", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanMakeCopiesFromKeys(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable) As dsFNKey.FNKeyDescriptionDataTable
            ' The selection table is the only payload beside the session value.
            Dim results() As Object = Me.Invoke("CanMakeCopiesFromKeys", New Object() {vSessionID, voDT})
            ' The reply is cast to the description table type, not to the input type.
            Return CType(results(0),dsFNKey.FNKeyDescriptionDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub CanMakeCopiesFromKeysAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable)
            Me.CanMakeCopiesFromKeysAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub CanMakeCopiesFromKeysAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            ' Creates the callback for the key-copy check once and then reuses it.
            If (Me.CanMakeCopiesFromKeysOperationCompleted Is Nothing) Then
                Me.CanMakeCopiesFromKeysOperationCompleted = AddressOf Me.OnCanMakeCopiesFromKeysOperationCompleted
            End If
            ' Sends the same two values as the blocking call.
            Me.InvokeAsync("CanMakeCopiesFromKeys", New Object() {vSessionID, voDT}, Me.CanMakeCopiesFromKeysOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the key-copy check.
        ''' </summary>
        Private Sub OnCanMakeCopiesFromKeysOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanMakeCopiesFromKeysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanMakeCopiesFromKeysCompleted(Me, New CanMakeCopiesFromKeysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Input and output share the lock data table type, but the returned table is a new object
        ''' built from the response, not voDT.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanLockProgram", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanLockProgram(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable) As dsFLock.FLockBasicDataTable
            ' Passes the lock table to the server for checking.
            Dim results() As Object = Me.Invoke("CanLockProgram", New Object() {vSessionID, voDT})
            ' Replace references to voDT with this result if the server's view of the rows is
            ' wanted.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub CanLockProgramAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable)
            Me.CanLockProgramAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub CanLockProgramAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' Creates the callback for this check once and keeps it.
            If (Me.CanLockProgramOperationCompleted Is Nothing) Then
                Me.CanLockProgramOperationCompleted = AddressOf Me.OnCanLockProgramOperationCompleted
            End If
            ' Starts the check in the background.
            Me.InvokeAsync("CanLockProgram", New Object() {vSessionID, voDT}, Me.CanLockProgramOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the lock check.
        ''' </summary>
        Private Sub OnCanLockProgramOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanLockProgramCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanLockProgramCompleted(Me, New CanLockProgramCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the session value and a Guid named vLockGroupID and returns person basic data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonBasicDataByCustomerAndIsUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonBasicDataByCustomerAndIsUser(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsPerson.BasicDataTable
            ' The Guid is serialized as the second request element.
            Dim results() As Object = Me.Invoke("GetPersonBasicDataByCustomerAndIsUser", New Object() {vSessionID, vLockGroupID})
            Return CType(results(0),dsPerson.BasicDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetPersonBasicDataByCustomerAndIsUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            Me.GetPersonBasicDataByCustomerAndIsUserAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        Public Overloads Sub GetPersonBasicDataByCustomerAndIsUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Creates the callback for this query once.
            If (Me.GetPersonBasicDataByCustomerAndIsUserOperationCompleted Is Nothing) Then
                Me.GetPersonBasicDataByCustomerAndIsUserOperationCompleted = AddressOf Me.OnGetPersonBasicDataByCustomerAndIsUserOperationCompleted
            End If
            ' Starts the person query in the background with the same two arguments.
            Me.InvokeAsync("GetPersonBasicDataByCustomerAndIsUser", New Object() {vSessionID, vLockGroupID}, Me.GetPersonBasicDataByCustomerAndIsUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the person query that takes the Guid.
        ''' </summary>
        Private Sub OnGetPersonBasicDataByCustomerAndIsUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonBasicDataByCustomerAndIsUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonBasicDataByCustomerAndIsUserCompleted(Me, New GetPersonBasicDataByCustomerAndIsUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs only the session value; the result is chosen entirely on the server side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonBasicDataByCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonBasicDataByCustomer(ByVal vSessionID As String) As dsPerson.BasicDataTable
            ' A one-element argument array, because the session value is the only parameter.
            Dim results() As Object = Me.Invoke("GetPersonBasicDataByCustomer", New Object() {vSessionID})
            Return CType(results(0),dsPerson.BasicDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetPersonBasicDataByCustomerAsync(ByVal vSessionID As String)
            Me.GetPersonBasicDataByCustomerAsync(vSessionID, Nothing)
        End Sub
        
        Public Overloads Sub GetPersonBasicDataByCustomerAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' Creates the callback for this query once.
            If (Me.GetPersonBasicDataByCustomerOperationCompleted Is Nothing) Then
                Me.GetPersonBasicDataByCustomerOperationCompleted = AddressOf Me.OnGetPersonBasicDataByCustomerOperationCompleted
            End If
            ' Starts the session-only person query.
            Me.InvokeAsync("GetPersonBasicDataByCustomer", New Object() {vSessionID}, Me.GetPersonBasicDataByCustomerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the session-only person query.
        ''' </summary>
        Private Sub OnGetPersonBasicDataByCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonBasicDataByCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonBasicDataByCustomerCompleted(Me, New GetPersonBasicDataByCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' outsideUserSpacePersonCount is ByRef and comes back with the person table, as with the
        ''' access counts above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonBasicDataByRoleList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonBasicDataByRoleList(ByVal vSessionID As String, ByVal voRoleIDList() As System.Guid, ByRef outsideUserSpacePersonCount As Integer) As dsPerson.BasicDataTable
            ' The role Guid array is the second element and the count the third; the count is sent
            ' with its current value.
            Dim results() As Object = Me.Invoke("GetPersonBasicDataByRoleList", New Object() {vSessionID, voRoleIDList, outsideUserSpacePersonCount})
            ' Slot 1 holds the returned count. For example, if the caller passes 0 and the server
            ' reports 2, the variable is 2 after the call.
            outsideUserSpacePersonCount = CType(results(1),Integer)
            Return CType(results(0),dsPerson.BasicDataTable)
        End Function
        
        ''' <summary>
        ''' Async form with a ByVal count; the updated count is available only in the completion
        ''' Results.
        ''' </summary>
        Public Overloads Sub GetPersonBasicDataByRoleListAsync(ByVal vSessionID As String, ByVal voRoleIDList() As System.Guid, ByVal outsideUserSpacePersonCount As Integer)
            Me.GetPersonBasicDataByRoleListAsync(vSessionID, voRoleIDList, outsideUserSpacePersonCount, Nothing)
        End Sub
        
        Public Overloads Sub GetPersonBasicDataByRoleListAsync(ByVal vSessionID As String, ByVal voRoleIDList() As System.Guid, ByVal outsideUserSpacePersonCount As Integer, ByVal userState As Object)
            ' Creates the callback for the role-list query once.
            If (Me.GetPersonBasicDataByRoleListOperationCompleted Is Nothing) Then
                Me.GetPersonBasicDataByRoleListOperationCompleted = AddressOf Me.OnGetPersonBasicDataByRoleListOperationCompleted
            End If
            ' Sends the count as well, keeping the request shape equal to the synchronous call.
            Me.InvokeAsync("GetPersonBasicDataByRoleList", New Object() {vSessionID, voRoleIDList, outsideUserSpacePersonCount}, Me.GetPersonBasicDataByRoleListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the role-list query. Its Results contain the table and then the
        ''' count.
        ''' </summary>
        Private Sub OnGetPersonBasicDataByRoleListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonBasicDataByRoleListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonBasicDataByRoleListCompleted(Me, New GetPersonBasicDataByRoleListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a security role table and a person table together and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePersonSecurityRoleByRole", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePersonSecurityRoleByRole(ByVal vSessionID As String, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal voPersonDT As dsPerson.BasicDataTable) As Boolean
            ' Both tables are serialized in the order given, role table first.
            Dim results() As Object = Me.Invoke("UpdatePersonSecurityRoleByRole", New Object() {vSessionID, voSecurityRoleDT, voPersonDT})
            ' Slot 0 is the server's Boolean; failures throw before this point.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub UpdatePersonSecurityRoleByRoleAsync(ByVal vSessionID As String, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal voPersonDT As dsPerson.BasicDataTable)
            Me.UpdatePersonSecurityRoleByRoleAsync(vSessionID, voSecurityRoleDT, voPersonDT, Nothing)
        End Sub
        
        Public Overloads Sub UpdatePersonSecurityRoleByRoleAsync(ByVal vSessionID As String, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal voPersonDT As dsPerson.BasicDataTable, ByVal userState As Object)
            ' Creates the callback for the role update once.
            If (Me.UpdatePersonSecurityRoleByRoleOperationCompleted Is Nothing) Then
                Me.UpdatePersonSecurityRoleByRoleOperationCompleted = AddressOf Me.OnUpdatePersonSecurityRoleByRoleOperationCompleted
            End If
            ' Starts the role update in the background; the tables should not be changed until it
            ' completes.
            Me.InvokeAsync("UpdatePersonSecurityRoleByRole", New Object() {vSessionID, voSecurityRoleDT, voPersonDT}, Me.UpdatePersonSecurityRoleByRoleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the role update.
        ''' </summary>
        Private Sub OnUpdatePersonSecurityRoleByRoleOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePersonSecurityRoleByRoleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePersonSecurityRoleByRoleCompleted(Me, New UpdatePersonSecurityRoleByRoleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an access attribute table and a space Guid and gets back a security access table,
        ''' a different type from the input.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSecurityAccessSpaceUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSecurityAccessSpaceUpdate(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vSpaceID As System.Guid) As dsSecurityAccess.SecurityAccessDataTable
            ' The attribute table and Guid are the second and third request elements.
            Dim results() As Object = Me.Invoke("CanSecurityAccessSpaceUpdate", New Object() {vSessionID, voDT, vSpaceID})
            ' The returned table is cast from slot 0 and may be Nothing if the response carries no
            ' table.
            Return CType(results(0),dsSecurityAccess.SecurityAccessDataTable)
        End Function
        
        ''' <summary>
        ''' Starts the check with a Nothing user state by forwarding to the four-argument overload.
        ''' </summary>
        Public Overloads Sub CanSecurityAccessSpaceUpdateAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vSpaceID As System.Guid)
            Me.CanSecurityAccessSpaceUpdateAsync(vSessionID, voDT, vSpaceID, Nothing)
        End Sub
        
    End Class
    
End Namespace
