' Client-side proxy methods that send SOAP requests over HTTP to a web service handling
' programming keys, lock and key security accesses, and checks for too many accesses. Each
' operation comes in three parts that share one path. A blocking function passes its arguments to
' Invoke and casts the returned object array. A short async overload forwards with a Nothing user
' state, and the full async overload binds a private callback once and calls InvokeAsync. When the
' call finishes, the matching On...OperationCompleted method repackages the
' InvokeCompletedEventArgs and raises the operation's Completed event. Connection settings such as
' Url, Credentials and Timeout come from the SoapHttpClientProtocol base, and every request here
' sends the session identifier as its first argument.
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
        ''' Completion callback for the CanFProgKeyAddInitializationData call. InvokeAsync hands it
        ''' an InvokeCompletedEventArgs typed as Object, so the cast below matches that path. It
        ''' copies Results, Error, Cancelled and UserState into the operation's own args type so
        ''' handlers receive a typed result.
        ''' </summary>
        Private Sub OnCanFProgKeyAddInitializationDataOperationCompleted(ByVal arg As Object)
            ' In VB, an event named Xxx gets a hidden backing field named XxxEvent. Testing that
            ' field for Nothing skips building the args object when no handler is attached,
            ' because RaiseEvent would do nothing in that case anyway.
            If (Not (Me.CanFProgKeyAddInitializationDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled pass through unchanged. A handler must check them before
                ' relying on the result, because a failed or cancelled call has no reliable result
                ' array.
                RaiseEvent CanFProgKeyAddInitializationDataCompleted(Me, New CanFProgKeyAddInitializationDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Invoke reads this attribute from the method whose name it is given. It fixes the
        ''' SOAPAction header, the request and response element namespaces, literal use and wrapped
        ''' parameter style. The operation string and the parameter names therefore have to match
        ''' the service contract, or the server will not recognise the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanFProgKeyAddFactorySettingsData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanFProgKeyAddFactorySettingsData(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable) As dsFProgKey.FProgKeyDataTable
            ' Invoke blocks until the HTTP response has been read. The argument array must follow
            ' the declared parameter order, because it is mapped to request elements by position.
            ' A SOAP fault from the server surfaces as a thrown SoapException, not as a return
            ' value.
            Dim results() As Object = Me.Invoke("CanFProgKeyAddFactorySettingsData", New Object() {vSessionID, voDT})
            ' Element 0 of the returned array is always the operation's return value. The CType
            ' restores the typed data table, and a Nothing element stays Nothing.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state. The Completed event's
        ''' UserState is then Nothing, so overlapping calls cannot be told apart through it.
        ''' </summary>
        Public Overloads Sub CanFProgKeyAddFactorySettingsDataAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable)
            Me.CanFProgKeyAddFactorySettingsDataAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once, and the outcome arrives later through
        ''' CanFProgKeyAddFactorySettingsDataCompleted. userState is carried untouched into the
        ''' event args and is the token the base class's CancelAsync takes to cancel this particular
        ''' call.
        ''' </summary>
        Public Overloads Sub CanFProgKeyAddFactorySettingsDataAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable, ByVal userState As Object)
            ' The callback delegate is created on the first async call and stored in the field.
            ' Later calls reuse that same instance instead of allocating a new delegate each time.
            If (Me.CanFProgKeyAddFactorySettingsDataOperationCompleted Is Nothing) Then
                Me.CanFProgKeyAddFactorySettingsDataOperationCompleted = AddressOf Me.OnCanFProgKeyAddFactorySettingsDataOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context. In a UI application the
            ' completion callback, and the event it raises, therefore run on the thread that
            ' started the call.
            Me.InvokeAsync("CanFProgKeyAddFactorySettingsData", New Object() {vSessionID, voDT}, Me.CanFProgKeyAddFactorySettingsDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Its Results array is the same shape the blocking CanFProgKeyAddFactorySettingsData
        ''' reads: the returned table sits at element 0.
        ''' </summary>
        Private Sub OnCanFProgKeyAddFactorySettingsDataOperationCompleted(ByVal arg As Object)
            ' No handler attached means the finished call's result is dropped without further
            ' work.
            If (Not (Me.CanFProgKeyAddFactorySettingsDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanFProgKeyAddFactorySettingsDataCompleted(Me, New CanFProgKeyAddFactorySettingsDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The lock group is identified by a Guid, which the XML serializer writes in its standard
        ''' text form. No client-side check is made, so Guid.Empty is sent as-is for the service to
        ''' judge.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyCanAddFactorySettingsDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFProgKeyCanAddFactorySettingsDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsFProgKey.FProgKeyDataTable
            ' Arguments go out as session ID then lock group ID, mirroring the declared parameter
            ' order that the attribute above maps to request elements.
            Dim results() As Object = Me.Invoke("GetFProgKeyCanAddFactorySettingsDataByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' The table is returned exactly as the service sent it. A caller should be ready for
            ' both an empty table and Nothing.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, so the completed event cannot identify which call it
        ''' belongs to when several are pending.
        ''' </summary>
        Public Overloads Sub GetFProgKeyCanAddFactorySettingsDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            Me.GetFProgKeyCanAddFactorySettingsDataByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the lock-group query. The table arrives through
        ''' GetFProgKeyCanAddFactorySettingsDataByLockGroupCompleted, together with this userState.
        ''' </summary>
        Public Overloads Sub GetFProgKeyCanAddFactorySettingsDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Lazily binds the callback once per proxy instance; subsequent calls reuse the stored
            ' delegate.
            If (Me.GetFProgKeyCanAddFactorySettingsDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFProgKeyCanAddFactorySettingsDataByLockGroupOperationCompleted = AddressOf Me.OnGetFProgKeyCanAddFactorySettingsDataByLockGroupOperationCompleted
            End If
            ' Same argument array as the blocking call, so both paths produce identical SOAP
            ' requests.
            Me.InvokeAsync("GetFProgKeyCanAddFactorySettingsDataByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetFProgKeyCanAddFactorySettingsDataByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Repackages the base-class completion data into the operation-specific args so handlers
        ''' get the table typed, with Error and Cancelled to check first.
        ''' </summary>
        Private Sub OnGetFProgKeyCanAddFactorySettingsDataByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFProgKeyCanAddFactorySettingsDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFProgKeyCanAddFactorySettingsDataByLockGroupCompleted(Me, New GetFProgKeyCanAddFactorySettingsDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three lookup inputs (an attribute table, a basic lock table and a lock group Guid)
        ''' and returns a count table. The count table is a different table type from either input,
        ''' so results cannot be fed back in as arguments without conversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessAttributeByLocksAndAttributes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityAccessAttributeByLocksAndAttributes(ByVal vSessionID As String, ByVal voAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal vLockGroupID As System.Guid) As dsSecurityAccessAttribute.SecurityAccessAttributeCountDataTable
            ' Each data table is serialized whole into the request body, rows included. The
            ' request size therefore grows with the rows the caller puts in voAttributeDT and
            ' voFLockDT.
            Dim results() As Object = Me.Invoke("GetSecurityAccessAttributeByLocksAndAttributes", New Object() {vSessionID, voAttributeDT, voFLockDT, vLockGroupID})
            ' Element 0 holds the count table, and the cast would fail at run time if the
            ' service's response described a different type.
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeCountDataTable)
        End Function
        
        Public Overloads Sub GetSecurityAccessAttributeByLocksAndAttributesAsync(ByVal vSessionID As String, ByVal voAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal vLockGroupID As System.Guid)
            Me.GetSecurityAccessAttributeByLocksAndAttributesAsync(vSessionID, voAttributeDT, voFLockDT, vLockGroupID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async path sends the same four arguments in the same order and delivers the count
        ''' table through GetSecurityAccessAttributeByLocksAndAttributesCompleted.
        ''' </summary>
        Public Overloads Sub GetSecurityAccessAttributeByLocksAndAttributesAsync(ByVal vSessionID As String, ByVal voAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            If (Me.GetSecurityAccessAttributeByLocksAndAttributesOperationCompleted Is Nothing) Then
                Me.GetSecurityAccessAttributeByLocksAndAttributesOperationCompleted = AddressOf Me.OnGetSecurityAccessAttributeByLocksAndAttributesOperationCompleted
            End If
            Me.InvokeAsync("GetSecurityAccessAttributeByLocksAndAttributes", New Object() {vSessionID, voAttributeDT, voFLockDT, vLockGroupID}, Me.GetSecurityAccessAttributeByLocksAndAttributesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like the other callbacks, it does nothing unless a handler is attached to
        ''' GetSecurityAccessAttributeByLocksAndAttributesCompleted.
        ''' </summary>
        Private Sub OnGetSecurityAccessAttributeByLocksAndAttributesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSecurityAccessAttributeByLocksAndAttributesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSecurityAccessAttributeByLocksAndAttributesCompleted(Me, New GetSecurityAccessAttributeByLocksAndAttributesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes five arguments: the lock table, the access attributes, time limits, a relay table,
        ''' and the session ID that leads the list. It returns a basic lock table, a narrower type
        ''' than the FLockDataTable it receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddLockSecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLockSecurityAccesses(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vRelay As dsFLock.FlockSecurityAccessRelayDataTable) As dsFLock.FLockBasicDataTable
            ' The argument order here, with relay last after the time limits, must stay aligned
            ' with the parameter list; swapping two tables of compatible shape would still
            ' compile.
            Dim results() As Object = Me.Invoke("AddLockSecurityAccesses", New Object() {vSessionID, voFLockDT, voAccessDT, voTimeLimit, vRelay})
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        Public Overloads Sub AddLockSecurityAccessesAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vRelay As dsFLock.FlockSecurityAccessRelayDataTable)
            Me.AddLockSecurityAccessesAsync(vSessionID, voFLockDT, voAccessDT, voTimeLimit, vRelay, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async counterpart whose result arrives through AddLockSecurityAccessesCompleted; the
        ''' five data arguments are passed in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub AddLockSecurityAccessesAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal vRelay As dsFLock.FlockSecurityAccessRelayDataTable, ByVal userState As Object)
            If (Me.AddLockSecurityAccessesOperationCompleted Is Nothing) Then
                Me.AddLockSecurityAccessesOperationCompleted = AddressOf Me.OnAddLockSecurityAccessesOperationCompleted
            End If
            ' userState is not part of the SOAP request. It only rides along to the completion
            ' event.
            Me.InvokeAsync("AddLockSecurityAccesses", New Object() {vSessionID, voFLockDT, voAccessDT, voTimeLimit, vRelay}, Me.AddLockSecurityAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the basic lock table (Results element 0) to handlers via
        ''' AddLockSecurityAccessesCompletedEventArgs.
        ''' </summary>
        Private Sub OnAddLockSecurityAccessesOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddLockSecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddLockSecurityAccessesCompleted(Me, New AddLockSecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors AddLockSecurityAccesses but has no relay table parameter, so the request carries
        ''' four arguments instead of five.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveLockSecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveLockSecurityAccesses(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable) As dsFLock.FLockBasicDataTable
            ' The array has four entries in declaration order; adding or removing a parameter
            ' means changing this array, the async overloads and the attribute-driven contract
            ' together.
            Dim results() As Object = Me.Invoke("RemoveLockSecurityAccesses", New Object() {vSessionID, voFLockDT, voAccessDT, voTimeLimit})
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        Public Overloads Sub RemoveLockSecurityAccessesAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable)
            Me.RemoveLockSecurityAccessesAsync(vSessionID, voFLockDT, voAccessDT, voTimeLimit, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking removal, completed through RemoveLockSecurityAccessesCompleted with the
        ''' caller's userState.
        ''' </summary>
        Public Overloads Sub RemoveLockSecurityAccessesAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimit As dsLLock.LLockTimeLimitDataTable, ByVal userState As Object)
            If (Me.RemoveLockSecurityAccessesOperationCompleted Is Nothing) Then
                Me.RemoveLockSecurityAccessesOperationCompleted = AddressOf Me.OnRemoveLockSecurityAccessesOperationCompleted
            End If
            Me.InvokeAsync("RemoveLockSecurityAccesses", New Object() {vSessionID, voFLockDT, voAccessDT, voTimeLimit}, Me.RemoveLockSecurityAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results element 0 is the basic lock table, the same value the blocking form returns.
        ''' </summary>
        Private Sub OnRemoveLockSecurityAccessesOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveLockSecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveLockSecurityAccessesCompleted(Me, New RemoveLockSecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vrErrorType is ByRef, so it is treated as an in/out SOAP parameter: its current value is
        ''' sent, and the server's value is written back into it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LocksHasSelectedTooManyAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LocksHasSelectedTooManyAccesses(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vOnlyAdd As Boolean, ByRef vrErrorType As enuTooManyAccessesError) As dsFLock.FLockBasicDataTable
            ' vrErrorType goes into the request as the fifth argument. Its incoming value is part
            ' of the request, not just a placeholder.
            Dim results() As Object = Me.Invoke("LocksHasSelectedTooManyAccesses", New Object() {vSessionID, voFLockDT, voAccessDT, vOnlyAdd, vrErrorType})
            ' Invoke's array holds only outputs. For example, a response gives two elements:
            ' element 0 is the lock table and element 1 is the error type. Setting vrErrorType
            ' before the Return means the caller sees the server's value even when it ignores the
            ' table.
            vrErrorType = CType(results(1),enuTooManyAccessesError)
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        ''' <summary>
        ''' Here vrErrorType is ByVal, so the value is sent but cannot be written back to the
        ''' caller. The server's value is found at element 1 of Results in the completed event args.
        ''' </summary>
        Public Overloads Sub LocksHasSelectedTooManyAccessesAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vOnlyAdd As Boolean, ByVal vrErrorType As enuTooManyAccessesError)
            Me.LocksHasSelectedTooManyAccessesAsync(vSessionID, voFLockDT, voAccessDT, vOnlyAdd, vrErrorType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload; it keeps the same five-argument request as the blocking form, with
        ''' the error type still sent as input.
        ''' </summary>
        Public Overloads Sub LocksHasSelectedTooManyAccessesAsync(ByVal vSessionID As String, ByVal voFLockDT As dsFLock.FLockBasicDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vOnlyAdd As Boolean, ByVal vrErrorType As enuTooManyAccessesError, ByVal userState As Object)
            If (Me.LocksHasSelectedTooManyAccessesOperationCompleted Is Nothing) Then
                Me.LocksHasSelectedTooManyAccessesOperationCompleted = AddressOf Me.OnLocksHasSelectedTooManyAccessesOperationCompleted
            End If
            ' The argument array includes vrErrorType so the request matches the in/out contract
            ' the blocking call uses.
            Me.InvokeAsync("LocksHasSelectedTooManyAccesses", New Object() {vSessionID, voFLockDT, voAccessDT, vOnlyAdd, vrErrorType}, Me.LocksHasSelectedTooManyAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results here has two elements, the lock table and the error type. The specific event
        ''' args type decides how they are exposed.
        ''' </summary>
        Private Sub OnLocksHasSelectedTooManyAccessesOperationCompleted(ByVal arg As Object)
            If (Not (Me.LocksHasSelectedTooManyAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LocksHasSelectedTooManyAccessesCompleted(Me, New LocksHasSelectedTooManyAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The key type is an enum, which the XML serializer writes by member name. A numeric value
        ''' that matches no member of pniProgrammingKeyType makes serialization throw before
        ''' anything is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFProgKeyType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFProgKeyType(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal vType As pniProgrammingKeyType) As Boolean
            ' The arguments sent are the session ID, the key's Guid and the enum, in that order.
            Dim results() As Object = Me.Invoke("UpdateFProgKeyType", New Object() {vSessionID, vFProgKeyID, vType})
            ' The Boolean comes back boxed at element 0. If the element were Nothing, VB's CType
            ' would turn it into False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub UpdateFProgKeyTypeAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal vType As pniProgrammingKeyType)
            Me.UpdateFProgKeyTypeAsync(vSessionID, vFProgKeyID, vType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form that reports its Boolean through UpdateFProgKeyTypeCompleted.
        ''' </summary>
        Public Overloads Sub UpdateFProgKeyTypeAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal vType As pniProgrammingKeyType, ByVal userState As Object)
            If (Me.UpdateFProgKeyTypeOperationCompleted Is Nothing) Then
                Me.UpdateFProgKeyTypeOperationCompleted = AddressOf Me.OnUpdateFProgKeyTypeOperationCompleted
            End If
            Me.InvokeAsync("UpdateFProgKeyType", New Object() {vSessionID, vFProgKeyID, vType}, Me.UpdateFProgKeyTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes Results through unchanged; element 0 is the Boolean from the service.
        ''' </summary>
        Private Sub OnUpdateFProgKeyTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFProgKeyTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFProgKeyTypeCompleted(Me, New UpdateFProgKeyTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletion is requested by sending a whole FProgKey table rather than a single ID, so the
        ''' table's rows determine what the request names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteFProgKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFProgKey(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable) As Boolean
            Dim results() As Object = Me.Invoke("DeleteFProgKey", New Object() {vSessionID, voDT})
            ' Element 0 is the Boolean the service returns, and a SOAP fault is thrown instead of
            ' returning False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteFProgKeyAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable)
            Me.DeleteFProgKeyAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking deletion; the Boolean arrives via DeleteFProgKeyCompleted along with
        ''' userState.
        ''' </summary>
        Public Overloads Sub DeleteFProgKeyAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable, ByVal userState As Object)
            If (Me.DeleteFProgKeyOperationCompleted Is Nothing) Then
                Me.DeleteFProgKeyOperationCompleted = AddressOf Me.OnDeleteFProgKeyOperationCompleted
            End If
            Me.InvokeAsync("DeleteFProgKey", New Object() {vSessionID, voDT}, Me.DeleteFProgKeyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds DeleteFProgKeyCompletedEventArgs from the base-class data only when a handler
        ''' exists.
        ''' </summary>
        Private Sub OnDeleteFProgKeyOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteFProgKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFProgKeyCompleted(Me, New DeleteFProgKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a key selection table, the accesses to add and basic time limits. It returns a
        ''' table of the same selection type, so the result can be passed straight into later key
        ''' calls such as KeysHasSelectedTooManyAccesses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddFNKeySecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddFNKeySecurityAccesses(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable) As dsFNKey.FNKeySelectionDataTable
            ' Four arguments in declaration order: session, keys, accesses, time limits.
            Dim results() As Object = Me.Invoke("AddFNKeySecurityAccesses", New Object() {vSessionID, voFNKeyDT, voAccessDT, voTimeLimitBasicDT})
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        Public Overloads Sub AddFNKeySecurityAccessesAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable)
            Me.AddFNKeySecurityAccessesAsync(vSessionID, voFNKeyDT, voAccessDT, voTimeLimitBasicDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form completed through AddFNKeySecurityAccessesCompleted; the request is built the
        ''' same way as the blocking call.
        ''' </summary>
        Public Overloads Sub AddFNKeySecurityAccessesAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal userState As Object)
            If (Me.AddFNKeySecurityAccessesOperationCompleted Is Nothing) Then
                Me.AddFNKeySecurityAccessesOperationCompleted = AddressOf Me.OnAddFNKeySecurityAccessesOperationCompleted
            End If
            Me.InvokeAsync("AddFNKeySecurityAccesses", New Object() {vSessionID, voFNKeyDT, voAccessDT, voTimeLimitBasicDT}, Me.AddFNKeySecurityAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results element 0 carries the returned selection table.
        ''' </summary>
        Private Sub OnAddFNKeySecurityAccessesOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddFNKeySecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddFNKeySecurityAccessesCompleted(Me, New AddFNKeySecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes exactly the same parameter types as AddFNKeySecurityAccesses and returns the same
        ''' table type, so the two calls can be swapped by mistake without a compile error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveKeySecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveKeySecurityAccesses(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable) As dsFNKey.FNKeySelectionDataTable
            ' The operation name string is the only thing separating this request from an add; it
            ' must match the attribute's action.
            Dim results() As Object = Me.Invoke("RemoveKeySecurityAccesses", New Object() {vSessionID, voFNKeyDT, voAccessDT, voTimeLimitBasicDT})
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        Public Overloads Sub RemoveKeySecurityAccessesAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable)
            Me.RemoveKeySecurityAccessesAsync(vSessionID, voFNKeyDT, voAccessDT, voTimeLimitBasicDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking removal, reported through RemoveKeySecurityAccessesCompleted.
        ''' </summary>
        Public Overloads Sub RemoveKeySecurityAccessesAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal voTimeLimitBasicDT As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal userState As Object)
            If (Me.RemoveKeySecurityAccessesOperationCompleted Is Nothing) Then
                Me.RemoveKeySecurityAccessesOperationCompleted = AddressOf Me.OnRemoveKeySecurityAccessesOperationCompleted
            End If
            Me.InvokeAsync("RemoveKeySecurityAccesses", New Object() {vSessionID, voFNKeyDT, voAccessDT, voTimeLimitBasicDT}, Me.RemoveKeySecurityAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same repackaging as the other completion callbacks, with the selection table at Results
        ''' element 0.
        ''' </summary>
        Private Sub OnRemoveKeySecurityAccessesOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveKeySecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveKeySecurityAccessesCompleted(Me, New RemoveKeySecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Key counterpart of LocksHasSelectedTooManyAccesses. It takes an editing-type enum where
        ''' the lock version takes a Boolean and also sends time limits. The ByRef error type is
        ''' again an in/out parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/KeysHasSelectedTooManyAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KeysHasSelectedTooManyAccesses(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vEditingType As enuTooManyAccessesEditingType, ByVal voTimeLimit As dsLNKey.LNKeyTimeLimitBasicDataTable, ByRef vrErrorType As enuTooManyAccessesError) As dsFNKey.FNKeySelectionDataTable
            ' Six arguments go out, with vrErrorType sixth. The result array counts only the
            ' return value and ByRef parameters, so vrErrorType is element 1 there, not element 5.
            Dim results() As Object = Me.Invoke("KeysHasSelectedTooManyAccesses", New Object() {vSessionID, voFNKeyDT, voAccessDT, vEditingType, voTimeLimit, vrErrorType})
            ' Worked case: a response of two elements assigns element 1 to vrErrorType here, then
            ' returns element 0 as the selection table.
            vrErrorType = CType(results(1),enuTooManyAccessesError)
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        ''' <summary>
        ''' Here vrErrorType is ByVal, so the server's error type is not written back. A caller
        ''' reads it from Results element 1 in the completed event instead.
        ''' </summary>
        Public Overloads Sub KeysHasSelectedTooManyAccessesAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vEditingType As enuTooManyAccessesEditingType, ByVal voTimeLimit As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal vrErrorType As enuTooManyAccessesError)
            Me.KeysHasSelectedTooManyAccessesAsync(vSessionID, voFNKeyDT, voAccessDT, vEditingType, voTimeLimit, vrErrorType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async overload; it sends the same six values in the same order as the blocking
        ''' call.
        ''' </summary>
        Public Overloads Sub KeysHasSelectedTooManyAccessesAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vEditingType As enuTooManyAccessesEditingType, ByVal voTimeLimit As dsLNKey.LNKeyTimeLimitBasicDataTable, ByVal vrErrorType As enuTooManyAccessesError, ByVal userState As Object)
            If (Me.KeysHasSelectedTooManyAccessesOperationCompleted Is Nothing) Then
                Me.KeysHasSelectedTooManyAccessesOperationCompleted = AddressOf Me.OnKeysHasSelectedTooManyAccessesOperationCompleted
            End If
            ' Both the editing-type enum and the error-type enum must be defined members, or
            ' serialization fails before the request leaves.
            Me.InvokeAsync("KeysHasSelectedTooManyAccesses", New Object() {vSessionID, voFNKeyDT, voAccessDT, vEditingType, voTimeLimit, vrErrorType}, Me.KeysHasSelectedTooManyAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Final completion callback; Results carries the selection table at element 0 and the
        ''' error type at element 1.
        ''' </summary>
        Private Sub OnKeysHasSelectedTooManyAccessesOperationCompleted(ByVal arg As Object)
            If (Not (Me.KeysHasSelectedTooManyAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the captured synchronization context; handlers should check Error and
                ' Cancelled before reading either result.
                RaiseEvent KeysHasSelectedTooManyAccessesCompleted(Me, New KeysHasSelectedTooManyAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
