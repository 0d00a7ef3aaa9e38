' Calls the operations of a SOAP web service over HTTP. Each operation has a blocking form and an
' event-based form. The blocking form calls Invoke and casts the first value it gets back. The
' event-based form calls InvokeAsync and reports the outcome through a Completed event. Each async
' operation creates its callback delegate once, stores it in a field for that operation, and
' passes the caller's userState through unchanged. When the call ends, the callback turns the base
' class's completion argument into typed event arguments and raises the matching event. The name
' string and argument array in every Invoke call must stay in step with the method's own name and
' parameter list, because the base class looks up the SOAP metadata by that name.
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
        
        ''' <summary>
        ''' Starts the HasStoredUserRDO call without blocking. The session ID and lock group ID are
        ''' sent in that order. userState comes back unchanged in the completion arguments, and it
        ''' is the token that the base class's CancelAsync uses to pick out this call.
        ''' </summary>
        Public Overloads Sub HasStoredUserRDOAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal userState As Object)
            ' The callback delegate is built on the first async call and reused after that, so
            ' later calls to this operation share the same field instead of allocating a new
            ' delegate each time.
            If (Me.HasStoredUserRDOOperationCompleted Is Nothing) Then
                Me.HasStoredUserRDOOperationCompleted = AddressOf Me.OnHasStoredUserRDOOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later posts the completion to the
            ' SynchronizationContext captured when the call began, so a call started on a UI
            ' thread has its handler below run back on that thread.
            Me.InvokeAsync("HasStoredUserRDO", New Object() {sessionID, lockGroupID}, Me.HasStoredUserRDOOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the HasStoredUserRDO request ends, whether it succeeded, failed or was
        ''' cancelled. arg carries the InvokeCompletedEventArgs that the base class built, which is
        ''' why the direct cast below holds.
        ''' </summary>
        Private Sub OnHasStoredUserRDOOperationCompleted(ByVal arg As Object)
            ' HasStoredUserRDOCompletedEvent is the hidden backing field that Visual Basic creates
            ' for the event. If nobody has subscribed, the whole outcome is dropped silently,
            ' including any exception held in Error.
            If (Not (Me.HasStoredUserRDOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full Results array goes to the typed event arguments, with Error and
                ' Cancelled passed as given. Nothing here reads the result, so a failed call does
                ' not throw inside this handler.
                RaiseEvent HasStoredUserRDOCompleted(Me, New HasStoredUserRDOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With Literal use and Wrapped style, the two parameters travel as child elements of one
        ''' element named after the operation. The action and namespace strings in this attribute
        ''' must match the ones the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLogDeleteCustomValue", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLogDeleteCustomValue(ByVal sessionID As String, ByVal vCustomValueKey As String) As CustomValueItemLogDeleteSettings
            ' Invoke finds this method's SOAP metadata by the name string. Renaming the method
            ' without changing the string breaks the call, and so does reordering the array
            ' against the parameter list. A SOAP fault or HTTP failure surfaces here as an
            ' exception to the caller.
            Dim results() As Object = Me.Invoke("GetLogDeleteCustomValue", New Object() {sessionID, vCustomValueKey})
            ' The return value sits first in results. The cast gives Nothing when no value comes
            ' back and throws InvalidCastException if the deserialized object were of another
            ' type.
            Return CType(results(0),CustomValueItemLogDeleteSettings)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Such a call cannot be told apart from other pending calls
        ''' of the same operation by its token, either in the Completed event or when cancelling.
        ''' </summary>
        Public Overloads Sub GetLogDeleteCustomValueAsync(ByVal sessionID As String, ByVal vCustomValueKey As String)
            Me.GetLogDeleteCustomValueAsync(sessionID, vCustomValueKey, Nothing)
        End Sub
        
        Public Overloads Sub GetLogDeleteCustomValueAsync(ByVal sessionID As String, ByVal vCustomValueKey As String, ByVal userState As Object)
            ' Same one-time delegate setup as for the other operations. Every pending
            ' GetLogDeleteCustomValue call on this instance completes through this one field.
            If (Me.GetLogDeleteCustomValueOperationCompleted Is Nothing) Then
                Me.GetLogDeleteCustomValueOperationCompleted = AddressOf Me.OnGetLogDeleteCustomValueOperationCompleted
            End If
            ' Arguments go in the same order as in the blocking form, session first and key
            ' second. The settings object reaches the caller only later, through the Completed
            ' event.
            Me.InvokeAsync("GetLogDeleteCustomValue", New Object() {sessionID, vCustomValueKey}, Me.GetLogDeleteCustomValueOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the Results array so subscribers can read the settings object. Checking Error and
        ''' Cancelled before reading the result is left to the subscriber.
        ''' </summary>
        Private Sub OnGetLogDeleteCustomValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLogDeleteCustomValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLogDeleteCustomValueCompleted(Me, New GetLogDeleteCustomValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns nothing. The request carries the session, the key and the
        ''' settings object, and success is shown only by Invoke returning without an exception.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetLogDeleteCustomValue", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetLogDeleteCustomValue(ByVal sessionID As String, ByVal vCustomValueKey As String, ByVal vValue As CustomValueItemLogDeleteSettings)
            ' The array Invoke returns is ignored because the operation has no return value; the
            ' settings object is serialized into the request as the third child element.
            Me.Invoke("SetLogDeleteCustomValue", New Object() {sessionID, vCustomValueKey, vValue})
        End Sub
        
        Public Overloads Sub SetLogDeleteCustomValueAsync(ByVal sessionID As String, ByVal vCustomValueKey As String, ByVal vValue As CustomValueItemLogDeleteSettings)
            ' Passes Nothing as userState, so the completion can only be matched to the call by
            ' timing, not by a token.
            Me.SetLogDeleteCustomValueAsync(sessionID, vCustomValueKey, vValue, Nothing)
        End Sub
        
        Public Overloads Sub SetLogDeleteCustomValueAsync(ByVal sessionID As String, ByVal vCustomValueKey As String, ByVal vValue As CustomValueItemLogDeleteSettings, ByVal userState As Object)
            If (Me.SetLogDeleteCustomValueOperationCompleted Is Nothing) Then
                Me.SetLogDeleteCustomValueOperationCompleted = AddressOf Me.OnSetLogDeleteCustomValueOperationCompleted
            End If
            ' vValue is placed third, matching the parameter order of the blocking
            ' SetLogDeleteCustomValue.
            Me.InvokeAsync("SetLogDeleteCustomValue", New Object() {sessionID, vCustomValueKey, vValue}, Me.SetLogDeleteCustomValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetLogDeleteCustomValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetLogDeleteCustomValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result exists, so the plain AsyncCompletedEventArgs is used. A subscriber
                ' learns of failure only by inspecting Error, because nothing in this handler
                ' throws.
                RaiseEvent SetLogDeleteCustomValueCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as the log-delete pair above. Only the settings type differs, and that type
        ''' decides how XmlSerializer writes the request and reads the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomValue", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomValue(ByVal sessionID As String, ByVal vCustomValueKey As String) As CustomValueItemNortecTransferSettings
            ' For a key k the request holds the session ID and then k. Swapping them in this array
            ' would send each value under the other's element name.
            Dim results() As Object = Me.Invoke("GetCustomValue", New Object() {sessionID, vCustomValueKey})
            ' A missing return value comes back as Nothing. A response of another type fails here
            ' with InvalidCastException.
            Return CType(results(0),CustomValueItemNortecTransferSettings)
        End Function
        
        Public Overloads Sub GetCustomValueAsync(ByVal sessionID As String, ByVal vCustomValueKey As String)
            ' Passes Nothing as userState, the same as the other short overloads.
            Me.GetCustomValueAsync(sessionID, vCustomValueKey, Nothing)
        End Sub
        
        Public Overloads Sub GetCustomValueAsync(ByVal sessionID As String, ByVal vCustomValueKey As String, ByVal userState As Object)
            If (Me.GetCustomValueOperationCompleted Is Nothing) Then
                Me.GetCustomValueOperationCompleted = AddressOf Me.OnGetCustomValueOperationCompleted
            End If
            ' Parameter order matches the blocking GetCustomValue. The result arrives later
            ' through GetCustomValueCompleted.
            Me.InvokeAsync("GetCustomValue", New Object() {sessionID, vCustomValueKey}, Me.GetCustomValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed whole to the typed arguments. Subscribers should check Error
                ' before reading the settings, since a failed call leaves no usable result.
                RaiseEvent GetCustomValueCompleted(Me, New GetCustomValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the session, the key and a settings object of the same type that GetCustomValue
        ''' returns. There is no response value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetCustomValue", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetCustomValue(ByVal sessionID As String, ByVal vCustomValueKey As String, ByVal vValue As CustomValueItemNortecTransferSettings)
            ' Any server-side failure reaches the caller only as an exception thrown from this
            ' Invoke.
            Me.Invoke("SetCustomValue", New Object() {sessionID, vCustomValueKey, vValue})
        End Sub
        
        Public Overloads Sub SetCustomValueAsync(ByVal sessionID As String, ByVal vCustomValueKey As String, ByVal vValue As CustomValueItemNortecTransferSettings)
            Me.SetCustomValueAsync(sessionID, vCustomValueKey, vValue, Nothing)
        End Sub
        
        Public Overloads Sub SetCustomValueAsync(ByVal sessionID As String, ByVal vCustomValueKey As String, ByVal vValue As CustomValueItemNortecTransferSettings, ByVal userState As Object)
            If (Me.SetCustomValueOperationCompleted Is Nothing) Then
                Me.SetCustomValueOperationCompleted = AddressOf Me.OnSetCustomValueOperationCompleted
            End If
            ' The three values go in the same order as in the blocking SetCustomValue.
            Me.InvokeAsync("SetCustomValue", New Object() {sessionID, vCustomValueKey, vValue}, Me.SetCustomValueOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetCustomValueOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetCustomValueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only Error, Cancelled and userState are passed on, since the operation returns
                ' no value.
                RaiseEvent SetCustomValueCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request has one child element, the session ID. The operation returns nothing, so it
        ''' either completes or throws.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReTransferAllNortecKeys", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ReTransferAllNortecKeys(ByVal sessionID As String)
            ' Invoke blocks the calling thread until the server answers or the base class's
            ' timeout expires.
            Me.Invoke("ReTransferAllNortecKeys", New Object() {sessionID})
        End Sub
        
        Public Overloads Sub ReTransferAllNortecKeysAsync(ByVal sessionID As String)
            ' Passes Nothing as userState.
            Me.ReTransferAllNortecKeysAsync(sessionID, Nothing)
        End Sub
        
        Public Overloads Sub ReTransferAllNortecKeysAsync(ByVal sessionID As String, ByVal userState As Object)
            If (Me.ReTransferAllNortecKeysOperationCompleted Is Nothing) Then
                Me.ReTransferAllNortecKeysOperationCompleted = AddressOf Me.OnReTransferAllNortecKeysOperationCompleted
            End If
            ' The argument array holds just the session ID.
            Me.InvokeAsync("ReTransferAllNortecKeys", New Object() {sessionID}, Me.ReTransferAllNortecKeysOperationCompleted, userState)
        End Sub
        
        Private Sub OnReTransferAllNortecKeysOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReTransferAllNortecKeysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion reports only Error, Cancelled and userState, because no value comes
                ' back.
                RaiseEvent ReTransferAllNortecKeysCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a data string together with two Guids and gets a Boolean back. The Guids travel as
        ''' their standard text form inside the XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ManageLockLogPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ManageLockLogPacket(ByVal vSessionID As String, ByVal vData As String, ByVal vLockGroupID As System.Guid, ByVal vAckPacketId As System.Guid) As Boolean
            ' The order vSessionID, vData, vLockGroupID, vAckPacketId must match the parameter
            ' list. Two Guids swapped here would still serialize, but each would be sent under the
            ' other's name.
            Dim results() As Object = Me.Invoke("ManageLockLogPacket", New Object() {vSessionID, vData, vLockGroupID, vAckPacketId})
            ' CType unboxes the Boolean. If results(0) were Nothing, the Visual Basic conversion
            ' would give False instead of throwing, so a missing answer reads the same as False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ManageLockLogPacketAsync(ByVal vSessionID As String, ByVal vData As String, ByVal vLockGroupID As System.Guid, ByVal vAckPacketId As System.Guid)
            ' Passes Nothing as userState.
            Me.ManageLockLogPacketAsync(vSessionID, vData, vLockGroupID, vAckPacketId, Nothing)
        End Sub
        
        Public Overloads Sub ManageLockLogPacketAsync(ByVal vSessionID As String, ByVal vData As String, ByVal vLockGroupID As System.Guid, ByVal vAckPacketId As System.Guid, ByVal userState As Object)
            If (Me.ManageLockLogPacketOperationCompleted Is Nothing) Then
                Me.ManageLockLogPacketOperationCompleted = AddressOf Me.OnManageLockLogPacketOperationCompleted
            End If
            ' The four values follow the same order as in the blocking ManageLockLogPacket.
            Me.InvokeAsync("ManageLockLogPacket", New Object() {vSessionID, vData, vLockGroupID, vAckPacketId}, Me.ManageLockLogPacketOperationCompleted, userState)
        End Sub
        
        Private Sub OnManageLockLogPacketOperationCompleted(ByVal arg As Object)
            If (Not (Me.ManageLockLogPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean arrives inside Results. Subscribers must check Error first, because
                ' a failed call carries no usable value.
                RaiseEvent ManageLockLogPacketCompleted(Me, New ManageLockLogPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an array of nullable Guids. XmlArrayItemAttribute writes the array as one wrapper
        ''' element with one child per entry, so a three-element array becomes three item elements
        ''' in the same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TakeJobs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TakeJobs(ByVal vSessionID As String, <System.Xml.Serialization.XmlArrayItemAttribute()> ByVal vFLockID() As System.Nullable(Of System.Guid)) As dsProgrammingPacket.spLockProgrammingPacketVer2DataTable
            ' The response is rebuilt on this side into a new typed DataTable from
            ' dsProgrammingPacket. Changes made to it stay local unless sent back through another
            ' operation.
            Dim results() As Object = Me.Invoke("TakeJobs", New Object() {vSessionID, vFLockID})
            ' The cast gives Nothing if no table came back, so callers should test for Nothing
            ' before reading rows.
            Return CType(results(0),dsProgrammingPacket.spLockProgrammingPacketVer2DataTable)
        End Function
        
        Public Overloads Sub TakeJobsAsync(ByVal vSessionID As String, ByVal vFLockID() As System.Nullable(Of System.Guid))
            ' Passes Nothing as userState.
            Me.TakeJobsAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        Public Overloads Sub TakeJobsAsync(ByVal vSessionID As String, ByVal vFLockID() As System.Nullable(Of System.Guid), ByVal userState As Object)
            If (Me.TakeJobsOperationCompleted Is Nothing) Then
                Me.TakeJobsOperationCompleted = AddressOf Me.OnTakeJobsOperationCompleted
            End If
            ' The lock ID array is passed as it stands, in second position, matching the blocking
            ' TakeJobs.
            Me.InvokeAsync("TakeJobs", New Object() {vSessionID, vFLockID}, Me.TakeJobsOperationCompleted, userState)
        End Sub
        
        Private Sub OnTakeJobsOperationCompleted(ByVal arg As Object)
            If (Not (Me.TakeJobsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The table reaches subscribers through Results. If Error is set, no table is
                ' available.
                RaiseEvent TakeJobsCompleted(Me, New TakeJobsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Request and response have the same shape as TakeJobs. Only the operation name differs,
        ''' and that name decides which server operation handles the same array of IDs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TakeJobsByOriginalFLockIDList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TakeJobsByOriginalFLockIDList(ByVal vSessionID As String, <System.Xml.Serialization.XmlArrayItemAttribute()> ByVal vFLockID() As System.Nullable(Of System.Guid)) As dsProgrammingPacket.spLockProgrammingPacketVer2DataTable
            ' The name string here must match this method's name for Invoke to find its metadata.
            Dim results() As Object = Me.Invoke("TakeJobsByOriginalFLockIDList", New Object() {vSessionID, vFLockID})
            Return CType(results(0),dsProgrammingPacket.spLockProgrammingPacketVer2DataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub TakeJobsByOriginalFLockIDListAsync(ByVal vSessionID As String, ByVal vFLockID() As System.Nullable(Of System.Guid))
            Me.TakeJobsByOriginalFLockIDListAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        Public Overloads Sub TakeJobsByOriginalFLockIDListAsync(ByVal vSessionID As String, ByVal vFLockID() As System.Nullable(Of System.Guid), ByVal userState As Object)
            If (Me.TakeJobsByOriginalFLockIDListOperationCompleted Is Nothing) Then
                Me.TakeJobsByOriginalFLockIDListOperationCompleted = AddressOf Me.OnTakeJobsByOriginalFLockIDListOperationCompleted
            End If
            ' Arguments are in the same order as in the blocking form.
            Me.InvokeAsync("TakeJobsByOriginalFLockIDList", New Object() {vSessionID, vFLockID}, Me.TakeJobsByOriginalFLockIDListOperationCompleted, userState)
        End Sub
        
        Private Sub OnTakeJobsByOriginalFLockIDListOperationCompleted(ByVal arg As Object)
            If (Not (Me.TakeJobsByOriginalFLockIDListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned table reaches subscribers through Results.
                RaiseEvent TakeJobsByOriginalFLockIDListCompleted(Me, New TakeJobsByOriginalFLockIDListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' IsNullable:=true makes XmlSerializer send a Nothing serial number as an element marked
        ''' xsi:nil instead of leaving the element out, so the server sees an explicit null. A value
        ''' such as 1042 is sent as that number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetLocksStatesToTransferredToProgrammingKeyIF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetLocksStatesToTransferredToProgrammingKeyIF(ByVal vSessionID As String, ByVal llockId As System.Guid, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal newLockSerialnumber As System.Nullable(Of Integer)) As Integer
            ' newLockSerialnumber goes third, after the session ID and the lock Guid.
            Dim results() As Object = Me.Invoke("SetLocksStatesToTransferredToProgrammingKeyIF", New Object() {vSessionID, llockId, newLockSerialnumber})
            ' Returns an Integer. As with the Boolean operations, Visual Basic converts a Nothing
            ' result to 0 instead of throwing.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SetLocksStatesToTransferredToProgrammingKeyIFAsync(ByVal vSessionID As String, ByVal llockId As System.Guid, ByVal newLockSerialnumber As System.Nullable(Of Integer))
            ' Passes Nothing as userState. A Nothing serial number is still sent as the explicit
            ' nil element.
            Me.SetLocksStatesToTransferredToProgrammingKeyIFAsync(vSessionID, llockId, newLockSerialnumber, Nothing)
        End Sub
        
        Public Overloads Sub SetLocksStatesToTransferredToProgrammingKeyIFAsync(ByVal vSessionID As String, ByVal llockId As System.Guid, ByVal newLockSerialnumber As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.SetLocksStatesToTransferredToProgrammingKeyIFOperationCompleted Is Nothing) Then
                Me.SetLocksStatesToTransferredToProgrammingKeyIFOperationCompleted = AddressOf Me.OnSetLocksStatesToTransferredToProgrammingKeyIFOperationCompleted
            End If
            ' The three values follow the blocking form's order, and the nullable serial number
            ' keeps its nil handling here too.
            Me.InvokeAsync("SetLocksStatesToTransferredToProgrammingKeyIF", New Object() {vSessionID, llockId, newLockSerialnumber}, Me.SetLocksStatesToTransferredToProgrammingKeyIFOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetLocksStatesToTransferredToProgrammingKeyIFOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetLocksStatesToTransferredToProgrammingKeyIFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result is carried in Results for subscribers to read after checking
                ' Error.
                RaiseEvent SetLocksStatesToTransferredToProgrammingKeyIFCompleted(Me, New SetLocksStatesToTransferredToProgrammingKeyIFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a typed acknowledgement table from dsProgrammingPacket and gets a Boolean back.
        ''' The table's rows travel in the request body, so a large table makes a large request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/JobsProgrammed", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function JobsProgrammed(ByVal vSessionID As String, ByVal voDT As dsProgrammingPacket.spLockAckPacketDataTable) As Boolean
            ' voDT is serialized as it is at the moment Invoke runs.
            Dim results() As Object = Me.Invoke("JobsProgrammed", New Object() {vSessionID, voDT})
            ' As in the other Boolean operations, a Nothing result would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub JobsProgrammedAsync(ByVal vSessionID As String, ByVal voDT As dsProgrammingPacket.spLockAckPacketDataTable)
            ' Passes Nothing as userState.
            Me.JobsProgrammedAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub JobsProgrammedAsync(ByVal vSessionID As String, ByVal voDT As dsProgrammingPacket.spLockAckPacketDataTable, ByVal userState As Object)
            If (Me.JobsProgrammedOperationCompleted Is Nothing) Then
                Me.JobsProgrammedOperationCompleted = AddressOf Me.OnJobsProgrammedOperationCompleted
            End If
            ' The session ID and table go in the same order as in the blocking JobsProgrammed.
            Me.InvokeAsync("JobsProgrammed", New Object() {vSessionID, voDT}, Me.JobsProgrammedOperationCompleted, userState)
        End Sub
        
        Private Sub OnJobsProgrammedOperationCompleted(ByVal arg As Object)
            If (Not (Me.JobsProgrammedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reaches subscribers through Results.
                RaiseEvent JobsProgrammedCompleted(Me, New JobsProgrammedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a lock group Guid and a key ID given as a String, and returns a Boolean. The key
        ''' is text here, unlike the Guid IDs used elsewhere.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsLockGroupFProgKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsLockGroupFProgKey(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyID As String) As Boolean
            ' The order is session, lock group, then key ID. Swapping the Guid and the String
            ' would not compile, because the parameters have different types.
            Dim results() As Object = Me.Invoke("IsLockGroupFProgKey", New Object() {vSessionID, vLockGroupID, vKeyID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsLockGroupFProgKeyAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyID As String)
            ' Passes Nothing as userState.
            Me.IsLockGroupFProgKeyAsync(vSessionID, vLockGroupID, vKeyID, Nothing)
        End Sub
        
        Public Overloads Sub IsLockGroupFProgKeyAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyID As String, ByVal userState As Object)
            If (Me.IsLockGroupFProgKeyOperationCompleted Is Nothing) Then
                Me.IsLockGroupFProgKeyOperationCompleted = AddressOf Me.OnIsLockGroupFProgKeyOperationCompleted
            End If
            ' Arguments are in the same order as in the blocking form.
            Me.InvokeAsync("IsLockGroupFProgKey", New Object() {vSessionID, vLockGroupID, vKeyID}, Me.IsLockGroupFProgKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsLockGroupFProgKeyOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsLockGroupFProgKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer reaches subscribers through Results.
                RaiseEvent IsLockGroupFProgKeyCompleted(Me, New IsLockGroupFProgKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vProgrammedView is a Boolean sent as it stands. Its effect on the returned
        ''' FLockPropertiesDataTable is decided by the service, not by this method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockPropertiesByFLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockPropertiesByFLock(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean) As dsFLock.FLockPropertiesDataTable
            ' Three values are sent: the session ID, the lock Guid and the view flag.
            Dim results() As Object = Me.Invoke("GetFLockPropertiesByFLock", New Object() {vSessionID, vFLockID, vProgrammedView})
            ' The cast gives Nothing when no table came back.
            Return CType(results(0),dsFLock.FLockPropertiesDataTable)
        End Function
        
        Public Overloads Sub GetFLockPropertiesByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean)
            ' Passes Nothing as userState.
            Me.GetFLockPropertiesByFLockAsync(vSessionID, vFLockID, vProgrammedView, Nothing)
        End Sub
        
        Public Overloads Sub GetFLockPropertiesByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal vProgrammedView As Boolean, ByVal userState As Object)
            If (Me.GetFLockPropertiesByFLockOperationCompleted Is Nothing) Then
                Me.GetFLockPropertiesByFLockOperationCompleted = AddressOf Me.OnGetFLockPropertiesByFLockOperationCompleted
            End If
            ' The flag keeps its third position, matching the blocking form.
            Me.InvokeAsync("GetFLockPropertiesByFLock", New Object() {vSessionID, vFLockID, vProgrammedView}, Me.GetFLockPropertiesByFLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockPropertiesByFLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFLockPropertiesByFLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The properties table reaches subscribers through Results.
                RaiseEvent GetFLockPropertiesByFLockCompleted(Me, New GetFLockPropertiesByFLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by lock group Guid and a key ID String, and returns a typed FProgKeyDataTable
        ''' built locally from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyByLockGroupAndKeyId", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFProgKeyByLockGroupAndKeyId(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyId As String) As dsFProgKey.FProgKeyDataTable
            ' The parameter order here matches IsLockGroupFProgKey, so the two calls can be made
            ' with the same pair of values.
            Dim results() As Object = Me.Invoke("GetFProgKeyByLockGroupAndKeyId", New Object() {vSessionID, vLockGroupID, vKeyId})
            ' A missing table comes back as Nothing. Callers should also allow for an empty table
            ' with no rows.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        Public Overloads Sub GetFProgKeyByLockGroupAndKeyIdAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyId As String)
            ' Passes Nothing as userState.
            Me.GetFProgKeyByLockGroupAndKeyIdAsync(vSessionID, vLockGroupID, vKeyId, Nothing)
        End Sub
        
        Public Overloads Sub GetFProgKeyByLockGroupAndKeyIdAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyId As String, ByVal userState As Object)
            If (Me.GetFProgKeyByLockGroupAndKeyIdOperationCompleted Is Nothing) Then
                Me.GetFProgKeyByLockGroupAndKeyIdOperationCompleted = AddressOf Me.OnGetFProgKeyByLockGroupAndKeyIdOperationCompleted
            End If
            ' The three values are sent in the same order as in the blocking form.
            Me.InvokeAsync("GetFProgKeyByLockGroupAndKeyId", New Object() {vSessionID, vLockGroupID, vKeyId}, Me.GetFProgKeyByLockGroupAndKeyIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFProgKeyByLockGroupAndKeyIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFProgKeyByLockGroupAndKeyIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The key table reaches subscribers through Results.
                RaiseEvent GetFProgKeyByLockGroupAndKeyIdCompleted(Me, New GetFProgKeyByLockGroupAndKeyIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a security access Guid with the session ID and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanSecurityAccessEdit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanSecurityAccessEdit(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid) As Boolean
            ' The name string must match this method's name, and the array order must match its
            ' two parameters.
            Dim results() As Object = Me.Invoke("CanSecurityAccessEdit", New Object() {vSessionID, vSecurityAccessID})
            ' As in the other Boolean operations, a Nothing result would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CanSecurityAccessEditAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid)
            ' Passes Nothing as userState.
            Me.CanSecurityAccessEditAsync(vSessionID, vSecurityAccessID, Nothing)
        End Sub
        
        Public Overloads Sub CanSecurityAccessEditAsync(ByVal vSessionID As String, ByVal vSecurityAccessID As System.Guid, ByVal userState As Object)
            ' Same one-time delegate setup as for the other operations, reused by every later call
            ' on this instance.
            If (Me.CanSecurityAccessEditOperationCompleted Is Nothing) Then
                Me.CanSecurityAccessEditOperationCompleted = AddressOf Me.OnCanSecurityAccessEditOperationCompleted
            End If
            ' Both values are sent in the blocking form's order, and the outcome arrives later
            ' through the callback stored above.
            Me.InvokeAsync("CanSecurityAccessEdit", New Object() {vSessionID, vSecurityAccessID}, Me.CanSecurityAccessEditOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
