' Client-side SOAP proxy methods for a remote service that handles keys, spaces, program keys,
' locks and security access records, each passed as typed DataTables and each call starting with a
' session identifier string. Most operations come as a blocking method plus two asynchronous
' overloads. The blocking method packs its arguments into an object array, calls the base class
' Invoke, and casts the returned slots back to typed tables. The asynchronous path runs short
' overload, full overload, base class InvokeAsync, private completion handler, then the public
' Completed event. The per-operation completion delegate fields and the events are the only state
' these methods share.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace talveVio
Partial Public Class obriLia
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IHasHttpContentEncodingProvider, ISessionContainer

    '''<remarks/>
    Public Overloads Sub GetFNKeyByRomIdAsync(ByVal vSessionID As String, ByVal vRomID As String, ByVal vLockGroupID As System.Guid)
        ' Passing Nothing as the user state means every call started through this overload reports
        ' a Nothing UserState in its completed event args, so concurrent calls cannot be told
        ' apart by state.
        Me.GetFNKeyByRomIdAsync(vSessionID, vRomID, vLockGroupID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetFNKeyByRomIdAsync(ByVal vSessionID As String, ByVal vRomID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
        ' The completion delegate is created on the first asynchronous call and kept in the field,
        ' so later calls reuse the same callback instance instead of binding a new one each time.
        If (Me.GetFNKeyByRomIdOperationCompleted Is Nothing) Then
            ' AddressOf binds the private handler below; the base class invokes it with an
            ' InvokeCompletedEventArgs once the SOAP exchange ends, whether it succeeded, faulted
            ' or was cancelled.
            Me.GetFNKeyByRomIdOperationCompleted = AddressOf Me.OnGetFNKeyByRomIdOperationCompleted
        End If
        ' The operation name must match an attributed web method on this class, and the array must
        ' list values in that method's parameter order, because the base class matches them to the
        ' wrapped request elements by position.
        Me.InvokeAsync("GetFNKeyByRomId", New Object() {vSessionID, vRomID, vLockGroupID}, Me.GetFNKeyByRomIdOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for the asynchronous call; it turns the untyped callback argument into
    ''' this operation's own event args type.
    ''' </summary>
    Private Sub OnGetFNKeyByRomIdOperationCompleted(ByVal arg As Object)
        ' The hidden backing field that VB declares for the event is Nothing when no handler is
        ' attached, so an unobserved result, including any error, is dropped without being raised.
        If (Not (Me.GetFNKeyByRomIdCompletedEvent) Is Nothing) Then
            ' The base class delivers an InvokeCompletedEventArgs here, whose Results array holds
            ' the web method's return value at index 0.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error and Cancelled are passed through unchanged, so a handler must check them
            ' before reading the typed result, which is not usable when the call failed.
            RaiseEvent GetFNKeyByRomIdCompleted(Me, New GetFNKeyByRomIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertNewNKeyExt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function InsertNewNKeyExt(ByVal vSessionID As String, ByVal voFNKeyTable As dsFNKey.FNKeyDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vKeyCount As Integer, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal vNameIndividual As Boolean, ByVal spaceIds() As System.Guid) As dsFNKey.FNKeyBasicDataTable
        ' Seven values are sent in parameter order, with the session id at index 0 and spaceIds at
        ' index 6. Reordering this array without reordering the signature would serialize each
        ' value against the wrong parameter.
        Dim results() As Object = Me.Invoke("InsertNewNKeyExt", New Object() {vSessionID, voFNKeyTable, voAccessTable, vKeyCount, voTimeLimitBasicDT, vNameIndividual, spaceIds})
        ' No parameter is ByRef, so the response carries only the return slot. CType yields
        ' Nothing if the response has no table and throws InvalidCastException if a different type
        ' arrives.
        Return CType(results(0), dsFNKey.FNKeyBasicDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub InsertNewNKeyExtAsync(ByVal vSessionID As String, ByVal voFNKeyTable As dsFNKey.FNKeyDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vKeyCount As Integer, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal vNameIndividual As Boolean, ByVal spaceIds() As System.Guid)
        ' Forwards every argument unchanged and adds Nothing as the user state; the tables travel
        ' by reference until the base class serializes them.
        Me.InsertNewNKeyExtAsync(vSessionID, voFNKeyTable, voAccessTable, vKeyCount, voTimeLimitBasicDT, vNameIndividual, spaceIds, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertNewNKeyExtAsync(ByVal vSessionID As String, ByVal voFNKeyTable As dsFNKey.FNKeyDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vKeyCount As Integer, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal vNameIndividual As Boolean, ByVal spaceIds() As System.Guid, ByVal userState As Object)
        ' The delegate field is lazily filled on first use, the same way as for the other
        ' operations, so only the first asynchronous insert pays for binding it.
        If (Me.InsertNewNKeyExtOperationCompleted Is Nothing) Then
            Me.InsertNewNKeyExtOperationCompleted = AddressOf Me.OnInsertNewNKeyExtOperationCompleted
        End If
        ' The argument array must stay identical in order to the one used by the blocking
        ' InsertNewNKeyExt, since both are matched against that method's parameter list.
        Me.InvokeAsync("InsertNewNKeyExt", New Object() {vSessionID, voFNKeyTable, voAccessTable, vKeyCount, voTimeLimitBasicDT, vNameIndividual, spaceIds}, Me.InsertNewNKeyExtOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raised on completion of an asynchronous InsertNewNKeyExt; the result table is reached
    ''' through the typed event args rather than a return value.
    ''' </summary>
    Private Sub OnInsertNewNKeyExtOperationCompleted(ByVal arg As Object)
        ' With no subscriber the completion, including a server fault, is silently discarded, so
        ' callers wanting errors must attach a handler before starting the call.
        If (Not (Me.InsertNewNKeyExtCompletedEvent) Is Nothing) Then
            ' The cast relies on the base class always passing InvokeCompletedEventArgs to
            ' completion callbacks.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' UserState is the object given to the full overload, or Nothing when the short
            ' overload was used.
            RaiseEvent InsertNewNKeyExtCompleted(Me, New InsertNewNKeyExtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSpaceByCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetSpaceByCustomer(ByVal vSessionID As String) As dsSpace.SpaceDataTable
        ' Only the session id is sent, so the set of spaces returned is decided entirely by the
        ' server from that session.
        Dim results() As Object = Me.Invoke("GetSpaceByCustomer", New Object() {vSessionID})
        ' results(0) is the returned space table; a missing table comes back as Nothing rather
        ' than an empty table.
        Return CType(results(0), dsSpace.SpaceDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub GetSpaceByCustomerAsync(ByVal vSessionID As String)
        ' Adds a Nothing user state and delegates to the full overload.
        Me.GetSpaceByCustomerAsync(vSessionID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetSpaceByCustomerAsync(ByVal vSessionID As String, ByVal userState As Object)
        ' The field check keeps one shared callback for every GetSpaceByCustomer call made on this
        ' proxy instance.
        If (Me.GetSpaceByCustomerOperationCompleted Is Nothing) Then
            Me.GetSpaceByCustomerOperationCompleted = AddressOf Me.OnGetSpaceByCustomerOperationCompleted
        End If
        ' A single-element array here matches the one-parameter blocking method.
        Me.InvokeAsync("GetSpaceByCustomer", New Object() {vSessionID}, Me.GetSpaceByCustomerOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Wraps the completion of GetSpaceByCustomer into its typed event args.
    ''' </summary>
    Private Sub OnGetSpaceByCustomerOperationCompleted(ByVal arg As Object)
        ' Completion is raised only when at least one handler is attached.
        If (Not (Me.GetSpaceByCustomerCompletedEvent) Is Nothing) Then
            ' The conversion assumes the base class callback contract.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers read the space table through the event args; Error is set instead when the
            ' call failed.
            RaiseEvent GetSpaceByCustomerCompleted(Me, New GetSpaceByCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertSpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function InsertSpace(ByVal vSessionID As String, ByVal voSpaceTable As dsSpace.SpaceDataTable, ByVal vPersonIDList() As System.Guid) As dsSpace.SpaceDataTable
        ' The session id, the space table and the person id array are sent in this order; a
        ' Nothing array or table is serialized as an absent or nil element, not as an empty one.
        Dim results() As Object = Me.Invoke("InsertSpace", New Object() {vSessionID, voSpaceTable, vPersonIDList})
        ' The response carries a space table, which may differ from the one sent if the server
        ' fills in values; the sent table is not updated in place.
        Return CType(results(0), dsSpace.SpaceDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub InsertSpaceAsync(ByVal vSessionID As String, ByVal voSpaceTable As dsSpace.SpaceDataTable, ByVal vPersonIDList() As System.Guid)
        ' Same arguments with a Nothing user state.
        Me.InsertSpaceAsync(vSessionID, voSpaceTable, vPersonIDList, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertSpaceAsync(ByVal vSessionID As String, ByVal voSpaceTable As dsSpace.SpaceDataTable, ByVal vPersonIDList() As System.Guid, ByVal userState As Object)
        ' Lazy binding of the shared completion callback for InsertSpace.
        If (Me.InsertSpaceOperationCompleted Is Nothing) Then
            Me.InsertSpaceOperationCompleted = AddressOf Me.OnInsertSpaceOperationCompleted
        End If
        ' Three values in the same order as the blocking InsertSpace parameters.
        Me.InvokeAsync("InsertSpace", New Object() {vSessionID, voSpaceTable, vPersonIDList}, Me.InsertSpaceOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for the asynchronous InsertSpace.
    ''' </summary>
    Private Sub OnInsertSpaceOperationCompleted(ByVal arg As Object)
        ' Skips raising when nothing is subscribed.
        If (Not (Me.InsertSpaceCompletedEvent) Is Nothing) Then
            ' Converts the callback argument to the base class completion type.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Cancelled is true only when the call was cancelled through the base class, in which
            ' case no result table should be read.
            RaiseEvent InsertSpaceCompleted(Me, New InsertSpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyAllDataByFProgKeyID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetFProgKeyAllDataByFProgKeyID(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyID As System.Guid) As dsFProgKey.FProgKeyAllDataTable
        ' Both Guids are value types, so an unset id is sent as Guid.Empty rather than omitted.
        Dim results() As Object = Me.Invoke("GetFProgKeyAllDataByFProgKeyID", New Object() {vSessionID, vLockGroupID, vFProgKeyID})
        ' Casts the return slot to the full program key table; this operation and
        ' GetFProgKeyDataByFProgKey send the same three arguments but return different table
        ' types.
        Return CType(results(0), dsFProgKey.FProgKeyAllDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub GetFProgKeyAllDataByFProgKeyIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyID As System.Guid)
        ' Forwards with a Nothing user state.
        Me.GetFProgKeyAllDataByFProgKeyIDAsync(vSessionID, vLockGroupID, vFProgKeyID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetFProgKeyAllDataByFProgKeyIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyID As System.Guid, ByVal userState As Object)
        ' One completion delegate instance is reused for all asynchronous
        ' GetFProgKeyAllDataByFProgKeyID calls.
        If (Me.GetFProgKeyAllDataByFProgKeyIDOperationCompleted Is Nothing) Then
            Me.GetFProgKeyAllDataByFProgKeyIDOperationCompleted = AddressOf Me.OnGetFProgKeyAllDataByFProgKeyIDOperationCompleted
        End If
        ' The order here, session, lock group, then program key id, must match the blocking
        ' method.
        Me.InvokeAsync("GetFProgKeyAllDataByFProgKeyID", New Object() {vSessionID, vLockGroupID, vFProgKeyID}, Me.GetFProgKeyAllDataByFProgKeyIDOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler that feeds the typed event for GetFProgKeyAllDataByFProgKeyID.
    ''' </summary>
    Private Sub OnGetFProgKeyAllDataByFProgKeyIDOperationCompleted(ByVal arg As Object)
        ' An unsubscribed event means the result is discarded.
        If (Not (Me.GetFProgKeyAllDataByFProgKeyIDCompletedEvent) Is Nothing) Then
            ' The callback argument holds the results, error, cancellation flag and user state.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args take all four values so a handler can tell success, failure and
            ' cancellation apart.
            RaiseEvent GetFProgKeyAllDataByFProgKeyIDCompleted(Me, New GetFProgKeyAllDataByFProgKeyIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyDataByFProgKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetFProgKeyDataByFProgKey(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyID As System.Guid) As dsFProgKey.FProgKeyDataTable
        ' Sent with the same argument layout as GetFProgKeyAllDataByFProgKeyID; only the operation
        ' name differs.
        Dim results() As Object = Me.Invoke("GetFProgKeyDataByFProgKey", New Object() {vSessionID, vLockGroupID, vFProgKeyID})
        ' The return slot is cast to FProgKeyDataTable; a mismatch between this type and what the
        ' service sends surfaces here as InvalidCastException.
        Return CType(results(0), dsFProgKey.FProgKeyDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub GetFProgKeyDataByFProgKeyAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyID As System.Guid)
        ' Short overload; the user state is Nothing.
        Me.GetFProgKeyDataByFProgKeyAsync(vSessionID, vLockGroupID, vFProgKeyID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetFProgKeyDataByFProgKeyAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyID As System.Guid, ByVal userState As Object)
        ' Lazy one-time binding of the completion delegate.
        If (Me.GetFProgKeyDataByFProgKeyOperationCompleted Is Nothing) Then
            Me.GetFProgKeyDataByFProgKeyOperationCompleted = AddressOf Me.OnGetFProgKeyDataByFProgKeyOperationCompleted
        End If
        ' The argument array mirrors the blocking method's parameter order.
        Me.InvokeAsync("GetFProgKeyDataByFProgKey", New Object() {vSessionID, vLockGroupID, vFProgKeyID}, Me.GetFProgKeyDataByFProgKeyOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for the asynchronous GetFProgKeyDataByFProgKey.
    ''' </summary>
    Private Sub OnGetFProgKeyDataByFProgKeyOperationCompleted(ByVal arg As Object)
        ' Nothing is raised without a subscriber.
        If (Not (Me.GetFProgKeyDataByFProgKeyCompletedEvent) Is Nothing) Then
            ' Base class completion data is unpacked from the untyped argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are handed on unchanged.
            RaiseEvent GetFProgKeyDataByFProgKeyCompleted(Me, New GetFProgKeyDataByFProgKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetFProgKeyByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsFProgKey.FProgKeyDataTable
        ' Two values are sent, and the lock group id selects which program keys are returned.
        Dim results() As Object = Me.Invoke("GetFProgKeyByLockGroup", New Object() {vSessionID, vLockGroupID})
        ' results(0) is the program key table; it is Nothing if the service returns no table.
        Return CType(results(0), dsFProgKey.FProgKeyDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub GetFProgKeyByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
        ' Forwards with a Nothing user state.
        Me.GetFProgKeyByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetFProgKeyByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
        ' First asynchronous call binds the callback; later calls reuse it.
        If (Me.GetFProgKeyByLockGroupOperationCompleted Is Nothing) Then
            Me.GetFProgKeyByLockGroupOperationCompleted = AddressOf Me.OnGetFProgKeyByLockGroupOperationCompleted
        End If
        ' Session id and lock group id in parameter order.
        Me.InvokeAsync("GetFProgKeyByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetFProgKeyByLockGroupOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for GetFProgKeyByLockGroup.
    ''' </summary>
    Private Sub OnGetFProgKeyByLockGroupOperationCompleted(ByVal arg As Object)
        ' The event is raised only when handlers exist.
        If (Not (Me.GetFProgKeyByLockGroupCompletedEvent) Is Nothing) Then
            ' Cast of the callback argument to the completion type.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed event args expose the returned table to the handler.
            RaiseEvent GetFProgKeyByLockGroupCompleted(Me, New GetFProgKeyByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertNewLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function InsertNewLock(ByVal vSessionID As String, ByVal voFLockTable As dsFLock.FLockDataTable, ByRef voNewLLockTable As dsLLock.LLockDataTable) As dsFLock.FLockDataTable
        ' voNewLLockTable is ByRef, so it is both sent as input and expected back. The response
        ' array holds the return value at index 0 and the updated ref value at index 1.
        Dim results() As Object = Me.Invoke("InsertNewLock", New Object() {vSessionID, voFLockTable, voNewLLockTable})
        ' The caller's variable is replaced by the table from the response, so a reference held
        ' elsewhere to the table passed in is not updated. If the response carries Nothing, the
        ' caller's variable becomes Nothing.
        voNewLLockTable = CType(results(1), dsLLock.LLockDataTable)
        ' The return value is read after the ref slot; both come from the same results array, so
        ' their order of assignment does not matter.
        Return CType(results(0), dsFLock.FLockDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub InsertNewLockAsync(ByVal vSessionID As String, ByVal voFLockTable As dsFLock.FLockDataTable, ByVal voNewLLockTable As dsLLock.LLockDataTable)
        ' The asynchronous form takes the lock table ByVal, so the caller's variable is never
        ' replaced; the server's copy can only be reached through the completed event args.
        Me.InsertNewLockAsync(vSessionID, voFLockTable, voNewLLockTable, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertNewLockAsync(ByVal vSessionID As String, ByVal voFLockTable As dsFLock.FLockDataTable, ByVal voNewLLockTable As dsLLock.LLockDataTable, ByVal userState As Object)
        ' Lazy binding of the shared completion callback for InsertNewLock.
        If (Me.InsertNewLockOperationCompleted Is Nothing) Then
            Me.InsertNewLockOperationCompleted = AddressOf Me.OnInsertNewLockOperationCompleted
        End If
        ' The ref table is still sent as input here, in the same position as in the blocking
        ' method.
        Me.InvokeAsync("InsertNewLock", New Object() {vSessionID, voFLockTable, voNewLLockTable}, Me.InsertNewLockOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for InsertNewLock; Results holds both the returned table and the updated
    ''' ref table.
    ''' </summary>
    Private Sub OnInsertNewLockOperationCompleted(ByVal arg As Object)
        ' Without a subscriber both returned tables are lost.
        If (Not (Me.InsertNewLockCompletedEvent) Is Nothing) Then
            ' The callback argument carries the full results array, not just the first slot.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The whole Results array is given to the event args, so the handler can reach index 1
            ' as well as index 0.
            RaiseEvent InsertNewLockCompleted(Me, New InsertNewLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertNewLockExt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function InsertNewLockExt(ByVal vSessionID As String, ByVal voFLockTable As dsFLock.FLockDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vLockCount As Integer, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vFlockRelayDT As dsFLock.FLockRelayDataTable) As dsFLock.FLockBasicDataTable
        ' Six values are sent, including an integer lock count and three tables; the order must
        ' match the signature exactly.
        Dim results() As Object = Me.Invoke("InsertNewLockExt", New Object() {vSessionID, voFLockTable, voAccessTable, vLockCount, voTimeLimit, vFlockRelayDT})
        ' Only the basic lock table comes back; the tables passed in are not updated by this call.
        Return CType(results(0), dsFLock.FLockBasicDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub InsertNewLockExtAsync(ByVal vSessionID As String, ByVal voFLockTable As dsFLock.FLockDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vLockCount As Integer, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vFlockRelayDT As dsFLock.FLockRelayDataTable)
        ' Forwards all six arguments and a Nothing user state.
        Me.InsertNewLockExtAsync(vSessionID, voFLockTable, voAccessTable, vLockCount, voTimeLimit, vFlockRelayDT, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertNewLockExtAsync(ByVal vSessionID As String, ByVal voFLockTable As dsFLock.FLockDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vLockCount As Integer, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vFlockRelayDT As dsFLock.FLockRelayDataTable, ByVal userState As Object)
        ' One-time creation of the completion callback for InsertNewLockExt.
        If (Me.InsertNewLockExtOperationCompleted Is Nothing) Then
            Me.InsertNewLockExtOperationCompleted = AddressOf Me.OnInsertNewLockExtOperationCompleted
        End If
        ' The same six-value array as the blocking call, with the callback and user state appended
        ' as separate arguments.
        Me.InvokeAsync("InsertNewLockExt", New Object() {vSessionID, voFLockTable, voAccessTable, vLockCount, voTimeLimit, vFlockRelayDT}, Me.InsertNewLockExtOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for the asynchronous InsertNewLockExt.
    ''' </summary>
    Private Sub OnInsertNewLockExtOperationCompleted(ByVal arg As Object)
        ' Results are dropped when no handler is attached.
        If (Not (Me.InsertNewLockExtCompletedEvent) Is Nothing) Then
            ' Unpacks the base class completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args expose the returned basic lock table, or Error when the call failed.
            RaiseEvent InsertNewLockExtCompleted(Me, New InsertNewLockExtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertSecurityAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function InsertSecurityAccess(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable) As dsSecurityAccess.SecurityAccessDataTable
        ' The security access table is sent and a table of the same type is returned, which can
        ' carry values filled in by the server.
        Dim results() As Object = Me.Invoke("InsertSecurityAccess", New Object() {vSessionID, voDT})
        ' The caller receives a new table object; the one passed in is not modified.
        Return CType(results(0), dsSecurityAccess.SecurityAccessDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub InsertSecurityAccessAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable)
        ' Nothing as the user state, then delegates.
        Me.InsertSecurityAccessAsync(vSessionID, voDT, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertSecurityAccessAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable, ByVal userState As Object)
        ' Lazy binding of the shared callback for InsertSecurityAccess.
        If (Me.InsertSecurityAccessOperationCompleted Is Nothing) Then
            Me.InsertSecurityAccessOperationCompleted = AddressOf Me.OnInsertSecurityAccessOperationCompleted
        End If
        ' Session id and table, in the same order as the blocking method.
        Me.InvokeAsync("InsertSecurityAccess", New Object() {vSessionID, voDT}, Me.InsertSecurityAccessOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for InsertSecurityAccess.
    ''' </summary>
    Private Sub OnInsertSecurityAccessOperationCompleted(ByVal arg As Object)
        ' An unsubscribed event discards the result.
        If (Not (Me.InsertSecurityAccessCompletedEvent) Is Nothing) Then
            ' Converts the callback argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' All completion details pass unchanged into the typed args.
            RaiseEvent InsertSecurityAccessCompleted(Me, New InsertSecurityAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessesLocks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetSecurityAccessesLocks(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer) As dsFLock.FLockBasicDataTable
        ' vrOutsideUserSpaceFLockCount is a ByVal Integer, so it is only sent as an input value;
        ' nothing is written back to it.
        Dim results() As Object = Me.Invoke("GetSecurityAccessesLocks", New Object() {vSessionID, vSecurityAccessID, vrOutsideUserSpaceFLockCount})
        ' Only results(0), the basic lock table, is read from the response.
        Return CType(results(0), dsFLock.FLockBasicDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub GetSecurityAccessesLocksAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer)
        ' Forwards the id and count with a Nothing user state.
        Me.GetSecurityAccessesLocksAsync(vSessionID, vSecurityAccessID, vrOutsideUserSpaceFLockCount, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetSecurityAccessesLocksAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal userState As Object)
        ' One completion delegate is shared by all asynchronous GetSecurityAccessesLocks calls.
        If (Me.GetSecurityAccessesLocksOperationCompleted Is Nothing) Then
            Me.GetSecurityAccessesLocksOperationCompleted = AddressOf Me.OnGetSecurityAccessesLocksOperationCompleted
        End If
        ' The integer follows the two ids, matching the blocking signature.
        Me.InvokeAsync("GetSecurityAccessesLocks", New Object() {vSessionID, vSecurityAccessID, vrOutsideUserSpaceFLockCount}, Me.GetSecurityAccessesLocksOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for GetSecurityAccessesLocks.
    ''' </summary>
    Private Sub OnGetSecurityAccessesLocksOperationCompleted(ByVal arg As Object)
        ' Raised only when handlers are attached.
        If (Not (Me.GetSecurityAccessesLocksCompletedEvent) Is Nothing) Then
            ' Cast of the untyped callback argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args give handlers the returned basic lock table.
            RaiseEvent GetSecurityAccessesLocksCompleted(Me, New GetSecurityAccessesLocksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetSecurityAccess(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid) As dsSecurityAccess.SecurityAccessDataTable
        ' Looks up a single security access record by id; an unset Guid is sent as Guid.Empty.
        Dim results() As Object = Me.Invoke("GetSecurityAccess", New Object() {vSessionID, vSecurityAccessID})
        ' The result comes back as a table, so a lookup with no match may yield an empty table or
        ' Nothing, depending on the service.
        Return CType(results(0), dsSecurityAccess.SecurityAccessDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub GetSecurityAccessAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid)
        ' Short overload with a Nothing user state.
        Me.GetSecurityAccessAsync(vSessionID, vSecurityAccessID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetSecurityAccessAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal userState As Object)
        ' Lazy binding of the completion delegate for GetSecurityAccess.
        If (Me.GetSecurityAccessOperationCompleted Is Nothing) Then
            Me.GetSecurityAccessOperationCompleted = AddressOf Me.OnGetSecurityAccessOperationCompleted
        End If
        ' Session id, then access id.
        Me.InvokeAsync("GetSecurityAccess", New Object() {vSessionID, vSecurityAccessID}, Me.GetSecurityAccessOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for GetSecurityAccess.
    ''' </summary>
    Private Sub OnGetSecurityAccessOperationCompleted(ByVal arg As Object)
        ' No subscriber means no event and a silently dropped result.
        If (Not (Me.GetSecurityAccessCompletedEvent) Is Nothing) Then
            ' Unpacks results and status from the callback argument.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers must check Error and Cancelled before using the table.
            RaiseEvent GetSecurityAccessCompleted(Me, New GetSecurityAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessByLockGroupAndType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetSecurityAccessByLockGroupAndType(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vStatus As pniSecurityAccessStatus, ByVal vType As pniSecurityAccessType) As dsSecurityAccess.SecurityAccessDataTable
        ' The two enum values are serialized as XML enumeration names, so adding or renaming
        ' members changes what the service receives.
        Dim results() As Object = Me.Invoke("GetSecurityAccessByLockGroupAndType", New Object() {vSessionID, vLockGroupID, vStatus, vType})
        ' The return slot is cast to the security access table filtered by group, status and type.
        Return CType(results(0), dsSecurityAccess.SecurityAccessDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub GetSecurityAccessByLockGroupAndTypeAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vStatus As pniSecurityAccessStatus, ByVal vType As pniSecurityAccessType)
        ' Forwards all four filters with a Nothing user state.
        Me.GetSecurityAccessByLockGroupAndTypeAsync(vSessionID, vLockGroupID, vStatus, vType, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetSecurityAccessByLockGroupAndTypeAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vStatus As pniSecurityAccessStatus, ByVal vType As pniSecurityAccessType, ByVal userState As Object)
        ' One-time binding of the callback for GetSecurityAccessByLockGroupAndType.
        If (Me.GetSecurityAccessByLockGroupAndTypeOperationCompleted Is Nothing) Then
            Me.GetSecurityAccessByLockGroupAndTypeOperationCompleted = AddressOf Me.OnGetSecurityAccessByLockGroupAndTypeOperationCompleted
        End If
        ' Four values in the blocking method's parameter order.
        Me.InvokeAsync("GetSecurityAccessByLockGroupAndType", New Object() {vSessionID, vLockGroupID, vStatus, vType}, Me.GetSecurityAccessByLockGroupAndTypeOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for GetSecurityAccessByLockGroupAndType.
    ''' </summary>
    Private Sub OnGetSecurityAccessByLockGroupAndTypeOperationCompleted(ByVal arg As Object)
        ' Skips raising when nothing is subscribed.
        If (Not (Me.GetSecurityAccessByLockGroupAndTypeCompletedEvent) Is Nothing) Then
            ' Cast to the base class completion type.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes results and status into the typed event args.
            RaiseEvent GetSecurityAccessByLockGroupAndTypeCompleted(Me, New GetSecurityAccessByLockGroupAndTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessAttribute", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetSecurityAccessAttribute(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
        ' Sends the session and access id and reads the attribute table from the return slot; this
        ' is the same table type that InsertNewNKeyExt and InsertNewLockExt accept as input.
        Dim results() As Object = Me.Invoke("GetSecurityAccessAttribute", New Object() {vSessionID, vSecurityAccessID})
        ' CType yields Nothing for a missing table and throws on a different type.
        Return CType(results(0), dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
    End Function

    '''<remarks/>
    Public Overloads Sub GetSecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid)
        ' Delegates to the overload that takes a user state, passing Nothing.
        Me.GetSecurityAccessAttributeAsync(vSessionID, vSecurityAccessID, Nothing)
    End Sub

End Class
End Namespace
