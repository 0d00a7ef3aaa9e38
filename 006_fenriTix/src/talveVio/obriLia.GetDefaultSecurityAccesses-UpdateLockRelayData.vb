' Client-side calls to a SOAP web service for change-job cancellation, default security accesses,
' activation codes, lock lookups, key checks, relay data and security-access renewal data. Most
' operations come as a blocking function or sub that sends the request through Invoke, a pair of
' Async overloads that queue the same request through InvokeAsync, and a private handler that
' turns the library's InvokeCompletedEventArgs into the operation's own completed event. Every
' operation takes a session string as its first argument. Each async overload sets its callback
' field on first use before starting the request. The operation name string, the order of the
' argument array and the parameter list of the method with that name must stay in step, because
' the serializer pairs them up.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    Partial Public Class obriLia
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Shorter overload that forwards with Nothing as user state, so the completed event
        ''' reports UserState as Nothing; the outcome comes only through CancelChangeJobsCompleted.
        ''' </summary>
        Public Overloads Sub CancelChangeJobsAsync(ByVal sessionID As String, ByVal fLockBasicDataTable As dsFLock.FLockBasicDataTable)
            Me.CancelChangeJobsAsync(sessionID, fLockBasicDataTable, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request and returns at once. The outcome arrives later through
        ''' OnCancelChangeJobsOperationCompleted. userState comes back unchanged in the event
        ''' arguments, and it is also the value HttpWebClientProtocol.CancelAsync takes to abort
        ''' this one call.
        ''' </summary>
        Public Overloads Sub CancelChangeJobsAsync(ByVal sessionID As String, ByVal fLockBasicDataTable As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' The callback field is filled only on the first async call, so every later call
            ' reuses the same delegate.
            If (Me.CancelChangeJobsOperationCompleted Is Nothing) Then
                Me.CancelChangeJobsOperationCompleted = AddressOf Me.OnCancelChangeJobsOperationCompleted
            End If
            ' The array must list the values in the order of this method's parameters, because the
            ' serializer pairs them by position with the parameter metadata of the operation named
            ' in the first argument.
            Me.InvokeAsync("CancelChangeJobs", New Object() {sessionID, fLockBasicDataTable}, Me.CancelChangeJobsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the request has finished, whether it succeeded, failed or was cancelled; arg
        ''' is the InvokeCompletedEventArgs that InvokeAsync builds for its callback.
        ''' </summary>
        Private Sub OnCancelChangeJobsOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing field: with no subscriber nothing is raised, and the
            ' outcome, including any error, is dropped.
            If (Not (Me.CancelChangeJobsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation returns no value, so plain AsyncCompletedEventArgs is used and
                ' invokeArgs.Results is not passed on; handlers learn of failure only through
                ' Error.
                RaiseEvent CancelChangeJobsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal mapping with wrapped parameters: sessionID and lockGroupID travel as
        ''' child elements of one wrapper element named after the operation. The element names come
        ''' from the parameter names in this signature, so renaming a parameter changes what the
        ''' server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDefaultSecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDefaultSecurityAccesses(ByVal sessionID As String, ByVal lockGroupID As System.Guid) As dsSecurityAccess.SecurityAccessDataTable
            ' Blocks until the reply arrives. The name string must equal this method's name,
            ' because Invoke finds the serialization metadata by that name. A server fault is
            ' thrown as a SoapException, not returned.
            Dim results() As Object = Me.Invoke("GetDefaultSecurityAccesses", New Object() {sessionID, lockGroupID})
            ' results holds the return value first, followed by any ByRef values; this operation
            ' has none, so only element 0 is read.
            Return CType(results(0),dsSecurityAccess.SecurityAccessDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state; the table arrives only through
        ''' GetDefaultSecurityAccessesCompleted.
        ''' </summary>
        Public Overloads Sub GetDefaultSecurityAccessesAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid)
            Me.GetDefaultSecurityAccessesAsync(sessionID, lockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of GetDefaultSecurityAccesses with the same arguments; userState
        ''' identifies this call in the completed event.
        ''' </summary>
        Public Overloads Sub GetDefaultSecurityAccessesAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal userState As Object)
            ' The delegate is created once per proxy instance and shared by all later
            ' GetDefaultSecurityAccesses async calls.
            If (Me.GetDefaultSecurityAccessesOperationCompleted Is Nothing) Then
                Me.GetDefaultSecurityAccessesOperationCompleted = AddressOf Me.OnGetDefaultSecurityAccessesOperationCompleted
            End If
            ' Same operation name and argument order as the blocking call, so both paths send
            ' identical requests.
            Me.InvokeAsync("GetDefaultSecurityAccesses", New Object() {sessionID, lockGroupID}, Me.GetDefaultSecurityAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised on completion; converts the library's arguments into the operation's own event
        ''' arguments.
        ''' </summary>
        Private Sub OnGetDefaultSecurityAccessesOperationCompleted(ByVal arg As Object)
            ' With no handler attached the returned table and any error are discarded.
            If (Not (Me.GetDefaultSecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike the void operations, this passes invokeArgs.Results on, so the typed
                ' event arguments can carry the returned table.
                RaiseEvent GetDefaultSecurityAccessesCompleted(Me, New GetDefaultSecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mapping for an operation that changes state on the server and returns no value; its
        ''' three parameters become three child elements of the wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetSecurityAccessAsDefault", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetSecurityAccessAsDefault(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal securityAccessId As System.Guid)
            ' The value Invoke returns is discarded, so success shows only as the absence of an
            ' exception.
            Me.Invoke("SetSecurityAccessAsDefault", New Object() {sessionID, lockGroupID, securityAccessId})
        End Sub
        
        ''' <summary>
        ''' Forwards with Nothing as user state; completion is reported through
        ''' SetSecurityAccessAsDefaultCompleted.
        ''' </summary>
        Public Overloads Sub SetSecurityAccessAsDefaultAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal securityAccessId As System.Guid)
            Me.SetSecurityAccessAsDefaultAsync(sessionID, lockGroupID, securityAccessId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the change without blocking. The caller cannot tell from the return that the
        ''' server applied it and must wait for the completed event.
        ''' </summary>
        Public Overloads Sub SetSecurityAccessAsDefaultAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal securityAccessId As System.Guid, ByVal userState As Object)
            ' Binds the completion callback on first use and keeps it for later calls.
            If (Me.SetSecurityAccessAsDefaultOperationCompleted Is Nothing) Then
                Me.SetSecurityAccessAsDefaultOperationCompleted = AddressOf Me.OnSetSecurityAccessAsDefaultOperationCompleted
            End If
            ' lockGroupID and securityAccessId must stay in this order to match the parameter
            ' list, since both are Guids and a swap would not be caught by any type check.
            Me.InvokeAsync("SetSecurityAccessAsDefault", New Object() {sessionID, lockGroupID, securityAccessId}, Me.SetSecurityAccessAsDefaultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the set-as-default call.
        ''' </summary>
        Private Sub OnSetSecurityAccessAsDefaultOperationCompleted(ByVal arg As Object)
            ' Skipped entirely when nobody listens, so a failed change then goes unnoticed.
            If (Not (Me.SetSecurityAccessAsDefaultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result to carry, so only Error, Cancelled and UserState are reported.
                RaiseEvent SetSecurityAccessAsDefaultCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' securityAccessId may be empty here. Because the XmlElement attribute sets IsNullable, a
        ''' missing value is written as an element marked xsi:nil instead of being left out of the
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSecurityAccessBeDefault", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSecurityAccessBeDefault(ByVal sessionID As String, ByVal lockGroupID As System.Guid, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal securityAccessId As System.Nullable(Of System.Guid)) As Boolean
            ' A Nullable(Of Guid) with no value boxes to Nothing in the argument array, which the
            ' serializer then writes as the nil element.
            Dim results() As Object = Me.Invoke("CanSecurityAccessBeDefault", New Object() {sessionID, lockGroupID, securityAccessId})
            ' Casts the boxed reply to Boolean; in VB, converting Nothing to Boolean gives False
            ' rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state, which is then what UserState holds in the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub CanSecurityAccessBeDefaultAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal securityAccessId As System.Nullable(Of System.Guid))
            Me.CanSecurityAccessBeDefaultAsync(sessionID, lockGroupID, securityAccessId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the Boolean answer is carried by
        ''' CanSecurityAccessBeDefaultCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub CanSecurityAccessBeDefaultAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal securityAccessId As System.Nullable(Of System.Guid), ByVal userState As Object)
            ' Lazily binds the handler so repeated checks do not allocate a new delegate each
            ' time.
            If (Me.CanSecurityAccessBeDefaultOperationCompleted Is Nothing) Then
                Me.CanSecurityAccessBeDefaultOperationCompleted = AddressOf Me.OnCanSecurityAccessBeDefaultOperationCompleted
            End If
            ' securityAccessId is passed as the boxed nullable, so an empty value reaches the
            ' serializer as Nothing, exactly as in the blocking call.
            Me.InvokeAsync("CanSecurityAccessBeDefault", New Object() {sessionID, lockGroupID, securityAccessId}, Me.CanSecurityAccessBeDefaultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the check finishes.
        ''' </summary>
        Private Sub OnCanSecurityAccessBeDefaultOperationCompleted(ByVal arg As Object)
            ' No subscriber means the answer is never delivered.
            If (Not (Me.CanSecurityAccessBeDefaultCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed through so the event arguments can expose the Boolean.
                RaiseEvent CanSecurityAccessBeDefaultCompleted(Me, New CanSecurityAccessBeDefaultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its parameters use lower-case Id; since wrapped element names follow these parameter
        ''' names, they must keep this spelling for the server to bind them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonNortecActivationCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonNortecActivationCode(ByVal sessionId As String, ByVal lockGroupId As System.Guid, ByVal personId As System.Guid) As String
            ' Blocks for the reply; faults are thrown, not returned.
            Dim results() As Object = Me.Invoke("GetPersonNortecActivationCode", New Object() {sessionId, lockGroupId, personId})
            ' Casts the reply to String; an absent or nil reply gives Nothing, so callers need to
            ' test for it before use.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetPersonNortecActivationCodeAsync(ByVal sessionId As String, ByVal lockGroupId As System.Guid, ByVal personId As System.Guid)
            Me.GetPersonNortecActivationCodeAsync(sessionId, lockGroupId, personId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the code arrives in GetPersonNortecActivationCodeCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetPersonNortecActivationCodeAsync(ByVal sessionId As String, ByVal lockGroupId As System.Guid, ByVal personId As System.Guid, ByVal userState As Object)
            ' Creates the completion delegate only once per proxy.
            If (Me.GetPersonNortecActivationCodeOperationCompleted Is Nothing) Then
                Me.GetPersonNortecActivationCodeOperationCompleted = AddressOf Me.OnGetPersonNortecActivationCodeOperationCompleted
            End If
            ' Argument order sessionId, lockGroupId, personId matches the signature; lockGroupId
            ' and personId are both Guids, so a swap would still compile.
            Me.InvokeAsync("GetPersonNortecActivationCode", New Object() {sessionId, lockGroupId, personId}, Me.GetPersonNortecActivationCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the activation-code request.
        ''' </summary>
        Private Sub OnGetPersonNortecActivationCodeOperationCompleted(ByVal arg As Object)
            ' Without a handler attached the code and any error are dropped.
            If (Not (Me.GetPersonNortecActivationCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results so the event arguments can carry the returned string.
                RaiseEvent GetPersonNortecActivationCodeCompleted(Me, New GetPersonNortecActivationCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a whole FLockBasicDataTable as input. The rows are serialized into the request,
        ''' and the reply is deserialized as a new LLockDataTable, separate from any table the
        ''' caller already holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLatestLLocksByFLocks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLatestLLocksByFLocks(ByVal sessionId As String, ByVal flockDT As dsFLock.FLockBasicDataTable) As dsLLock.LLockDataTable
            ' Blocks until the server returns the lock table.
            Dim results() As Object = Me.Invoke("GetLatestLLocksByFLocks", New Object() {sessionId, flockDT})
            ' A reference cast; it only changes the static type of the deserialized table.
            Return CType(results(0),dsLLock.LLockDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetLatestLLocksByFLocksAsync(ByVal sessionId As String, ByVal flockDT As dsFLock.FLockBasicDataTable)
            Me.GetLatestLLocksByFLocksAsync(sessionId, flockDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the table passed in is serialized when the request is sent, so
        ''' changing it while the call is pending is best avoided.
        ''' </summary>
        Public Overloads Sub GetLatestLLocksByFLocksAsync(ByVal sessionId As String, ByVal flockDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' Binds the completion delegate on the first call only.
            If (Me.GetLatestLLocksByFLocksOperationCompleted Is Nothing) Then
                Me.GetLatestLLocksByFLocksOperationCompleted = AddressOf Me.OnGetLatestLLocksByFLocksOperationCompleted
            End If
            ' Same two arguments in the same order as the blocking call.
            Me.InvokeAsync("GetLatestLLocksByFLocks", New Object() {sessionId, flockDT}, Me.GetLatestLLocksByFLocksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called when the lock lookup ends.
        ''' </summary>
        Private Sub OnGetLatestLLocksByFLocksOperationCompleted(ByVal arg As Object)
            ' Does nothing unless GetLatestLLocksByFLocksCompleted has a subscriber.
            If (Not (Me.GetLatestLLocksByFLocksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results so the typed event arguments can hand back the LLockDataTable.
                RaiseEvent GetLatestLLocksByFLocksCompleted(Me, New GetLatestLLocksByFLocksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an array of lock IDs rather than a table; each Guid is written as one repeated
        ''' element inside the array's element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineConnectionNotConnectedLocksByFLockIDs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineConnectionNotConnectedLocksByFLockIDs(ByVal vSessionID As String, ByVal voFlockIDs() As System.Guid) As dsFProgKey.OnlineConnectionDataTable
            ' Blocks for the reply; the parameter names vSessionID and voFlockIDs set the element
            ' names sent.
            Dim results() As Object = Me.Invoke("GetOnlineConnectionNotConnectedLocksByFLockIDs", New Object() {vSessionID, voFlockIDs})
            ' The reply is read as an OnlineConnectionDataTable from dsFProgKey.
            Return CType(results(0),dsFProgKey.OnlineConnectionDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetOnlineConnectionNotConnectedLocksByFLockIDsAsync(ByVal vSessionID As String, ByVal voFlockIDs() As System.Guid)
            Me.GetOnlineConnectionNotConnectedLocksByFLockIDsAsync(vSessionID, voFlockIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the array reference is placed in the argument array as is, not
        ''' copied, so altering it before the request goes out changes what is sent.
        ''' </summary>
        Public Overloads Sub GetOnlineConnectionNotConnectedLocksByFLockIDsAsync(ByVal vSessionID As String, ByVal voFlockIDs() As System.Guid, ByVal userState As Object)
            ' The callback field is set once and reused.
            If (Me.GetOnlineConnectionNotConnectedLocksByFLockIDsOperationCompleted Is Nothing) Then
                Me.GetOnlineConnectionNotConnectedLocksByFLockIDsOperationCompleted = AddressOf Me.OnGetOnlineConnectionNotConnectedLocksByFLockIDsOperationCompleted
            End If
            ' Operation name and argument order mirror the blocking call.
            Me.InvokeAsync("GetOnlineConnectionNotConnectedLocksByFLockIDs", New Object() {vSessionID, voFlockIDs}, Me.GetOnlineConnectionNotConnectedLocksByFLockIDsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the not-connected lookup.
        ''' </summary>
        Private Sub OnGetOnlineConnectionNotConnectedLocksByFLockIDsOperationCompleted(ByVal arg As Object)
            ' Silently ends when no handler is attached.
            If (Not (Me.GetOnlineConnectionNotConnectedLocksByFLockIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results goes into the typed event arguments, which carry the returned table.
                RaiseEvent GetOnlineConnectionNotConnectedLocksByFLockIDsCompleted(Me, New GetOnlineConnectionNotConnectedLocksByFLockIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vRomID is sent as a plain string without IsNullable, so Nothing is left out of the
        ''' request instead of being sent as nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsNewKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsNewKey(ByVal vSessionID As String, ByVal vRomID As String) As Boolean
            ' Blocks for the server's answer.
            Dim results() As Object = Me.Invoke("IsNewKey", New Object() {vSessionID, vRomID})
            ' Converting Nothing to Boolean gives False, so a missing reply reads the same as a
            ' negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub IsNewKeyAsync(ByVal vSessionID As String, ByVal vRomID As String)
            Me.IsNewKeyAsync(vSessionID, vRomID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking key check; userState tells overlapping checks apart in the completed event.
        ''' </summary>
        Public Overloads Sub IsNewKeyAsync(ByVal vSessionID As String, ByVal vRomID As String, ByVal userState As Object)
            ' Binds the completion callback on first use.
            If (Me.IsNewKeyOperationCompleted Is Nothing) Then
                Me.IsNewKeyOperationCompleted = AddressOf Me.OnIsNewKeyOperationCompleted
            End If
            ' Sends the same two values as the blocking form.
            Me.InvokeAsync("IsNewKey", New Object() {vSessionID, vRomID}, Me.IsNewKeyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the key check ends.
        ''' </summary>
        Private Sub OnIsNewKeyOperationCompleted(ByVal arg As Object)
            ' With no subscriber the Boolean answer is lost.
            If (Not (Me.IsNewKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the Boolean into IsNewKeyCompletedEventArgs.
                RaiseEvent IsNewKeyCompleted(Me, New IsNewKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vFLock_ID is a Guid value type, so unlike the string parameters it is always written
        ''' into the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockRelayData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockRelayData(ByVal vSessionID As String, ByVal vFLock_ID As System.Guid) As dsFLock.FLockRelayDataTable
            ' Blocks until the relay table comes back.
            Dim results() As Object = Me.Invoke("GetFLockRelayData", New Object() {vSessionID, vFLock_ID})
            ' Cast to the typed FLockRelayDataTable the serializer produced.
            Return CType(results(0),dsFLock.FLockRelayDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetFLockRelayDataAsync(ByVal vSessionID As String, ByVal vFLock_ID As System.Guid)
            Me.GetFLockRelayDataAsync(vSessionID, vFLock_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the table is delivered through GetFLockRelayDataCompleted.
        ''' </summary>
        Public Overloads Sub GetFLockRelayDataAsync(ByVal vSessionID As String, ByVal vFLock_ID As System.Guid, ByVal userState As Object)
            ' The completion delegate is created a single time per proxy instance.
            If (Me.GetFLockRelayDataOperationCompleted Is Nothing) Then
                Me.GetFLockRelayDataOperationCompleted = AddressOf Me.OnGetFLockRelayDataOperationCompleted
            End If
            ' Identical operation name and arguments to the blocking call.
            Me.InvokeAsync("GetFLockRelayData", New Object() {vSessionID, vFLock_ID}, Me.GetFLockRelayDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the relay-data request.
        ''' </summary>
        Private Sub OnGetFLockRelayDataOperationCompleted(ByVal arg As Object)
            ' Skipped when nobody listens.
            If (Not (Me.GetFLockRelayDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results so the typed event arguments can carry the relay table.
                RaiseEvent GetFLockRelayDataCompleted(Me, New GetFLockRelayDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with four inputs, mixing two typed tables and a Guid array. The
        ''' reply is an untyped DataSet, so callers locate its tables by name rather than through
        ''' typed properties.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockRelaysAndAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockRelaysAndAccesses(ByVal vSessionID As String, ByVal vAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vFLockIDs() As System.Guid, ByVal vFLockRelayDT As dsFLock.FLockRelayDataTable) As System.Data.DataSet
            ' vAccessDT, vFLockIDs and vFLockRelayDT must stay in the order of the signature,
            ' because the serializer pairs each array slot with the parameter at the same
            ' position.
            Dim results() As Object = Me.Invoke("GetFLockRelaysAndAccesses", New Object() {vSessionID, vAccessDT, vFLockIDs, vFLockRelayDT})
            ' Only the static type changes; the DataSet is the one the serializer built from the
            ' reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards all four inputs with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetFLockRelaysAndAccessesAsync(ByVal vSessionID As String, ByVal vAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vFLockIDs() As System.Guid, ByVal vFLockRelayDT As dsFLock.FLockRelayDataTable)
            Me.GetFLockRelaysAndAccessesAsync(vSessionID, vAccessDT, vFLockIDs, vFLockRelayDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the resulting DataSet arrives in
        ''' GetFLockRelaysAndAccessesCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetFLockRelaysAndAccessesAsync(ByVal vSessionID As String, ByVal vAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vFLockIDs() As System.Guid, ByVal vFLockRelayDT As dsFLock.FLockRelayDataTable, ByVal userState As Object)
            ' Binds the callback on the first call only.
            If (Me.GetFLockRelaysAndAccessesOperationCompleted Is Nothing) Then
                Me.GetFLockRelaysAndAccessesOperationCompleted = AddressOf Me.OnGetFLockRelaysAndAccessesOperationCompleted
            End If
            ' Same four values in the same order as the blocking call.
            Me.InvokeAsync("GetFLockRelaysAndAccesses", New Object() {vSessionID, vAccessDT, vFLockIDs, vFLockRelayDT}, Me.GetFLockRelaysAndAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the combined request ends.
        ''' </summary>
        Private Sub OnGetFLockRelaysAndAccessesOperationCompleted(ByVal arg As Object)
            ' No subscriber means the DataSet and any error are discarded.
            If (Not (Me.GetFLockRelaysAndAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is handed on so the event arguments can carry the DataSet.
                RaiseEvent GetFLockRelaysAndAccessesCompleted(Me, New GetFLockRelaysAndAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the renewal table for one security access, keyed by vSecurityAccess_ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessVersionRenewData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityAccessVersionRenewData(ByVal vSessionID As String, ByVal vSecurityAccess_ID As System.Guid) As dsSecurityAccess.SecurityAccessVersionRenewDataTable
            ' Blocks for the reply; faults are thrown.
            Dim results() As Object = Me.Invoke("GetSecurityAccessVersionRenewData", New Object() {vSessionID, vSecurityAccess_ID})
            ' Cast to SecurityAccessVersionRenewDataTable; a nil reply gives Nothing.
            Return CType(results(0),dsSecurityAccess.SecurityAccessVersionRenewDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetSecurityAccessVersionRenewDataAsync(ByVal vSessionID As String, ByVal vSecurityAccess_ID As System.Guid)
            Me.GetSecurityAccessVersionRenewDataAsync(vSessionID, vSecurityAccess_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the renewal-data fetch.
        ''' </summary>
        Public Overloads Sub GetSecurityAccessVersionRenewDataAsync(ByVal vSessionID As String, ByVal vSecurityAccess_ID As System.Guid, ByVal userState As Object)
            ' The delegate is made once and reused.
            If (Me.GetSecurityAccessVersionRenewDataOperationCompleted Is Nothing) Then
                Me.GetSecurityAccessVersionRenewDataOperationCompleted = AddressOf Me.OnGetSecurityAccessVersionRenewDataOperationCompleted
            End If
            ' Sends the same two values as the blocking call.
            Me.InvokeAsync("GetSecurityAccessVersionRenewData", New Object() {vSessionID, vSecurityAccess_ID}, Me.GetSecurityAccessVersionRenewDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the renewal-data fetch.
        ''' </summary>
        Private Sub OnGetSecurityAccessVersionRenewDataOperationCompleted(ByVal arg As Object)
            ' Ends quietly when no handler is attached.
            If (Not (Me.GetSecurityAccessVersionRenewDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results so the typed event arguments can carry the table.
                RaiseEvent GetSecurityAccessVersionRenewDataCompleted(Me, New GetSecurityAccessVersionRenewDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a renewal table back and receives a Boolean. A False reply is a normal answer,
        ''' while a failure surfaces as an exception, so callers must handle both.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSecurityAccessVersionRenewData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSecurityAccessVersionRenewData(ByVal vSessionID As String, ByVal vDT As dsSecurityAccess.SecurityAccessVersionRenewDataTable) As Boolean
            ' The whole table, with its rows, is serialized into the request.
            Dim results() As Object = Me.Invoke("UpdateSecurityAccessVersionRenewData", New Object() {vSessionID, vDT})
            ' A missing reply converts to False, which reads the same as the server reporting no
            ' update.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub UpdateSecurityAccessVersionRenewDataAsync(ByVal vSessionID As String, ByVal vDT As dsSecurityAccess.SecurityAccessVersionRenewDataTable)
            Me.UpdateSecurityAccessVersionRenewDataAsync(vSessionID, vDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; avoid editing vDT until the completed event fires, because it is
        ''' serialized only when the request is sent.
        ''' </summary>
        Public Overloads Sub UpdateSecurityAccessVersionRenewDataAsync(ByVal vSessionID As String, ByVal vDT As dsSecurityAccess.SecurityAccessVersionRenewDataTable, ByVal userState As Object)
            ' Binds the callback on first use.
            If (Me.UpdateSecurityAccessVersionRenewDataOperationCompleted Is Nothing) Then
                Me.UpdateSecurityAccessVersionRenewDataOperationCompleted = AddressOf Me.OnUpdateSecurityAccessVersionRenewDataOperationCompleted
            End If
            ' Same operation name and argument order as the blocking update.
            Me.InvokeAsync("UpdateSecurityAccessVersionRenewData", New Object() {vSessionID, vDT}, Me.UpdateSecurityAccessVersionRenewDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the update ends.
        ''' </summary>
        Private Sub OnUpdateSecurityAccessVersionRenewDataOperationCompleted(ByVal arg As Object)
            ' With no subscriber neither the Boolean nor an error reaches anyone.
            If (Not (Me.UpdateSecurityAccessVersionRenewDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the Boolean into the typed event arguments.
                RaiseEvent UpdateSecurityAccessVersionRenewDataCompleted(Me, New UpdateSecurityAccessVersionRenewDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up roles for several people at once within one lock group; vPersonIds is written
        ''' as one repeated Guid element per person.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonWithSecurityAccessListByPersonIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonWithSecurityAccessListByPersonIds(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPersonIds() As System.Guid) As dsSecurityRole.SecurityRoleWithPersonIdDataTable
            ' Blocks until the role table arrives.
            Dim results() As Object = Me.Invoke("GetPersonWithSecurityAccessListByPersonIds", New Object() {vSessionID, vLockGroupID, vPersonIds})
            ' The reply is read as a SecurityRoleWithPersonIdDataTable from dsSecurityRole, though
            ' the method name speaks of security access.
            Return CType(results(0),dsSecurityRole.SecurityRoleWithPersonIdDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub GetPersonWithSecurityAccessListByPersonIdsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPersonIds() As System.Guid)
            Me.GetPersonWithSecurityAccessListByPersonIdsAsync(vSessionID, vLockGroupID, vPersonIds, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the per-person role lookup.
        ''' </summary>
        Public Overloads Sub GetPersonWithSecurityAccessListByPersonIdsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPersonIds() As System.Guid, ByVal userState As Object)
            ' The completion delegate is created only on the first call.
            If (Me.GetPersonWithSecurityAccessListByPersonIdsOperationCompleted Is Nothing) Then
                Me.GetPersonWithSecurityAccessListByPersonIdsOperationCompleted = AddressOf Me.OnGetPersonWithSecurityAccessListByPersonIdsOperationCompleted
            End If
            ' The lock group comes before the person IDs, matching the signature.
            Me.InvokeAsync("GetPersonWithSecurityAccessListByPersonIds", New Object() {vSessionID, vLockGroupID, vPersonIds}, Me.GetPersonWithSecurityAccessListByPersonIdsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the role lookup.
        ''' </summary>
        Private Sub OnGetPersonWithSecurityAccessListByPersonIdsOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.GetPersonWithSecurityAccessListByPersonIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on so the event arguments can carry the role table.
                RaiseEvent GetPersonWithSecurityAccessListByPersonIdsCompleted(Me, New GetPersonWithSecurityAccessListByPersonIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Writes relay rows back to the server; the name differs from GetFLockRelayData, but both
        ''' use the same FLockRelayDataTable type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLockRelayData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLockRelayData(ByVal vSessionID As String, ByVal vFlockRelayDT As dsFLock.FLockRelayDataTable) As Boolean
            ' Blocks until the server confirms; the table is serialized with all its rows.
            Dim results() As Object = Me.Invoke("UpdateLockRelayData", New Object() {vSessionID, vFlockRelayDT})
            ' Converting Nothing to Boolean yields False, so an empty reply looks like a refused
            ' update.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub UpdateLockRelayDataAsync(ByVal vSessionID As String, ByVal vFlockRelayDT As dsFLock.FLockRelayDataTable)
            Me.UpdateLockRelayDataAsync(vSessionID, vFlockRelayDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the Boolean arrives through UpdateLockRelayDataCompleted.
        ''' </summary>
        Public Overloads Sub UpdateLockRelayDataAsync(ByVal vSessionID As String, ByVal vFlockRelayDT As dsFLock.FLockRelayDataTable, ByVal userState As Object)
            ' Binds the completion delegate once and keeps it for later updates.
            If (Me.UpdateLockRelayDataOperationCompleted Is Nothing) Then
                Me.UpdateLockRelayDataOperationCompleted = AddressOf Me.OnUpdateLockRelayDataOperationCompleted
            End If
            ' Sends the same session and table as the blocking call.
            Me.InvokeAsync("UpdateLockRelayData", New Object() {vSessionID, vFlockRelayDT}, Me.UpdateLockRelayDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the relay update ends.
        ''' </summary>
        Private Sub OnUpdateLockRelayDataOperationCompleted(ByVal arg As Object)
            ' With no subscriber the result is dropped.
            If (Not (Me.UpdateLockRelayDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results so UpdateLockRelayDataCompletedEventArgs can carry the Boolean
                ' reply.
                RaiseEvent UpdateLockRelayDataCompleted(Me, New UpdateLockRelayDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
