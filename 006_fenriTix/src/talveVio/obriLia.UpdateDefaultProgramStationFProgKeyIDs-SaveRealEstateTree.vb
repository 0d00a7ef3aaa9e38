' Wraps a set of remote SOAP operations on lock groups, locks, keys, PIN codes, person alert
' options and real-estate trees in typed client calls. Each synchronous wrapper packs its
' arguments into an object array in declared parameter order, passes it to the inherited Invoke,
' and casts the returned array back, with slot 0 holding the return value and later slots any
' ByRef values. Each asynchronous pair forwards to an overload taking a userState, lazily creates
' a shared completion delegate field, and starts InvokeAsync. The completion callback then turns
' the protocol's InvokeCompletedEventArgs into an operation-specific event. Option Strict Off lets
' the CType casts below convert late-bound Object results without compile-time checks.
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
        ''' Convenience overload that passes Nothing as userState, so handlers of the completed
        ''' event see a null UserState and cannot tell concurrent calls of this operation apart.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataByDefaultProgramStationFProgKeyIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vDefaultProgramStationFProgKeyID As System.Guid)
            Me.GetFLockBasicDataByDefaultProgramStationFProgKeyIDAsync(vSessionID, vLockGroupID, vDefaultProgramStationFProgKeyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the lock-data lookup without blocking. The result arrives only through the
        ''' completed event raised by the callback below.
        ''' </summary>
        Public Overloads Sub GetFLockBasicDataByDefaultProgramStationFProgKeyIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vDefaultProgramStationFProgKeyID As System.Guid, ByVal userState As Object)
            ' The delegate field is created on first use and then reused by every later async call
            ' of this operation. If two threads race here, both assign an equivalent delegate, so
            ' the outcome is the same.
            If (Me.GetFLockBasicDataByDefaultProgramStationFProgKeyIDOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByDefaultProgramStationFProgKeyIDOperationCompleted = AddressOf Me.OnGetFLockBasicDataByDefaultProgramStationFProgKeyIDOperationCompleted
            End If
            ' The operation name string must match the remote method named in the SOAP attribute.
            ' The argument array must follow the parameter order, because the protocol maps the
            ' array to parameters by position.
            Me.InvokeAsync("GetFLockBasicDataByDefaultProgramStationFProgKeyID", New Object() {vSessionID, vLockGroupID, vDefaultProgramStationFProgKeyID}, Me.GetFLockBasicDataByDefaultProgramStationFProgKeyIDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that InvokeAsync hands to the completion delegate
        ''' and republishes it as a typed event.
        ''' </summary>
        Private Sub OnGetFLockBasicDataByDefaultProgramStationFProgKeyIDOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing delegate so the args object is only built when at least
            ' one handler is attached. With no subscribers, the completed call's result is
            ' dropped.
            If (Not (Me.GetFLockBasicDataByDefaultProgramStationFProgKeyIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged. A failed or
                ' cancelled call still raises the event, so handlers must inspect Error and
                ' Cancelled before using the result.
                RaiseEvent GetFLockBasicDataByDefaultProgramStationFProgKeyIDCompleted(Me, New GetFLockBasicDataByDefaultProgramStationFProgKeyIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped style: the parameters travel as child elements of a single
        ''' request element named after the operation, in the namespace given by the attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDefaultProgramStationFProgKeyIDs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDefaultProgramStationFProgKeyIDs(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vDefaultProgramStationFProgKeyID As System.Guid, ByVal voDT As dsFLock.FLockBasicDataTable) As Boolean
            ' Blocks until the response arrives. A SOAP fault from the server surfaces as an
            ' exception thrown from Invoke rather than as a False return.
            Dim results() As Object = Me.Invoke("UpdateDefaultProgramStationFProgKeyIDs", New Object() {vSessionID, vLockGroupID, vDefaultProgramStationFProgKeyID, voDT})
            ' Only the Boolean return value is read back. Any changes the server makes to the sent
            ' table are not copied into the caller's voDT.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState to the five-argument overload below.
        ''' </summary>
        Public Overloads Sub UpdateDefaultProgramStationFProgKeyIDsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vDefaultProgramStationFProgKeyID As System.Guid, ByVal voDT As dsFLock.FLockBasicDataTable)
            Me.UpdateDefaultProgramStationFProgKeyIDsAsync(vSessionID, vLockGroupID, vDefaultProgramStationFProgKeyID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' The table is serialized when the request is sent, not when this method returns.
        ''' Modifying voDT before the call finishes may therefore change what the server receives.
        ''' </summary>
        Public Overloads Sub UpdateDefaultProgramStationFProgKeyIDsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vDefaultProgramStationFProgKeyID As System.Guid, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            If (Me.UpdateDefaultProgramStationFProgKeyIDsOperationCompleted Is Nothing) Then
                Me.UpdateDefaultProgramStationFProgKeyIDsOperationCompleted = AddressOf Me.OnUpdateDefaultProgramStationFProgKeyIDsOperationCompleted
            End If
            ' Arguments are passed in the same order as in the synchronous call, so both paths
            ' send identical request bodies.
            Me.InvokeAsync("UpdateDefaultProgramStationFProgKeyIDs", New Object() {vSessionID, vLockGroupID, vDefaultProgramStationFProgKeyID, voDT}, Me.UpdateDefaultProgramStationFProgKeyIDsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDefaultProgramStationFProgKeyIDsOperationCompleted(ByVal arg As Object)
            ' No event args are created unless a handler is subscribed to
            ' UpdateDefaultProgramStationFProgKeyIDsCompleted.
            If (Not (Me.UpdateDefaultProgramStationFProgKeyIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result reaches handlers only through invokeArgs.Results. There is no
                ' ByRef channel on the async path.
                RaiseEvent UpdateDefaultProgramStationFProgKeyIDsCompleted(Me, New UpdateDefaultProgramStationFProgKeyIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the session identifier. Which locks are returned is decided entirely on the
        ''' server side for that session.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocksWithCancellableRemoveJobs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocksWithCancellableRemoveJobs(ByVal vSessionID As String) As dsFLock.FLockBasicDataTable
            ' The one-element array holds just the session ID, wrapped in the request element for
            ' this operation.
            Dim results() As Object = Me.Invoke("GetLocksWithCancellableRemoveJobs", New Object() {vSessionID})
            ' The deserialized typed table is cast directly. A missing or empty response element
            ' yields Nothing rather than an empty table.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. The caller then cannot use CancelAsync with a distinct
        ''' token for this call.
        ''' </summary>
        Public Overloads Sub GetLocksWithCancellableRemoveJobsAsync(ByVal vSessionID As String)
            Me.GetLocksWithCancellableRemoveJobsAsync(vSessionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState supplied here is returned as UserState in the completed event args and can
        ''' be given to CancelAsync to cancel this specific call.
        ''' </summary>
        Public Overloads Sub GetLocksWithCancellableRemoveJobsAsync(ByVal vSessionID As String, ByVal userState As Object)
            If (Me.GetLocksWithCancellableRemoveJobsOperationCompleted Is Nothing) Then
                Me.GetLocksWithCancellableRemoveJobsOperationCompleted = AddressOf Me.OnGetLocksWithCancellableRemoveJobsOperationCompleted
            End If
            ' The same single-argument array as the synchronous call is used, with the shared
            ' completion delegate.
            Me.InvokeAsync("GetLocksWithCancellableRemoveJobs", New Object() {vSessionID}, Me.GetLocksWithCancellableRemoveJobsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Republishes completion of the lock query with the typed table available through the
        ''' event args built from Results.
        ''' </summary>
        Private Sub OnGetLocksWithCancellableRemoveJobsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLocksWithCancellableRemoveJobsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocksWithCancellableRemoveJobsCompleted(Me, New GetLocksWithCancellableRemoveJobsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Sub wrapper: the operation has no return value, so success is signalled only by Invoke
        ''' returning without an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancelRemoveJobs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CancelRemoveJobs(ByVal vSessionID As String, ByVal voFLockBasicDataTable As dsFLock.FLockBasicDataTable)
            ' The Invoke result array is ignored because the response carries no return slot to
            ' read.
            Me.Invoke("CancelRemoveJobs", New Object() {vSessionID, voFLockBasicDataTable})
        End Sub
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub CancelRemoveJobsAsync(ByVal vSessionID As String, ByVal voFLockBasicDataTable As dsFLock.FLockBasicDataTable)
            Me.CancelRemoveJobsAsync(vSessionID, voFLockBasicDataTable, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the caller's table of locks whose remove jobs should be cancelled. The outcome is
        ''' reported only through the completed event.
        ''' </summary>
        Public Overloads Sub CancelRemoveJobsAsync(ByVal vSessionID As String, ByVal voFLockBasicDataTable As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            If (Me.CancelRemoveJobsOperationCompleted Is Nothing) Then
                Me.CancelRemoveJobsOperationCompleted = AddressOf Me.OnCancelRemoveJobsOperationCompleted
            End If
            Me.InvokeAsync("CancelRemoveJobs", New Object() {vSessionID, voFLockBasicDataTable}, Me.CancelRemoveJobsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Because the operation has no result, the callback does not read invokeArgs.Results.
        ''' </summary>
        Private Sub OnCancelRemoveJobsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelRemoveJobsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the plain AsyncCompletedEventArgs, which carries only
                ' Error, Cancelled and UserState.
                RaiseEvent CancelRemoveJobsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The requested PIN length is sent as given. No range check happens on the client, so zero
        ''' or negative values reach the server unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenerateNewCodeGroupPINCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateNewCodeGroupPINCode(ByVal vSessionID As String, ByVal vLength As Integer) As String
            ' For example, vLength = 6 is sent as the second array element, and the string in
            ' results(0) is returned as the generated code.
            Dim results() As Object = Me.Invoke("GenerateNewCodeGroupPINCode", New Object() {vSessionID, vLength})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GenerateNewCodeGroupPINCodeAsync(ByVal vSessionID As String, ByVal vLength As Integer)
            Me.GenerateNewCodeGroupPINCodeAsync(vSessionID, vLength, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the PIN generation. The generated string appears in the completed event's
        ''' results instead of being returned.
        ''' </summary>
        Public Overloads Sub GenerateNewCodeGroupPINCodeAsync(ByVal vSessionID As String, ByVal vLength As Integer, ByVal userState As Object)
            If (Me.GenerateNewCodeGroupPINCodeOperationCompleted Is Nothing) Then
                Me.GenerateNewCodeGroupPINCodeOperationCompleted = AddressOf Me.OnGenerateNewCodeGroupPINCodeOperationCompleted
            End If
            ' The operation name and argument order mirror the synchronous call.
            Me.InvokeAsync("GenerateNewCodeGroupPINCode", New Object() {vSessionID, vLength}, Me.GenerateNewCodeGroupPINCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion into GenerateNewCodeGroupPINCodeCompletedEventArgs when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnGenerateNewCodeGroupPINCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GenerateNewCodeGroupPINCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GenerateNewCodeGroupPINCodeCompleted(Me, New GenerateNewCodeGroupPINCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uniqueness is checked remotely for the given code and security role. The client applies
        ''' no normalization to vCode before sending it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsUniqueCodeGroupPINCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUniqueCodeGroupPINCode(ByVal vSessionID As String, ByVal vCode As String, ByVal securityRoleId As System.Guid) As Boolean
            ' Three arguments are sent in declared order: session, code, then role identifier.
            Dim results() As Object = Me.Invoke("IsUniqueCodeGroupPINCode", New Object() {vSessionID, vCode, securityRoleId})
            ' The answer is trusted as delivered by the server. A True result can become stale if
            ' another caller claims the code afterwards.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub IsUniqueCodeGroupPINCodeAsync(ByVal vSessionID As String, ByVal vCode As String, ByVal securityRoleId As System.Guid)
            Me.IsUniqueCodeGroupPINCodeAsync(vSessionID, vCode, securityRoleId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking uniqueness check. The Boolean answer arrives through
        ''' IsUniqueCodeGroupPINCodeCompleted.
        ''' </summary>
        Public Overloads Sub IsUniqueCodeGroupPINCodeAsync(ByVal vSessionID As String, ByVal vCode As String, ByVal securityRoleId As System.Guid, ByVal userState As Object)
            If (Me.IsUniqueCodeGroupPINCodeOperationCompleted Is Nothing) Then
                Me.IsUniqueCodeGroupPINCodeOperationCompleted = AddressOf Me.OnIsUniqueCodeGroupPINCodeOperationCompleted
            End If
            Me.InvokeAsync("IsUniqueCodeGroupPINCode", New Object() {vSessionID, vCode, securityRoleId}, Me.IsUniqueCodeGroupPINCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds the typed args from the raw invoke result only when subscribers exist.
        ''' </summary>
        Private Sub OnIsUniqueCodeGroupPINCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsUniqueCodeGroupPINCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsUniqueCodeGroupPINCodeCompleted(Me, New IsUniqueCodeGroupPINCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an AutomaticAlertInfo object, which the XML serializer writes out from its public
        ''' members. The operation returns nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePersonAlertOptions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdatePersonAlertOptions(ByVal vSessionID As String, ByVal alertInfo As AutomaticAlertInfo)
            ' The result array is discarded because the operation has no return value.
            Me.Invoke("UpdatePersonAlertOptions", New Object() {vSessionID, alertInfo})
        End Sub
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdatePersonAlertOptionsAsync(ByVal vSessionID As String, ByVal alertInfo As AutomaticAlertInfo)
            Me.UpdatePersonAlertOptionsAsync(vSessionID, alertInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion of this void operation is reported through
        ''' UpdatePersonAlertOptionsCompleted with no result payload.
        ''' </summary>
        Public Overloads Sub UpdatePersonAlertOptionsAsync(ByVal vSessionID As String, ByVal alertInfo As AutomaticAlertInfo, ByVal userState As Object)
            If (Me.UpdatePersonAlertOptionsOperationCompleted Is Nothing) Then
                Me.UpdatePersonAlertOptionsOperationCompleted = AddressOf Me.OnUpdatePersonAlertOptionsOperationCompleted
            End If
            Me.InvokeAsync("UpdatePersonAlertOptions", New Object() {vSessionID, alertInfo}, Me.UpdatePersonAlertOptionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Mirrors the other void callback: only error, cancellation and user-state information is
        ''' forwarded.
        ''' </summary>
        Private Sub OnUpdatePersonAlertOptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePersonAlertOptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePersonAlertOptionsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads alert options for the given person. It pairs with UpdatePersonAlertOptions, which
        ''' sends the same AutomaticAlertInfo type back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonAlertOptions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonAlertOptions(ByVal vSessionID As String, ByVal personID As System.Guid) As AutomaticAlertInfo
            Dim results() As Object = Me.Invoke("GetPersonAlertOptions", New Object() {vSessionID, personID})
            ' The deserialized object is a new instance built from the response, independent of
            ' any AutomaticAlertInfo the caller already holds.
            Return CType(results(0),AutomaticAlertInfo)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetPersonAlertOptionsAsync(ByVal vSessionID As String, ByVal personID As System.Guid)
            Me.GetPersonAlertOptionsAsync(vSessionID, personID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async read of alert options. The AutomaticAlertInfo arrives in the completed event's
        ''' results.
        ''' </summary>
        Public Overloads Sub GetPersonAlertOptionsAsync(ByVal vSessionID As String, ByVal personID As System.Guid, ByVal userState As Object)
            If (Me.GetPersonAlertOptionsOperationCompleted Is Nothing) Then
                Me.GetPersonAlertOptionsOperationCompleted = AddressOf Me.OnGetPersonAlertOptionsOperationCompleted
            End If
            Me.InvokeAsync("GetPersonAlertOptions", New Object() {vSessionID, personID}, Me.GetPersonAlertOptionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetPersonAlertOptionsCompleted with the typed args when handlers are attached.
        ''' </summary>
        Private Sub OnGetPersonAlertOptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonAlertOptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonAlertOptionsCompleted(Me, New GetPersonAlertOptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Short code for the key with the given identifier. The meaning of each code is
        ''' defined by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetKeyErrorCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetKeyErrorCode(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid) As Short
            Dim results() As Object = Me.Invoke("GetKeyErrorCode", New Object() {vSessionID, vFNKeyID})
            ' Unboxes the deserialized Short from slot 0 with no range mapping on the client side.
            Return CType(results(0),Short)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetKeyErrorCodeAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid)
            Me.GetKeyErrorCodeAsync(vSessionID, vFNKeyID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the error-code lookup. The Short value is delivered through
        ''' GetKeyErrorCodeCompleted.
        ''' </summary>
        Public Overloads Sub GetKeyErrorCodeAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal userState As Object)
            If (Me.GetKeyErrorCodeOperationCompleted Is Nothing) Then
                Me.GetKeyErrorCodeOperationCompleted = AddressOf Me.OnGetKeyErrorCodeOperationCompleted
            End If
            Me.InvokeAsync("GetKeyErrorCode", New Object() {vSessionID, vFNKeyID}, Me.GetKeyErrorCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the raw completion into GetKeyErrorCodeCompletedEventArgs only when a handler
        ''' exists.
        ''' </summary>
        Private Sub OnGetKeyErrorCodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetKeyErrorCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetKeyErrorCodeCompleted(Me, New GetKeyErrorCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identifies the user solely through the session ID. No person identifier is passed,
        ''' unlike GetPersonAlertOptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLoggedUserPersonData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLoggedUserPersonData(ByVal vSessionID As String) As dsPerson.BasicDataTable
            Dim results() As Object = Me.Invoke("GetLoggedUserPersonData", New Object() {vSessionID})
            ' The typed person table is cast from slot 0 as delivered.
            Return CType(results(0),dsPerson.BasicDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetLoggedUserPersonDataAsync(ByVal vSessionID As String)
            Me.GetLoggedUserPersonDataAsync(vSessionID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the logged-user lookup, reported through GetLoggedUserPersonDataCompleted.
        ''' </summary>
        Public Overloads Sub GetLoggedUserPersonDataAsync(ByVal vSessionID As String, ByVal userState As Object)
            If (Me.GetLoggedUserPersonDataOperationCompleted Is Nothing) Then
                Me.GetLoggedUserPersonDataOperationCompleted = AddressOf Me.OnGetLoggedUserPersonDataOperationCompleted
            End If
            Me.InvokeAsync("GetLoggedUserPersonData", New Object() {vSessionID}, Me.GetLoggedUserPersonDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps Results, Error, Cancelled and UserState into the typed args for the person-data
        ''' event.
        ''' </summary>
        Private Sub OnGetLoggedUserPersonDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLoggedUserPersonDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLoggedUserPersonDataCompleted(Me, New GetLoggedUserPersonDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two ByRef parameters are sent with their current values and overwritten with the
        ''' values returned in the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanAddKeyWithIndividualLockAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanAddKeyWithIndividualLockAccesses(ByVal vSessionID As String, ByVal voFLockIDT As dsFLock.FLockBasicDataTable, ByRef vrHasVersionAccess As Boolean, ByRef vrNeededSpaceCount As Integer) As System.Guid()
            ' The ByRef values are included in the request array, so their incoming values are
            ' transmitted as well as received.
            Dim results() As Object = Me.Invoke("CanAddKeyWithIndividualLockAccesses", New Object() {vSessionID, voFLockIDT, vrHasVersionAccess, vrNeededSpaceCount})
            ' The response array places the return value first, then the ByRef values in parameter
            ' order. For example, a response of {two Guids, True, 3} sets vrHasVersionAccess =
            ' True and vrNeededSpaceCount = 3.
            vrHasVersionAccess = CType(results(1),Boolean)
            vrNeededSpaceCount = CType(results(2),Integer)
            ' The return slot is read last but is always index 0. Continuing the example, a
            ' two-element Guid array is returned.
            Return CType(results(0),System.Guid())
        End Function
        
        ''' <summary>
        ''' The async path takes the former ByRef values by value. Returned values can only be read
        ''' from the completed event's results.
        ''' </summary>
        Public Overloads Sub CanAddKeyWithIndividualLockAccessesAsync(ByVal vSessionID As String, ByVal voFLockIDT As dsFLock.FLockBasicDataTable, ByVal vrHasVersionAccess As Boolean, ByVal vrNeededSpaceCount As Integer)
            Me.CanAddKeyWithIndividualLockAccessesAsync(vSessionID, voFLockIDT, vrHasVersionAccess, vrNeededSpaceCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Boolean and Integer are sent as request inputs exactly as in the synchronous call.
        ''' </summary>
        Public Overloads Sub CanAddKeyWithIndividualLockAccessesAsync(ByVal vSessionID As String, ByVal voFLockIDT As dsFLock.FLockBasicDataTable, ByVal vrHasVersionAccess As Boolean, ByVal vrNeededSpaceCount As Integer, ByVal userState As Object)
            If (Me.CanAddKeyWithIndividualLockAccessesOperationCompleted Is Nothing) Then
                Me.CanAddKeyWithIndividualLockAccessesOperationCompleted = AddressOf Me.OnCanAddKeyWithIndividualLockAccessesOperationCompleted
            End If
            ' Four arguments are sent in the same positions as the synchronous Invoke, so the
            ' server sees identical requests from both paths.
            Me.InvokeAsync("CanAddKeyWithIndividualLockAccesses", New Object() {vSessionID, voFLockIDT, vrHasVersionAccess, vrNeededSpaceCount}, Me.CanAddKeyWithIndividualLockAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards all three result slots through the typed args. Handlers pick the ByRef outputs
        ''' from there.
        ''' </summary>
        Private Sub OnCanAddKeyWithIndividualLockAccessesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanAddKeyWithIndividualLockAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanAddKeyWithIndividualLockAccessesCompleted(Me, New CanAddKeyWithIndividualLockAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends eight arguments, including three typed tables and naming options, and receives a
        ''' table of created keys. vInsertCount is passed through without validation on the client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertNewNKeyForLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertNewNKeyForLock(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vInsertCount As Integer, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal vNameIndividual As Boolean, ByVal vNameSuffix As String, ByVal vNameField As String) As dsFNKey.FNKeyBasicDataTable
            ' The order of the eight elements must match the parameter list exactly, because the
            ' protocol binds them by position.
            Dim results() As Object = Me.Invoke("InsertNewNKeyForLock", New Object() {vSessionID, voFLockDT, voAccessTable, vInsertCount, voTimeLimitBasicDT, vNameIndividual, vNameSuffix, vNameField})
            ' The created keys arrive as a new typed table built from the response, not as rows
            ' added to any of the tables that were sent.
            Return CType(results(0),dsFNKey.FNKeyBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards all eight arguments with Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertNewNKeyForLockAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vInsertCount As Integer, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal vNameIndividual As Boolean, ByVal vNameSuffix As String, ByVal vNameField As String)
            Me.InsertNewNKeyForLockAsync(vSessionID, voFLockDT, voAccessTable, vInsertCount, voTimeLimitBasicDT, vNameIndividual, vNameSuffix, vNameField, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking key insertion. The created key table is delivered via
        ''' InsertNewNKeyForLockCompleted.
        ''' </summary>
        Public Overloads Sub InsertNewNKeyForLockAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal voAccessTable As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vInsertCount As Integer, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal vNameIndividual As Boolean, ByVal vNameSuffix As String, ByVal vNameField As String, ByVal userState As Object)
            If (Me.InsertNewNKeyForLockOperationCompleted Is Nothing) Then
                Me.InsertNewNKeyForLockOperationCompleted = AddressOf Me.OnInsertNewNKeyForLockOperationCompleted
            End If
            ' The argument array is identical to the synchronous call's, with the shared
            ' completion delegate reused across calls.
            Me.InvokeAsync("InsertNewNKeyForLock", New Object() {vSessionID, voFLockDT, voAccessTable, vInsertCount, voTimeLimitBasicDT, vNameIndividual, vNameSuffix, vNameField}, Me.InsertNewNKeyForLockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the insertion event with the typed args when handlers are attached.
        ''' </summary>
        Private Sub OnInsertNewNKeyForLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertNewNKeyForLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertNewNKeyForLockCompleted(Me, New InsertNewNKeyForLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a whole dsRealEstate DataSet for the lock group rather than a single table,
        ''' unlike most other operations here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRealEstateData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRealEstateData(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsRealEstate
            Dim results() As Object = Me.Invoke("GetRealEstateData", New Object() {vSessionID, vLockGroupID})
            ' Casts slot 0 to the typed DataSet as deserialized from the response.
            Return CType(results(0),dsRealEstate)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetRealEstateDataAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            Me.GetRealEstateDataAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async retrieval of the real-estate DataSet, reported through GetRealEstateDataCompleted.
        ''' </summary>
        Public Overloads Sub GetRealEstateDataAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.GetRealEstateDataOperationCompleted Is Nothing) Then
                Me.GetRealEstateDataOperationCompleted = AddressOf Me.OnGetRealEstateDataOperationCompleted
            End If
            Me.InvokeAsync("GetRealEstateData", New Object() {vSessionID, vLockGroupID}, Me.GetRealEstateDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds GetRealEstateDataCompletedEventArgs only when at least one handler is attached.
        ''' </summary>
        Private Sub OnGetRealEstateDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRealEstateDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRealEstateDataCompleted(Me, New GetRealEstateDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Saves one table of the real-estate DataSet. The table comes before the lock group ID in
        ''' the argument order, unlike the read operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveRealEstateTree", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRealEstateTree(ByVal vSessionID As String, ByVal voDT As dsRealEstate.RealEstateDataTable, ByVal vLockGroupID As System.Guid) As Boolean
            ' The argument order is session, table, then lock group, and it must stay aligned with
            ' the parameter list.
            Dim results() As Object = Me.Invoke("SaveRealEstateTree", New Object() {vSessionID, voDT, vLockGroupID})
            ' Only the Boolean outcome is read. The server does not send back the saved table, so
            ' the caller's voDT is not refreshed with server-side changes.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload for the save operation that supplies no user state.
        ''' </summary>
        Public Overloads Sub SaveRealEstateTreeAsync(ByVal vSessionID As String, ByVal voDT As dsRealEstate.RealEstateDataTable, ByVal vLockGroupID As System.Guid)
            ' Forwards to the overload that takes a userState, passing Nothing.
            Me.SaveRealEstateTreeAsync(vSessionID, voDT, vLockGroupID, Nothing)
        End Sub
        
    End Class
    
End Namespace
