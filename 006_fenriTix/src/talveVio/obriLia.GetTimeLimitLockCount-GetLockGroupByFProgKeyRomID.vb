' Client proxy calls for a SOAP web service that handles locks, keys, lock groups, stored report
' definition text and user rights, with each remote operation offered as a blocking call and a
' pair of asynchronous overloads. The blocking form hands its arguments, in declared order, to the
' base class's Invoke and unpacks the object array that comes back: slot 0 holds the operation's
' return value and later slots refill the ByRef parameters in their declared order. The
' asynchronous forms go through InvokeAsync with a completion delegate that each operation creates
' once and keeps in a field of the class. That delegate's handler wraps the raw
' InvokeCompletedEventArgs in the operation's own typed event arguments and raises the matching
' Completed event. Every request array starts with the session identifier string.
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
        
        '''<remarks/>
        Public Overloads Sub CanLockSetTimeLimitAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' The completion delegate is built only on the first asynchronous call and then reused
            ' from this field, so every later CanLockSetTimeLimit call shares the same delegate
            ' instead of allocating a new one.
            If (Me.CanLockSetTimeLimitOperationCompleted Is Nothing) Then
                Me.CanLockSetTimeLimitOperationCompleted = AddressOf Me.OnCanLockSetTimeLimitOperationCompleted
            End If
            ' The array order must match the service operation's message parts. InvokeAsync
            ' returns at once, and userState travels through to the completion arguments. The base
            ' class tracks outstanding calls by this object, so reusing one non-null userState for
            ' two overlapping calls is rejected.
            Me.InvokeAsync("CanLockSetTimeLimit", New Object() {vSessionID, voDT}, Me.CanLockSetTimeLimitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous request ends, on the synchronization context captured when
        ''' InvokeAsync was called. A UI caller therefore gets its event on the thread that started
        ''' the call.
        ''' </summary>
        Private Sub OnCanLockSetTimeLimitOperationCompleted(ByVal arg As Object)
            ' CanLockSetTimeLimitCompletedEvent is the hidden delegate field Visual Basic creates
            ' for the event. It is Nothing while no handler is attached, and in that case the
            ' result and any error of the call are dropped without notice.
            If (Not (Me.CanLockSetTimeLimitCompletedEvent) Is Nothing) Then
                ' The callback parameter is typed Object, so it is cast back to reach Results,
                ' Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Result array, error, cancel flag and user state are forwarded unchanged. Reading
                ' a typed result out of them is left to the event arguments class.
                RaiseEvent CanLockSetTimeLimitCompleted(Me, New CanLockSetTimeLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTimeLimitLockCount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTimeLimitLockCount(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByRef vrLockProgrammedCount As Integer, ByRef vrLockPlannedCount As Integer) As Boolean
            ' The two ByRef counts also go into the request with their current values, because
            ' they take slots in the same argument array as the true inputs.
            Dim results() As Object = Me.Invoke("GetTimeLimitLockCount", New Object() {vSessionID, vLockGroupID, vrLockProgrammedCount, vrLockPlannedCount})
            ' The response array holds the return value first and then the ByRef outputs in
            ' declared order. For example, a reply of {True, 4, 7} sets vrLockProgrammedCount to 4
            ' and vrLockPlannedCount to 7, and the method returns True.
            vrLockProgrammedCount = CType(results(1),Integer)
            ' Outputs are written straight into the caller's variables. If this conversion throws,
            ' the programmed count assigned one line earlier stays changed.
            vrLockPlannedCount = CType(results(2),Integer)
            ' The Boolean result is read only after both ByRef outputs have been filled.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTimeLimitLockCountAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrLockProgrammedCount As Integer, ByVal vrLockPlannedCount As Integer)
            ' The short overload passes Nothing as userState, so its completion arguments carry no
            ' caller state.
            Me.GetTimeLimitLockCountAsync(vSessionID, vLockGroupID, vrLockProgrammedCount, vrLockPlannedCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTimeLimitLockCountAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vrLockProgrammedCount As Integer, ByVal vrLockPlannedCount As Integer, ByVal userState As Object)
            ' The delegate is cached on first use, in the same way as every other asynchronous
            ' operation in the class.
            If (Me.GetTimeLimitLockCountOperationCompleted Is Nothing) Then
                Me.GetTimeLimitLockCountOperationCompleted = AddressOf Me.OnGetTimeLimitLockCountOperationCompleted
            End If
            ' Here the counts are taken ByVal, so their values only feed the request. The server's
            ' counts reach the caller solely through GetTimeLimitLockCountCompletedEventArgs.
            Me.InvokeAsync("GetTimeLimitLockCount", New Object() {vSessionID, vLockGroupID, vrLockProgrammedCount, vrLockPlannedCount}, Me.GetTimeLimitLockCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetTimeLimitLockCount. It does nothing when no handler is
        ''' attached to GetTimeLimitLockCountCompleted.
        ''' </summary>
        Private Sub OnGetTimeLimitLockCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTimeLimitLockCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw result array, with the return value and both counts, is passed on
                ' unchanged for the typed arguments to unpack.
                RaiseEvent GetTimeLimitLockCountCompleted(Me, New GetTimeLimitLockCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanAddIndividualLockAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanAddIndividualLockAccess(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable) As dsFLock.FLockBasicDataTable
            ' The request carries a full FLockDataTable, but the reply is read back as the
            ' narrower FLockBasicDataTable, so the caller gets a different table type from the one
            ' it sent.
            Dim results() As Object = Me.Invoke("CanAddIndividualLockAccess", New Object() {vSessionID, voFLockDT})
            ' CType throws InvalidCastException if the deserialized object is not a
            ' FLockBasicDataTable. A Nothing reply is returned as Nothing.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanAddIndividualLockAccessAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable)
            ' Forwards with a Nothing userState.
            Me.CanAddIndividualLockAccessAsync(vSessionID, voFLockDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanAddIndividualLockAccessAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable, ByVal userState As Object)
            ' The delegate is created lazily and kept for reuse on later calls.
            If (Me.CanAddIndividualLockAccessOperationCompleted Is Nothing) Then
                Me.CanAddIndividualLockAccessOperationCompleted = AddressOf Me.OnCanAddIndividualLockAccessOperationCompleted
            End If
            ' Same two arguments as the blocking call. The table goes out by value in serialized
            ' form, so changes the server makes reach the caller only through the event's result.
            Me.InvokeAsync("CanAddIndividualLockAccess", New Object() {vSessionID, voFLockDT}, Me.CanAddIndividualLockAccessOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CanAddIndividualLockAccessCompleted only when a handler is subscribed.
        ''' </summary>
        Private Sub OnCanAddIndividualLockAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanAddIndividualLockAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments receive the untouched result array, whose slot 0 is the
                ' returned table.
                RaiseEvent CanAddIndividualLockAccessCompleted(Me, New CanAddIndividualLockAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddIndividualLockAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddIndividualLockAccess(ByVal vSessionID As String, ByVal voSADT As dsSecurityAccess.SecurityAccessDataTable, ByVal voFLockBasicDT As dsFLock.FLockBasicDataTable) As dsFLock.FLockBasicDataTable
            ' Two tables follow the session ID in a fixed order: the security access rows, then
            ' the basic lock rows. Swapping them would put each table in the wrong message part.
            Dim results() As Object = Me.Invoke("AddIndividualLockAccess", New Object() {vSessionID, voSADT, voFLockBasicDT})
            ' Only slot 0 is read, since this operation has no ByRef outputs.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddIndividualLockAccessAsync(ByVal vSessionID As String, ByVal voSADT As dsSecurityAccess.SecurityAccessDataTable, ByVal voFLockBasicDT As dsFLock.FLockBasicDataTable)
            ' The convenience overload supplies Nothing for userState.
            Me.AddIndividualLockAccessAsync(vSessionID, voSADT, voFLockBasicDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddIndividualLockAccessAsync(ByVal vSessionID As String, ByVal voSADT As dsSecurityAccess.SecurityAccessDataTable, ByVal voFLockBasicDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate for AddIndividualLockAccess.
            If (Me.AddIndividualLockAccessOperationCompleted Is Nothing) Then
                Me.AddIndividualLockAccessOperationCompleted = AddressOf Me.OnAddIndividualLockAccessOperationCompleted
            End If
            ' Queues the request with both tables in the same order as the blocking form.
            Me.InvokeAsync("AddIndividualLockAccess", New Object() {vSessionID, voSADT, voFLockBasicDT}, Me.AddIndividualLockAccessOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires AddIndividualLockAccessCompleted only if something listens.
        ''' </summary>
        Private Sub OnAddIndividualLockAccessOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddIndividualLockAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw outcome in AddIndividualLockAccessCompletedEventArgs.
                RaiseEvent AddIndividualLockAccessCompleted(Me, New AddIndividualLockAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MakeKeyClearingPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MakeKeyClearingPacket(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vROMID As String, ByRef vrLNKeyID As System.Guid) As Boolean
            ' vrLNKeyID is sent with whatever value the caller holds and also comes back as an
            ' output, so one variable serves as both input and result.
            Dim results() As Object = Me.Invoke("MakeKeyClearingPacket", New Object() {vSessionID, vFNKeyID, vROMID, vrLNKeyID})
            ' Slot 1 holds the ByRef key ID because it is the only ByRef parameter. The three
            ' ByVal inputs before it get no slots in the response.
            vrLNKeyID = CType(results(1),System.Guid)
            ' The Boolean outcome sits in slot 0 and is read after the key ID has been written
            ' back.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MakeKeyClearingPacketAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vROMID As String, ByVal vrLNKeyID As System.Guid)
            ' Delegates to the full overload with no user state.
            Me.MakeKeyClearingPacketAsync(vSessionID, vFNKeyID, vROMID, vrLNKeyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MakeKeyClearingPacketAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vROMID As String, ByVal vrLNKeyID As System.Guid, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it in its field.
            If (Me.MakeKeyClearingPacketOperationCompleted Is Nothing) Then
                Me.MakeKeyClearingPacketOperationCompleted = AddressOf Me.OnMakeKeyClearingPacketOperationCompleted
            End If
            ' vrLNKeyID is ByVal in this overload. The returned key ID arrives only inside
            ' MakeKeyClearingPacketCompletedEventArgs, never in the caller's variable.
            Me.InvokeAsync("MakeKeyClearingPacket", New Object() {vSessionID, vFNKeyID, vROMID, vrLNKeyID}, Me.MakeKeyClearingPacketOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for MakeKeyClearingPacket.
        ''' </summary>
        Private Sub OnMakeKeyClearingPacketOperationCompleted(ByVal arg As Object)
            If (Not (Me.MakeKeyClearingPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the result array, with the Boolean in slot 0 and the key ID in slot 1, to
                ' the typed arguments.
                RaiseEvent MakeKeyClearingPacketCompleted(Me, New MakeKeyClearingPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockGroupByUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockGroupByUser(ByVal vSessionID As String, ByVal vUserID As String) As dsLockGroup.LockGroupVer2DataTable
            ' The user is identified by a plain string ID, not a Guid, and the reply is cast to
            ' LockGroupVer2DataTable.
            Dim results() As Object = Me.Invoke("GetLockGroupByUser", New Object() {vSessionID, vUserID})
            ' A reply of another table type makes this cast throw instead of returning partial
            ' data.
            Return CType(results(0),dsLockGroup.LockGroupVer2DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockGroupByUserAsync(ByVal vSessionID As String, ByVal vUserID As String)
            ' Passes Nothing as userState.
            Me.GetLockGroupByUserAsync(vSessionID, vUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockGroupByUserAsync(ByVal vSessionID As String, ByVal vUserID As String, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call only.
            If (Me.GetLockGroupByUserOperationCompleted Is Nothing) Then
                Me.GetLockGroupByUserOperationCompleted = AddressOf Me.OnGetLockGroupByUserOperationCompleted
            End If
            ' Sends the session ID and user ID in the same order as the blocking form.
            Me.InvokeAsync("GetLockGroupByUser", New Object() {vSessionID, vUserID}, Me.GetLockGroupByUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetLockGroupByUserCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetLockGroupByUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLockGroupByUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the raw result, error, cancel flag and state.
                RaiseEvent GetLockGroupByUserCompleted(Me, New GetLockGroupByUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetStartPageDataByLockGroupAndUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStartPageDataByLockGroupAndUser(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid) As dsStartPage
            ' The reply is a whole dsStartPage dataset rather than a single table. The lock group
            ' ID comes before the real estate ID in the request, and swapping the two Guids would
            ' still compile.
            Dim results() As Object = Me.Invoke("GetStartPageDataByLockGroupAndUser", New Object() {vSessionID, vLockGroupID, vRealEstateID})
            ' The dataset is cast as a single object, so no table-by-table unpacking happens here.
            Return CType(results(0),dsStartPage)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetStartPageDataByLockGroupAndUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid)
            ' Convenience overload without user state.
            Me.GetStartPageDataByLockGroupAndUserAsync(vSessionID, vLockGroupID, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetStartPageDataByLockGroupAndUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Lazily sets up the completion delegate for this operation.
            If (Me.GetStartPageDataByLockGroupAndUserOperationCompleted Is Nothing) Then
                Me.GetStartPageDataByLockGroupAndUserOperationCompleted = AddressOf Me.OnGetStartPageDataByLockGroupAndUserOperationCompleted
            End If
            ' Both Guids travel in the same fixed order as in the blocking call.
            Me.InvokeAsync("GetStartPageDataByLockGroupAndUser", New Object() {vSessionID, vLockGroupID, vRealEstateID}, Me.GetStartPageDataByLockGroupAndUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetStartPageDataByLockGroupAndUser.
        ''' </summary>
        Private Sub OnGetStartPageDataByLockGroupAndUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStartPageDataByLockGroupAndUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed arguments from the untouched invocation results.
                RaiseEvent GetStartPageDataByLockGroupAndUserCompleted(Me, New GetStartPageDataByLockGroupAndUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanLockPublish", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanLockPublish(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vLockGroupID As System.Guid, ByRef vrErrorType As pniLockPublishErrorType, ByVal vNewLockCount As Integer, ByVal vCheckPlanningState As Boolean) As dsFLock.FLockBasicDataTable
            ' Six values are sent, including the current vrErrorType. vNewLockCount and
            ' vCheckPlanningState are plain inputs that follow it.
            Dim results() As Object = Me.Invoke("CanLockPublish", New Object() {vSessionID, voDT, vLockGroupID, vrErrorType, vNewLockCount, vCheckPlanningState})
            ' The error type is read from slot 1 even though it is the fourth parameter. The
            ' response holds only the return value and the ByRef outputs, and vrErrorType is the
            ' sole ByRef one.
            vrErrorType = CType(results(1),pniLockPublishErrorType)
            ' The returned table comes from slot 0, after the error type has already been written
            ' back to the caller.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanLockPublishAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vLockGroupID As System.Guid, ByVal vrErrorType As pniLockPublishErrorType, ByVal vNewLockCount As Integer, ByVal vCheckPlanningState As Boolean)
            ' Supplies a Nothing userState to the full overload.
            Me.CanLockPublishAsync(vSessionID, voDT, vLockGroupID, vrErrorType, vNewLockCount, vCheckPlanningState, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanLockPublishAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal vLockGroupID As System.Guid, ByVal vrErrorType As pniLockPublishErrorType, ByVal vNewLockCount As Integer, ByVal vCheckPlanningState As Boolean, ByVal userState As Object)
            ' Creates the completion delegate once per instance.
            If (Me.CanLockPublishOperationCompleted Is Nothing) Then
                Me.CanLockPublishOperationCompleted = AddressOf Me.OnCanLockPublishOperationCompleted
            End If
            ' vrErrorType is ByVal here, so the service's error type reaches the caller only
            ' through CanLockPublishCompletedEventArgs.
            Me.InvokeAsync("CanLockPublish", New Object() {vSessionID, voDT, vLockGroupID, vrErrorType, vNewLockCount, vCheckPlanningState}, Me.CanLockPublishOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for CanLockPublish. It does nothing without a subscriber.
        ''' </summary>
        Private Sub OnCanLockPublishOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanLockPublishCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the result array, holding the table and the error type, to the typed
                ' arguments unchanged.
                RaiseEvent CanLockPublishCompleted(Me, New CanLockPublishCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanKeyPublish", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanKeyPublish(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal vLockGroupID As System.Guid, ByRef vErrorType As pniKeyPublishErrorType, ByVal vNewKeyCount As Integer, ByVal vCheckPlanningState As Boolean) As dsFNKey.FNKeySelectionDataTable
            ' vErrorType is ByRef even though its name lacks the r prefix used elsewhere. Its
            ' incoming value is sent in the fourth position.
            Dim results() As Object = Me.Invoke("CanKeyPublish", New Object() {vSessionID, voDT, vLockGroupID, vErrorType, vNewKeyCount, vCheckPlanningState})
            ' As in CanLockPublish, the only ByRef output lands in slot 1, and the count and flag
            ' parameters add nothing to the response.
            vErrorType = CType(results(1),pniKeyPublishErrorType)
            ' The returned key selection table is the same table type as the voDT argument.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanKeyPublishAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal vLockGroupID As System.Guid, ByVal vErrorType As pniKeyPublishErrorType, ByVal vNewKeyCount As Integer, ByVal vCheckPlanningState As Boolean)
            ' Forwards with no user state.
            Me.CanKeyPublishAsync(vSessionID, voDT, vLockGroupID, vErrorType, vNewKeyCount, vCheckPlanningState, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanKeyPublishAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal vLockGroupID As System.Guid, ByVal vErrorType As pniKeyPublishErrorType, ByVal vNewKeyCount As Integer, ByVal vCheckPlanningState As Boolean, ByVal userState As Object)
            ' Builds the completion delegate on first use.
            If (Me.CanKeyPublishOperationCompleted Is Nothing) Then
                Me.CanKeyPublishOperationCompleted = AddressOf Me.OnCanKeyPublishOperationCompleted
            End If
            ' The error type is passed by value in this overload and is returned only through the
            ' event.
            Me.InvokeAsync("CanKeyPublish", New Object() {vSessionID, voDT, vLockGroupID, vErrorType, vNewKeyCount, vCheckPlanningState}, Me.CanKeyPublishOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for CanKeyPublish.
        ''' </summary>
        Private Sub OnCanKeyPublishOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanKeyPublishCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards everything the base class supplied, without inspecting Error first.
                RaiseEvent CanKeyPublishCompleted(Me, New CanKeyPublishCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanKeyProgram", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanKeyProgram(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByRef vrErrorType As KeyProgramErrorType) As dsFNKey.FNKeySelectionDataTable
            ' Three-part request whose third value is the ByRef vrErrorType, sent with its current
            ' value.
            Dim results() As Object = Me.Invoke("CanKeyProgram", New Object() {vSessionID, voDT, vrErrorType})
            ' With one ByRef parameter, the error type is again in slot 1.
            vrErrorType = CType(results(1),KeyProgramErrorType)
            ' The returned key selection table is read from slot 0 after the error type is set.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanKeyProgramAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal vrErrorType As KeyProgramErrorType)
            ' Nothing is supplied as userState.
            Me.CanKeyProgramAsync(vSessionID, voDT, vrErrorType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanKeyProgramAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal vrErrorType As KeyProgramErrorType, ByVal userState As Object)
            ' The delegate is created lazily and cached.
            If (Me.CanKeyProgramOperationCompleted Is Nothing) Then
                Me.CanKeyProgramOperationCompleted = AddressOf Me.OnCanKeyProgramOperationCompleted
            End If
            ' In this overload the error type is an input only.
            Me.InvokeAsync("CanKeyProgram", New Object() {vSessionID, voDT, vrErrorType}, Me.CanKeyProgramOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for CanKeyProgram.
        ''' </summary>
        Private Sub OnCanKeyProgramOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanKeyProgramCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw outcome in CanKeyProgramCompletedEventArgs.
                RaiseEvent CanKeyProgramCompleted(Me, New CanKeyProgramCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRdl", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRdl(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As String
            ' The report definition travels as one string keyed by lock group, and the proxy does
            ' not parse it.
            Dim results() As Object = Me.Invoke("GetRdl", New Object() {vSessionID, vLockGroupID})
            ' A Nothing reply converts to a Nothing string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRdlAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Passes Nothing as userState.
            Me.GetRdlAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRdlAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Caches the completion delegate on the first asynchronous call.
            If (Me.GetRdlOperationCompleted Is Nothing) Then
                Me.GetRdlOperationCompleted = AddressOf Me.OnGetRdlOperationCompleted
            End If
            ' Sends the session ID and lock group ID.
            Me.InvokeAsync("GetRdl", New Object() {vSessionID, vLockGroupID}, Me.GetRdlOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetRdl.
        ''' </summary>
        Private Sub OnGetRdlOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRdlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The definition string stays in the raw result array for the typed arguments to
                ' extract.
                RaiseEvent GetRdlCompleted(Me, New GetRdlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveRdl", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRdl(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRdl As String) As Boolean
            ' Sends the whole definition string with its lock group. The Boolean reply is the only
            ' outcome the proxy reports, and transport or SOAP faults surface as exceptions from
            ' Invoke.
            Dim results() As Object = Me.Invoke("SaveRdl", New Object() {vSessionID, vLockGroupID, vRdl})
            ' The Boolean outcome comes from slot 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveRdlAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRdl As String)
            ' Convenience overload with no user state.
            Me.SaveRdlAsync(vSessionID, vLockGroupID, vRdl, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveRdlAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRdl As String, ByVal userState As Object)
            ' Sets up the completion delegate once.
            If (Me.SaveRdlOperationCompleted Is Nothing) Then
                Me.SaveRdlOperationCompleted = AddressOf Me.OnSaveRdlOperationCompleted
            End If
            ' The argument order matches the blocking call: session, lock group, then the
            ' definition text.
            Me.InvokeAsync("SaveRdl", New Object() {vSessionID, vLockGroupID, vRdl}, Me.SaveRdlOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SaveRdl.
        ''' </summary>
        Private Sub OnSaveRdlOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveRdlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the raw Boolean result and any error.
                RaiseEvent SaveRdlCompleted(Me, New SaveRdlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetUserRights_CY", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUserRights_CY(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vcyFProgKeyRomID As String) As String
            ' The ROM ID goes out as a string next to the lock group ID, and the reply is returned
            ' as an unparsed string.
            Dim results() As Object = Me.Invoke("SetUserRights_CY", New Object() {vSessionID, vLockGroupID, vcyFProgKeyRomID})
            ' Only slot 0 is read.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetUserRights_CYAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vcyFProgKeyRomID As String)
            ' Forwards with a Nothing userState.
            Me.SetUserRights_CYAsync(vSessionID, vLockGroupID, vcyFProgKeyRomID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetUserRights_CYAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vcyFProgKeyRomID As String, ByVal userState As Object)
            ' Lazily creates the SetUserRights_CY completion delegate.
            If (Me.SetUserRights_CYOperationCompleted Is Nothing) Then
                Me.SetUserRights_CYOperationCompleted = AddressOf Me.OnSetUserRights_CYOperationCompleted
            End If
            ' Queues the same three arguments as the blocking form.
            Me.InvokeAsync("SetUserRights_CY", New Object() {vSessionID, vLockGroupID, vcyFProgKeyRomID}, Me.SetUserRights_CYOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SetUserRights_CY.
        ''' </summary>
        Private Sub OnSetUserRights_CYOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetUserRights_CYCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the untouched outcome to SetUserRights_CYCompletedEventArgs.
                RaiseEvent SetUserRights_CYCompleted(Me, New SetUserRights_CYCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockGroupByFProgKeyRomID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockGroupByFProgKeyRomID(ByVal vSessionID As String, ByVal vFProgKeyRomID As String) As System.Guid
            ' Looks up a lock group from a string ROM ID, which makes it the reverse direction of
            ' SetUserRights_CY's lock group plus ROM ID input.
            Dim results() As Object = Me.Invoke("GetLockGroupByFProgKeyRomID", New Object() {vSessionID, vFProgKeyRomID})
            ' The Guid is unboxed from slot 0. Any reply that is not a Guid makes this conversion
            ' throw.
            Return CType(results(0),System.Guid)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockGroupByFProgKeyRomIDAsync(ByVal vSessionID As String, ByVal vFProgKeyRomID As String)
            ' Supplies no user state.
            Me.GetLockGroupByFProgKeyRomIDAsync(vSessionID, vFProgKeyRomID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockGroupByFProgKeyRomIDAsync(ByVal vSessionID As String, ByVal vFProgKeyRomID As String, ByVal userState As Object)
            ' Creates the completion delegate on first use and keeps it for later calls.
            If (Me.GetLockGroupByFProgKeyRomIDOperationCompleted Is Nothing) Then
                Me.GetLockGroupByFProgKeyRomIDOperationCompleted = AddressOf Me.OnGetLockGroupByFProgKeyRomIDOperationCompleted
            End If
            ' Sends the session ID and ROM ID string.
            Me.InvokeAsync("GetLockGroupByFProgKeyRomID", New Object() {vSessionID, vFProgKeyRomID}, Me.GetLockGroupByFProgKeyRomIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetLockGroupByFProgKeyRomID.
        ''' </summary>
        Private Sub OnGetLockGroupByFProgKeyRomIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLockGroupByFProgKeyRomIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the raw Guid result still boxed inside the result array.
                RaiseEvent GetLockGroupByFProgKeyRomIDCompleted(Me, New GetLockGroupByFProgKeyRomIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
