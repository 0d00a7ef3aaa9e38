' Client-side proxy methods call a SOAP web service whose operations check whether people and
' locks can be deleted, manage a blacklist that links keys, locks and security access attributes,
' and hand over keys. Each operation follows the same three-part pattern: a synchronous function
' that calls the base class Invoke and unpacks the returned object array, a pair of Async
' overloads that start InvokeAsync with a lazily created callback delegate, and a private
' completion handler that turns the base class's InvokeCompletedEventArgs into an
' operation-specific event. ByRef parameters are sent in the request and then overwritten from
' later slots of the result array, so their order in the argument array and in the unpacking must
' match the service's message layout. The Async overloads take those same values ByVal, so their
' outputs reach the caller only through the completion event's arguments.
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
        ''' Completion callback for the CanPersonDelete asynchronous call; it runs when the base
        ''' class finishes the request and relays the outcome to subscribers of
        ''' CanPersonDeleteCompleted.
        ''' </summary>
        Private Sub OnCanPersonDeleteOperationCompleted(ByVal arg As Object)
            ' CanPersonDeleteCompletedEvent is the hidden backing field Visual Basic creates for
            ' the event; when it is Nothing no one is listening, and the result, including any
            ' error, is dropped without being raised anywhere.
            If (Not (Me.CanPersonDeleteCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs as the state object, so
                ' this cast recovers the results array, error, cancellation flag and caller state
                ' in one step.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results may be Nothing when Error is set or the call was cancelled, so the
                ' event-args constructor receives the raw array and the caller must check Error
                ' before reading any result.
                RaiseEvent CanPersonDeleteCompleted(Me, New CanPersonDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanUserDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanUserDelete(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal voDT As dsPerson.PersonDataTable) As dsPerson.PersonDataTable
            ' Invoke serializes the three values as wrapped, literal SOAP parameters in exactly
            ' this array order, blocks until the response arrives, and throws if the service
            ' returns a fault or the transport fails.
            Dim results() As Object = Me.Invoke("CanUserDelete", New Object() {vSessionID, vLockGroupID, voDT})
            ' Slot 0 of the result array always holds the operation's return value; with no ByRef
            ' parameters there are no further slots to read.
            Return CType(results(0),dsPerson.PersonDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanUserDeleteAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal voDT As dsPerson.PersonDataTable)
            ' Convenience overload that supplies Nothing as the user state, so completion handlers
            ' cannot tell apart concurrent calls started through this form.
            Me.CanUserDeleteAsync(vSessionID, vLockGroupID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanUserDeleteAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal voDT As dsPerson.PersonDataTable, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and kept in this
            ' field, so later calls reuse the same delegate instead of allocating a new one.
            If (Me.CanUserDeleteOperationCompleted Is Nothing) Then
                Me.CanUserDeleteOperationCompleted = AddressOf Me.OnCanUserDeleteOperationCompleted
            End If
            ' InvokeAsync returns immediately; the outcome, including exceptions, arrives only
            ' through OnCanUserDeleteOperationCompleted and then the CanUserDeleteCompleted event.
            Me.InvokeAsync("CanUserDelete", New Object() {vSessionID, vLockGroupID, voDT}, Me.CanUserDeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the finished CanUserDelete request to CanUserDeleteCompleted subscribers, or
        ''' discards it when there are none.
        ''' </summary>
        Private Sub OnCanUserDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanUserDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is passed through unchanged, so slot 0 still holds the
                ' returned person table when the call succeeded.
                RaiseEvent CanUserDeleteCompleted(Me, New CanUserDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanLockDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanLockDelete(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockSelectionDataTable) As dsFLock.FLockSelectionDataTable
            ' Sends the session identifier and the lock selection table as the two request
            ' parameters and waits for the response.
            Dim results() As Object = Me.Invoke("CanLockDelete", New Object() {vSessionID, voDT})
            ' The service returns a lock selection table of the same type as the one sent, read
            ' from result slot 0.
            Return CType(results(0),dsFLock.FLockSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanLockDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockSelectionDataTable)
            ' Same as the four-argument overload with Nothing as user state.
            Me.CanLockDeleteAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanLockDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockSelectionDataTable, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate for CanLockDelete, as in the other
            ' asynchronous methods.
            If (Me.CanLockDeleteOperationCompleted Is Nothing) Then
                Me.CanLockDeleteOperationCompleted = AddressOf Me.OnCanLockDeleteOperationCompleted
            End If
            ' The argument array must list the values in the same order as the synchronous
            ' CanLockDelete so the request message has the same layout.
            Me.InvokeAsync("CanLockDelete", New Object() {vSessionID, voDT}, Me.CanLockDeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CanLockDeleteCompleted only when a handler is attached; otherwise the response
        ''' and any error are ignored.
        ''' </summary>
        Private Sub OnCanLockDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanLockDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanLockDeleteCompleted(Me, New CanLockDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBlackListSelectionbyFLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBlackListSelectionbyFLock(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean, ByRef outsideUserSpaceCount As Integer) As dsBlackList.BlackListDataTable
            ' outsideUserSpaceCount is ByRef, so its current value is still serialized as a
            ' request parameter even though the service also returns a value for it.
            Dim results() As Object = Me.Invoke("GetBlackListSelectionbyFLock", New Object() {vSessionID, vFLockID, vProgrammedView, outsideUserSpaceCount})
            ' Result slot 1 holds the first ByRef value; for example, if the caller passes 0 and
            ' the response carries 3, the caller's variable reads 3 after the call returns.
            outsideUserSpaceCount = CType(results(1),Integer)
            ' The blacklist table comes from slot 0; it is read after the ByRef value, but the
            ' order of these two statements does not change either result.
            Return CType(results(0),dsBlackList.BlackListDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBlackListSelectionbyFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpaceCount As Integer)
            ' In the asynchronous form outsideUserSpaceCount is ByVal, so the value is sent but
            ' the caller's variable is never updated; the returned count is only in the completion
            ' event's results.
            Me.GetBlackListSelectionbyFLockAsync(vSessionID, vFLockID, vProgrammedView, outsideUserSpaceCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBlackListSelectionbyFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpaceCount As Integer, ByVal userState As Object)
            ' The delegate is created once per proxy instance and shared by all
            ' GetBlackListSelectionbyFLock calls started on it.
            If (Me.GetBlackListSelectionbyFLockOperationCompleted Is Nothing) Then
                Me.GetBlackListSelectionbyFLockOperationCompleted = AddressOf Me.OnGetBlackListSelectionbyFLockOperationCompleted
            End If
            ' The argument array carries four entries, matching the synchronous call, so the
            ' service sees the same parameter list either way.
            Me.InvokeAsync("GetBlackListSelectionbyFLock", New Object() {vSessionID, vFLockID, vProgrammedView, outsideUserSpaceCount}, Me.GetBlackListSelectionbyFLockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the completed GetBlackListSelectionbyFLock results, where slot 0 is the table and
        ''' slot 1 the count, to the event-args object.
        ''' </summary>
        Private Sub OnGetBlackListSelectionbyFLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBlackListSelectionbyFLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBlackListSelectionbyFLockCompleted(Me, New GetBlackListSelectionbyFLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBlackListCount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBlackListCount(ByVal vSessionID As String, ByVal vFLockID As System.Guid) As Integer
            ' Sends only the session identifier and the lock Guid; there are no ByRef parameters,
            ' so the response carries a single value.
            Dim results() As Object = Me.Invoke("GetFLockBlackListCount", New Object() {vSessionID, vFLockID})
            ' The integer return value is unboxed from slot 0; if the call fails, Invoke throws
            ' before this line runs.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBlackListCountAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid)
            ' Forwards to the three-argument overload with no user state.
            Me.GetFLockBlackListCountAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBlackListCountAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal userState As Object)
            ' Reuses one cached callback for every GetFLockBlackListCount call made through this
            ' proxy.
            If (Me.GetFLockBlackListCountOperationCompleted Is Nothing) Then
                Me.GetFLockBlackListCountOperationCompleted = AddressOf Me.OnGetFLockBlackListCountOperationCompleted
            End If
            ' Starts the request without blocking; the count is delivered later in slot 0 of the
            ' completion event's results.
            Me.InvokeAsync("GetFLockBlackListCount", New Object() {vSessionID, vFLockID}, Me.GetFLockBlackListCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class completion state into GetFLockBlackListCountCompleted, skipping
        ''' the event when no handler is attached.
        ''' </summary>
        Private Sub OnGetFLockBlackListCountOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockBlackListCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockBlackListCountCompleted(Me, New GetFLockBlackListCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertToBlackList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertToBlackList(ByVal vSessionID As String, ByVal voSADT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFNKeySelectionDT As dsFNKey.FNKeySelectionDataTable, ByRef vorFLockBasicDT As dsFLock.FLockBasicDataTable) As Boolean
            ' The last parameter is ByRef: the table the caller passes is serialized into the
            ' request, and the response supplies a replacement.
            Dim results() As Object = Me.Invoke("InsertToBlackList", New Object() {vSessionID, voSADT, voFNKeySelectionDT, vorFLockBasicDT})
            ' Slot 1 is deserialized from the response, so after the call the caller's variable
            ' refers to that table rather than the object it passed in.
            vorFLockBasicDT = CType(results(1),dsFLock.FLockBasicDataTable)
            ' The Boolean outcome of the insert comes from slot 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertToBlackListAsync(ByVal vSessionID As String, ByVal voSADT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFNKeySelectionDT As dsFNKey.FNKeySelectionDataTable, ByVal vorFLockBasicDT As dsFLock.FLockBasicDataTable)
            ' Passes the table by value, so any lock table the service returns is available only
            ' through the completion event.
            Me.InsertToBlackListAsync(vSessionID, voSADT, voFNKeySelectionDT, vorFLockBasicDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertToBlackListAsync(ByVal vSessionID As String, ByVal voSADT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFNKeySelectionDT As dsFNKey.FNKeySelectionDataTable, ByVal vorFLockBasicDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' Creates the InsertToBlackList completion delegate on first use and caches it for
            ' later calls.
            If (Me.InsertToBlackListOperationCompleted Is Nothing) Then
                Me.InsertToBlackListOperationCompleted = AddressOf Me.OnInsertToBlackListOperationCompleted
            End If
            ' The four arguments keep the synchronous order: session, access attribute table, key
            ' selection table, lock table.
            Me.InvokeAsync("InsertToBlackList", New Object() {vSessionID, voSADT, voFNKeySelectionDT, vorFLockBasicDT}, Me.InsertToBlackListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises InsertToBlackListCompleted with the raw results, so slot 0 is the Boolean and
        ''' slot 1 the returned lock table.
        ''' </summary>
        Private Sub OnInsertToBlackListOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertToBlackListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertToBlackListCompleted(Me, New InsertToBlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteItemFromBlackList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteItemFromBlackList(ByVal vSessionID As String, ByVal voDT As dsBlackList.BlackListDataTable, ByRef vorFLockBasicDT As dsFLock.FLockBasicDataTable) As Boolean
            ' Sends the blacklist rows to remove plus the current lock table, which is also
            ' returned updated.
            Dim results() As Object = Me.Invoke("DeleteItemFromBlackList", New Object() {vSessionID, voDT, vorFLockBasicDT})
            ' Replaces the caller's lock table reference with the one deserialized from result
            ' slot 1.
            vorFLockBasicDT = CType(results(1),dsFLock.FLockBasicDataTable)
            ' The Boolean outcome comes from slot 0; this line reads the result only and does not
            ' affect the ByRef assignment already made.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteItemFromBlackListAsync(ByVal vSessionID As String, ByVal voDT As dsBlackList.BlackListDataTable, ByVal vorFLockBasicDT As dsFLock.FLockBasicDataTable)
            ' Delegates to the overload with a user-state argument, supplying Nothing.
            Me.DeleteItemFromBlackListAsync(vSessionID, voDT, vorFLockBasicDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteItemFromBlackListAsync(ByVal vSessionID As String, ByVal voDT As dsBlackList.BlackListDataTable, ByVal vorFLockBasicDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' Lazily caches the completion delegate for DeleteItemFromBlackList.
            If (Me.DeleteItemFromBlackListOperationCompleted Is Nothing) Then
                Me.DeleteItemFromBlackListOperationCompleted = AddressOf Me.OnDeleteItemFromBlackListOperationCompleted
            End If
            ' Queues the delete request; the caller's lock table variable is never changed by this
            ' path.
            Me.InvokeAsync("DeleteItemFromBlackList", New Object() {vSessionID, voDT, vorFLockBasicDT}, Me.DeleteItemFromBlackListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion to DeleteItemFromBlackListCompleted, or drops it when nothing is
        ''' subscribed.
        ''' </summary>
        Private Sub OnDeleteItemFromBlackListOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteItemFromBlackListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteItemFromBlackListCompleted(Me, New DeleteItemFromBlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanBlackListAdd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanBlackListAdd(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessAttDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable) As dsBlackList.BlackListDataTable
            ' Sends the key selection and security access attribute tables; the response is a
            ' blacklist table rather than a simple flag.
            Dim results() As Object = Me.Invoke("CanBlackListAdd", New Object() {vSessionID, voKeyDT, voSecurityAccessAttDT})
            ' The blacklist table in slot 0 is the only result value, because no parameter is
            ' ByRef.
            Return CType(results(0),dsBlackList.BlackListDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanBlackListAddAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessAttDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            ' Equivalent to the four-argument overload with Nothing as user state.
            Me.CanBlackListAddAsync(vSessionID, voKeyDT, voSecurityAccessAttDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanBlackListAddAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessAttDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal userState As Object)
            ' The delegate field starts as Nothing and is filled on the first CanBlackListAdd
            ' asynchronous call.
            If (Me.CanBlackListAddOperationCompleted Is Nothing) Then
                Me.CanBlackListAddOperationCompleted = AddressOf Me.OnCanBlackListAddOperationCompleted
            End If
            ' Parameter order here must stay identical to the synchronous call so both produce the
            ' same request.
            Me.InvokeAsync("CanBlackListAdd", New Object() {vSessionID, voKeyDT, voSecurityAccessAttDT}, Me.CanBlackListAddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the finished CanBlackListAdd request to its event subscribers together with the
        ''' original user state.
        ''' </summary>
        Private Sub OnCanBlackListAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanBlackListAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanBlackListAddCompleted(Me, New CanBlackListAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessAttributeByCanSetToBlackList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityAccessAttributeByCanSetToBlackList(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realEstateId As System.Guid, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' Two Guids follow the session identifier; the last argument is ByRef and is sent with
            ' its current value.
            Dim results() As Object = Me.Invoke("GetSecurityAccessAttributeByCanSetToBlackList", New Object() {vSessionID, vLockGroupID, realEstateId, vrOutsideUserSpaceAccessCount})
            ' Slot 1 carries the count returned for vrOutsideUserSpaceAccessCount; a caller that
            ' passes 5 and receives 0 ends up with 0.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            ' The security access attribute table is taken from slot 0.
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSecurityAccessAttributeByCanSetToBlackListAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realEstateId As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer)
            ' Passes the count by value, so the returned count is only in the completion event's
            ' results.
            Me.GetSecurityAccessAttributeByCanSetToBlackListAsync(vSessionID, vLockGroupID, realEstateId, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSecurityAccessAttributeByCanSetToBlackListAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal realEstateId As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            ' Builds and caches the completion delegate for
            ' GetSecurityAccessAttributeByCanSetToBlackList on first use.
            If (Me.GetSecurityAccessAttributeByCanSetToBlackListOperationCompleted Is Nothing) Then
                Me.GetSecurityAccessAttributeByCanSetToBlackListOperationCompleted = AddressOf Me.OnGetSecurityAccessAttributeByCanSetToBlackListOperationCompleted
            End If
            ' The four-element argument array mirrors the synchronous request; userState is not
            ' sent to the service and only comes back in the event.
            Me.InvokeAsync("GetSecurityAccessAttributeByCanSetToBlackList", New Object() {vSessionID, vLockGroupID, realEstateId, vrOutsideUserSpaceAccessCount}, Me.GetSecurityAccessAttributeByCanSetToBlackListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the finished request in
        ''' GetSecurityAccessAttributeByCanSetToBlackListCompletedEventArgs and raises the event if
        ''' handled.
        ''' </summary>
        Private Sub OnGetSecurityAccessAttributeByCanSetToBlackListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSecurityAccessAttributeByCanSetToBlackListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSecurityAccessAttributeByCanSetToBlackListCompleted(Me, New GetSecurityAccessAttributeByCanSetToBlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByBlackList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByBlackList(ByVal vSessionID As String, ByVal voBLDT As dsBlackList.BlackListDataTable, ByVal vProgrammedView As Boolean, ByRef vrOutsideUserSpaceFLockCount As Integer) As dsFLock.FLockBasicDataTable
            ' Sends the blacklist table, a Boolean flag and the current count, which the response
            ' then overwrites.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByBlackList", New Object() {vSessionID, voBLDT, vProgrammedView, vrOutsideUserSpaceFLockCount})
            ' Result slot 1 holds the count that replaces the caller's
            ' vrOutsideUserSpaceFLockCount.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' The lock table returned by the operation is in slot 0.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByBlackListAsync(ByVal vSessionID As String, ByVal voBLDT As dsBlackList.BlackListDataTable, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceFLockCount As Integer)
            ' No user state is attached when this shorter overload is used.
            Me.GetFLockBasicDataByBlackListAsync(vSessionID, voBLDT, vProgrammedView, vrOutsideUserSpaceFLockCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByBlackListAsync(ByVal vSessionID As String, ByVal voBLDT As dsBlackList.BlackListDataTable, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal userState As Object)
            ' Caches the completion delegate for GetFLockBasicDataByBlackList the first time it is
            ' needed.
            If (Me.GetFLockBasicDataByBlackListOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByBlackListOperationCompleted = AddressOf Me.OnGetFLockBasicDataByBlackListOperationCompleted
            End If
            ' Starts the request; the count argument is sent but never written back through this
            ' overload.
            Me.InvokeAsync("GetFLockBasicDataByBlackList", New Object() {vSessionID, voBLDT, vProgrammedView, vrOutsideUserSpaceFLockCount}, Me.GetFLockBasicDataByBlackListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFLockBasicDataByBlackListCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnGetFLockBasicDataByBlackListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockBasicDataByBlackListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockBasicDataByBlackListCompleted(Me, New GetFLockBasicDataByBlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataAndClearingLocksDataByBlackList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataAndClearingLocksDataByBlackList(ByVal vSessionID As String, ByVal voBLDT As dsBlackList.BlackListDataTable, ByVal vProgrammedView As Boolean, ByRef vrOutsideUserSpaceFLockCount As Integer, ByRef vorClearingLockDT As dsFLock.FLockBasicDataTable) As dsFLock.FLockBasicDataTable
            ' Two ByRef parameters follow the inputs; both are sent and then replaced, in the same
            ' order, from the response.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataAndClearingLocksDataByBlackList", New Object() {vSessionID, voBLDT, vProgrammedView, vrOutsideUserSpaceFLockCount, vorClearingLockDT})
            ' ByRef values fill the result slots in declaration order after the return value: slot
            ' 1 is the count.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' Slot 2 is the clearing-lock table; swapping slots 1 and 2 would make the Integer
            ' conversion fail on a table.
            vorClearingLockDT = CType(results(2),dsFLock.FLockBasicDataTable)
            ' The main lock table is the return value in slot 0, separate from the clearing-lock
            ' table in slot 2.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataAndClearingLocksDataByBlackListAsync(ByVal vSessionID As String, ByVal voBLDT As dsBlackList.BlackListDataTable, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal vorClearingLockDT As dsFLock.FLockBasicDataTable)
            ' Both ByRef values become ByVal here, so neither is updated for the caller.
            Me.GetFLockBasicDataAndClearingLocksDataByBlackListAsync(vSessionID, voBLDT, vProgrammedView, vrOutsideUserSpaceFLockCount, vorClearingLockDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataAndClearingLocksDataByBlackListAsync(ByVal vSessionID As String, ByVal voBLDT As dsBlackList.BlackListDataTable, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal vorClearingLockDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' Creates the completion delegate for this operation only once per proxy instance.
            If (Me.GetFLockBasicDataAndClearingLocksDataByBlackListOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataAndClearingLocksDataByBlackListOperationCompleted = AddressOf Me.OnGetFLockBasicDataAndClearingLocksDataByBlackListOperationCompleted
            End If
            ' Five arguments in the synchronous order; the results array handed to the completion
            ' event has the same three-slot layout as the synchronous call.
            Me.InvokeAsync("GetFLockBasicDataAndClearingLocksDataByBlackList", New Object() {vSessionID, voBLDT, vProgrammedView, vrOutsideUserSpaceFLockCount, vorClearingLockDT}, Me.GetFLockBasicDataAndClearingLocksDataByBlackListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the three-slot results array to
        ''' GetFLockBasicDataAndClearingLocksDataByBlackListCompletedEventArgs when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetFLockBasicDataAndClearingLocksDataByBlackListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockBasicDataAndClearingLocksDataByBlackListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockBasicDataAndClearingLocksDataByBlackListCompleted(Me, New GetFLockBasicDataAndClearingLocksDataByBlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackL"& _ 
            "ist", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackList(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByRef vrOutsideUserSpaceFLockCount As Integer, ByRef vorClearingLockDT As dsFLock.FLockBasicDataTable) As dsFLock.FLockBasicDataTable
            ' Takes key and security access tables instead of a blacklist, but returns the same
            ' three values as the previous operation.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackList", New Object() {vSessionID, voKeyDT, voSecurityAccessDT, vrOutsideUserSpaceFLockCount, vorClearingLockDT})
            ' Slot 1 becomes the caller's vrOutsideUserSpaceFLockCount.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' Slot 2 replaces the caller's clearing-lock table reference with the deserialized
            ' response table.
            vorClearingLockDT = CType(results(2),dsFLock.FLockBasicDataTable)
            ' Slot 0 holds the returned lock table.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal vorClearingLockDT As dsFLock.FLockBasicDataTable)
            ' Forwards with Nothing as user state; outputs are only available from the completion
            ' event.
            Me.GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListAsync(vSessionID, voKeyDT, voSecurityAccessDT, vrOutsideUserSpaceFLockCount, vorClearingLockDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal vorClearingLockDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate for this operation.
            If (Me.GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListOperationCompleted = AddressOf Me.OnGetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListOperationCompleted
            End If
            ' The argument order matches the synchronous call so the request message is identical.
            Me.InvokeAsync("GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackList", New Object() {vSessionID, voKeyDT, voSecurityAccessDT, vrOutsideUserSpaceFLockCount, vorClearingLockDT}, Me.GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completion event with the results array, which has the same slot layout as
        ''' the synchronous call.
        ''' </summary>
        Private Sub OnGetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompleted(Me, New GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HandOverKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HandOverKey(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable) As Boolean
            ' Sends the session identifier and the selected keys as the two request parameters.
            Dim results() As Object = Me.Invoke("HandOverKey", New Object() {vSessionID, voDT})
            ' The Boolean outcome of the hand-over is read from slot 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub HandOverKeyAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable)
            ' Forwards to the overload that also takes a user-state argument, supplying Nothing.
            Me.HandOverKeyAsync(vSessionID, voDT, Nothing)
        End Sub
        
    End Class
    
End Namespace
