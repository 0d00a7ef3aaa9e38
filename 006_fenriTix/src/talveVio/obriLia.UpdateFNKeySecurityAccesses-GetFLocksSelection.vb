' Acts as a client proxy for a SOAP web service. For most remote operations it offers a blocking
' method that sends a document/literal wrapped request and casts the first returned value, plus
' two asynchronous overloads and a private completion handler that raises a typed event. Invoke
' and InvokeAsync locate the blocking method's SOAP attribute by the operation name string, so the
' name, the attribute and the order of values in each Object array must stay in step. Each
' asynchronous operation keeps one lazily created callback delegate in a field, shared by all of
' its calls. Each call sends vSessionID as its first value, and results come back as typed
' DataTables or Booleans, with ByRef Integers filled from the same reply.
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
        Public Overloads Sub GetSecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal userState As Object)
            ' The delegate is built on first use and kept in the field, so later calls reuse it
            ' instead of allocating a new one; the asynchronous overloads below set up their
            ' callbacks the same way.
            If (Me.GetSecurityAccessAttributeOperationCompleted Is Nothing) Then
                Me.GetSecurityAccessAttributeOperationCompleted = AddressOf Me.OnGetSecurityAccessAttributeOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background; when it ends
            ' with a result, a fault or a cancellation, the callback receives an
            ' InvokeCompletedEventArgs. userState travels with the call and comes back in the
            ' event args, so a handler can tell overlapping calls apart, and the same object can
            ' be passed to CancelAsync. The name must match a method of this class that carries
            ' the SOAP method attribute, because the request layout is taken from there.
            Me.InvokeAsync("GetSecurityAccessAttribute", New Object() {vSessionID, vSecurityAccessID}, Me.GetSecurityAccessAttributeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSecurityAccessAttributeOperationCompleted(ByVal arg As Object)
            ' VB generates the hidden XCompletedEvent field for the event; testing it skips
            ' building event args when no handler is attached.
            If (Not (Me.GetSecurityAccessAttributeCompletedEvent) Is Nothing) Then
                ' The framework hands the completion data over as Object, so it is cast back
                ' before its four parts are copied into the typed args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors from the background call are not thrown here. They arrive in
                ' invokeArgs.Error, and Cancelled is set when the call was stopped, so a handler
                ' should check both before reading results.
                RaiseEvent GetSecurityAccessAttributeCompleted(Me, New GetSecurityAccessAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFNKeySecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFNKeySecurityAccesses(ByVal vSessionID As String, ByVal voFNKeys As dsFNKey.FNKeySelectionDataTable, ByVal voSecurity As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable) As dsFNKey.FNKeySelectionDataTable
            ' Invoke blocks until the reply arrives and serializes the four values in this order
            ' inside the wrapped request element. A SOAP fault from the server reaches the caller
            ' as a thrown exception, not as a return value. The returned array holds the method's
            ' return value at index 0, followed by any ByRef values.
            Dim results() As Object = Me.Invoke("UpdateFNKeySecurityAccesses", New Object() {vSessionID, voFNKeys, voSecurity, voTimeLimitBasicDT})
            ' CType on a Nothing entry yields Nothing, so a caller should be ready for a null
            ' table as well as an empty one.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFNKeySecurityAccessesAsync(ByVal vSessionID As String, ByVal voFNKeys As dsFNKey.FNKeySelectionDataTable, ByVal voSecurity As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable)
            ' Passing Nothing as userState means the completed event carries no caller-supplied
            ' tag for telling this call apart from others.
            Me.UpdateFNKeySecurityAccessesAsync(vSessionID, voFNKeys, voSecurity, voTimeLimitBasicDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFNKeySecurityAccessesAsync(ByVal vSessionID As String, ByVal voFNKeys As dsFNKey.FNKeySelectionDataTable, ByVal voSecurity As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal userState As Object)
            ' The callback field is checked before assignment, so repeated asynchronous calls to
            ' this operation share one delegate.
            If (Me.UpdateFNKeySecurityAccessesOperationCompleted Is Nothing) Then
                Me.UpdateFNKeySecurityAccessesOperationCompleted = AddressOf Me.OnUpdateFNKeySecurityAccessesOperationCompleted
            End If
            ' The Object array must list the values in the same order as the parameters of
            ' UpdateFNKeySecurityAccesses, because the request is built from that method's
            ' description and matched by position.
            Me.InvokeAsync("UpdateFNKeySecurityAccesses", New Object() {vSessionID, voFNKeys, voSecurity, voTimeLimitBasicDT}, Me.UpdateFNKeySecurityAccessesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFNKeySecurityAccessesOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completed call is dropped silently and its result is
            ' lost.
            If (Not (Me.UpdateFNKeySecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the raw Results array, and the returned table sits at
                ' index 0 of it, as in the synchronous method.
                RaiseEvent UpdateFNKeySecurityAccessesCompleted(Me, New UpdateFNKeySecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLockSecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLockSecurityAccesses(ByVal vSessionID As String, ByVal voFLocks As dsFLock.FLockDataTable, ByVal voSecurity As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vRelay As dsFLock.FlockSecurityAccessRelayDataTable) As dsFLock.FLockBasicDataTable
            ' Five values are sent, including the relay table.
            Dim results() As Object = Me.Invoke("UpdateLockSecurityAccesses", New Object() {vSessionID, voFLocks, voSecurity, voTimeLimit, vRelay})
            ' The reply is cast to FLockBasicDataTable, a different table type from the
            ' FLockDataTable that was sent, so the caller gets back another shape of data than the
            ' one it passed in.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLockSecurityAccessesAsync(ByVal vSessionID As String, ByVal voFLocks As dsFLock.FLockDataTable, ByVal voSecurity As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vRelay As dsFLock.FlockSecurityAccessRelayDataTable)
            ' Forwards to the full overload with no userState; the five values go through
            ' unchanged.
            Me.UpdateLockSecurityAccessesAsync(vSessionID, voFLocks, voSecurity, voTimeLimit, vRelay, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLockSecurityAccessesAsync(ByVal vSessionID As String, ByVal voFLocks As dsFLock.FLockDataTable, ByVal voSecurity As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vRelay As dsFLock.FlockSecurityAccessRelayDataTable, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.UpdateLockSecurityAccessesOperationCompleted Is Nothing) Then
                Me.UpdateLockSecurityAccessesOperationCompleted = AddressOf Me.OnUpdateLockSecurityAccessesOperationCompleted
            End If
            ' The array order here must match UpdateLockSecurityAccesses exactly: session, locks,
            ' security, time limit, relay.
            Me.InvokeAsync("UpdateLockSecurityAccesses", New Object() {vSessionID, voFLocks, voSecurity, voTimeLimit, vRelay}, Me.UpdateLockSecurityAccessesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLockSecurityAccessesOperationCompleted(ByVal arg As Object)
            ' Skips event-args construction when nothing listens.
            If (Not (Me.UpdateLockSecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args wrap Results, where index 0 holds the returned
                ' FLockBasicDataTable.
                RaiseEvent UpdateLockSecurityAccessesCompleted(Me, New UpdateLockSecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBySecurityAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBySecurityAccess(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vProgrammedView As Boolean, ByRef vrOutsideUserSpaceFLockCount As Integer) As dsFLock.FLockBasicDataTable
            ' vrOutsideUserSpaceFLockCount is ByRef, so its current value goes to the server as
            ' part of the request and the reply carries a new value for it.
            Dim results() As Object = Me.Invoke("GetFLockBySecurityAccess", New Object() {vSessionID, vSecurityAccessID, vProgrammedView, vrOutsideUserSpaceFLockCount})
            ' The reply array holds the return value first and ByRef values after it, in parameter
            ' order. For example, a reply of {table, 3} leaves 3 in the caller's variable and
            ' returns the table. The count is written before the return, and a Nothing entry
            ' converts to 0.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' A Nothing table converts to Nothing, and the count written on the previous line
            ' still stands.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBySecurityAccessAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceFLockCount As Integer)
            ' The asynchronous overloads take the count ByVal, so the server's new value is not
            ' written back to the caller's variable. It can only be read from the completed
            ' event's results.
            Me.GetFLockBySecurityAccessAsync(vSessionID, vSecurityAccessID, vProgrammedView, vrOutsideUserSpaceFLockCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBySecurityAccessAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.GetFLockBySecurityAccessOperationCompleted Is Nothing) Then
                Me.GetFLockBySecurityAccessOperationCompleted = AddressOf Me.OnGetFLockBySecurityAccessOperationCompleted
            End If
            ' The count sent here is only the request's starting value. The reply puts the table
            ' at index 0 and the new count at index 1 of Results.
            Me.InvokeAsync("GetFLockBySecurityAccess", New Object() {vSessionID, vSecurityAccessID, vProgrammedView, vrOutsideUserSpaceFLockCount}, Me.GetFLockBySecurityAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockBySecurityAccessOperationCompleted(ByVal arg As Object)
            ' Without a handler, the count and table in the reply are discarded.
            If (Not (Me.GetFLockBySecurityAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps both the table and the count, so the typed args hold everything
                ' the synchronous version returns.
                RaiseEvent GetFLockBySecurityAccessCompleted(Me, New GetFLockBySecurityAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockByFNKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockByFNKey(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByRef vrOutsideUserSpaceFLockCount As Integer) As dsFLock.FLockBasicWithAccessModeDataTable
            ' Same request shape as GetFLockBySecurityAccess, keyed by vFNKeyID instead; the count
            ' is again ByRef and comes back as a second value.
            Dim results() As Object = Me.Invoke("GetFLockByFNKey", New Object() {vSessionID, vFNKeyID, vProgrammedView, vrOutsideUserSpaceFLockCount})
            ' Index 1 is the count returned by the server. A reply of {table, 0} sets the caller's
            ' variable to 0.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' The reply type is FLockBasicWithAccessModeDataTable rather than the
            ' FLockBasicDataTable of the security-access lookup, so the two results cannot be
            ' swapped for one another.
            Return CType(results(0),dsFLock.FLockBasicWithAccessModeDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockByFNKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceFLockCount As Integer)
            ' The count is passed ByVal, so the server's updated count reaches the caller only
            ' through the event args.
            Me.GetFLockByFNKeyAsync(vSessionID, vFNKeyID, vProgrammedView, vrOutsideUserSpaceFLockCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockByFNKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.GetFLockByFNKeyOperationCompleted Is Nothing) Then
                Me.GetFLockByFNKeyOperationCompleted = AddressOf Me.OnGetFLockByFNKeyOperationCompleted
            End If
            ' The parameter order must match GetFLockByFNKey, with the count last before
            ' userState.
            Me.InvokeAsync("GetFLockByFNKey", New Object() {vSessionID, vFNKeyID, vProgrammedView, vrOutsideUserSpaceFLockCount}, Me.GetFLockByFNKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockByFNKeyOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockByFNKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the table at index 0 and the count at index 1, the same layout the
                ' synchronous method reads.
                RaiseEvent GetFLockByFNKeyCompleted(Me, New GetFLockByFNKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveLockProgrammingPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveLockProgrammingPacket(ByVal vSessionID As String, ByVal vProgrammingPacket As String, ByVal vLLockId As System.Guid, ByVal vDescription As String) As Boolean
            ' The packet is sent as a plain string element. XmlSerializer escapes characters that
            ' are special in XML, so this code does not need to encode them.
            Dim results() As Object = Me.Invoke("SaveLockProgrammingPacket", New Object() {vSessionID, vProgrammingPacket, vLLockId, vDescription})
            ' CType of a Nothing entry to Boolean gives False, so a missing result reads the same
            ' as a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveLockProgrammingPacketAsync(ByVal vSessionID As String, ByVal vProgrammingPacket As String, ByVal vLLockId As System.Guid, ByVal vDescription As String)
            ' Forwards to the full overload without a userState tag.
            Me.SaveLockProgrammingPacketAsync(vSessionID, vProgrammingPacket, vLLockId, vDescription, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveLockProgrammingPacketAsync(ByVal vSessionID As String, ByVal vProgrammingPacket As String, ByVal vLLockId As System.Guid, ByVal vDescription As String, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.SaveLockProgrammingPacketOperationCompleted Is Nothing) Then
                Me.SaveLockProgrammingPacketOperationCompleted = AddressOf Me.OnSaveLockProgrammingPacketOperationCompleted
            End If
            ' Packet, lock ID and description must stay in this order to match
            ' SaveLockProgrammingPacket's parameters.
            Me.InvokeAsync("SaveLockProgrammingPacket", New Object() {vSessionID, vProgrammingPacket, vLLockId, vDescription}, Me.SaveLockProgrammingPacketOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveLockProgrammingPacketOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveLockProgrammingPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is at index 0 of Results.
                RaiseEvent SaveLockProgrammingPacketCompleted(Me, New SaveLockProgrammingPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessesByRole", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityAccessesByRole(ByVal vSessionID As String, ByVal vRoleID As System.Guid, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' The access count is ByRef, so its value goes out with the request and is replaced
            ' from the reply.
            Dim results() As Object = Me.Invoke("GetSecurityAccessesByRole", New Object() {vSessionID, vRoleID, vrOutsideUserSpaceAccessCount})
            ' Index 1 holds the count. For a reply of {table, 5}, the caller's variable becomes 5
            ' before the table is returned.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            ' The table is returned after the count has been stored, so a caller reading both sees
            ' values from the same reply.
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSecurityAccessesByRoleAsync(ByVal vSessionID As String, ByVal vRoleID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer)
            ' The count is ByVal here, so its returned value appears only in the completed event's
            ' results.
            Me.GetSecurityAccessesByRoleAsync(vSessionID, vRoleID, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSecurityAccessesByRoleAsync(ByVal vSessionID As String, ByVal vRoleID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.GetSecurityAccessesByRoleOperationCompleted Is Nothing) Then
                Me.GetSecurityAccessesByRoleOperationCompleted = AddressOf Me.OnGetSecurityAccessesByRoleOperationCompleted
            End If
            ' Three values are sent in parameter order: session, role, and the starting count.
            Me.InvokeAsync("GetSecurityAccessesByRole", New Object() {vSessionID, vRoleID, vrOutsideUserSpaceAccessCount}, Me.GetSecurityAccessesByRoleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSecurityAccessesByRoleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSecurityAccessesByRoleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the table at index 0 and the count at index 1.
                RaiseEvent GetSecurityAccessesByRoleCompleted(Me, New GetSecurityAccessesByRoleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockGroupByID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockGroupByID(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsLockGroup.LockGroupVer2DataTable
            ' Sends the session and group ID and blocks until the single table reply arrives.
            Dim results() As Object = Me.Invoke("GetLockGroupByID", New Object() {vSessionID, vLockGroupID})
            ' A Nothing entry converts to Nothing, not to an empty table.
            Return CType(results(0),dsLockGroup.LockGroupVer2DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockGroupByIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards with no userState.
            Me.GetLockGroupByIDAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockGroupByIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.GetLockGroupByIDOperationCompleted Is Nothing) Then
                Me.GetLockGroupByIDOperationCompleted = AddressOf Me.OnGetLockGroupByIDOperationCompleted
            End If
            ' The array order matches GetLockGroupByID: session first, then the group ID.
            Me.InvokeAsync("GetLockGroupByID", New Object() {vSessionID, vLockGroupID}, Me.GetLockGroupByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockGroupByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLockGroupByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned table sits at index 0 of Results.
                RaiseEvent GetLockGroupByIDCompleted(Me, New GetLockGroupByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ManageAckPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ManageAckPacket(ByVal vSessionID As String, ByVal vAckPacket As String, ByVal vAckPacketId As System.Guid) As Boolean
            ' The packet text and its ID are sent together in one request.
            Dim results() As Object = Me.Invoke("ManageAckPacket", New Object() {vSessionID, vAckPacket, vAckPacketId})
            ' A Nothing entry becomes False, which cannot be told apart from a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ManageAckPacketAsync(ByVal vSessionID As String, ByVal vAckPacket As String, ByVal vAckPacketId As System.Guid)
            ' Forwards with no userState.
            Me.ManageAckPacketAsync(vSessionID, vAckPacket, vAckPacketId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ManageAckPacketAsync(ByVal vSessionID As String, ByVal vAckPacket As String, ByVal vAckPacketId As System.Guid, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.ManageAckPacketOperationCompleted Is Nothing) Then
                Me.ManageAckPacketOperationCompleted = AddressOf Me.OnManageAckPacketOperationCompleted
            End If
            ' The order of session, packet text and packet ID must match ManageAckPacket.
            Me.InvokeAsync("ManageAckPacket", New Object() {vSessionID, vAckPacket, vAckPacketId}, Me.ManageAckPacketOperationCompleted, userState)
        End Sub
        
        Private Sub OnManageAckPacketOperationCompleted(ByVal arg As Object)
            If (Not (Me.ManageAckPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is at index 0 of Results.
                RaiseEvent ManageAckPacketCompleted(Me, New ManageAckPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveAckPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveAckPacket(ByVal vSessionID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal vAckPacket As String) As Boolean
            ' The vLockGroup parameter carries IsNullable:=true, so when it is Nothing the
            ' serializer sends an element marked nil instead of leaving the element out. A Guid
            ' value is written in its normal string form.
            Dim results() As Object = Me.Invoke("SaveAckPacket", New Object() {vSessionID, vLockGroup, vAckPacket})
            ' As with the other Boolean results, a Nothing entry reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveAckPacketAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal vAckPacket As String)
            ' This overload's parameter has no XmlElement attribute, but the request is built from
            ' SaveAckPacket's description by name, so Nothing is still sent as a nil element.
            Me.SaveAckPacketAsync(vSessionID, vLockGroup, vAckPacket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveAckPacketAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal vAckPacket As String, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.SaveAckPacketOperationCompleted Is Nothing) Then
                Me.SaveAckPacketOperationCompleted = AddressOf Me.OnSaveAckPacketOperationCompleted
            End If
            ' The Nullable value is boxed into the array as it stands; a Nothing value boxes to
            ' Nothing.
            Me.InvokeAsync("SaveAckPacket", New Object() {vSessionID, vLockGroup, vAckPacket}, Me.SaveAckPacketOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveAckPacketOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveAckPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is at index 0 of Results.
                RaiseEvent SaveAckPacketCompleted(Me, New SaveAckPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OrderLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OrderLock(ByVal vSessionID As String, ByVal vFLockId As System.Guid) As dsAdapter.PacketHeaderDataWithPacketDataTable
            ' Only the lock ID is sent, and the reply is a packet header table that also carries
            ' packet data.
            Dim results() As Object = Me.Invoke("OrderLock", New Object() {vSessionID, vFLockId})
            ' A Nothing entry converts to Nothing.
            Return CType(results(0),dsAdapter.PacketHeaderDataWithPacketDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OrderLockAsync(ByVal vSessionID As String, ByVal vFLockId As System.Guid)
            ' Forwards with no userState.
            Me.OrderLockAsync(vSessionID, vFLockId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OrderLockAsync(ByVal vSessionID As String, ByVal vFLockId As System.Guid, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.OrderLockOperationCompleted Is Nothing) Then
                Me.OrderLockOperationCompleted = AddressOf Me.OnOrderLockOperationCompleted
            End If
            ' The array order matches OrderLock: session, then lock ID.
            Me.InvokeAsync("OrderLock", New Object() {vSessionID, vFLockId}, Me.OrderLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnOrderLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.OrderLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The packet table is at index 0 of Results.
                RaiseEvent OrderLockCompleted(Me, New OrderLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetLockToClearing", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetLockToClearing(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vLLockWorkType As Short) As Boolean
            ' voDT has the same FLockBasicDataTable type that UpdateLockSecurityAccesses and
            ' GetFLockBySecurityAccess return, so their results can be passed here directly.
            ' vLLockWorkType is a Short and is serialized as a 16-bit integer.
            Dim results() As Object = Me.Invoke("SetLockToClearing", New Object() {vSessionID, voDT, vLLockWorkType})
            ' A Nothing entry becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetLockToClearingAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vLLockWorkType As Short)
            ' Forwards with no userState.
            Me.SetLockToClearingAsync(vSessionID, voDT, vLLockWorkType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetLockToClearingAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vLLockWorkType As Short, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.SetLockToClearingOperationCompleted Is Nothing) Then
                Me.SetLockToClearingOperationCompleted = AddressOf Me.OnSetLockToClearingOperationCompleted
            End If
            ' The array order matches SetLockToClearing: session, table, work type.
            Me.InvokeAsync("SetLockToClearing", New Object() {vSessionID, voDT, vLLockWorkType}, Me.SetLockToClearingOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetLockToClearingOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetLockToClearingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is at index 0 of Results.
                RaiseEvent SetLockToClearingCompleted(Me, New SetLockToClearingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PollAckPackets", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PollAckPackets(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsProgrammingPacket.spLockAckPacketDataTable
            ' Each call sends a fresh blocking request; this class keeps no earlier result, so a
            ' caller that polls repeatedly pays a round trip every time.
            Dim results() As Object = Me.Invoke("PollAckPackets", New Object() {vSessionID, vLockGroupID})
            ' The acknowledgement table is returned as cast, and a Nothing entry stays Nothing.
            Return CType(results(0),dsProgrammingPacket.spLockAckPacketDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PollAckPacketsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards with no userState.
            Me.PollAckPacketsAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PollAckPacketsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.PollAckPacketsOperationCompleted Is Nothing) Then
                Me.PollAckPacketsOperationCompleted = AddressOf Me.OnPollAckPacketsOperationCompleted
            End If
            ' The array order matches PollAckPackets: session, then lock group ID.
            Me.InvokeAsync("PollAckPackets", New Object() {vSessionID, vLockGroupID}, Me.PollAckPacketsOperationCompleted, userState)
        End Sub
        
        Private Sub OnPollAckPacketsOperationCompleted(ByVal arg As Object)
            If (Not (Me.PollAckPacketsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The acknowledgement table is at index 0 of Results.
                RaiseEvent PollAckPacketsCompleted(Me, New PollAckPacketsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLocksSelection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLocksSelection(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsFLock.FLockSelectionDataTable
            ' Takes the same session and lock group ID as PollAckPackets but returns a selection
            ' table of locks.
            Dim results() As Object = Me.Invoke("GetFLocksSelection", New Object() {vSessionID, vLockGroupID})
            ' A Nothing entry converts to Nothing.
            Return CType(results(0),dsFLock.FLockSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLocksSelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards with no userState.
            Me.GetFLocksSelectionAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLocksSelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' The delegate for this operation is created once and reused.
            If (Me.GetFLocksSelectionOperationCompleted Is Nothing) Then
                Me.GetFLocksSelectionOperationCompleted = AddressOf Me.OnGetFLocksSelectionOperationCompleted
            End If
            ' The array order matches GetFLocksSelection, and the callback assigned just above
            ' receives the completion.
            Me.InvokeAsync("GetFLocksSelection", New Object() {vSessionID, vLockGroupID}, Me.GetFLocksSelectionOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
