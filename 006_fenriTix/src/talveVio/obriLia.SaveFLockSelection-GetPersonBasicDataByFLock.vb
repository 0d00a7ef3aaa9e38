' Client-side proxy methods that forward calls to a SOAP web service over HTTP, with each
' operation offered three ways: a blocking function, a short async overload and a full async
' overload. The blocking function packs its arguments into an object array in signature order,
' calls the inherited Invoke and casts the returned array, where index 0 is the return value and
' index 1 is any ByRef count. Both async overloads end in the full one, which lazily caches a
' completion callback and hands everything to InvokeAsync. When the reply arrives, that callback
' wraps the outcome in an event-args object and raises the matching Completed event, but only if a
' handler is attached, so callers must subscribe before the reply comes back.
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
        ''' Completion callback for GetFLocksSelection calls started through InvokeAsync. The
        ''' argument is typed Object because InvokeAsync delivers it through a SendOrPostCallback
        ''' delegate, and it is cast back to the InvokeCompletedEventArgs that InvokeAsync supplies.
        ''' </summary>
        Private Sub OnGetFLocksSelectionOperationCompleted(ByVal arg As Object)
            ' GetFLocksSelectionCompletedEvent is the backing field Visual Basic generates for the
            ' GetFLocksSelectionCompleted event. It is Nothing while no handler is attached, and
            ' in that case the outcome is dropped silently, including any error it carries.
            If (Not (Me.GetFLocksSelectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A failed call
                ' does not throw here; the exception travels inside the args object, so handlers
                ' must look at Error before trusting the results.
                RaiseEvent GetFLocksSelectionCompleted(Me, New GetFLocksSelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute supplies the SOAP action and the request and response namespaces. Literal
        ''' with Wrapped means the arguments are serialized as child elements of one wrapper element
        ''' named after the operation, and each element takes its parameter's name, so renaming a
        ''' parameter changes the XML that is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveFLockSelection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveFLockSelection(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockSelectionDataTable) As Boolean
            ' Invoke looks up this method's SOAP metadata by the name string, so the string must
            ' match the method name exactly, and the array must list the arguments in signature
            ' order. The call blocks until the reply is parsed, and a SOAP fault surfaces as an
            ' exception rather than as a False result.
            Dim results() As Object = Me.Invoke("SaveFLockSelection", New Object() {vSessionID, voDT})
            ' The reply's single result element is deserialized into results(0) as a boxed
            ' Boolean, and CType unboxes it.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The short overload passes Nothing as userState, so handlers receive Nothing as UserState
        ''' and must tell overlapping SaveFLockSelection calls apart some other way.
        ''' </summary>
        Public Overloads Sub SaveFLockSelectionAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockSelectionDataTable)
            Me.SaveFLockSelectionAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once. The outcome reaches the caller only through the
        ''' SaveFLockSelectionCompleted event, never as a return value.
        ''' </summary>
        Public Overloads Sub SaveFLockSelectionAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockSelectionDataTable, ByVal userState As Object)
            ' The callback delegate is created on first use and cached in this field, so later
            ' calls reuse the same delegate; the check only avoids a new allocation on each call.
            If (Me.SaveFLockSelectionOperationCompleted Is Nothing) Then
                Me.SaveFLockSelectionOperationCompleted = AddressOf Me.OnSaveFLockSelectionOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so when a call starts on
            ' a UI thread, the completion callback and the event run back on that thread.
            Me.InvokeAsync("SaveFLockSelection", New Object() {vSessionID, voDT}, Me.SaveFLockSelectionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same shape as the other completion handlers: the outcome is discarded when nobody
        ''' listens and otherwise repackaged for SaveFLockSelectionCompleted.
        ''' </summary>
        Private Sub OnSaveFLockSelectionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveFLockSelectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the whole Results array, so the Boolean that the blocking
                ' form reads from index 0 sits at the same index here.
                RaiseEvent SaveFLockSelectionCompleted(Me, New SaveFLockSelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the person table, a lock group id and an array of person ids in one request. The
        ''' array is serialized as a nested element with one Guid element per entry.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveCustomerPersonList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCustomerPersonList(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable, ByVal vLockGroupID As Guid, ByVal personsToDeletePermanently() As Guid) As Boolean
            ' vLockGroupID is a non-nullable Guid, so its element is always present in the
            ' request. The personsToDeletePermanently array reference is placed in the argument
            ' list as is.
            Dim results() As Object = Me.Invoke("SaveCustomerPersonList", New Object() {vSessionID, voDT, vLockGroupID, personsToDeletePermanently})
            ' Only the Boolean at index 0 is read, because this operation has no ByRef parameters
            ' and the reply carries nothing else that this method uses.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as userState. The four data arguments keep
        ''' the same order as in the blocking call.
        ''' </summary>
        Public Overloads Sub SaveCustomerPersonListAsync(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable, ByVal vLockGroupID As Guid, ByVal personsToDeletePermanently() As Guid)
            Me.SaveCustomerPersonListAsync(vSessionID, voDT, vLockGroupID, personsToDeletePermanently, Nothing)
        End Sub
        
        ''' <summary>
        ''' The parameter list is the blocking signature plus userState. The array built below must
        ''' match the blocking method's order, because InvokeAsync serializes it using that method's
        ''' metadata.
        ''' </summary>
        Public Overloads Sub SaveCustomerPersonListAsync(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable, ByVal vLockGroupID As Guid, ByVal personsToDeletePermanently() As Guid, ByVal userState As Object)
            ' The callback is cached on first use, as in the other async overloads.
            If (Me.SaveCustomerPersonListOperationCompleted Is Nothing) Then
                Me.SaveCustomerPersonListOperationCompleted = AddressOf Me.OnSaveCustomerPersonListOperationCompleted
            End If
            ' The same four arguments as the blocking call, in the same order, so both paths send
            ' identical XML.
            Me.InvokeAsync("SaveCustomerPersonList", New Object() {vSessionID, voDT, vLockGroupID, personsToDeletePermanently}, Me.SaveCustomerPersonListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the captured context when a SaveCustomerPersonList reply, fault or cancellation
        ''' arrives.
        ''' </summary>
        Private Sub OnSaveCustomerPersonListOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome of the save is lost, and so is any error.
            If (Not (Me.SaveCustomerPersonListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler's sender is this proxy instance, so one handler can serve several
                ' proxies.
                RaiseEvent SaveCustomerPersonListCompleted(Me, New SaveCustomerPersonListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors SaveCustomerPersonList without the id array. On the client side, the two differ
        ''' only by that argument and by the operation name they target.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveCustomerUserList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCustomerUserList(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable, ByVal vLockGroupID As Guid) As Boolean
            ' The name string selects the SaveCustomerUserList metadata. Copying a neighbouring
            ' line without changing the string would call the wrong operation.
            Dim results() As Object = Me.Invoke("SaveCustomerUserList", New Object() {vSessionID, voDT, vLockGroupID})
            ' The unboxed result is passed straight back with no further check.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The short form supplies Nothing as userState.
        ''' </summary>
        Public Overloads Sub SaveCustomerUserListAsync(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable, ByVal vLockGroupID As Guid)
            Me.SaveCustomerUserListAsync(vSessionID, voDT, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload starts the call and returns without waiting for the service.
        ''' </summary>
        Public Overloads Sub SaveCustomerUserListAsync(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable, ByVal vLockGroupID As Guid, ByVal userState As Object)
            If (Me.SaveCustomerUserListOperationCompleted Is Nothing) Then
                Me.SaveCustomerUserListOperationCompleted = AddressOf Me.OnSaveCustomerUserListOperationCompleted
            End If
            ' The argument array omits userState; InvokeAsync receives userState as a separate
            ' argument and returns it in the completion args.
            Me.InvokeAsync("SaveCustomerUserList", New Object() {vSessionID, voDT, vLockGroupID}, Me.SaveCustomerUserListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Repackages the SaveCustomerUserList outcome when a handler exists.
        ''' </summary>
        Private Sub OnSaveCustomerUserListOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveCustomerUserListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are copied alongside Results, so a cancelled call still
                ' raises the event.
                RaiseEvent SaveCustomerUserListCompleted(Me, New SaveCustomerUserListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The ByRef count is both sent and received: its current value goes to the service as an
        ''' input element, and it is then overwritten from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserListByCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserListByCustomer(ByVal vSessionID As String, ByRef outsideUserSpacePersonCount As Integer) As dsPerson.PersonDataTable
            ' Placing the Integer in the object array boxes a copy, so the caller's variable
            ' changes only through the assignment on the next line.
            Dim results() As Object = Me.Invoke("GetUserListByCustomer", New Object() {vSessionID, outsideUserSpacePersonCount})
            ' results(1) holds the out value. For example, a caller who passes 0 and receives a
            ' reply reporting 3 sees outsideUserSpacePersonCount equal to 3 after the call
            ' returns.
            outsideUserSpacePersonCount = CType(results(1),Integer)
            ' The count is assigned before the table is cast, so the caller's variable is already
            ' updated even if this cast then throws.
            Return CType(results(0),dsPerson.PersonDataTable)
        End Function
        
        ''' <summary>
        ''' Here the count is taken ByVal, so the caller's variable is never updated. The returned
        ''' count reaches the completed event only inside the Results array, at index 1.
        ''' </summary>
        Public Overloads Sub GetUserListByCustomerAsync(ByVal vSessionID As String, ByVal outsideUserSpacePersonCount As Integer)
            Me.GetUserListByCustomerAsync(vSessionID, outsideUserSpacePersonCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Only the initial value of the count is sent; the returned count is not written back
        ''' anywhere by this method.
        ''' </summary>
        Public Overloads Sub GetUserListByCustomerAsync(ByVal vSessionID As String, ByVal outsideUserSpacePersonCount As Integer, ByVal userState As Object)
            If (Me.GetUserListByCustomerOperationCompleted Is Nothing) Then
                Me.GetUserListByCustomerOperationCompleted = AddressOf Me.OnGetUserListByCustomerOperationCompleted
            End If
            ' The count occupies the second slot, matching the blocking call, so the service
            ' receives the same input either way.
            Me.InvokeAsync("GetUserListByCustomer", New Object() {vSessionID, outsideUserSpacePersonCount}, Me.GetUserListByCustomerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetUserListByCustomer. It passes along both the table and the
        ''' count held in Results.
        ''' </summary>
        Private Sub OnGetUserListByCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserListByCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args take the full Results array, so the data table at index 0 and the
                ' count at index 1 both reach the handler.
                RaiseEvent GetUserListByCustomerCompleted(Me, New GetUserListByCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the person table for one lock group. There is no ByRef parameter, so only
        ''' results(0) is used.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserListByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserListByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As Guid) As dsPerson.PersonDataTable
            ' The two arguments are serialized in signature order inside the
            ' GetUserListByLockGroup wrapper element.
            Dim results() As Object = Me.Invoke("GetUserListByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' The cast to the typed data table fails with an exception if the reply does not
            ' deserialize to that type. If the reply carries no table, Nothing is returned.
            Return CType(results(0),dsPerson.PersonDataTable)
        End Function
        
        ''' <summary>
        ''' The short overload passes Nothing for userState.
        ''' </summary>
        Public Overloads Sub GetUserListByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As Guid)
            Me.GetUserListByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking, reusing the cached callback once one exists.
        ''' </summary>
        Public Overloads Sub GetUserListByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal userState As Object)
            If (Me.GetUserListByLockGroupOperationCompleted Is Nothing) Then
                Me.GetUserListByLockGroupOperationCompleted = AddressOf Me.OnGetUserListByLockGroupOperationCompleted
            End If
            ' The argument order matches the blocking overload.
            Me.InvokeAsync("GetUserListByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetUserListByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetUserListByLockGroupCompleted only when it has subscribers.
        ''' </summary>
        Private Sub OnGetUserListByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserListByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler reads the table through the args object built from Results.
                RaiseEvent GetUserListByLockGroupCompleted(Me, New GetUserListByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The session id is the only input, so the request wrapper holds a single element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetZalrorioUserGroupList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetZalrorioUserGroupList(ByVal vSessionID As String) As dsZalrorioUserGroup.ZalrorioUserGroupDataTable
            ' The single-element array still has to be an object array, because Invoke takes all
            ' arguments that way.
            Dim results() As Object = Me.Invoke("GetZalrorioUserGroupList", New Object() {vSessionID})
            ' The returned ZalrorioUserGroupDataTable is a new object deserialized from the reply.
            Return CType(results(0),dsZalrorioUserGroup.ZalrorioUserGroupDataTable)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetZalrorioUserGroupListAsync(ByVal vSessionID As String)
            Me.GetZalrorioUserGroupListAsync(vSessionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches the callback, then starts the request.
        ''' </summary>
        Public Overloads Sub GetZalrorioUserGroupListAsync(ByVal vSessionID As String, ByVal userState As Object)
            If (Me.GetZalrorioUserGroupListOperationCompleted Is Nothing) Then
                Me.GetZalrorioUserGroupListOperationCompleted = AddressOf Me.OnGetZalrorioUserGroupListOperationCompleted
            End If
            ' The session id is the only argument, in the same single slot as in the blocking
            ' call.
            Me.InvokeAsync("GetZalrorioUserGroupList", New Object() {vSessionID}, Me.GetZalrorioUserGroupListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetZalrorioUserGroupList.
        ''' </summary>
        Private Sub OnGetZalrorioUserGroupListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetZalrorioUserGroupListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is forwarded so handlers can tell a cancelled call from an empty
                ' result.
                RaiseEvent GetZalrorioUserGroupListCompleted(Me, New GetZalrorioUserGroupListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a user table, a person table, a string and a space table together, and receives a
        ''' ZalrorioUserDataTable. The returned table is deserialized from the reply, so it is a
        ''' different object from the voDT that was passed in, and changes made on the service
        ''' appear only in the returned table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertUser(ByVal vSessionID As String, ByVal voDT As dsZalrorioUser.ZalrorioUserDataTable, ByVal voPersonDT As dsPerson.PersonDataTable, ByVal vPW As String, ByVal voSpaceDT As dsSpace.SpaceDataTable) As dsZalrorioUser.ZalrorioUserDataTable
            ' The five arguments go in signature order. Swapping the two DataTable arguments would
            ' still compile but would send each table under the other's element name.
            Dim results() As Object = Me.Invoke("InsertUser", New Object() {vSessionID, voDT, voPersonDT, vPW, voSpaceDT})
            ' Only the returned table is read; the tables that were passed in are not updated from
            ' the reply.
            Return CType(results(0),dsZalrorioUser.ZalrorioUserDataTable)
        End Function
        
        ''' <summary>
        ''' The short overload passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertUserAsync(ByVal vSessionID As String, ByVal voDT As dsZalrorioUser.ZalrorioUserDataTable, ByVal voPersonDT As dsPerson.PersonDataTable, ByVal vPW As String, ByVal voSpaceDT As dsSpace.SpaceDataTable)
            Me.InsertUserAsync(vSessionID, voDT, voPersonDT, vPW, voSpaceDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of InsertUser; the inserted result reaches the caller only through
        ''' InsertUserCompleted.
        ''' </summary>
        Public Overloads Sub InsertUserAsync(ByVal vSessionID As String, ByVal voDT As dsZalrorioUser.ZalrorioUserDataTable, ByVal voPersonDT As dsPerson.PersonDataTable, ByVal vPW As String, ByVal voSpaceDT As dsSpace.SpaceDataTable, ByVal userState As Object)
            If (Me.InsertUserOperationCompleted Is Nothing) Then
                Me.InsertUserOperationCompleted = AddressOf Me.OnInsertUserOperationCompleted
            End If
            ' The same five arguments are placed in the same order as in the blocking call.
            Me.InvokeAsync("InsertUser", New Object() {vSessionID, voDT, voPersonDT, vPW, voSpaceDT}, Me.InsertUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Repackages the InsertUser outcome for subscribers.
        ''' </summary>
        Private Sub OnInsertUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When the call fails, the args object carries Error, and its Results cannot be
                ' relied on.
                RaiseEvent InsertUserCompleted(Me, New InsertUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vType is an enum, which the XML serializer writes by member name, so the enum member
        ''' names must be the same on the client and the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyByLockGroupAndType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFProgKeyByLockGroupAndType(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vType As pniProgrammingKeyType) As dsFProgKey.FProgKeyDataTable
            ' The enum value is boxed into the argument array and serialized as its member name.
            Dim results() As Object = Me.Invoke("GetFProgKeyByLockGroupAndType", New Object() {vSessionID, vLockGroupID, vType})
            ' The FProgKey table is cast from results(0) and returned.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetFProgKeyByLockGroupAndTypeAsync(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vType As pniProgrammingKeyType)
            Me.GetFProgKeyByLockGroupAndTypeAsync(vSessionID, vLockGroupID, vType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetFProgKeyByLockGroupAndType without blocking.
        ''' </summary>
        Public Overloads Sub GetFProgKeyByLockGroupAndTypeAsync(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vType As pniProgrammingKeyType, ByVal userState As Object)
            If (Me.GetFProgKeyByLockGroupAndTypeOperationCompleted Is Nothing) Then
                Me.GetFProgKeyByLockGroupAndTypeOperationCompleted = AddressOf Me.OnGetFProgKeyByLockGroupAndTypeOperationCompleted
            End If
            ' The three arguments keep the blocking call's order.
            Me.InvokeAsync("GetFProgKeyByLockGroupAndType", New Object() {vSessionID, vLockGroupID, vType}, Me.GetFProgKeyByLockGroupAndTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetFProgKeyByLockGroupAndType.
        ''' </summary>
        Private Sub OnGetFProgKeyByLockGroupAndTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFProgKeyByLockGroupAndTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed to the handler unchanged.
                RaiseEvent GetFProgKeyByLockGroupAndTypeCompleted(Me, New GetFProgKeyByLockGroupAndTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Because vFProgKey is marked IsNullable, a vFProgKey of Nothing is sent as an element
        ''' flagged xsi:nil instead of being left out of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanAddUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanAddUser(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vZalrorioUserID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vFProgKey As System.Nullable(Of Guid), ByVal vPerson_ID As Guid) As Boolean
            ' The Nullable(Of Guid) is boxed here: a value becomes a boxed Guid, and no value
            ' becomes Nothing.
            Dim results() As Object = Me.Invoke("CanAddUser", New Object() {vSessionID, vLockGroupID, vZalrorioUserID, vFProgKey, vPerson_ID})
            ' The Boolean answer is unboxed from results(0).
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The async overloads carry no XmlElement attribute, but InvokeAsync serializes through
        ''' the CanAddUser metadata, so the nil handling on the blocking method applies here as
        ''' well.
        ''' </summary>
        Public Overloads Sub CanAddUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vZalrorioUserID As String, ByVal vFProgKey As System.Nullable(Of Guid), ByVal vPerson_ID As Guid)
            Me.CanAddUserAsync(vSessionID, vLockGroupID, vZalrorioUserID, vFProgKey, vPerson_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full overload; it caches the callback and starts the request.
        ''' </summary>
        Public Overloads Sub CanAddUserAsync(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vZalrorioUserID As String, ByVal vFProgKey As System.Nullable(Of Guid), ByVal vPerson_ID As Guid, ByVal userState As Object)
            If (Me.CanAddUserOperationCompleted Is Nothing) Then
                Me.CanAddUserOperationCompleted = AddressOf Me.OnCanAddUserOperationCompleted
            End If
            ' vFProgKey is boxed the same way as in the blocking call, so Nothing again becomes a
            ' nil element.
            Me.InvokeAsync("CanAddUser", New Object() {vSessionID, vLockGroupID, vZalrorioUserID, vFProgKey, vPerson_ID}, Me.CanAddUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for CanAddUser.
        ''' </summary>
        Private Sub OnCanAddUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanAddUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean verdict reaches the handler inside Results.
                RaiseEvent CanAddUserCompleted(Me, New CanAddUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vOnlyActiveFProgKeys is passed to the service as a plain Boolean element; any filtering
        ''' it controls happens on the service side, not in this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetZalrorioUserByLockGroupAndZalrorioUserID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetZalrorioUserByLockGroupAndZalrorioUserID(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vZalrorioUserID As String, ByVal vOnlyActiveFProgKeys As Boolean) As dsZalrorioUser.ZalrorioUserDataTable
            ' The four arguments go in signature order, with the user id string in the third slot.
            Dim results() As Object = Me.Invoke("GetZalrorioUserByLockGroupAndZalrorioUserID", New Object() {vSessionID, vLockGroupID, vZalrorioUserID, vOnlyActiveFProgKeys})
            ' Returns the deserialized user table, or Nothing if the reply carries none.
            Return CType(results(0),dsZalrorioUser.ZalrorioUserDataTable)
        End Function
        
        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetZalrorioUserByLockGroupAndZalrorioUserIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vZalrorioUserID As String, ByVal vOnlyActiveFProgKeys As Boolean)
            Me.GetZalrorioUserByLockGroupAndZalrorioUserIDAsync(vSessionID, vLockGroupID, vZalrorioUserID, vOnlyActiveFProgKeys, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the user lookup.
        ''' </summary>
        Public Overloads Sub GetZalrorioUserByLockGroupAndZalrorioUserIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As Guid, ByVal vZalrorioUserID As String, ByVal vOnlyActiveFProgKeys As Boolean, ByVal userState As Object)
            If (Me.GetZalrorioUserByLockGroupAndZalrorioUserIDOperationCompleted Is Nothing) Then
                Me.GetZalrorioUserByLockGroupAndZalrorioUserIDOperationCompleted = AddressOf Me.OnGetZalrorioUserByLockGroupAndZalrorioUserIDOperationCompleted
            End If
            ' The argument order matches the blocking overload.
            Me.InvokeAsync("GetZalrorioUserByLockGroupAndZalrorioUserID", New Object() {vSessionID, vLockGroupID, vZalrorioUserID, vOnlyActiveFProgKeys}, Me.GetZalrorioUserByLockGroupAndZalrorioUserIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetZalrorioUserByLockGroupAndZalrorioUserID.
        ''' </summary>
        Private Sub OnGetZalrorioUserByLockGroupAndZalrorioUserIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetZalrorioUserByLockGroupAndZalrorioUserIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The outcome is passed to the handler whole.
                RaiseEvent GetZalrorioUserByLockGroupAndZalrorioUserIDCompleted(Me, New GetZalrorioUserByLockGroupAndZalrorioUserIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a key table for one lock, and through the ByRef parameter a second value that
        ''' the service reports in the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyBasicDataByFLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyBasicDataByFLock(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByRef outsideUserSpaceKeyCount As Integer) As dsFNKey.FNKeySelectionWithAccessModeDataTable
            ' outsideUserSpaceKeyCount is sent as input in the fourth slot.
            Dim results() As Object = Me.Invoke("GetFNKeyBasicDataByFLock", New Object() {vSessionID, vFLockID, vProgrammedView, outsideUserSpaceKeyCount})
            ' The reply's second value replaces the caller's count before the table is returned.
            outsideUserSpaceKeyCount = CType(results(1),Integer)
            ' The key table comes from results(0).
            Return CType(results(0),dsFNKey.FNKeySelectionWithAccessModeDataTable)
        End Function
        
        ''' <summary>
        ''' Because the count is taken ByVal here, the returned count is available only through the
        ''' completion event.
        ''' </summary>
        Public Overloads Sub GetFNKeyBasicDataByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpaceKeyCount As Integer)
            Me.GetFNKeyBasicDataByFLockAsync(vSessionID, vFLockID, vProgrammedView, outsideUserSpaceKeyCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload; the caller's count variable is never written.
        ''' </summary>
        Public Overloads Sub GetFNKeyBasicDataByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpaceKeyCount As Integer, ByVal userState As Object)
            If (Me.GetFNKeyBasicDataByFLockOperationCompleted Is Nothing) Then
                Me.GetFNKeyBasicDataByFLockOperationCompleted = AddressOf Me.OnGetFNKeyBasicDataByFLockOperationCompleted
            End If
            ' The count's initial value is sent in the same slot as in the blocking call.
            Me.InvokeAsync("GetFNKeyBasicDataByFLock", New Object() {vSessionID, vFLockID, vProgrammedView, outsideUserSpaceKeyCount}, Me.GetFNKeyBasicDataByFLockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetFNKeyBasicDataByFLock.
        ''' </summary>
        Private Sub OnGetFNKeyBasicDataByFLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFNKeyBasicDataByFLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives both the table and the count inside Results.
                RaiseEvent GetFNKeyBasicDataByFLockCompleted(Me, New GetFNKeyBasicDataByFLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as GetFNKeyBasicDataByFLock, with the ByRef count named
        ''' vrOutsideUserSpaceAccessCount and a SecurityAccessAttribute table as the result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockSecurityAccessAttribute", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockSecurityAccessAttribute(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' The fourth slot sends the count's current value.
            Dim results() As Object = Me.Invoke("GetFLockSecurityAccessAttribute", New Object() {vSessionID, vFLockID, vProgrammedView, vrOutsideUserSpaceAccessCount})
            ' The count is read from index 1 before the table is cast.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            ' The access attribute table is returned from results(0).
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        ''' <summary>
        ''' The count is passed ByVal, so the caller's variable is not updated.
        ''' </summary>
        Public Overloads Sub GetFLockSecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceAccessCount As Integer)
            Me.GetFLockSecurityAccessAttributeAsync(vSessionID, vFLockID, vProgrammedView, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetFLockSecurityAccessAttribute without blocking.
        ''' </summary>
        Public Overloads Sub GetFLockSecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            If (Me.GetFLockSecurityAccessAttributeOperationCompleted Is Nothing) Then
                Me.GetFLockSecurityAccessAttributeOperationCompleted = AddressOf Me.OnGetFLockSecurityAccessAttributeOperationCompleted
            End If
            ' The argument order mirrors the blocking method.
            Me.InvokeAsync("GetFLockSecurityAccessAttribute", New Object() {vSessionID, vFLockID, vProgrammedView, vrOutsideUserSpaceAccessCount}, Me.GetFLockSecurityAccessAttributeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetFLockSecurityAccessAttribute.
        ''' </summary>
        Private Sub OnGetFLockSecurityAccessAttributeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockSecurityAccessAttributeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on, count included.
                RaiseEvent GetFLockSecurityAccessAttributeCompleted(Me, New GetFLockSecurityAccessAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the person table with access mode for one lock and writes the returned count
        ''' into outsideUserSpacePersonCount.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonBasicDataByFLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonBasicDataByFLock(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByRef outsideUserSpacePersonCount As Integer) As dsPerson.BasicWithAccessModeDataTable
            ' The count's current value is sent as the fourth argument.
            Dim results() As Object = Me.Invoke("GetPersonBasicDataByFLock", New Object() {vSessionID, vFLockID, vProgrammedView, outsideUserSpacePersonCount})
            ' The reply's count overwrites the caller's variable.
            outsideUserSpacePersonCount = CType(results(1),Integer)
            ' The BasicWithAccessModeDataTable is taken from results(0).
            Return CType(results(0),dsPerson.BasicWithAccessModeDataTable)
        End Function
        
        ''' <summary>
        ''' The short overload forwards with Nothing as userState; no count is written back.
        ''' </summary>
        Public Overloads Sub GetPersonBasicDataByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpacePersonCount As Integer)
            Me.GetPersonBasicDataByFLockAsync(vSessionID, vFLockID, vProgrammedView, outsideUserSpacePersonCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async form; the count is available only in the completed event's Results.
        ''' </summary>
        Public Overloads Sub GetPersonBasicDataByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As Guid, ByVal vProgrammedView As Boolean, ByVal outsideUserSpacePersonCount As Integer, ByVal userState As Object)
            If (Me.GetPersonBasicDataByFLockOperationCompleted Is Nothing) Then
                Me.GetPersonBasicDataByFLockOperationCompleted = AddressOf Me.OnGetPersonBasicDataByFLockOperationCompleted
            End If
            ' The arguments keep the same order as in the blocking call.
            Me.InvokeAsync("GetPersonBasicDataByFLock", New Object() {vSessionID, vFLockID, vProgrammedView, outsideUserSpacePersonCount}, Me.GetPersonBasicDataByFLockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetPersonBasicDataByFLock.
        ''' </summary>
        Private Sub OnGetPersonBasicDataByFLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonBasicDataByFLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives both the table and the count through the args object.
                RaiseEvent GetPersonBasicDataByFLockCompleted(Me, New GetPersonBasicDataByFLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
