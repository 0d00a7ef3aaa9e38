' Acts as the client-side proxy for a SOAP web service. Each remote operation has a blocking call
' and a pair of asynchronous overloads. The blocking call packs its arguments into an object
' array, sends it through the base protocol's Invoke and casts the reply array back, with ByRef
' counts returned as the second element. The asynchronous overloads send the same array through
' InvokeAsync and raise a matching completion event on a lazily created callback. Every HTTP
' request is built by the overridden GetWebRequest, which wraps the standard request together with
' the current content-encoding provider, so the provider should be assigned before calls start.
' Assigning it also decides, from the Url at that moment, whether default credentials or response
' decompression apply.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    Partial Public Class obriLia
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider
        Implements ISessionContainer
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyAndBlackListFNKeyByPerson", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyAndBlackListFNKeyByPerson(ByVal vSessionID As String, ByVal vPersonID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vLockGroupID As System.Guid, ByRef outsideUserSpaceKeyCount As Integer) As dsFNKey.FNKeySelectionDataTable
            ' Invoke serializes this array by position against the operation's parameter list, so
            ' element order must match the signature exactly. The ByRef count is sent with its
            ' current value as an ordinary input as well.
            Dim results() As Object = Me.Invoke("GetFNKeyAndBlackListFNKeyByPerson", New Object() {vSessionID, vPersonID, vProgrammedView, vLockGroupID, outsideUserSpaceKeyCount})
            ' Invoke puts the return value at index 0 and ByRef values after it in declaration
            ' order, so index 1 is the server's count. For example, passing 0 in and getting 5
            ' back leaves the caller's variable at 5. If the element is Nothing, CType yields 0
            ' rather than failing.
            outsideUserSpaceKeyCount = CType(results(1),Integer)
            ' CType leaves a Nothing element as Nothing, so callers must be ready for a null table
            ' when the service returns no data.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyAndBlackListFNKeyByPersonAsync(ByVal vSessionID As String, ByVal vPersonID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vLockGroupID As System.Guid, ByVal outsideUserSpaceKeyCount As Integer)
            ' Forwards with a Nothing user state. Because the count is ByVal in the async form,
            ' the caller's variable is never updated. The server's count only reaches the
            ' completion handler, inside the results array.
            Me.GetFNKeyAndBlackListFNKeyByPersonAsync(vSessionID, vPersonID, vProgrammedView, vLockGroupID, outsideUserSpaceKeyCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyAndBlackListFNKeyByPersonAsync(ByVal vSessionID As String, ByVal vPersonID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vLockGroupID As System.Guid, ByVal outsideUserSpaceKeyCount As Integer, ByVal userState As Object)
            ' The callback delegate is created on the first async call and reused by every later
            ' one, so repeated calls do not allocate new delegates.
            If (Me.GetFNKeyAndBlackListFNKeyByPersonOperationCompleted Is Nothing) Then
                Me.GetFNKeyAndBlackListFNKeyByPersonOperationCompleted = AddressOf Me.OnGetFNKeyAndBlackListFNKeyByPersonOperationCompleted
            End If
            ' InvokeAsync returns at once. The reply, the error or the cancellation arrives later
            ' at the callback, together with userState, which is also the value CancelAsync uses
            ' to pick which pending call to cancel.
            Me.InvokeAsync("GetFNKeyAndBlackListFNKeyByPerson", New Object() {vSessionID, vPersonID, vProgrammedView, vLockGroupID, outsideUserSpaceKeyCount}, Me.GetFNKeyAndBlackListFNKeyByPersonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base protocol finishes an asynchronous call started by the overloads
        ''' above. It turns the library's generic completion arguments into this operation's own
        ''' event.
        ''' </summary>
        Private Sub OnGetFNKeyAndBlackListFNKeyByPersonOperationCompleted(ByVal arg As Object)
            ' Tests the event's compiler-generated backing delegate. With no handler attached, the
            ' result, including any server error, is discarded without notice.
            If (Not (Me.GetFNKeyAndBlackListFNKeyByPersonCompletedEvent) Is Nothing) Then
                ' The base protocol hands this callback an InvokeCompletedEventArgs, which is why
                ' the cast holds for callbacks it schedules.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole results array (table at index 0, count at index 1) is passed on
                ' unchanged, together with the error, the cancellation flag and the user state.
                RaiseEvent GetFNKeyAndBlackListFNKeyByPersonCompleted(Me, New GetFNKeyAndBlackListFNKeyByPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChangeUserPW", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeUserPW(ByVal vSessionID As String, ByVal vUserID As String, ByVal vOldPW As String, ByVal vNewPW As String) As Boolean
            ' The four strings are positional. Swapping the old and new password arguments would
            ' still compile and serialize, but the service would receive them reversed.
            Dim results() As Object = Me.Invoke("ChangeUserPW", New Object() {vSessionID, vUserID, vOldPW, vNewPW})
            ' A Nothing reply element converts to False here, so a missing result reads the same
            ' as a false answer from the service.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ChangeUserPWAsync(ByVal vSessionID As String, ByVal vUserID As String, ByVal vOldPW As String, ByVal vNewPW As String)
            ' Supplies Nothing as the user state. Several such calls pending at once cannot then
            ' be told apart by userState in the completion handler.
            Me.ChangeUserPWAsync(vSessionID, vUserID, vOldPW, vNewPW, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ChangeUserPWAsync(ByVal vSessionID As String, ByVal vUserID As String, ByVal vOldPW As String, ByVal vNewPW As String, ByVal userState As Object)
            ' Lazily binds the handler the first time an asynchronous password change is
            ' requested.
            If (Me.ChangeUserPWOperationCompleted Is Nothing) Then
                Me.ChangeUserPWOperationCompleted = AddressOf Me.OnChangeUserPWOperationCompleted
            End If
            ' Only the operation name and argument array differ from the blocking ChangeUserPW.
            ' The Boolean result is delivered through the completion event instead of a return
            ' value.
            Me.InvokeAsync("ChangeUserPW", New Object() {vSessionID, vUserID, vOldPW, vNewPW}, Me.ChangeUserPWOperationCompleted, userState)
        End Sub
        
        Private Sub OnChangeUserPWOperationCompleted(ByVal arg As Object)
            ' The password-change outcome and any fault are dropped if nobody has subscribed to
            ' ChangeUserPWCompleted.
            If (Not (Me.ChangeUserPWCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised on the context captured by InvokeAsync. Handlers that update
                ' UI may therefore run on the thread that started the call.
                RaiseEvent ChangeUserPWCompleted(Me, New ChangeUserPWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPlannedLockDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPlannedLockDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFLock.FLockBasicDataTable
            ' selectedIds stays a single element of the argument array, so the whole Guid array
            ' maps to one parameter after vRealEstateID. Passing Nothing sends it as Nothing.
            Dim results() As Object = Me.Invoke("GetPlannedLockDataByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds})
            ' The planned and ordered lookups send the same arguments and return the same table
            ' type, so result handling is identical for both.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPlannedLockDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            ' Forwards with a Nothing user state to the full overload.
            Me.GetPlannedLockDataByLockGroupAsync(vSessionID, vLockGroup, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPlannedLockDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            ' The first async planned-lock request creates the callback; later requests reuse it.
            If (Me.GetPlannedLockDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetPlannedLockDataByLockGroupOperationCompleted = AddressOf Me.OnGetPlannedLockDataByLockGroupOperationCompleted
            End If
            ' The array passed here is the same reference the caller supplied, so modifying
            ' selectedIds before the request is serialized could change what is sent.
            Me.InvokeAsync("GetPlannedLockDataByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds}, Me.GetPlannedLockDataByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPlannedLockDataByLockGroupOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to GetPlannedLockDataByLockGroupCompleted, the returned table
            ' is lost.
            If (Not (Me.GetPlannedLockDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPlannedLockDataByLockGroupCompleted(Me, New GetPlannedLockDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOrderedLockDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderedLockDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFLock.FLockBasicDataTable
            ' Matches GetPlannedLockDataByLockGroup except for the operation name, which selects a
            ' different service method.
            Dim results() As Object = Me.Invoke("GetOrderedLockDataByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds})
            ' The cast requires the service to answer with an FLockBasicDataTable; a different
            ' payload type makes CType throw InvalidCastException here.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOrderedLockDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            ' Forwards with a Nothing user state.
            Me.GetOrderedLockDataByLockGroupAsync(vSessionID, vLockGroup, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOrderedLockDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            ' The ordered-lock callback is kept separately from the planned-lock one, so each
            ' operation raises only its own event.
            If (Me.GetOrderedLockDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetOrderedLockDataByLockGroupOperationCompleted = AddressOf Me.OnGetOrderedLockDataByLockGroupOperationCompleted
            End If
            ' The ordered-lock request goes out here, without waiting for the reply.
            Me.InvokeAsync("GetOrderedLockDataByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds}, Me.GetOrderedLockDataByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOrderedLockDataByLockGroupOperationCompleted(ByVal arg As Object)
            ' The completion event fires only when a handler is attached.
            If (Not (Me.GetOrderedLockDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOrderedLockDataByLockGroupCompleted(Me, New GetOrderedLockDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertNewFProgKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertNewFProgKey(ByVal vSessionID As String, ByVal voFProgKeyDT As dsFProgKey.FProgKeyAllDataTable, ByVal voPersonDT As dsPerson.PersonDataTable) As dsFProgKey.FProgKeyDataTable
            ' Both tables are serialized whole into the request, including all their rows. The
            ' service answers with a different table type, FProgKeyDataTable, than the
            ' FProgKeyAllDataTable sent.
            Dim results() As Object = Me.Invoke("InsertNewFProgKey", New Object() {vSessionID, voFProgKeyDT, voPersonDT})
            ' Index 0 carries the returned key table; there are no ByRef values for this
            ' operation.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertNewFProgKeyAsync(ByVal vSessionID As String, ByVal voFProgKeyDT As dsFProgKey.FProgKeyAllDataTable, ByVal voPersonDT As dsPerson.PersonDataTable)
            ' Forwards with a Nothing user state.
            Me.InsertNewFProgKeyAsync(vSessionID, voFProgKeyDT, voPersonDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertNewFProgKeyAsync(ByVal vSessionID As String, ByVal voFProgKeyDT As dsFProgKey.FProgKeyAllDataTable, ByVal voPersonDT As dsPerson.PersonDataTable, ByVal userState As Object)
            ' Creates the insert callback on first use.
            If (Me.InsertNewFProgKeyOperationCompleted Is Nothing) Then
                Me.InsertNewFProgKeyOperationCompleted = AddressOf Me.OnInsertNewFProgKeyOperationCompleted
            End If
            ' The two tables are captured by reference in the argument array until serialization,
            ' so they should not be changed while the call is pending.
            Me.InvokeAsync("InsertNewFProgKey", New Object() {vSessionID, voFProgKeyDT, voPersonDT}, Me.InsertNewFProgKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertNewFProgKeyOperationCompleted(ByVal arg As Object)
            ' Unobserved completions are ignored.
            If (Not (Me.InsertNewFProgKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertNewFProgKeyCompleted(Me, New InsertNewFProgKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveFProgKeyList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveFProgKeyList(ByVal vSessionID As String, ByVal voFProgKeyDT As dsFProgKey.FProgKeyAllDataTable, ByVal voDeleteUserDT As dsFProgKey.ZalrorioUserIDFProgKeyAndNameDataTable) As Boolean
            ' The key list and the table of users to delete travel in one request, so both are
            ' handled by a single service call.
            Dim results() As Object = Me.Invoke("SaveFProgKeyList", New Object() {vSessionID, voFProgKeyDT, voDeleteUserDT})
            ' A Nothing reply converts to False, which is indistinguishable from a save the
            ' service rejected.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveFProgKeyListAsync(ByVal vSessionID As String, ByVal voFProgKeyDT As dsFProgKey.FProgKeyAllDataTable, ByVal voDeleteUserDT As dsFProgKey.ZalrorioUserIDFProgKeyAndNameDataTable)
            ' Forwards with a Nothing user state.
            Me.SaveFProgKeyListAsync(vSessionID, voFProgKeyDT, voDeleteUserDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveFProgKeyListAsync(ByVal vSessionID As String, ByVal voFProgKeyDT As dsFProgKey.FProgKeyAllDataTable, ByVal voDeleteUserDT As dsFProgKey.ZalrorioUserIDFProgKeyAndNameDataTable, ByVal userState As Object)
            ' Creates the save callback once.
            If (Me.SaveFProgKeyListOperationCompleted Is Nothing) Then
                Me.SaveFProgKeyListOperationCompleted = AddressOf Me.OnSaveFProgKeyListOperationCompleted
            End If
            ' The save request is started here and returns immediately.
            Me.InvokeAsync("SaveFProgKeyList", New Object() {vSessionID, voFProgKeyDT, voDeleteUserDT}, Me.SaveFProgKeyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveFProgKeyListOperationCompleted(ByVal arg As Object)
            ' Any fault from the save is passed to handlers through the event args' error; with no
            ' handler it is dropped.
            If (Not (Me.SaveFProgKeyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveFProgKeyListCompleted(Me, New SaveFProgKeyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetActiveSecurityAccessAttributeByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActiveSecurityAccessAttributeByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceFLockCount As Integer, ByVal vRealEstateID As System.Guid) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' The ByRef count sits third in the array, between the lock-group and real-estate IDs,
            ' mirroring the parameter order. Its outgoing value is serialized as an input.
            Dim results() As Object = Me.Invoke("GetActiveSecurityAccessAttributeByLockGroup", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID})
            ' ByRef values follow the return value in the reply, so the single ByRef count is at
            ' index 1 even though it is the third parameter.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' The attribute table is at index 0 and may be Nothing.
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetActiveSecurityAccessAttributeByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal vRealEstateID As System.Guid)
            ' The count parameter is ByVal here, so the caller's variable is never written back by
            ' the async path.
            Me.GetActiveSecurityAccessAttributeByLockGroupAsync(vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetActiveSecurityAccessAttributeByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Binds the handler for the security-attribute lookup on first use.
            If (Me.GetActiveSecurityAccessAttributeByLockGroupOperationCompleted Is Nothing) Then
                Me.GetActiveSecurityAccessAttributeByLockGroupOperationCompleted = AddressOf Me.OnGetActiveSecurityAccessAttributeByLockGroupOperationCompleted
            End If
            ' The outgoing count value is still sent, matching the synchronous array layout.
            Me.InvokeAsync("GetActiveSecurityAccessAttributeByLockGroup", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID}, Me.GetActiveSecurityAccessAttributeByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActiveSecurityAccessAttributeByLockGroupOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the table and the returned count are both discarded.
            If (Not (Me.GetActiveSecurityAccessAttributeByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is forwarded intact, with the returned count at index 1.
                RaiseEvent GetActiveSecurityAccessAttributeByLockGroupCompleted(Me, New GetActiveSecurityAccessAttributeByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DoesLocksSecurityAccessMatch", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DoesLocksSecurityAccessMatch(ByVal vSessionID As String, ByVal voLockDT As dsFLock.FLockBasicDataTable) As Boolean
            ' The whole lock table is sent, and the service answers with a single Boolean.
            Dim results() As Object = Me.Invoke("DoesLocksSecurityAccessMatch", New Object() {vSessionID, voLockDT})
            ' Nothing converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DoesLocksSecurityAccessMatchAsync(ByVal vSessionID As String, ByVal voLockDT As dsFLock.FLockBasicDataTable)
            ' Forwards with a Nothing user state.
            Me.DoesLocksSecurityAccessMatchAsync(vSessionID, voLockDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DoesLocksSecurityAccessMatchAsync(ByVal vSessionID As String, ByVal voLockDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' Creates the lock-match callback once.
            If (Me.DoesLocksSecurityAccessMatchOperationCompleted Is Nothing) Then
                Me.DoesLocksSecurityAccessMatchOperationCompleted = AddressOf Me.OnDoesLocksSecurityAccessMatchOperationCompleted
            End If
            ' The lock table reference is held in the argument array until the request is
            ' serialized.
            Me.InvokeAsync("DoesLocksSecurityAccessMatch", New Object() {vSessionID, voLockDT}, Me.DoesLocksSecurityAccessMatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnDoesLocksSecurityAccessMatchOperationCompleted(ByVal arg As Object)
            ' The match result is lost when no handler is attached.
            If (Not (Me.DoesLocksSecurityAccessMatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DoesLocksSecurityAccessMatchCompleted(Me, New DoesLocksSecurityAccessMatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DoesKeysSecurityAccessMatch", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DoesKeysSecurityAccessMatch(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable) As enuKeySecurityAccessMatchErrorType
            ' The reply is a single enuKeySecurityAccessMatchErrorType value instead of a Boolean,
            ' so callers get a category rather than just a yes or no.
            Dim results() As Object = Me.Invoke("DoesKeysSecurityAccessMatch", New Object() {vSessionID, voKeyDT})
            ' A Nothing element converts to the enum's zero value.
            Return CType(results(0),enuKeySecurityAccessMatchErrorType)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DoesKeysSecurityAccessMatchAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable)
            ' Forwards with a Nothing user state.
            Me.DoesKeysSecurityAccessMatchAsync(vSessionID, voKeyDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DoesKeysSecurityAccessMatchAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            ' Creates the key-match callback once.
            If (Me.DoesKeysSecurityAccessMatchOperationCompleted Is Nothing) Then
                Me.DoesKeysSecurityAccessMatchOperationCompleted = AddressOf Me.OnDoesKeysSecurityAccessMatchOperationCompleted
            End If
            ' The key table is sent as the second argument, after the session ID.
            Me.InvokeAsync("DoesKeysSecurityAccessMatch", New Object() {vSessionID, voKeyDT}, Me.DoesKeysSecurityAccessMatchOperationCompleted, userState)
        End Sub
        
        Private Sub OnDoesKeysSecurityAccessMatchOperationCompleted(ByVal arg As Object)
            ' Unobserved key-match results are dropped.
            If (Not (Me.DoesKeysSecurityAccessMatchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DoesKeysSecurityAccessMatchCompleted(Me, New DoesKeysSecurityAccessMatchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockDataLists", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockDataLists(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As DataSet
            ' The reply is an untyped DataSet, so callers locate its tables by name or index
            ' themselves.
            Dim results() As Object = Me.Invoke("GetFLockDataLists", New Object() {vSessionID, vLockGroupID})
            ' Nothing stays Nothing.
            Return CType(results(0),DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockDataListsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards with a Nothing user state.
            Me.GetFLockDataListsAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockDataListsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Creates the data-list callback on first use.
            If (Me.GetFLockDataListsOperationCompleted Is Nothing) Then
                Me.GetFLockDataListsOperationCompleted = AddressOf Me.OnGetFLockDataListsOperationCompleted
            End If
            ' Only the session and lock-group IDs are sent.
            Me.InvokeAsync("GetFLockDataLists", New Object() {vSessionID, vLockGroupID}, Me.GetFLockDataListsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockDataListsOperationCompleted(ByVal arg As Object)
            ' The DataSet is dropped when nobody handles GetFLockDataListsCompleted.
            If (Not (Me.GetFLockDataListsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockDataListsCompleted(Me, New GetFLockDataListsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanAddNewLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanAddNewLock(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable) As Boolean
            ' The candidate lock table is sent, and a Boolean comes back.
            Dim results() As Object = Me.Invoke("CanAddNewLock", New Object() {vSessionID, voDT})
            ' Nothing converts to False, which reads as "cannot add".
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanAddNewLockAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable)
            ' Forwards with a Nothing user state.
            Me.CanAddNewLockAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanAddNewLockAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable, ByVal userState As Object)
            ' Creates the add-check callback once.
            If (Me.CanAddNewLockOperationCompleted Is Nothing) Then
                Me.CanAddNewLockOperationCompleted = AddressOf Me.OnCanAddNewLockOperationCompleted
            End If
            ' Starts the add-lock check without waiting for the answer.
            Me.InvokeAsync("CanAddNewLock", New Object() {vSessionID, voDT}, Me.CanAddNewLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanAddNewLockOperationCompleted(ByVal arg As Object)
            ' The answer reaches callers only through CanAddNewLockCompleted.
            If (Not (Me.CanAddNewLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanAddNewLockCompleted(Me, New CanAddNewLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards straight to the base implementation. It cancels the pending operation of
            ' this proxy that was started with the same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URL whose host is "localhost" in any letter case and
        ''' whose port is 1024 or higher. A null or empty URL yields False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Any non-empty string reaches this constructor, so a relative or malformed URL throws
            ' UriFormatException instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        '''<summary>
        '''Provider for the encoding that should be requested from the remote server.
        '''When set to null or if the remote server doesn't support the offered encoding,
        ''' then data will be sent uncompressed.
        '''
        '''When a remote server sends data back compressed according to <paramref name="value"/> then
        '''the transparent decompression will automatically be enabled.
        '''
        '''The value needs to be set before the first web request goes out on a separate thread,
        '''e.g. before any async web calls.
        '''</summary>
        Public Property ContentEncodingProvider As IHttpContentEncodingProvider Implements IHasHttpContentEncodingProvider.ContentEncodingProvider
            Get
                ' Returns the stored provider, which GetWebRequest passes to every request it
                ' builds.
                Return _ContentProvider
            End Get
            Set
                ' The provider is stored before the URL check, so GetWebRequest uses the new value
                ' on the next request whichever branch runs.
                _ContentProvider = Value
                ' The branch depends on Url at the time of assignment. Changing Url afterwards
                ' does not redo this choice, so Url should be set first.
                If (IsLocalFileSystemWebService(Me.Url) = true) Then
                    ' For a local service, default credentials are switched on and
                    ' EnableDecompression is left as it was.
                    Me.UseDefaultCredentials = true
                    ' Records that the credentials were set by this setter and not explicitly by a
                    ' caller.
                    Me.useDefaultCredentialsSetExplicitly = false
                Else
                    ' In the remote case the flag is set to True, and UseDefaultCredentials itself
                    ' is not changed.
                    Me.useDefaultCredentialsSetExplicitly = true
                    ' Decompression turns on only when a provider exists and its
                    ' AcceptResponseCompress is True. Assigning Nothing therefore switches it off.
                    Me.EnableDecompression = (_ContentProvider IsNot Nothing) AndAlso _ContentProvider.AcceptResponseCompress
                End If
            End Set
        End Property

        Public Property SessionID As String Implements ISessionContainer.SessionID
            Get
                ' The operations in this class do not read this value; each takes the session as
                ' its vSessionID argument.
                Return _SessionID
            End Get
            Set
                ' Stores the value without checking it; Nothing and empty strings are accepted.
                _SessionID = Value
            End Set
        End Property

        Protected Overrides Function GetWebRequest(uri As Uri) As System.Net.WebRequest
            ' The base request is cast with DirectCast, so a Url whose scheme does not produce an
            ' HttpWebRequest throws InvalidCastException. Each request is wrapped with the
            ' provider current at that moment, so a provider assigned later applies only to later
            ' requests.
            Return New WSClientWebRequestHandlerSydeto(DirectCast(MyBase.GetWebRequest(uri), System.Net.HttpWebRequest), _ContentProvider)
        End Function
    End Class
    
End Namespace
