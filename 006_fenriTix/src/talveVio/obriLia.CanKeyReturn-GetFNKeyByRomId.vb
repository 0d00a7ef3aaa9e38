' Wraps remote SOAP operations for locks, keys, sessions, persons and security roles as ordinary
' .NET methods on a client derived from SoapHttpClientProtocol. Each operation follows one
' pattern. A blocking method hands its arguments, in declared order, to Invoke and casts the first
' element of the reply array. An Async pair starts the same request through InvokeAsync, and a
' private callback later raises the matching Completed event. Callback delegates live in
' per-operation fields that are filled on first use and reused afterwards. Most operations take a
' session string first; CreateSession and CreateSession2 take a user name, password, code and
' interface version instead, and HelloW takes nothing.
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
        Public Overloads Sub CanLockRemoveFromUseAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' The completion delegate is built only on the first asynchronous call for this
            ' operation. Later calls reuse the stored delegate, so every request for this
            ' operation lands in the same handler and no new delegate is created per call.
            If (Me.CanLockRemoveFromUseOperationCompleted Is Nothing) Then
                Me.CanLockRemoveFromUseOperationCompleted = AddressOf Me.OnCanLockRemoveFromUseOperationCompleted
            End If
            ' InvokeAsync returns at once. Values in the array are paired with the operation's
            ' parameters by position, so their order must match the declared parameters. userState
            ' travels with the request and comes back in the completion arguments; it is also the
            ' key CancelAsync uses to cancel this particular call.
            Me.InvokeAsync("CanLockRemoveFromUse", New Object() {vSessionID, voDT}, Me.CanLockRemoveFromUseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the request started above finishes. The base class posts this callback through
        ''' the async operation it created, so it runs on the context that was current when
        ''' InvokeAsync was called, such as a forms UI thread.
        ''' </summary>
        Private Sub OnCanLockRemoveFromUseOperationCompleted(ByVal arg As Object)
            ' Testing the event's delegate skips building event arguments when nobody has
            ' subscribed. The reply, including any error it carried, is then dropped without
            ' notice.
            If (Not (Me.CanLockRemoveFromUseCompletedEvent) Is Nothing) Then
                ' The base class hands InvokeCompletedEventArgs to callbacks it was given through
                ' InvokeAsync, so this cast from Object matches what arrives here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged, so a handler
                ' must check Error and Cancelled before it relies on the results.
                RaiseEvent CanLockRemoveFromUseCompleted(Me, New CanLockRemoveFromUseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanKeyReturn", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanKeyReturn(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable) As dsFNKey.FNKeySelectionDataTable
            ' Invoke blocks until the reply arrives. It takes the SOAP action and wrapped, literal
            ' layout from the attribute on this method and sends vSessionID then voDT as child
            ' elements. A server fault surfaces as an exception, so no value is returned on
            ' failure.
            Dim results() As Object = Me.Invoke("CanKeyReturn", New Object() {vSessionID, voDT})
            ' Element 0 of the reply array is the operation's return value. CType throws
            ' InvalidCastException if the reply was read as some other type, and lets Nothing
            ' through when no table came back.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanKeyReturnAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable)
            ' Passes Nothing as userState, so the completion arguments carry no state that tells
            ' this call apart from others started the same way.
            Me.CanKeyReturnAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanKeyReturnAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            ' The same lazy set-up as the other operations: the field stays Nothing until the
            ' first asynchronous CanKeyReturn request.
            If (Me.CanKeyReturnOperationCompleted Is Nothing) Then
                Me.CanKeyReturnOperationCompleted = AddressOf Me.OnCanKeyReturnOperationCompleted
            End If
            ' The name string must match the method that carries the SoapDocumentMethod attribute,
            ' because the base class finds the SOAP metadata by that name. Renaming CanKeyReturn
            ' without updating the string would break both the blocking and the asynchronous call.
            Me.InvokeAsync("CanKeyReturn", New Object() {vSessionID, voDT}, Me.CanKeyReturnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the untyped SendOrPostCallback signature to the typed CanKeyReturnCompleted
        ''' event.
        ''' </summary>
        Private Sub OnCanKeyReturnOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanKeyReturnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is the same reply array the blocking call reads, so element 0
                ' holds the returned selection table when Error is Nothing.
                RaiseEvent CanKeyReturnCompleted(Me, New CanKeyReturnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanKeyLinkToPerson", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanKeyLinkToPerson(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable) As dsFNKey.FNKeySelectionDataTable
            ' Sends the session string and a selection table, and receives a table of the same
            ' type. The returned table is built from the reply, not from the voDT instance passed
            ' in.
            Dim results() As Object = Me.Invoke("CanKeyLinkToPerson", New Object() {vSessionID, voDT})
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanKeyLinkToPersonAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable)
            ' Delegates to the three-argument overload with no user state, as every short Async
            ' overload here does.
            Me.CanKeyLinkToPersonAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanKeyLinkToPersonAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            ' The delegate field for CanKeyLinkToPerson is separate from the one for CanKeyReturn,
            ' even though both exchange the same table type, so their completions never cross.
            If (Me.CanKeyLinkToPersonOperationCompleted Is Nothing) Then
                Me.CanKeyLinkToPersonOperationCompleted = AddressOf Me.OnCanKeyLinkToPersonOperationCompleted
            End If
            ' Queues the same two values the blocking CanKeyLinkToPerson sends; any exception is
            ' reported through the completion event rather than thrown here.
            Me.InvokeAsync("CanKeyLinkToPerson", New Object() {vSessionID, voDT}, Me.CanKeyLinkToPersonOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanKeyLinkToPersonOperationCompleted(ByVal arg As Object)
            ' Without subscribers the finished request is ignored; subscribing after the reply has
            ' arrived does not replay it.
            If (Not (Me.CanKeyLinkToPersonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive this proxy instance as sender, so one handler can serve several
                ' proxies and still tell them apart.
                RaiseEvent CanKeyLinkToPersonCompleted(Me, New CanKeyLinkToPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateSession", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateSession(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer) As String
            ' Unlike most operations here, no session string goes out. The user name, password,
            ' code and vWSInterfaceVersion are sent as four elements in this order.
            Dim results() As Object = Me.Invoke("CreateSession", New Object() {vUserName, vPassword, vCode, vWSInterfaceVersion})
            ' A Nothing reply element stays Nothing after CType to String, so callers should check
            ' the result before using it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateSessionAsync(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer)
            ' Forwards all four inputs unchanged and adds a Nothing user state.
            Me.CreateSessionAsync(vUserName, vPassword, vCode, vWSInterfaceVersion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateSessionAsync(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer, ByVal userState As Object)
            ' The delegate for CreateSession is created once per proxy instance and then kept for
            ' the object's lifetime.
            If (Me.CreateSessionOperationCompleted Is Nothing) Then
                Me.CreateSessionOperationCompleted = AddressOf Me.OnCreateSessionOperationCompleted
            End If
            ' The argument array order here must match the blocking CreateSession exactly;
            ' swapping vPassword and vCode would send each value under the wrong element name.
            Me.InvokeAsync("CreateSession", New Object() {vUserName, vPassword, vCode, vWSInterfaceVersion}, Me.CreateSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateSessionOperationCompleted(ByVal arg As Object)
            ' The shared pattern applies: no handlers, no event arguments.
            If (Not (Me.CreateSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateSessionCompleted(Me, New CreateSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateSession2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateSession2(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer) As CreateSessionResult
            ' Takes the same four inputs as CreateSession. Only the declared return type differs,
            ' and the reply element is read into a CreateSessionResult object instead of a String.
            Dim results() As Object = Me.Invoke("CreateSession2", New Object() {vUserName, vPassword, vCode, vWSInterfaceVersion})
            ' CType fails with InvalidCastException if element 0 is not a CreateSessionResult.
            Return CType(results(0),CreateSessionResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateSession2Async(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer)
            ' A short overload with no user state, mirroring CreateSessionAsync.
            Me.CreateSession2Async(vUserName, vPassword, vCode, vWSInterfaceVersion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateSession2Async(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer, ByVal userState As Object)
            ' Has its own delegate field, separate from CreateSession's, so the two session
            ' operations raise their own events.
            If (Me.CreateSession2OperationCompleted Is Nothing) Then
                Me.CreateSession2OperationCompleted = AddressOf Me.OnCreateSession2OperationCompleted
            End If
            ' Uses the operation name "CreateSession2", which ties this request to the attribute
            ' on CreateSession2 and not to CreateSession.
            Me.InvokeAsync("CreateSession2", New Object() {vUserName, vPassword, vCode, vWSInterfaceVersion}, Me.CreateSession2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateSession2OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateSession2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments wrap the raw results; element 0 is the CreateSessionResult
                ' when the call succeeded.
                RaiseEvent CreateSession2Completed(Me, New CreateSession2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/KillSession", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KillSession(ByVal vSessionID As String) As Boolean
            ' Sends only the session string, the one input this operation takes.
            Dim results() As Object = Me.Invoke("KillSession", New Object() {vSessionID})
            ' CType from Object to Boolean turns Nothing into False rather than throwing, so a
            ' Nothing element 0 would read the same as a false answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub KillSessionAsync(ByVal vSessionID As String)
            ' Starts KillSession with no user state to identify it in the completion event.
            Me.KillSessionAsync(vSessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub KillSessionAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' The lazy delegate set-up is shared in form with every other operation in the class.
            If (Me.KillSessionOperationCompleted Is Nothing) Then
                Me.KillSessionOperationCompleted = AddressOf Me.OnKillSessionOperationCompleted
            End If
            ' A single-element argument array, matching the one parameter of KillSession.
            Me.InvokeAsync("KillSession", New Object() {vSessionID}, Me.KillSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnKillSessionOperationCompleted(ByVal arg As Object)
            If (Not (Me.KillSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean stays inside Results; handlers read it from the event arguments once
                ' Error is Nothing.
                RaiseEvent KillSessionCompleted(Me, New KillSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloW", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloW() As String
            ' New Object(-1) {} is an empty array, because -1 is its upper bound and so it holds
            ' zero elements. That matches an operation that declares no parameters.
            Dim results() As Object = Me.Invoke("HelloW", New Object(-1) {})
            ' The reply's first element is read as a String, with Nothing passed through
            ' unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub HelloWAsync()
            ' The parameterless overload adds only a Nothing user state.
            Me.HelloWAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub HelloWAsync(ByVal userState As Object)
            If (Me.HelloWOperationCompleted Is Nothing) Then
                Me.HelloWOperationCompleted = AddressOf Me.OnHelloWOperationCompleted
            End If
            ' The empty argument array is used here too, so the asynchronous request has the same
            ' shape as the blocking one.
            Me.InvokeAsync("HelloW", New Object(-1) {}, Me.HelloWOperationCompleted, userState)
        End Sub
        
        Private Sub OnHelloWOperationCompleted(ByVal arg As Object)
            If (Not (Me.HelloWCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached, as with every operation here.
                RaiseEvent HelloWCompleted(Me, New HelloWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomerPersonList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerPersonList(ByVal vSessionID As String, ByVal selectedIds() As System.Guid) As dsPerson.PersonDataTable
            ' selectedIds goes out as an array of Guid values in array order, after the session
            ' string.
            Dim results() As Object = Me.Invoke("GetCustomerPersonList", New Object() {vSessionID, selectedIds})
            ' The result is a PersonDataTable, read from element 0 of the reply.
            Return CType(results(0),dsPerson.PersonDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCustomerPersonListAsync(ByVal vSessionID As String, ByVal selectedIds() As System.Guid)
            ' Forwards the same Guid array reference; changing that array before the request is
            ' serialized could change what is sent.
            Me.GetCustomerPersonListAsync(vSessionID, selectedIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCustomerPersonListAsync(ByVal vSessionID As String, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            If (Me.GetCustomerPersonListOperationCompleted Is Nothing) Then
                Me.GetCustomerPersonListOperationCompleted = AddressOf Me.OnGetCustomerPersonListOperationCompleted
            End If
            ' The argument order in the array is session string, then Guid array, matching the
            ' blocking call.
            Me.InvokeAsync("GetCustomerPersonList", New Object() {vSessionID, selectedIds}, Me.GetCustomerPersonListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomerPersonListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerPersonListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the PersonDataTable in element 0 for handlers to read.
                RaiseEvent GetCustomerPersonListCompleted(Me, New GetCustomerPersonListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonBasicDataBySpaceLink", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonBasicDataBySpaceLink(ByVal vSessionID As String, ByVal vSpaceIDList() As System.Guid, ByRef outsideUserSpacePersonCount As Integer) As dsPerson.BasicDataTable
            ' outsideUserSpacePersonCount is ByRef, so its incoming value is sent with the request
            ' and the reply carries a new value back.
            Dim results() As Object = Me.Invoke("GetPersonBasicDataBySpaceLink", New Object() {vSessionID, vSpaceIDList, outsideUserSpacePersonCount})
            ' With the wrapped style, ByRef values follow the return value in the reply array, so
            ' index 1 is the count. For example, a reply holding a table and 3 leaves the caller's
            ' variable at 3 and returns the table.
            outsideUserSpacePersonCount = CType(results(1),Integer)
            ' If this cast throws, the caller's count has already been overwritten by the previous
            ' line.
            Return CType(results(0),dsPerson.BasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPersonBasicDataBySpaceLinkAsync(ByVal vSessionID As String, ByVal vSpaceIDList() As System.Guid, ByVal outsideUserSpacePersonCount As Integer)
            ' The asynchronous form takes the count ByVal, so it is only sent. The caller's
            ' variable is never updated, and the returned count reaches the caller only inside the
            ' completion results.
            Me.GetPersonBasicDataBySpaceLinkAsync(vSessionID, vSpaceIDList, outsideUserSpacePersonCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPersonBasicDataBySpaceLinkAsync(ByVal vSessionID As String, ByVal vSpaceIDList() As System.Guid, ByVal outsideUserSpacePersonCount As Integer, ByVal userState As Object)
            If (Me.GetPersonBasicDataBySpaceLinkOperationCompleted Is Nothing) Then
                Me.GetPersonBasicDataBySpaceLinkOperationCompleted = AddressOf Me.OnGetPersonBasicDataBySpaceLinkOperationCompleted
            End If
            ' The count is passed as the third array element, in the same position the blocking
            ' call uses.
            Me.InvokeAsync("GetPersonBasicDataBySpaceLink", New Object() {vSessionID, vSpaceIDList, outsideUserSpacePersonCount}, Me.GetPersonBasicDataBySpaceLinkOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPersonBasicDataBySpaceLinkOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonBasicDataBySpaceLinkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds both the table and the count, in the same order the blocking call
                ' reads them.
                RaiseEvent GetPersonBasicDataBySpaceLinkCompleted(Me, New GetPersonBasicDataBySpaceLinkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomerPersonListWithoutUsersByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerPersonListWithoutUsersByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsPerson.PersonDataTable
            ' vLockGroupID is a non-nullable Guid, so it always goes out as a value and never as
            ' nil.
            Dim results() As Object = Me.Invoke("GetCustomerPersonListWithoutUsersByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' Returns the same PersonDataTable type as GetCustomerPersonList, but through a
            ' separate operation name.
            Return CType(results(0),dsPerson.PersonDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCustomerPersonListWithoutUsersByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' The short overload again supplies Nothing as the user state.
            Me.GetCustomerPersonListWithoutUsersByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCustomerPersonListWithoutUsersByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.GetCustomerPersonListWithoutUsersByLockGroupOperationCompleted Is Nothing) Then
                Me.GetCustomerPersonListWithoutUsersByLockGroupOperationCompleted = AddressOf Me.OnGetCustomerPersonListWithoutUsersByLockGroupOperationCompleted
            End If
            ' The operation name must stay identical to the one used in the blocking method, or
            ' the base class cannot find the attribute.
            Me.InvokeAsync("GetCustomerPersonListWithoutUsersByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetCustomerPersonListWithoutUsersByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomerPersonListWithoutUsersByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerPersonListWithoutUsersByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive Results unchanged, with the person table at index 0.
                RaiseEvent GetCustomerPersonListWithoutUsersByLockGroupCompleted(Me, New GetCustomerPersonListWithoutUsersByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPerson", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPerson(ByVal vSessionID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vPersonID As System.Nullable(Of System.Guid)) As dsPerson.PersonDataTable
            ' vPersonID is a nullable Guid. IsNullable:=true makes a Nothing value go out as an
            ' element marked xsi:nil rather than being left out, so the server sees an explicit
            ' null.
            Dim results() As Object = Me.Invoke("GetPerson", New Object() {vSessionID, vPersonID})
            ' A Nothing reply element becomes a Nothing table, not an empty one.
            Return CType(results(0),dsPerson.PersonDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPersonAsync(ByVal vSessionID As String, ByVal vPersonID As System.Nullable(Of System.Guid))
            ' The async overloads carry no XmlElement attribute of their own. Serialization is
            ' still driven by the attribute on GetPerson, which the base class finds through the
            ' operation name.
            Me.GetPersonAsync(vSessionID, vPersonID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPersonAsync(ByVal vSessionID As String, ByVal vPersonID As System.Nullable(Of System.Guid), ByVal userState As Object)
            If (Me.GetPersonOperationCompleted Is Nothing) Then
                Me.GetPersonOperationCompleted = AddressOf Me.OnGetPersonOperationCompleted
            End If
            ' A Nothing vPersonID is boxed as Nothing in the array and is then sent as nil, as in
            ' the blocking call.
            Me.InvokeAsync("GetPerson", New Object() {vSessionID, vPersonID}, Me.GetPersonOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPersonOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The shared completion pattern, typed for GetPerson.
                RaiseEvent GetPersonCompleted(Me, New GetPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertPersonExt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertPersonExt(ByVal vSessionID As String, ByVal voPersonTable As dsPerson.PersonDataTable, ByVal voPersonsRolesTable As dsSecurityRole.SecurityRoleDataTable, ByVal spaceIds() As System.Guid) As dsPerson.PersonDataTable
            ' Sends four values in one request: the session string, a person table, a role table
            ' and a Guid array, in this order.
            Dim results() As Object = Me.Invoke("InsertPersonExt", New Object() {vSessionID, voPersonTable, voPersonsRolesTable, spaceIds})
            ' The returned PersonDataTable is read from the reply. voPersonTable is not refreshed
            ' with it, so callers should use the return value.
            Return CType(results(0),dsPerson.PersonDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertPersonExtAsync(ByVal vSessionID As String, ByVal voPersonTable As dsPerson.PersonDataTable, ByVal voPersonsRolesTable As dsSecurityRole.SecurityRoleDataTable, ByVal spaceIds() As System.Guid)
            ' Forwards all four inputs and a Nothing user state.
            Me.InsertPersonExtAsync(vSessionID, voPersonTable, voPersonsRolesTable, spaceIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertPersonExtAsync(ByVal vSessionID As String, ByVal voPersonTable As dsPerson.PersonDataTable, ByVal voPersonsRolesTable As dsSecurityRole.SecurityRoleDataTable, ByVal spaceIds() As System.Guid, ByVal userState As Object)
            If (Me.InsertPersonExtOperationCompleted Is Nothing) Then
                Me.InsertPersonExtOperationCompleted = AddressOf Me.OnInsertPersonExtOperationCompleted
            End If
            ' Keeps the same four-element order as the blocking InsertPersonExt.
            Me.InvokeAsync("InsertPersonExt", New Object() {vSessionID, voPersonTable, voPersonsRolesTable, spaceIds}, Me.InsertPersonExtOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertPersonExtOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertPersonExtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results element 0 holds the returned person table once the call succeeds.
                RaiseEvent InsertPersonExtCompleted(Me, New InsertPersonExtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeletePerson", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePerson(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable) As Integer
            ' Returns an Integer read from the reply without further interpretation.
            Dim results() As Object = Me.Invoke("DeletePerson", New Object() {vSessionID, voDT})
            ' CType would turn a Nothing element into 0 rather than throw.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeletePersonAsync(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable)
            ' The short overload again adds no user state.
            Me.DeletePersonAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeletePersonAsync(ByVal vSessionID As String, ByVal voDT As dsPerson.PersonDataTable, ByVal userState As Object)
            If (Me.DeletePersonOperationCompleted Is Nothing) Then
                Me.DeletePersonOperationCompleted = AddressOf Me.OnDeletePersonOperationCompleted
            End If
            ' Sends the session string and the person table in that order.
            Me.InvokeAsync("DeletePerson", New Object() {vSessionID, voDT}, Me.DeletePersonOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeletePersonOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePersonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer stays in Results for handlers to read.
                RaiseEvent DeletePersonCompleted(Me, New DeletePersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityRoleByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityRoleByLockGroup(ByVal vSessionID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vLockGroup As System.Nullable(Of System.Guid)) As dsSecurityRole.SecurityRoleDataTable
            ' vLockGroup follows the same nil rule as GetPerson: Nothing is sent as an explicit
            ' nil element, not omitted.
            Dim results() As Object = Me.Invoke("GetSecurityRoleByLockGroup", New Object() {vSessionID, vLockGroup})
            ' Element 0 is read as a SecurityRoleDataTable.
            Return CType(results(0),dsSecurityRole.SecurityRoleDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSecurityRoleByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Nullable(Of System.Guid))
            ' Passes the nullable value through unchanged, so Nothing reaches the request as nil.
            Me.GetSecurityRoleByLockGroupAsync(vSessionID, vLockGroup, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSecurityRoleByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal userState As Object)
            If (Me.GetSecurityRoleByLockGroupOperationCompleted Is Nothing) Then
                Me.GetSecurityRoleByLockGroupOperationCompleted = AddressOf Me.OnGetSecurityRoleByLockGroupOperationCompleted
            End If
            ' Uses the operation name that links this request to the nil rule set on
            ' GetSecurityRoleByLockGroup.
            Me.InvokeAsync("GetSecurityRoleByLockGroup", New Object() {vSessionID, vLockGroup}, Me.GetSecurityRoleByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSecurityRoleByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSecurityRoleByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with Results unchanged, including a Nothing table when the server returns
                ' none.
                RaiseEvent GetSecurityRoleByLockGroupCompleted(Me, New GetSecurityRoleByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertSecurityRoleExt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertSecurityRoleExt(ByVal vSessionID As String, ByVal voSecurityRoleTable As dsSecurityRole.SecurityRoleDataTable, ByVal voAccesses As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable) As dsSecurityRole.SecurityRoleDataTable
            ' Sends the role table and its access attribute table together, in one request after
            ' the session string.
            Dim results() As Object = Me.Invoke("InsertSecurityRoleExt", New Object() {vSessionID, voSecurityRoleTable, voAccesses})
            ' The returned role table is separate from voSecurityRoleTable; the input table is not
            ' updated from it.
            Return CType(results(0),dsSecurityRole.SecurityRoleDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertSecurityRoleExtAsync(ByVal vSessionID As String, ByVal voSecurityRoleTable As dsSecurityRole.SecurityRoleDataTable, ByVal voAccesses As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            ' Forwards both tables and adds no user state.
            Me.InsertSecurityRoleExtAsync(vSessionID, voSecurityRoleTable, voAccesses, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertSecurityRoleExtAsync(ByVal vSessionID As String, ByVal voSecurityRoleTable As dsSecurityRole.SecurityRoleDataTable, ByVal voAccesses As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal userState As Object)
            If (Me.InsertSecurityRoleExtOperationCompleted Is Nothing) Then
                Me.InsertSecurityRoleExtOperationCompleted = AddressOf Me.OnInsertSecurityRoleExtOperationCompleted
            End If
            ' The three-element array matches the blocking call's parameter order.
            Me.InvokeAsync("InsertSecurityRoleExt", New Object() {vSessionID, voSecurityRoleTable, voAccesses}, Me.InsertSecurityRoleExtOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertSecurityRoleExtOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertSecurityRoleExtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion event carries the returned role table in Results.
                RaiseEvent InsertSecurityRoleExtCompleted(Me, New InsertSecurityRoleExtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyByRomId", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyByRomId(ByVal vSessionID As String, ByVal vRomID As String, ByVal vLockGroupID As System.Guid) As dsFNKey.FNKeyDataTable
            ' vRomID goes out as a String and vLockGroupID as a non-nullable Guid value. This
            ' operation has only a blocking form here, so it has no completion event.
            Dim results() As Object = Me.Invoke("GetFNKeyByRomId", New Object() {vSessionID, vRomID, vLockGroupID})
            ' The reply is an FNKeyDataTable, a different table type from the
            ' FNKeySelectionDataTable that CanKeyReturn and CanKeyLinkToPerson exchange.
            Return CType(results(0),dsFNKey.FNKeyDataTable)
        End Function
        
    End Class
    
End Namespace
