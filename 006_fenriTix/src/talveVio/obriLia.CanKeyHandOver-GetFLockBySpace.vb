' Wraps a set of SOAP web-service operations as typed calls on a client proxy: key hand-over
' checks, key and person lookups, security-role and access-attribute reads and updates, and lock
' lookup by space. Synchronous functions pass their arguments to the inherited Invoke and cast
' elements of the returned object array. Async variants send the same request through InvokeAsync
' instead. An Async overload without userState forwards Nothing to the overload that takes it.
' That overload creates its completion delegate once, stores it in a per-operation field, and on
' completion a private handler turns the framework's completion data into an operation-specific
' event-args object and raises the matching completed event.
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
        
        '''<remarks/>
        Public Overloads Sub HandOverKeyAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            ' The callback delegate is built only on the first async call and kept in the field,
            ' so later calls reuse one SendOrPostCallback. Because it points at this instance's
            ' handler, the completion event is raised from this proxy object.
            If (Me.HandOverKeyOperationCompleted Is Nothing) Then
                Me.HandOverKeyOperationCompleted = AddressOf Me.OnHandOverKeyOperationCompleted
            End If
            ' The name string must match the proxy method name that carries the SOAP metadata, and
            ' the array must follow that method's parameter order, or the request is serialized
            ' against the wrong signature. userState is returned untouched in the completion args
            ' so a caller can tell overlapping calls apart.
            Me.InvokeAsync("HandOverKey", New Object() {vSessionID, voDT}, Me.HandOverKeyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the async call finishes, through the context InvokeAsync captured. arg is the
        ''' framework's InvokeCompletedEventArgs holding the result array, any exception, the cancel
        ''' flag and the caller's userState.
        ''' </summary>
        Private Sub OnHandOverKeyOperationCompleted(ByVal arg As Object)
            ' HandOverKeyCompletedEvent is the hidden delegate field VB generates for the
            ' HandOverKeyCompleted event. Testing it skips building event args when nothing has
            ' subscribed, so without a listener the outcome, errors included, is dropped silently.
            If (Not (Me.HandOverKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures are not thrown here: a failed or cancelled call still raises the event,
                ' so subscribers must check Error and Cancelled before reading the wrapped
                ' results.
                RaiseEvent HandOverKeyCompleted(Me, New HandOverKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanKeyHandOver", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanKeyHandOver(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable) As dsFNKey.FNKeySelectionDataTable
            ' Invoke blocks until the response arrives and sends vSessionID and voDT, in this
            ' order, as the wrapped request body. It returns the response values as an object
            ' array, and a SOAP fault surfaces as an exception from this line instead of a return
            ' value.
            Dim results() As Object = Me.Invoke("CanKeyHandOver", New Object() {vSessionID, voDT})
            ' Element 0 holds the method's return value. The table sent was serialized onto the
            ' wire, so the returned table is a new object built from the response, not voDT
            ' itself; if the response has no value, CType yields Nothing.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanKeyHandOverAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable)
            ' With a Nothing userState, the completion args cannot tell this call apart from other
            ' CanKeyHandOver calls started the same way.
            Me.CanKeyHandOverAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanKeyHandOverAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            ' Same lazy creation as for the hand-over operation: the field stays set for the
            ' proxy's lifetime, so the check is true only on the first call.
            If (Me.CanKeyHandOverOperationCompleted Is Nothing) Then
                Me.CanKeyHandOverOperationCompleted = AddressOf Me.OnCanKeyHandOverOperationCompleted
            End If
            ' InvokeAsync returns at once. The answer reaches the caller only through
            ' OnCanKeyHandOverOperationCompleted and the CanKeyHandOverCompleted event, never as a
            ' return value.
            Me.InvokeAsync("CanKeyHandOver", New Object() {vSessionID, voDT}, Me.CanKeyHandOverOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanKeyHandOverOperationCompleted(ByVal arg As Object)
            ' If nothing handles CanKeyHandOverCompleted, the returned selection table and any
            ' error are discarded.
            If (Not (Me.CanKeyHandOverCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args wrap the whole results array. Element 0 is the selection table,
                ' matching what the synchronous CanKeyHandOver casts.
                RaiseEvent CanKeyHandOverCompleted(Me, New CanKeyHandOverCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyCanHandOverSelectionByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyCanHandOverSelectionByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFNKey.FNKeySelectionDataTable
            ' The four arguments go out in declaration order, and selectedIds is serialized as an
            ' array of Guid elements. The request carries whatever selectedIds holds, whether it
            ' is empty or Nothing.
            Dim results() As Object = Me.Invoke("GetFNKeyCanHandOverSelectionByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds})
            ' The response's return value sits in element 0 and is cast to the same
            ' selection-table type the other key queries use.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyCanHandOverSelectionByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            ' Forwards with a Nothing userState; the lock-group, real-estate and selection
            ' arguments pass through unchanged.
            Me.GetFNKeyCanHandOverSelectionByLockGroupAsync(vSessionID, vLockGroup, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyCanHandOverSelectionByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            ' The delegate field belongs to this operation alone, so hand-over and lock-group
            ' calls never share a completion path.
            If (Me.GetFNKeyCanHandOverSelectionByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFNKeyCanHandOverSelectionByLockGroupOperationCompleted = AddressOf Me.OnGetFNKeyCanHandOverSelectionByLockGroupOperationCompleted
            End If
            ' The array must keep the same order as the synchronous
            ' GetFNKeyCanHandOverSelectionByLockGroup, because both are serialized against that
            ' method's parameter list.
            Me.InvokeAsync("GetFNKeyCanHandOverSelectionByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds}, Me.GetFNKeyCanHandOverSelectionByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFNKeyCanHandOverSelectionByLockGroupOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to the lock-group completed event, the result is dropped.
            If (Not (Me.GetFNKeyCanHandOverSelectionByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation-specific
                ' args in the order the event-args constructor expects.
                RaiseEvent GetFNKeyCanHandOverSelectionByLockGroupCompleted(Me, New GetFNKeyCanHandOverSelectionByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonBasicDataByFNKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonBasicDataByFNKey(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByRef outsideUserSpacePersonCount As Integer) As dsPerson.BasicDataTable
            ' outsideUserSpacePersonCount is ByRef, so it is sent as an input value and also comes
            ' back as an output. Invoke places the return value first and the returned count
            ' second in the result array.
            Dim results() As Object = Me.Invoke("GetPersonBasicDataByFNKey", New Object() {vSessionID, vFNKeyID, vProgrammedView, outsideUserSpacePersonCount})
            ' Overwrites the caller's variable with the count from the response. For example,
            ' passing 0 and receiving 3 leaves the variable at 3; a missing value becomes 0,
            ' because CType of Nothing to Integer gives 0.
            outsideUserSpacePersonCount = CType(results(1),Integer)
            ' The person table is read only after the out value has been copied back, so the ByRef
            ' variable is updated before the function returns.
            Return CType(results(0),dsPerson.BasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPersonBasicDataByFNKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpacePersonCount As Integer)
            ' In the async form the count is ByVal. Its value is sent, but the returned count can
            ' only be read from the results wrapped in the completion args; the caller's variable
            ' never changes.
            Me.GetPersonBasicDataByFNKeyAsync(vSessionID, vFNKeyID, vProgrammedView, outsideUserSpacePersonCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPersonBasicDataByFNKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpacePersonCount As Integer, ByVal userState As Object)
            If (Me.GetPersonBasicDataByFNKeyOperationCompleted Is Nothing) Then
                Me.GetPersonBasicDataByFNKeyOperationCompleted = AddressOf Me.OnGetPersonBasicDataByFNKeyOperationCompleted
            End If
            ' The count is boxed into the argument array as an input only. Any value the service
            ' sends back arrives later as the second element of the completion results.
            Me.InvokeAsync("GetPersonBasicDataByFNKey", New Object() {vSessionID, vFNKeyID, vProgrammedView, outsideUserSpacePersonCount}, Me.GetPersonBasicDataByFNKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPersonBasicDataByFNKeyOperationCompleted(ByVal arg As Object)
            ' No listener on GetPersonBasicDataByFNKeyCompleted means both the person table and
            ' the returned count are discarded.
            If (Not (Me.GetPersonBasicDataByFNKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonBasicDataByFNKeyCompleted(Me, New GetPersonBasicDataByFNKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFNKeyPerson", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFNKeyPerson(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable) As Boolean
            ' Sends the whole voFNKeyDT table as the update payload, and the response carries a
            ' single Boolean.
            Dim results() As Object = Me.Invoke("UpdateFNKeyPerson", New Object() {vSessionID, voFNKeyDT})
            ' CType of Nothing to Boolean gives False in VB, so a missing value reads the same as
            ' an explicit False result.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFNKeyPersonAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable)
            ' Forwards with a Nothing userState. The completion handler then still reports the
            ' Boolean result, but gives no way to match it to a particular call.
            Me.UpdateFNKeyPersonAsync(vSessionID, voFNKeyDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFNKeyPersonAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            If (Me.UpdateFNKeyPersonOperationCompleted Is Nothing) Then
                Me.UpdateFNKeyPersonOperationCompleted = AddressOf Me.OnUpdateFNKeyPersonOperationCompleted
            End If
            ' The update runs asynchronously, so the caller must not assume voFNKeyDT has been
            ' applied until UpdateFNKeyPersonCompleted fires without an error.
            Me.InvokeAsync("UpdateFNKeyPerson", New Object() {vSessionID, voFNKeyDT}, Me.UpdateFNKeyPersonOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFNKeyPersonOperationCompleted(ByVal arg As Object)
            ' Only subscribers learn whether the update succeeded, because the Boolean result
            ' travels only through this event.
            If (Not (Me.UpdateFNKeyPersonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFNKeyPersonCompleted(Me, New UpdateFNKeyPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyCanLinkToPersonByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyCanLinkToPersonByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFNKey.FNKeySelectionDataTable
            ' Has the same argument shape as the hand-over lock-group query, but a separate
            ' operation name, so the two return separately filtered selection tables from the same
            ' kind of input.
            Dim results() As Object = Me.Invoke("GetFNKeyCanLinkToPersonByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds})
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyCanLinkToPersonByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            ' Forwards with a Nothing userState, keeping the argument order of the synchronous
            ' call.
            Me.GetFNKeyCanLinkToPersonByLockGroupAsync(vSessionID, vLockGroup, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyCanLinkToPersonByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            If (Me.GetFNKeyCanLinkToPersonByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFNKeyCanLinkToPersonByLockGroupOperationCompleted = AddressOf Me.OnGetFNKeyCanLinkToPersonByLockGroupOperationCompleted
            End If
            ' The operation name here must match GetFNKeyCanLinkToPersonByLockGroup exactly.
            ' Reusing the hand-over name would silently run the other query.
            Me.InvokeAsync("GetFNKeyCanLinkToPersonByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds}, Me.GetFNKeyCanLinkToPersonByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFNKeyCanLinkToPersonByLockGroupOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to the link-to-person completed event, the result is dropped.
            If (Not (Me.GetFNKeyCanLinkToPersonByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFNKeyCanLinkToPersonByLockGroupCompleted(Me, New GetFNKeyCanLinkToPersonByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyBySecurityAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyBySecurityAccess(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vProgrammedView As Boolean, ByRef outsideUserSpaceKeyCount As Integer) As dsFNKey.FNKeySelectionDataTable
            ' vSecurityAccessID selects the keys and vProgrammedView is sent as a flag.
            ' outsideUserSpaceKeyCount travels both ways like the person count, so the result
            ' array has two elements.
            Dim results() As Object = Me.Invoke("GetFNKeyBySecurityAccess", New Object() {vSessionID, vSecurityAccessID, vProgrammedView, outsideUserSpaceKeyCount})
            ' The second element replaces the caller's count; a missing value becomes 0 after
            ' CType.
            outsideUserSpaceKeyCount = CType(results(1),Integer)
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyBySecurityAccessAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpaceKeyCount As Integer)
            ' As with the other count-returning operations, the async count is ByVal and only its
            ' sent value matters. The updated count returns inside the completion results.
            Me.GetFNKeyBySecurityAccessAsync(vSessionID, vSecurityAccessID, vProgrammedView, outsideUserSpaceKeyCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyBySecurityAccessAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpaceKeyCount As Integer, ByVal userState As Object)
            If (Me.GetFNKeyBySecurityAccessOperationCompleted Is Nothing) Then
                Me.GetFNKeyBySecurityAccessOperationCompleted = AddressOf Me.OnGetFNKeyBySecurityAccessOperationCompleted
            End If
            ' The arguments are boxed in the same order as the synchronous
            ' GetFNKeyBySecurityAccess, so the count is the fourth element.
            Me.InvokeAsync("GetFNKeyBySecurityAccess", New Object() {vSessionID, vSecurityAccessID, vProgrammedView, outsideUserSpaceKeyCount}, Me.GetFNKeyBySecurityAccessOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFNKeyBySecurityAccessOperationCompleted(ByVal arg As Object)
            ' Subscribers get the key table and the returned count together only through
            ' GetFNKeyBySecurityAccessCompleted.
            If (Not (Me.GetFNKeyBySecurityAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFNKeyBySecurityAccessCompleted(Me, New GetFNKeyBySecurityAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyByFNKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyByFNKey(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByRef outsideUserSpaceKeyCount As Integer) As dsFNKey.FNKeySelectionDataTable
            ' Has the same shape as GetFNKeyBySecurityAccess but selects by a single key id. It
            ' also returns the table first and the out-of-space count second.
            Dim results() As Object = Me.Invoke("GetFNKeyByFNKey", New Object() {vSessionID, vFNKeyID, vProgrammedView, outsideUserSpaceKeyCount})
            ' Copies back the count of keys the response reports, overwriting whatever value the
            ' caller sent.
            outsideUserSpaceKeyCount = CType(results(1),Integer)
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyByFNKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpaceKeyCount As Integer)
            ' The count sent here is an input only; the completion args carry the returned one.
            Me.GetFNKeyByFNKeyAsync(vSessionID, vFNKeyID, vProgrammedView, outsideUserSpaceKeyCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyByFNKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpaceKeyCount As Integer, ByVal userState As Object)
            If (Me.GetFNKeyByFNKeyOperationCompleted Is Nothing) Then
                Me.GetFNKeyByFNKeyOperationCompleted = AddressOf Me.OnGetFNKeyByFNKeyOperationCompleted
            End If
            ' The fourth array element is the count, matching the parameter order of the
            ' synchronous GetFNKeyByFNKey.
            Me.InvokeAsync("GetFNKeyByFNKey", New Object() {vSessionID, vFNKeyID, vProgrammedView, outsideUserSpaceKeyCount}, Me.GetFNKeyByFNKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFNKeyByFNKeyOperationCompleted(ByVal arg As Object)
            ' Without a listener, both the key table and the returned count are discarded.
            If (Not (Me.GetFNKeyByFNKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFNKeyByFNKeyCompleted(Me, New GetFNKeyByFNKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePersonSecurityRole", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePersonSecurityRole(ByVal vSessionID As String, ByVal voPersonDT As dsPerson.PersonDataTable, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable) As Boolean
            ' Sends the person table and the role table together in one request. The Boolean reply
            ' covers the whole update, not each row.
            Dim results() As Object = Me.Invoke("UpdatePersonSecurityRole", New Object() {vSessionID, voPersonDT, voSecurityRoleDT})
            ' A missing result reads as False after CType, the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdatePersonSecurityRoleAsync(ByVal vSessionID As String, ByVal voPersonDT As dsPerson.PersonDataTable, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable)
            ' Forwards both tables unchanged with a Nothing userState.
            Me.UpdatePersonSecurityRoleAsync(vSessionID, voPersonDT, voSecurityRoleDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdatePersonSecurityRoleAsync(ByVal vSessionID As String, ByVal voPersonDT As dsPerson.PersonDataTable, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal userState As Object)
            If (Me.UpdatePersonSecurityRoleOperationCompleted Is Nothing) Then
                Me.UpdatePersonSecurityRoleOperationCompleted = AddressOf Me.OnUpdatePersonSecurityRoleOperationCompleted
            End If
            ' The tables are serialized when the request is sent, so a caller that keeps changing
            ' voPersonDT or voSecurityRoleDT may be racing that serialization.
            Me.InvokeAsync("UpdatePersonSecurityRole", New Object() {vSessionID, voPersonDT, voSecurityRoleDT}, Me.UpdatePersonSecurityRoleOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatePersonSecurityRoleOperationCompleted(ByVal arg As Object)
            ' The only way to learn the update's Boolean outcome asynchronously is the
            ' UpdatePersonSecurityRoleCompleted event.
            If (Not (Me.UpdatePersonSecurityRoleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePersonSecurityRoleCompleted(Me, New UpdatePersonSecurityRoleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityRoleByPersonList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityRoleByPersonList(ByVal vSessionID As String, ByVal voPersonIDList() As System.Guid, ByVal vLockGroupID As System.Guid) As dsSecurityRole.SecurityRoleDataTable
            ' voPersonIDList is serialized as an array of Guid elements next to a single
            ' lock-group id. The reply is one role table for the whole list.
            Dim results() As Object = Me.Invoke("GetSecurityRoleByPersonList", New Object() {vSessionID, voPersonIDList, vLockGroupID})
            Return CType(results(0),dsSecurityRole.SecurityRoleDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSecurityRoleByPersonListAsync(ByVal vSessionID As String, ByVal voPersonIDList() As System.Guid, ByVal vLockGroupID As System.Guid)
            ' Forwards with a Nothing userState, passing the person id array through unchanged.
            Me.GetSecurityRoleByPersonListAsync(vSessionID, voPersonIDList, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSecurityRoleByPersonListAsync(ByVal vSessionID As String, ByVal voPersonIDList() As System.Guid, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.GetSecurityRoleByPersonListOperationCompleted Is Nothing) Then
                Me.GetSecurityRoleByPersonListOperationCompleted = AddressOf Me.OnGetSecurityRoleByPersonListOperationCompleted
            End If
            ' The argument order is session, id list, lock group, following the synchronous
            ' GetSecurityRoleByPersonList.
            Me.InvokeAsync("GetSecurityRoleByPersonList", New Object() {vSessionID, voPersonIDList, vLockGroupID}, Me.GetSecurityRoleByPersonListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSecurityRoleByPersonListOperationCompleted(ByVal arg As Object)
            ' No subscriber means the role table is dropped.
            If (Not (Me.GetSecurityRoleByPersonListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSecurityRoleByPersonListCompleted(Me, New GetSecurityRoleByPersonListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSecurityRoleAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSecurityRoleAccesses(ByVal vSessionID As String, ByVal voRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable) As Boolean
            ' Sends a role table and an access-attribute table as one update and returns one
            ' Boolean for the whole call.
            Dim results() As Object = Me.Invoke("UpdateSecurityRoleAccesses", New Object() {vSessionID, voRoleDT, voSecurityAccessDT})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSecurityRoleAccessesAsync(ByVal vSessionID As String, ByVal voRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            ' Forwards both tables with a Nothing userState.
            Me.UpdateSecurityRoleAccessesAsync(vSessionID, voRoleDT, voSecurityAccessDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSecurityRoleAccessesAsync(ByVal vSessionID As String, ByVal voRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal userState As Object)
            If (Me.UpdateSecurityRoleAccessesOperationCompleted Is Nothing) Then
                Me.UpdateSecurityRoleAccessesOperationCompleted = AddressOf Me.OnUpdateSecurityRoleAccessesOperationCompleted
            End If
            ' The Boolean outcome arrives only through UpdateSecurityRoleAccessesCompleted, so
            ' until then the caller cannot know whether the access changes were stored.
            Me.InvokeAsync("UpdateSecurityRoleAccesses", New Object() {vSessionID, voRoleDT, voSecurityAccessDT}, Me.UpdateSecurityRoleAccessesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSecurityRoleAccessesOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to UpdateSecurityRoleAccessesCompleted, both the outcome and
            ' any error are lost.
            If (Not (Me.UpdateSecurityRoleAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSecurityRoleAccessesCompleted(Me, New UpdateSecurityRoleAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonRoleSecurityAccessAttributeByRoleDT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonRoleSecurityAccessAttributeByRoleDT(ByVal vSessionID As String, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' vrOutsideUserSpaceAccessCount is ByRef, so the response carries the attribute table
            ' in element 0 and the updated count in element 1.
            Dim results() As Object = Me.Invoke("GetPersonRoleSecurityAccessAttributeByRoleDT", New Object() {vSessionID, voSecurityRoleDT, vrOutsideUserSpaceAccessCount})
            ' The caller's count is replaced with the returned one, for example 0 sent and 5
            ' received leaves 5; a missing value gives 0.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPersonRoleSecurityAccessAttributeByRoleDTAsync(ByVal vSessionID As String, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal vrOutsideUserSpaceAccessCount As Integer)
            ' In the async form the count is ByVal. The returned count is reachable only through
            ' the results wrapped in the completion args.
            Me.GetPersonRoleSecurityAccessAttributeByRoleDTAsync(vSessionID, voSecurityRoleDT, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPersonRoleSecurityAccessAttributeByRoleDTAsync(ByVal vSessionID As String, ByVal voSecurityRoleDT As dsSecurityRole.SecurityRoleDataTable, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            If (Me.GetPersonRoleSecurityAccessAttributeByRoleDTOperationCompleted Is Nothing) Then
                Me.GetPersonRoleSecurityAccessAttributeByRoleDTOperationCompleted = AddressOf Me.OnGetPersonRoleSecurityAccessAttributeByRoleDTOperationCompleted
            End If
            ' The count is the third argument, following the synchronous
            ' GetPersonRoleSecurityAccessAttributeByRoleDT's parameter order.
            Me.InvokeAsync("GetPersonRoleSecurityAccessAttributeByRoleDT", New Object() {vSessionID, voSecurityRoleDT, vrOutsideUserSpaceAccessCount}, Me.GetPersonRoleSecurityAccessAttributeByRoleDTOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPersonRoleSecurityAccessAttributeByRoleDTOperationCompleted(ByVal arg As Object)
            ' Both the attribute table and the returned count reach callers only through this
            ' event's args.
            If (Not (Me.GetPersonRoleSecurityAccessAttributeByRoleDTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonRoleSecurityAccessAttributeByRoleDTCompleted(Me, New GetPersonRoleSecurityAccessAttributeByRoleDTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBySpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBySpace(ByVal vSessionID As String, ByVal vSpaceID As System.Guid) As dsFLock.FLockBasicDataTable
            ' Sends only the session and the space id. The reply is a lock table of a different
            ' dataset type than the key and role operations return.
            Dim results() As Object = Me.Invoke("GetFLockBySpace", New Object() {vSessionID, vSpaceID})
            ' Element 0 is cast to the lock table type; a missing value gives Nothing, so callers
            ' must handle a null table.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBySpaceAsync(ByVal vSessionID As String, ByVal vSpaceID As System.Guid)
            ' Forwards with a Nothing userState, like the other two-argument forwarders.
            Me.GetFLockBySpaceAsync(vSessionID, vSpaceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBySpaceAsync(ByVal vSessionID As String, ByVal vSpaceID As System.Guid, ByVal userState As Object)
            ' The completion delegate is created on the first call and then reused, as for the
            ' other operations.
            If (Me.GetFLockBySpaceOperationCompleted Is Nothing) Then
                Me.GetFLockBySpaceOperationCompleted = AddressOf Me.OnGetFLockBySpaceOperationCompleted
            End If
            ' The result arrives through the delegate stored in GetFLockBySpaceOperationCompleted,
            ' and userState is passed through so callers can match the reply to this request.
            Me.InvokeAsync("GetFLockBySpace", New Object() {vSessionID, vSpaceID}, Me.GetFLockBySpaceOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
