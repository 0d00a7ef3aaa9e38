' Client-side SOAP calls to a remote service that deals with reports, lock and access-attribute
' lookups, packet headers and key programming jobs. Each remote operation has a blocking function,
' two Async subs and a private completion handler. The blocking function passes its arguments by
' position to Invoke and casts the object array it gets back: slot 0 holds the return value and
' later slots hold the ByRef parameters in order. Both Async overloads end in the userState
' overload, which creates a callback delegate on first use, keeps it in a per-operation field and
' gives it to InvokeAsync. When the call ends, that callback copies the outcome into
' operation-specific event arguments and raises the matching Completed event, but only if a
' handler is attached.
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
        
        ''' <summary>
        ''' Starts the remote CanSecurityAccessSpaceUpdate call without blocking; control returns at
        ''' once, and the outcome later arrives through CanSecurityAccessSpaceUpdateCompleted.
        ''' </summary>
        Public Overloads Sub CanSecurityAccessSpaceUpdateAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vSpaceID As System.Guid, ByVal userState As Object)
            ' The completion delegate is built once, on first use, and kept in the field, so every
            ' later call reuses the same delegate instead of allocating a new one.
            If (Me.CanSecurityAccessSpaceUpdateOperationCompleted Is Nothing) Then
                Me.CanSecurityAccessSpaceUpdateOperationCompleted = AddressOf Me.OnCanSecurityAccessSpaceUpdateOperationCompleted
            End If
            ' The array order must match the remote method's parameter order, because the values
            ' are mapped by position; reordering it would send each value under the wrong element.
            ' userState comes back unchanged in the completion arguments, so a caller can tell
            ' overlapping calls apart.
            Me.InvokeAsync("CanSecurityAccessSpaceUpdate", New Object() {vSessionID, voDT, vSpaceID}, Me.CanSecurityAccessSpaceUpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call ends, whether it succeeded, failed or was cancelled; arg
        ''' is the InvokeCompletedEventArgs that InvokeAsync passes to its callback.
        ''' </summary>
        Private Sub OnCanSecurityAccessSpaceUpdateOperationCompleted(ByVal arg As Object)
            ' With no subscriber attached, the outcome, including any error, is dropped without
            ' notice.
            If (Not (Me.CanSecurityAccessSpaceUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a handler
                ' sees exactly what InvokeAsync reported.
                RaiseEvent CanSecurityAccessSpaceUpdateCompleted(Me, New CanSecurityAccessSpaceUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request and the response are each one element,
        ''' named after the operation, that wraps the parameters. The Byte() return is declared as
        ''' base64Binary, so the report bytes travel as base64 text inside the XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReport(ByVal vSessionID As String, ByVal vRpxName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke blocks the calling thread until the server answers and throws if the call
            ' fails, so the caller never gets a partial result.
            Dim results() As Object = Me.Invoke("GetReport", New Object() {vSessionID, vRpxName})
            ' This operation has no ByRef parameters, so only slot 0, the report bytes, is read.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing, so calls started through this overload cannot be told
        ''' apart from each other in the completion event.
        ''' </summary>
        Public Overloads Sub GetReportAsync(ByVal vSessionID As String, ByVal vRpxName As String)
            Me.GetReportAsync(vSessionID, vRpxName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other Async subs: the shared delegate is made ready, then the
        ''' request is queued, and GetReportCompleted reports the result.
        ''' </summary>
        Public Overloads Sub GetReportAsync(ByVal vSessionID As String, ByVal vRpxName As String, ByVal userState As Object)
            ' This check runs on every call, but the assignment happens only the first time.
            If (Me.GetReportOperationCompleted Is Nothing) Then
                Me.GetReportOperationCompleted = AddressOf Me.OnGetReportOperationCompleted
            End If
            ' This sends the same two values, in the same order, as the blocking GetReport.
            Me.InvokeAsync("GetReport", New Object() {vSessionID, vRpxName}, Me.GetReportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler receives the report bytes in Results slot 0, or an Error if the call failed.
        ''' </summary>
        Private Sub OnGetReportOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the downloaded bytes are discarded.
            If (Not (Me.GetReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-args object is created for each completion, so handlers do not share
                ' state between calls.
                RaiseEvent GetReportCompleted(Me, New GetReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vrOutsideUserSpaceFLockCount is sent and received: its current value goes out in the
        ''' request, and the server's value replaces it when the call returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataBySecurityRole", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataBySecurityRole(ByVal vSessionID As String, ByVal vSecurityRole_ID As System.Guid, ByRef vrOutsideUserSpaceFLockCount As Integer) As dsFLock.FLockBasicDataTable
            ' The response array holds the return value first and then each ByRef parameter in
            ' declaration order; here that is table, then count.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataBySecurityRole", New Object() {vSessionID, vSecurityRole_ID, vrOutsideUserSpaceFLockCount})
            ' Writing back slot 1 is what makes the server's count visible to the caller. The
            ' count is set before the table cast in the next line, so if that cast throws, the
            ' count has already been updated.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' The table is returned only after the ByRef count has been written back.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' This variant takes the count ByVal, so the caller's variable is never changed. The
        ''' server's count arrives as slot 1 of the Results array given to the Completed event.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataBySecurityRoleAsync(ByVal vSessionID As String, ByVal vSecurityRole_ID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer)
            Me.GetFLockBasicDataBySecurityRoleAsync(vSessionID, vSecurityRole_ID, vrOutsideUserSpaceFLockCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' The count is still sent as a request value, matching the third parameter of the blocking
        ''' call.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataBySecurityRoleAsync(ByVal vSessionID As String, ByVal vSecurityRole_ID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal userState As Object)
            If (Me.GetFLockBasicDataBySecurityRoleOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataBySecurityRoleOperationCompleted = AddressOf Me.OnGetFLockBasicDataBySecurityRoleOperationCompleted
            End If
            ' Argument order matches the blocking call exactly: session, role identifier, count.
            Me.InvokeAsync("GetFLockBasicDataBySecurityRole", New Object() {vSessionID, vSecurityRole_ID, vrOutsideUserSpaceFLockCount}, Me.GetFLockBasicDataBySecurityRoleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When the call ends, Results holds both the table and the returned count, in that order.
        ''' </summary>
        Private Sub OnGetFLockBasicDataBySecurityRoleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockBasicDataBySecurityRoleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the whole Results array, so they must read the count from slot 1
                ' themselves if they need it.
                RaiseEvent GetFLockBasicDataBySecurityRoleCompleted(Me, New GetFLockBasicDataBySecurityRoleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same shape as GetFLockBasicDataBySecurityRole: one Guid key and a ByRef count
        ''' that is both sent and overwritten with the server's value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDefaultSecurityAccessAttributeByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefaultSecurityAccessAttributeByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' The incoming value of vrOutsideUserSpaceAccessCount travels in the request, not just
            ' the returned one.
            Dim results() As Object = Me.Invoke("GetDefaultSecurityAccessAttributeByLockGroup", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceAccessCount})
            ' Slot 1 is the returned count; it is written before the table is cast, so a failed
            ' cast still leaves the count updated.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        ''' <summary>
        ''' The count is ByVal here; the updated value reaches the caller only through the Completed
        ''' event's Results.
        ''' </summary>
        Public Overloads Sub GetDefaultSecurityAccessAttributeByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer)
            Me.GetDefaultSecurityAccessAttributeByLockGroupAsync(vSessionID, vLockGroupID, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        Public Overloads Sub GetDefaultSecurityAccessAttributeByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            If (Me.GetDefaultSecurityAccessAttributeByLockGroupOperationCompleted Is Nothing) Then
                Me.GetDefaultSecurityAccessAttributeByLockGroupOperationCompleted = AddressOf Me.OnGetDefaultSecurityAccessAttributeByLockGroupOperationCompleted
            End If
            ' These are the same three values as in the blocking call, sent in declaration order.
            Me.InvokeAsync("GetDefaultSecurityAccessAttributeByLockGroup", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceAccessCount}, Me.GetDefaultSecurityAccessAttributeByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDefaultSecurityAccessAttributeByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDefaultSecurityAccessAttributeByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome, including the returned count in Results slot 1, to
                ' subscribers.
                RaiseEvent GetDefaultSecurityAccessAttributeByLockGroupCompleted(Me, New GetDefaultSecurityAccessAttributeByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up packet header rows for a lock group and a program-station key; both identifiers
        ''' are sent as Guids, and the result comes back as a typed DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPacketHeaderDataByProgramStation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPacketHeaderDataByProgramStation(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vProgramStationFProgKeyID As System.Guid) As dsAdapter.PacketHeaderDataWithL_IDDataTable
            ' Three inputs and no ByRef parameters, so the response array carries only the table.
            Dim results() As Object = Me.Invoke("GetPacketHeaderDataByProgramStation", New Object() {vSessionID, vLockGroup, vProgramStationFProgKeyID})
            Return CType(results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
        End Function
        
        ''' <summary>
        ''' Delegates to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub GetPacketHeaderDataByProgramStationAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vProgramStationFProgKeyID As System.Guid)
            Me.GetPacketHeaderDataByProgramStationAsync(vSessionID, vLockGroup, vProgramStationFProgKeyID, Nothing)
        End Sub
        
        Public Overloads Sub GetPacketHeaderDataByProgramStationAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vProgramStationFProgKeyID As System.Guid, ByVal userState As Object)
            If (Me.GetPacketHeaderDataByProgramStationOperationCompleted Is Nothing) Then
                Me.GetPacketHeaderDataByProgramStationOperationCompleted = AddressOf Me.OnGetPacketHeaderDataByProgramStationOperationCompleted
            End If
            ' Queues the request; the table arrives later in Results slot 0 of the completion
            ' arguments.
            Me.InvokeAsync("GetPacketHeaderDataByProgramStation", New Object() {vSessionID, vLockGroup, vProgramStationFProgKeyID}, Me.GetPacketHeaderDataByProgramStationOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPacketHeaderDataByProgramStationOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPacketHeaderDataByProgramStationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps and raises the outcome only when a handler is attached; otherwise the
                ' table is lost.
                RaiseEvent GetPacketHeaderDataByProgramStationCompleted(Me, New GetPacketHeaderDataByProgramStationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the session and a lock group identifier and returns the same row type as the
        ''' program-station lookup above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPacketHeaderDataByCanSetProgramStation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPacketHeaderDataByCanSetProgramStation(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsAdapter.PacketHeaderDataWithL_IDDataTable
            ' Slot 0 is the only value read, because no parameter is ByRef.
            Dim results() As Object = Me.Invoke("GetPacketHeaderDataByCanSetProgramStation", New Object() {vSessionID, vLockGroupID})
            Return CType(results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state; overlapping calls made this way share the same completion
        ''' event and cannot be told apart.
        ''' </summary>
        Public Overloads Sub GetPacketHeaderDataByCanSetProgramStationAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            Me.GetPacketHeaderDataByCanSetProgramStationAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        Public Overloads Sub GetPacketHeaderDataByCanSetProgramStationAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.GetPacketHeaderDataByCanSetProgramStationOperationCompleted Is Nothing) Then
                Me.GetPacketHeaderDataByCanSetProgramStationOperationCompleted = AddressOf Me.OnGetPacketHeaderDataByCanSetProgramStationOperationCompleted
            End If
            Me.InvokeAsync("GetPacketHeaderDataByCanSetProgramStation", New Object() {vSessionID, vLockGroupID}, Me.GetPacketHeaderDataByCanSetProgramStationOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPacketHeaderDataByCanSetProgramStationOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPacketHeaderDataByCanSetProgramStationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPacketHeaderDataByCanSetProgramStationCompleted(Me, New GetPacketHeaderDataByCanSetProgramStationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a realestateId Guid to the lock group filter of
        ''' GetPacketHeaderDataByCanSetProgramStation; the return type is unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPacketHeaderDataByCanSetProgramStationV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPacketHeaderDataByCanSetProgramStationV2(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realestateId As System.Guid) As dsAdapter.PacketHeaderDataWithL_IDDataTable
            ' realestateId is sent third; moving it would send it under the wrong element of the
            ' wrapped request.
            Dim results() As Object = Me.Invoke("GetPacketHeaderDataByCanSetProgramStationV2", New Object() {vSessionID, vLockGroupID, realestateId})
            Return CType(results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState through to the four-argument overload.
        ''' </summary>
        Public Overloads Sub GetPacketHeaderDataByCanSetProgramStationV2Async(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realestateId As System.Guid)
            Me.GetPacketHeaderDataByCanSetProgramStationV2Async(vSessionID, vLockGroupID, realestateId, Nothing)
        End Sub
        
        Public Overloads Sub GetPacketHeaderDataByCanSetProgramStationV2Async(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realestateId As System.Guid, ByVal userState As Object)
            If (Me.GetPacketHeaderDataByCanSetProgramStationV2OperationCompleted Is Nothing) Then
                Me.GetPacketHeaderDataByCanSetProgramStationV2OperationCompleted = AddressOf Me.OnGetPacketHeaderDataByCanSetProgramStationV2OperationCompleted
            End If
            ' The operation name string selects the server method, so it must stay identical to
            ' the one used by the blocking call.
            Me.InvokeAsync("GetPacketHeaderDataByCanSetProgramStationV2", New Object() {vSessionID, vLockGroupID, realestateId}, Me.GetPacketHeaderDataByCanSetProgramStationV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPacketHeaderDataByCanSetProgramStationV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPacketHeaderDataByCanSetProgramStationV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPacketHeaderDataByCanSetProgramStationV2Completed(Me, New GetPacketHeaderDataByCanSetProgramStationV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list and return type as GetPacketHeaderDataByCanSetProgramStationV2; only
        ''' the operation name sent differs, so swapping the two names would quietly call the other
        ''' server method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdapterFlashPacketHeaderDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdapterFlashPacketHeaderDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realestateId As System.Guid) As dsAdapter.PacketHeaderDataWithL_IDDataTable
            ' The result is cast to the shared packet-header table type; a response of any other
            ' shape throws InvalidCastException here.
            Dim results() As Object = Me.Invoke("GetAdapterFlashPacketHeaderDataByLockGroup", New Object() {vSessionID, vLockGroupID, realestateId})
            Return CType(results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state.
        ''' </summary>
        Public Overloads Sub GetAdapterFlashPacketHeaderDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realestateId As System.Guid)
            Me.GetAdapterFlashPacketHeaderDataByLockGroupAsync(vSessionID, vLockGroupID, realestateId, Nothing)
        End Sub
        
        Public Overloads Sub GetAdapterFlashPacketHeaderDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realestateId As System.Guid, ByVal userState As Object)
            If (Me.GetAdapterFlashPacketHeaderDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetAdapterFlashPacketHeaderDataByLockGroupOperationCompleted = AddressOf Me.OnGetAdapterFlashPacketHeaderDataByLockGroupOperationCompleted
            End If
            ' The request values match the blocking call: session, lock group, realestateId.
            Me.InvokeAsync("GetAdapterFlashPacketHeaderDataByLockGroup", New Object() {vSessionID, vLockGroupID, realestateId}, Me.GetAdapterFlashPacketHeaderDataByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAdapterFlashPacketHeaderDataByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAdapterFlashPacketHeaderDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAdapterFlashPacketHeaderDataByLockGroupCompleted(Me, New GetAdapterFlashPacketHeaderDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Stores a key programming packet with a description against the key identifier. The
        ''' SignalingServerParam object is serialized into the request next to the plain values, and
        ''' the Boolean result is returned as received.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveKeyProgrammingPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveKeyProgrammingPacket(ByVal vSessionID As String, ByVal vProgrammingPacket As String, ByVal vLNKeyID As System.Guid, ByVal vDescription As String, ByVal signalServerParam As SignalingServerParam) As Boolean
            ' Five request values, in declaration order; the complex parameter is serialized as a
            ' nested element of the wrapped request.
            Dim results() As Object = Me.Invoke("SaveKeyProgrammingPacket", New Object() {vSessionID, vProgrammingPacket, vLNKeyID, vDescription, signalServerParam})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all five values and a Nothing user state.
        ''' </summary>
        Public Overloads Sub SaveKeyProgrammingPacketAsync(ByVal vSessionID As String, ByVal vProgrammingPacket As String, ByVal vLNKeyID As System.Guid, ByVal vDescription As String, ByVal signalServerParam As SignalingServerParam)
            Me.SaveKeyProgrammingPacketAsync(vSessionID, vProgrammingPacket, vLNKeyID, vDescription, signalServerParam, Nothing)
        End Sub
        
        Public Overloads Sub SaveKeyProgrammingPacketAsync(ByVal vSessionID As String, ByVal vProgrammingPacket As String, ByVal vLNKeyID As System.Guid, ByVal vDescription As String, ByVal signalServerParam As SignalingServerParam, ByVal userState As Object)
            If (Me.SaveKeyProgrammingPacketOperationCompleted Is Nothing) Then
                Me.SaveKeyProgrammingPacketOperationCompleted = AddressOf Me.OnSaveKeyProgrammingPacketOperationCompleted
            End If
            ' signalServerParam is placed in the request array by reference, so the object should
            ' not be changed after this call, before the request has been sent.
            Me.InvokeAsync("SaveKeyProgrammingPacket", New Object() {vSessionID, vProgrammingPacket, vLNKeyID, vDescription, signalServerParam}, Me.SaveKeyProgrammingPacketOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveKeyProgrammingPacketOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveKeyProgrammingPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is in Results slot 0 of the forwarded arguments.
                RaiseEvent SaveKeyProgrammingPacketCompleted(Me, New SaveKeyProgrammingPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two parameters are ByRef: vrNewDataPacket and vrLNKeyID are sent with their current
        ''' values and then replaced by the server's values. The Boolean return is the operation's
        ''' own result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OrderKeyWithPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OrderKeyWithPacket(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByRef vrNewDataPacket As String, ByRef vrLNKeyID As System.Guid, ByVal vKeyName As String) As Boolean
            ' The request holds all five values, including the current contents of both ByRef
            ' parameters, in declaration order.
            Dim results() As Object = Me.Invoke("OrderKeyWithPacket", New Object() {vSessionID, vFNKeyID, vrNewDataPacket, vrLNKeyID, vKeyName})
            ' The response is return value, packet, key id. Slot 1 goes to vrNewDataPacket and
            ' slot 2 to vrLNKeyID, matching their order among the ByRef parameters.
            vrNewDataPacket = CType(results(1),String)
            ' The Guid is unboxed from slot 2; a missing or mistyped value here would throw before
            ' the return value is read.
            vrLNKeyID = CType(results(2),System.Guid)
            ' Both ByRef parameters are already updated by the time the Boolean is returned.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Both ByRef values become ByVal in the Async form; their server-side replacements appear
        ''' as slots 1 and 2 of the completion Results.
        ''' </summary>
        Public Overloads Sub OrderKeyWithPacketAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vrNewDataPacket As String, ByVal vrLNKeyID As System.Guid, ByVal vKeyName As String)
            Me.OrderKeyWithPacketAsync(vSessionID, vFNKeyID, vrNewDataPacket, vrLNKeyID, vKeyName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The caller's variables are never updated by this path, because only copies go into the
        ''' request array.
        ''' </summary>
        Public Overloads Sub OrderKeyWithPacketAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vrNewDataPacket As String, ByVal vrLNKeyID As System.Guid, ByVal vKeyName As String, ByVal userState As Object)
            If (Me.OrderKeyWithPacketOperationCompleted Is Nothing) Then
                Me.OrderKeyWithPacketOperationCompleted = AddressOf Me.OnOrderKeyWithPacketOperationCompleted
            End If
            ' Same five values in the same order as the blocking call, plus the shared completion
            ' delegate and userState.
            Me.InvokeAsync("OrderKeyWithPacket", New Object() {vSessionID, vFNKeyID, vrNewDataPacket, vrLNKeyID, vKeyName}, Me.OrderKeyWithPacketOperationCompleted, userState)
        End Sub
        
        Private Sub OnOrderKeyWithPacketOperationCompleted(ByVal arg As Object)
            If (Not (Me.OrderKeyWithPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the full Results array: Boolean, then packet string, then
                ' key Guid.
                RaiseEvent OrderKeyWithPacketCompleted(Me, New OrderKeyWithPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a session and key identifier and receives a table of key programming packet rows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TakeKeyJob", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TakeKeyJob(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid) As dsProgrammingPacket.KeyProgrammingPacketDataTable
            ' No ByRef parameters, so only slot 0 is cast.
            Dim results() As Object = Me.Invoke("TakeKeyJob", New Object() {vSessionID, vFNKeyID})
            Return CType(results(0),dsProgrammingPacket.KeyProgrammingPacketDataTable)
        End Function
        
        Public Overloads Sub TakeKeyJobAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid)
            Me.TakeKeyJobAsync(vSessionID, vFNKeyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily wires the completion callback, then queues the request.
        ''' </summary>
        Public Overloads Sub TakeKeyJobAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal userState As Object)
            If (Me.TakeKeyJobOperationCompleted Is Nothing) Then
                Me.TakeKeyJobOperationCompleted = AddressOf Me.OnTakeKeyJobOperationCompleted
            End If
            ' The table is returned later through TakeKeyJobCompleted, not by this call.
            Me.InvokeAsync("TakeKeyJob", New Object() {vSessionID, vFNKeyID}, Me.TakeKeyJobOperationCompleted, userState)
        End Sub
        
        Private Sub OnTakeKeyJobOperationCompleted(ByVal arg As Object)
            If (Not (Me.TakeKeyJobCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for attached handlers; an unobserved failure leaves no trace.
                RaiseEvent TakeKeyJobCompleted(Me, New TakeKeyJobCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reports an acknowledgement packet for a key: the key Guid, a ROM identifier string and
        ''' the acknowledgement packet Guid are sent, and a Boolean comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ManageKeyAckPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ManageKeyAckPacket(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal vROMID As String, ByVal vAckPacketID As System.Guid) As Boolean
            ' The four inputs go in declaration order, and the Boolean is read from slot 0.
            Dim results() As Object = Me.Invoke("ManageKeyAckPacket", New Object() {vSessionID, vLNKeyID, vROMID, vAckPacketID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub ManageKeyAckPacketAsync(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal vROMID As String, ByVal vAckPacketID As System.Guid)
            Me.ManageKeyAckPacketAsync(vSessionID, vLNKeyID, vROMID, vAckPacketID, Nothing)
        End Sub
        
        Public Overloads Sub ManageKeyAckPacketAsync(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal vROMID As String, ByVal vAckPacketID As System.Guid, ByVal userState As Object)
            If (Me.ManageKeyAckPacketOperationCompleted Is Nothing) Then
                Me.ManageKeyAckPacketOperationCompleted = AddressOf Me.OnManageKeyAckPacketOperationCompleted
            End If
            ' Uses the same operation name and argument order as the blocking ManageKeyAckPacket.
            Me.InvokeAsync("ManageKeyAckPacket", New Object() {vSessionID, vLNKeyID, vROMID, vAckPacketID}, Me.ManageKeyAckPacketOperationCompleted, userState)
        End Sub
        
        Private Sub OnManageKeyAckPacketOperationCompleted(ByVal arg As Object)
            If (Not (Me.ManageKeyAckPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome travels in Results slot 0 of the forwarded arguments.
                RaiseEvent ManageKeyAckPacketCompleted(Me, New ManageKeyAckPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Marks a key, identified by Guid and ROM identifier string, on the server; the result is
        ''' a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetKeyTransferredToProgrammingKeyIF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetKeyTransferredToProgrammingKeyIF(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal romid As String) As Boolean
            ' romid is sent as the third value, after the key Guid.
            Dim results() As Object = Me.Invoke("SetKeyTransferredToProgrammingKeyIF", New Object() {vSessionID, vLNKeyID, romid})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload without user state.
        ''' </summary>
        Public Overloads Sub SetKeyTransferredToProgrammingKeyIFAsync(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal romid As String)
            Me.SetKeyTransferredToProgrammingKeyIFAsync(vSessionID, vLNKeyID, romid, Nothing)
        End Sub
        
        Public Overloads Sub SetKeyTransferredToProgrammingKeyIFAsync(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal romid As String, ByVal userState As Object)
            If (Me.SetKeyTransferredToProgrammingKeyIFOperationCompleted Is Nothing) Then
                Me.SetKeyTransferredToProgrammingKeyIFOperationCompleted = AddressOf Me.OnSetKeyTransferredToProgrammingKeyIFOperationCompleted
            End If
            ' The request matches the blocking call, and the outcome comes back through
            ' SetKeyTransferredToProgrammingKeyIFCompleted.
            Me.InvokeAsync("SetKeyTransferredToProgrammingKeyIF", New Object() {vSessionID, vLNKeyID, romid}, Me.SetKeyTransferredToProgrammingKeyIFOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetKeyTransferredToProgrammingKeyIFOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetKeyTransferredToProgrammingKeyIFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the completion data into the operation's own event arguments and raises
                ' the event to every attached handler.
                RaiseEvent SetKeyTransferredToProgrammingKeyIFCompleted(Me, New SetKeyTransferredToProgrammingKeyIFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
