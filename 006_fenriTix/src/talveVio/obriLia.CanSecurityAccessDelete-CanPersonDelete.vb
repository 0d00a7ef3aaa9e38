' Lets the rest of the program call a set of remote SOAP operations as if they were local methods.
' Each operation takes a session ID string first, followed by a typed DataTable or Guid keys. The
' synchronous function passes its arguments to Invoke, which sends a document/literal wrapped SOAP
' request over HTTP and returns the deserialized reply as an object array; slot 0 of that array is
' cast to the declared return type. The async overloads call InvokeAsync with a callback delegate
' that is built once and cached per operation, and that callback raises a matching Completed
' event. Callers must attach a handler before starting an async call, because a completion with no
' subscriber is dropped.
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
        ''' The attribute tells the SOAP base class how to build the message. The first argument
        ''' becomes the SOAPAction header. Literal use means XmlSerializer writes the parameters as
        ''' plain XML. Wrapped style puts them inside one element named after the operation, in the
        ''' given request and response namespaces.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSecurityAccessDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSecurityAccessDelete(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable) As dsSecurityAccess.SecurityAccessDataTable
            ' Invoke finds this method's SOAP metadata by the name passed as a string, so the
            ' literal must equal the method name exactly. The argument array must list values in
            ' parameter order, because they are matched to parameters by position. A SOAP fault or
            ' a transport failure is thrown from here, so the cast below never runs on failure.
            Dim results() As Object = Me.Invoke("CanSecurityAccessDelete", New Object() {vSessionID, voDT})
            ' Slot 0 always holds the operation's return value. The reply is deserialized from the
            ' response body, so the caller gets a new table instance, not its own voDT with
            ' changes applied. If the slot is Nothing, the cast returns Nothing instead of
            ' throwing.
            Return CType(results(0),dsSecurityAccess.SecurityAccessDataTable)
        End Function
        
        ''' <summary>
        ''' Starts the call with Nothing as user state, so a Completed handler cannot use UserState
        ''' to tell overlapping calls of this operation apart.
        ''' </summary>
        Public Overloads Sub CanSecurityAccessDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable)
            Me.CanSecurityAccessDeleteAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is not sent to the service. It travels to the completion callback and comes
        ''' back in the event arguments, so a handler can match each result to the call that started
        ''' it.
        ''' </summary>
        Public Overloads Sub CanSecurityAccessDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable, ByVal userState As Object)
            ' The callback delegate is built on the first async call and then reused by every
            ' later call of this operation, so each call does not allocate a new delegate.
            If (Me.CanSecurityAccessDeleteOperationCompleted Is Nothing) Then
                Me.CanSecurityAccessDeleteOperationCompleted = AddressOf Me.OnCanSecurityAccessDeleteOperationCompleted
            End If
            ' InvokeAsync returns at once while the request runs in the background. The cached
            ' callback is posted through the synchronization context captured when the call began,
            ' so a call started on a UI thread gets its Completed event on that thread.
            Me.InvokeAsync("CanSecurityAccessDelete", New Object() {vSessionID, voDT}, Me.CanSecurityAccessDeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework's general completion arguments into the operation-specific event
        ''' arguments that callers subscribe to.
        ''' </summary>
        Private Sub OnCanSecurityAccessDeleteOperationCompleted(ByVal arg As Object)
            ' VB keeps each event's handler list in a hidden field named after the event plus
            ' Event. It is Nothing while no handler is attached. Is binds tighter than Not, so the
            ' test reads "handlers exist". With no handler, the result, and any error, is
            ' discarded without notice.
            If (Not (Me.CanSecurityAccessDeleteCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object to fit the callback delegate. The protocol base
                ' class passes an InvokeCompletedEventArgs, which holds the result array, any
                ' exception, the cancellation flag and the user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed on unchanged. When Error is set or Cancelled is True,
                ' the result array may not hold a usable value, so handlers should check those two
                ' first.
                RaiseEvent CanSecurityAccessDeleteCompleted(Me, New CanSecurityAccessDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same message settings as the delete check above, but the reply is a single Boolean
        ''' instead of a table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSecurityAccessInsert", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSecurityAccessInsert(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable) As Boolean
            ' The whole SecurityAccessDataTable is serialized into the request body with every row
            ' it holds, so the request grows with the table.
            Dim results() As Object = Me.Invoke("CanSecurityAccessInsert", New Object() {vSessionID, voDT})
            ' The reply is deserialized into a boxed Boolean that CType unboxes. Under VB rules a
            ' Nothing slot would convert to False rather than throw.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub CanSecurityAccessInsertAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable)
            Me.CanSecurityAccessInsertAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub CanSecurityAccessInsertAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable, ByVal userState As Object)
            ' The field is checked and set without a lock. Two threads starting the first call
            ' together could each build a delegate, but both point at the same handler method, so
            ' either assignment behaves the same.
            If (Me.CanSecurityAccessInsertOperationCompleted Is Nothing) Then
                Me.CanSecurityAccessInsertOperationCompleted = AddressOf Me.OnCanSecurityAccessInsertOperationCompleted
            End If
            ' The operation name must match the sync function's name, because InvokeAsync looks up
            ' the SOAP attribute by that name.
            Me.InvokeAsync("CanSecurityAccessInsert", New Object() {vSessionID, voDT}, Me.CanSecurityAccessInsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished async call of this operation.
        ''' </summary>
        Private Sub OnCanSecurityAccessInsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanSecurityAccessInsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new arguments object is built per completion, so each handler invocation sees
                ' only that call's Results, Error and UserState.
                RaiseEvent CanSecurityAccessInsertCompleted(Me, New CanSecurityAccessInsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends and receives the same table type, FNKeySelectionDataTable, so the reply has the
        ''' same columns as the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanKeyDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanKeyDelete(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable) As dsFNKey.FNKeySelectionDataTable
            ' Two values go out, in this order: the session ID, then the selection table.
            Dim results() As Object = Me.Invoke("CanKeyDelete", New Object() {vSessionID, voDT})
            ' A reply of the same table type. A Nothing slot stays Nothing after the cast, so code
            ' that reads rows from the result should allow for that.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        ''' <summary>
        ''' Shorthand overload that leaves user state as Nothing.
        ''' </summary>
        Public Overloads Sub CanKeyDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable)
            Me.CanKeyDeleteAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same table as the sync form. The table comes back only inside the completion's
        ''' result array, never through this parameter.
        ''' </summary>
        Public Overloads Sub CanKeyDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            If (Me.CanKeyDeleteOperationCompleted Is Nothing) Then
                Me.CanKeyDeleteOperationCompleted = AddressOf Me.OnCanKeyDeleteOperationCompleted
            End If
            ' Starts the background request. An exception here, for example from an invalid
            ' argument, reaches the caller directly; a failure during the request is reported
            ' through the event's Error.
            Me.InvokeAsync("CanKeyDelete", New Object() {vSessionID, voDT}, Me.CanKeyDeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the key delete check. It does nothing when no handler is attached.
        ''' </summary>
        Private Sub OnCanKeyDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanKeyDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw result array into the typed arguments, so the returned table is
                ' read from there, not from any field of this class.
                RaiseEvent CanKeyDeleteCompleted(Me, New CanKeyDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean reply for an FProgKeyAllDataTable argument, using the same document/literal
        ''' wrapped message shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanFProgKeyAdd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanFProgKeyAdd(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyAllDataTable) As Boolean
            ' The session ID is sent with every operation in this class, so the service can tie
            ' each call to a session without extra headers.
            Dim results() As Object = Me.Invoke("CanFProgKeyAdd", New Object() {vSessionID, voDT})
            ' Unboxes the reply flag. The rows sent in voDT are not returned or changed by this
            ' call.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub CanFProgKeyAddAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyAllDataTable)
            Me.CanFProgKeyAddAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' The table is captured into the argument array at call time. Edits the caller makes to
        ''' the same table object before the request is serialized in the background could be
        ''' included in what is sent.
        ''' </summary>
        Public Overloads Sub CanFProgKeyAddAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyAllDataTable, ByVal userState As Object)
            If (Me.CanFProgKeyAddOperationCompleted Is Nothing) Then
                Me.CanFProgKeyAddOperationCompleted = AddressOf Me.OnCanFProgKeyAddOperationCompleted
            End If
            ' Queues the request and returns at once. The cached delegate routes completion to the
            ' handler method below.
            Me.InvokeAsync("CanFProgKeyAdd", New Object() {vSessionID, voDT}, Me.CanFProgKeyAddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs for each finished call of this operation.
        ''' </summary>
        Private Sub OnCanFProgKeyAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanFProgKeyAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded, so a handler can tell a failed check from a
                ' False answer.
                RaiseEvent CanFProgKeyAddCompleted(Me, New CanFProgKeyAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two Guid keys and an array of Guids instead of a table. XmlSerializer writes each
        ''' Guid in its standard hyphenated text form.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyCanProgram", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyCanProgram(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFNKey.FNKeySelectionDataTable
            ' Four arguments, in declaration order. selectedIds becomes a wrapper element with one
            ' child per Guid, so an array of three Guids produces three child elements.
            Dim results() As Object = Me.Invoke("GetFNKeyCanProgram", New Object() {vSessionID, vLockGroupID, vRealEstateID, selectedIds})
            ' The reply is a full FNKeySelectionDataTable rebuilt from XML, not a subset of any
            ' table the caller holds.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards all four inputs with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetFNKeyCanProgramAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            Me.GetFNKeyCanProgramAsync(vSessionID, vLockGroupID, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        ''' <summary>
        ''' The selectedIds array is referenced, not copied, when the argument array is built.
        ''' Changing its elements before the background request serializes it could change what is
        ''' sent.
        ''' </summary>
        Public Overloads Sub GetFNKeyCanProgramAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            If (Me.GetFNKeyCanProgramOperationCompleted Is Nothing) Then
                Me.GetFNKeyCanProgramOperationCompleted = AddressOf Me.OnGetFNKeyCanProgramOperationCompleted
            End If
            ' The argument array must list the same four values in the same order as the sync
            ' call, because both are mapped to the same SOAP parameters by position.
            Me.InvokeAsync("GetFNKeyCanProgram", New Object() {vSessionID, vLockGroupID, vRealEstateID, selectedIds}, Me.GetFNKeyCanProgramOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the program-capability query.
        ''' </summary>
        Private Sub OnGetFNKeyCanProgramOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFNKeyCanProgramCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the finished call's data in the operation-specific event arguments.
                RaiseEvent GetFNKeyCanProgramCompleted(Me, New GetFNKeyCanProgramCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four inputs and reply type as GetFNKeyCanProgram. On the client side the two differ
        ''' only in operation name and SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeySelectionCanSetToBlackList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeySelectionCanSetToBlackList(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFNKey.FNKeySelectionDataTable
            ' The operation name string is what selects this SOAP action over the one above.
            ' Copying the block without changing it would silently call the other operation.
            Dim results() As Object = Me.Invoke("GetFNKeySelectionCanSetToBlackList", New Object() {vSessionID, vLockGroupID, vRealEstateID, selectedIds})
            ' A Nothing slot becomes a Nothing table.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetFNKeySelectionCanSetToBlackListAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            Me.GetFNKeySelectionCanSetToBlackListAsync(vSessionID, vLockGroupID, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches the completion delegate and then starts the background call.
        ''' </summary>
        Public Overloads Sub GetFNKeySelectionCanSetToBlackListAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            If (Me.GetFNKeySelectionCanSetToBlackListOperationCompleted Is Nothing) Then
                Me.GetFNKeySelectionCanSetToBlackListOperationCompleted = AddressOf Me.OnGetFNKeySelectionCanSetToBlackListOperationCompleted
            End If
            ' Uses the same argument order as the sync function.
            Me.InvokeAsync("GetFNKeySelectionCanSetToBlackList", New Object() {vSessionID, vLockGroupID, vRealEstateID, selectedIds}, Me.GetFNKeySelectionCanSetToBlackListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the blacklist-eligibility query.
        ''' </summary>
        Private Sub OnGetFNKeySelectionCanSetToBlackListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFNKeySelectionCanSetToBlackListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event only when a handler is attached.
                RaiseEvent GetFNKeySelectionCanSetToBlackListCompleted(Me, New GetFNKeySelectionCanSetToBlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A save operation with the same signature as the security-access checks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveSecurityAccessList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveSecurityAccessList(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable) As Boolean
            ' voDT is passed ByVal and the reply carries only a Boolean, so any values the service
            ' assigns to the saved rows do not flow back to the caller.
            Dim results() As Object = Me.Invoke("SaveSecurityAccessList", New Object() {vSessionID, voDT})
            ' The Boolean is the only outcome reported on success; a failure arrives as an
            ' exception from Invoke instead.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub SaveSecurityAccessListAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable)
            Me.SaveSecurityAccessListAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the save in the background. The caller learns the outcome only from the Completed
        ''' event.
        ''' </summary>
        Public Overloads Sub SaveSecurityAccessListAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityAccess.SecurityAccessDataTable, ByVal userState As Object)
            If (Me.SaveSecurityAccessListOperationCompleted Is Nothing) Then
                Me.SaveSecurityAccessListOperationCompleted = AddressOf Me.OnSaveSecurityAccessListOperationCompleted
            End If
            ' Sends the full table, with its rows, as the second argument.
            Me.InvokeAsync("SaveSecurityAccessList", New Object() {vSessionID, voDT}, Me.SaveSecurityAccessListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the save.
        ''' </summary>
        Private Sub OnSaveSecurityAccessListOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveSecurityAccessListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A save that failed in transport surfaces as Error here, not as a False result.
                RaiseEvent SaveSecurityAccessListCompleted(Me, New SaveSecurityAccessListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves a SecurityRoleDataTable. It follows the same Boolean-only reply pattern as
        ''' SaveSecurityAccessList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SavePersonRoleList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePersonRoleList(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable) As Boolean
            ' The session ID comes first and the role table second, matching the parameter order.
            Dim results() As Object = Me.Invoke("SavePersonRoleList", New Object() {vSessionID, voDT})
            ' Unboxes the flag. The table itself is not returned.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub SavePersonRoleListAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable)
            Me.SavePersonRoleListAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the callback once per client instance, then starts the call.
        ''' </summary>
        Public Overloads Sub SavePersonRoleListAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable, ByVal userState As Object)
            If (Me.SavePersonRoleListOperationCompleted Is Nothing) Then
                Me.SavePersonRoleListOperationCompleted = AddressOf Me.OnSavePersonRoleListOperationCompleted
            End If
            ' The request is serialized and sent on a background path.
            Me.InvokeAsync("SavePersonRoleList", New Object() {vSessionID, voDT}, Me.SavePersonRoleListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the role save.
        ''' </summary>
        Private Sub OnSavePersonRoleListOperationCompleted(ByVal arg As Object)
            If (Not (Me.SavePersonRoleListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SavePersonRoleListCompleted with the finished call's data.
                RaiseEvent SavePersonRoleListCompleted(Me, New SavePersonRoleListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Boolean check that takes the same role table type as the role save above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanPersonRoleAdd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanPersonRoleAdd(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable) As Boolean
            ' Sends the session ID and role table.
            Dim results() As Object = Me.Invoke("CanPersonRoleAdd", New Object() {vSessionID, voDT})
            ' Unboxes the service's answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub CanPersonRoleAddAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable)
            Me.CanPersonRoleAddAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate on first use, then starts the call.
        ''' </summary>
        Public Overloads Sub CanPersonRoleAddAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable, ByVal userState As Object)
            If (Me.CanPersonRoleAddOperationCompleted Is Nothing) Then
                Me.CanPersonRoleAddOperationCompleted = AddressOf Me.OnCanPersonRoleAddOperationCompleted
            End If
            ' The name must match the sync method, or the SOAP metadata lookup fails.
            Me.InvokeAsync("CanPersonRoleAdd", New Object() {vSessionID, voDT}, Me.CanPersonRoleAddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the role-add check.
        ''' </summary>
        Private Sub OnCanPersonRoleAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanPersonRoleAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps and raises the completion for subscribers.
                RaiseEvent CanPersonRoleAddCompleted(Me, New CanPersonRoleAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a SpaceDataTable but returns a different table type, SpaceUsageDataTable, so the
        ''' reply cannot be merged back into the input table directly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SpaceUsage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SpaceUsage(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable) As dsSpace.SpaceUsageDataTable
            ' Sends the session ID and the space table.
            Dim results() As Object = Me.Invoke("SpaceUsage", New Object() {vSessionID, voDT})
            ' Casts slot 0 to the usage table type. A Nothing slot stays Nothing.
            Return CType(results(0),dsSpace.SpaceUsageDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub SpaceUsageAsync(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable)
            Me.SpaceUsageAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate, then starts the usage query.
        ''' </summary>
        Public Overloads Sub SpaceUsageAsync(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable, ByVal userState As Object)
            If (Me.SpaceUsageOperationCompleted Is Nothing) Then
                Me.SpaceUsageOperationCompleted = AddressOf Me.OnSpaceUsageOperationCompleted
            End If
            ' Uses the same argument order as the sync form.
            Me.InvokeAsync("SpaceUsage", New Object() {vSessionID, voDT}, Me.SpaceUsageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the usage query.
        ''' </summary>
        Private Sub OnSpaceUsageOperationCompleted(ByVal arg As Object)
            If (Not (Me.SpaceUsageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The usage table is reached through the event arguments' results.
                RaiseEvent SpaceUsageCompleted(Me, New SpaceUsageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean check on a SpaceDataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSpaceAdd", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSpaceAdd(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable) As Boolean
            ' The entire table is sent, whatever number of rows it holds.
            Dim results() As Object = Me.Invoke("CanSpaceAdd", New Object() {vSessionID, voDT})
            ' Unboxes the answer flag.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub CanSpaceAddAsync(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable)
            Me.CanSpaceAddAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate, then starts the call.
        ''' </summary>
        Public Overloads Sub CanSpaceAddAsync(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable, ByVal userState As Object)
            If (Me.CanSpaceAddOperationCompleted Is Nothing) Then
                Me.CanSpaceAddOperationCompleted = AddressOf Me.OnCanSpaceAddOperationCompleted
            End If
            ' Background call for the space-add check.
            Me.InvokeAsync("CanSpaceAdd", New Object() {vSessionID, voDT}, Me.CanSpaceAddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the space-add check.
        ''' </summary>
        Private Sub OnCanSpaceAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanSpaceAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event.
                RaiseEvent CanSpaceAddCompleted(Me, New CanSpaceAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves a SpaceDataTable and reports only a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveSpaceList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveSpaceList(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable) As Boolean
            ' voDT goes out ByVal, so rows are not refreshed from the service.
            Dim results() As Object = Me.Invoke("SaveSpaceList", New Object() {vSessionID, voDT})
            ' Unboxes the save result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub SaveSpaceListAsync(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable)
            Me.SaveSpaceListAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate, then starts the save.
        ''' </summary>
        Public Overloads Sub SaveSpaceListAsync(ByVal vSessionID As String, ByVal voDT As dsSpace.SpaceDataTable, ByVal userState As Object)
            If (Me.SaveSpaceListOperationCompleted Is Nothing) Then
                Me.SaveSpaceListOperationCompleted = AddressOf Me.OnSaveSpaceListOperationCompleted
            End If
            ' Sends the same two values as the sync save.
            Me.InvokeAsync("SaveSpaceList", New Object() {vSessionID, voDT}, Me.SaveSpaceListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the space save.
        ''' </summary>
        Private Sub OnSaveSpaceListOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveSpaceListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error on the event arguments carries any failure of the background save.
                RaiseEvent SaveSpaceListCompleted(Me, New SaveSpaceListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here whose sole input besides the session is a single lock group
        ''' Guid. It returns a BlackListDataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBlackListSelection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBlackListSelection(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsBlackList.BlackListDataTable
            ' Two arguments: the session ID and the Guid, written in text form.
            Dim results() As Object = Me.Invoke("GetBlackListSelection", New Object() {vSessionID, vLockGroupID})
            ' Casts the reply to the blacklist table. A Nothing slot stays Nothing.
            Return CType(results(0),dsBlackList.BlackListDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub GetBlackListSelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            Me.GetBlackListSelectionAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate, then starts the query.
        ''' </summary>
        Public Overloads Sub GetBlackListSelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.GetBlackListSelectionOperationCompleted Is Nothing) Then
                Me.GetBlackListSelectionOperationCompleted = AddressOf Me.OnGetBlackListSelectionOperationCompleted
            End If
            ' Arguments in the same order as the sync call.
            Me.InvokeAsync("GetBlackListSelection", New Object() {vSessionID, vLockGroupID}, Me.GetBlackListSelectionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the blacklist query.
        ''' </summary>
        Private Sub OnGetBlackListSelectionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBlackListSelectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the finished call's data.
                RaiseEvent GetBlackListSelectionCompleted(Me, New GetBlackListSelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a BlackListDataTable and receives a table of the same type in reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanBlackListDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanBlackListDelete(ByVal vSessionID As String, ByVal voDT As dsBlackList.BlackListDataTable) As dsBlackList.BlackListDataTable
            ' Sends the session ID and the blacklist table.
            Dim results() As Object = Me.Invoke("CanBlackListDelete", New Object() {vSessionID, voDT})
            ' The returned table is a new instance and is not the caller's voDT.
            Return CType(results(0),dsBlackList.BlackListDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub CanBlackListDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsBlackList.BlackListDataTable)
            Me.CanBlackListDeleteAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate, then starts the call.
        ''' </summary>
        Public Overloads Sub CanBlackListDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsBlackList.BlackListDataTable, ByVal userState As Object)
            If (Me.CanBlackListDeleteOperationCompleted Is Nothing) Then
                Me.CanBlackListDeleteOperationCompleted = AddressOf Me.OnCanBlackListDeleteOperationCompleted
            End If
            ' Background call for the blacklist delete check.
            Me.InvokeAsync("CanBlackListDelete", New Object() {vSessionID, voDT}, Me.CanBlackListDeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the blacklist delete check.
        ''' </summary>
        Private Sub OnCanBlackListDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanBlackListDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event.
                RaiseEvent CanBlackListDeleteCompleted(Me, New CanBlackListDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vorDT is ByRef, so the SOAP message treats it as in/out: it is sent in the request and a
        ''' replacement comes back in the reply. The function returns a pniPersonCanDeleteErrorType
        ''' value instead of a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanPersonDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanPersonDelete(ByVal vSessionID As String, ByRef vorDT As dsPerson.BasicDataTable, ByVal vLockGroupID As System.Guid) As pniPersonCanDeleteErrorType
            ' The ByRef table is sent like any other argument, between the session ID and the lock
            ' group Guid.
            Dim results() As Object = Me.Invoke("CanPersonDelete", New Object() {vSessionID, vorDT, vLockGroupID})
            ' Invoke places returned in/out values after the return value, so slot 1 is the table
            ' the service sent back. Assigning it replaces the caller's reference. Because this
            ' runs before the return cast, vorDT is already replaced if that cast throws.
            vorDT = CType(results(1),dsPerson.BasicDataTable)
            ' The return value sits in slot 0 even though it is read second.
            Return CType(results(0),pniPersonCanDeleteErrorType)
        End Function
        
        ''' <summary>
        ''' Takes the table ByVal because an async call cannot write into the caller's variable
        ''' after it returns. The service's table is available only from the completion results.
        ''' </summary>
        Public Overloads Sub CanPersonDeleteAsync(ByVal vSessionID As String, ByVal vorDT As dsPerson.BasicDataTable, ByVal vLockGroupID As System.Guid)
            ' Forwards with Nothing as user state.
            Me.CanPersonDeleteAsync(vSessionID, vorDT, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same inputs as the sync form plus userState, which comes back unchanged in the
        ''' completion.
        ''' </summary>
        Public Overloads Sub CanPersonDeleteAsync(ByVal vSessionID As String, ByVal vorDT As dsPerson.BasicDataTable, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Creates and caches the completion delegate on the first async call.
            If (Me.CanPersonDeleteOperationCompleted Is Nothing) Then
                Me.CanPersonDeleteOperationCompleted = AddressOf Me.OnCanPersonDeleteOperationCompleted
            End If
            ' Sends the three values in the sync call's order. The returned table and the return
            ' value both come back in the completion's result array, not through vorDT.
            Me.InvokeAsync("CanPersonDelete", New Object() {vSessionID, vorDT, vLockGroupID}, Me.CanPersonDeleteOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
