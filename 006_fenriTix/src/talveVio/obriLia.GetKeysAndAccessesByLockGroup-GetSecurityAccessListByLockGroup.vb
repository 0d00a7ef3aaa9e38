' Sends calls to a SOAP web service and turns its replies into typed .NET results, as part of a
' client proxy class built on SoapHttpClientProtocol. Each remote operation has up to three parts:
' a blocking function that calls Invoke and unpacks the reply array, a pair of Async overloads
' that start InvokeAsync and return at once, and a private callback that wraps the finished call
' in an operation-specific event-args object and raises the matching Completed event. Each
' operation keeps its callback delegate in a per-instance field that is filled on first use, so
' later async calls of that operation share one delegate. Request values travel in the order of
' the method's parameters, and ByRef outputs come back after the return value in the reply array.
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
        ''' Passes Nothing as userState, so the completed event carries no caller token and cannot
        ''' tell overlapping calls apart.
        ''' </summary>
        Public Overloads Sub GetLocksAndPersonsByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndPersonFilter As String, ByVal vRealEstateID As System.Guid)
            Me.GetLocksAndPersonsByLockGroupAsync(vSessionID, vLockGroupID, vLockAndPersonFilter, vRealEstateID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is queued, and the result or fault arrives later through
        ''' GetLocksAndPersonsByLockGroupCompleted. vLockAndPersonFilter is sent exactly as given,
        ''' including Nothing.
        ''' </summary>
        Public Overloads Sub GetLocksAndPersonsByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndPersonFilter As String, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' The delegate is created only when the field is empty, so one callback per proxy
            ' instance serves every later call. No lock is taken here, so two threads racing at
            ' this point would each store a delegate to the same method.
            If (Me.GetLocksAndPersonsByLockGroupOperationCompleted Is Nothing) Then
                Me.GetLocksAndPersonsByLockGroupOperationCompleted = AddressOf Me.OnGetLocksAndPersonsByLockGroupOperationCompleted
            End If
            ' InvokeAsync finds the operation's SOAP metadata by this name. The name and the order
            ' of the array must stay in step with the method that declares the operation.
            ' userState is handed back unchanged in the completion arguments.
            Me.InvokeAsync("GetLocksAndPersonsByLockGroup", New Object() {vSessionID, vLockGroupID, vLockAndPersonFilter, vRealEstateID}, Me.GetLocksAndPersonsByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this when the web call ends, passing the completion data as a plain
        ''' Object.
        ''' </summary>
        Private Sub OnGetLocksAndPersonsByLockGroupOperationCompleted(ByVal arg As Object)
            ' The ...Event field is the hidden backing delegate of the VB event. When no handler
            ' is attached, the args are never built, so the reply, including any error, is
            ' dropped.
            If (Not (Me.GetLocksAndPersonsByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the whole reply array, and the event-args class reads the return
                ' value from it. Error and Cancelled are passed through, so a handler must check
                ' them before using the result.
                RaiseEvent GetLocksAndPersonsByLockGroupCompleted(Me, New GetLocksAndPersonsByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With document/literal wrapped style, the request is one element named after the
        ''' operation in the tempuri namespace, with one child element for each parameter named
        ''' after that parameter. Renaming a parameter here therefore changes what the service
        ''' receives. The first URI is sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetKeysAndAccessesByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetKeysAndAccessesByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyAndAccessFilter As String, ByVal vRealEstateID As System.Guid, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vSecurityAccessMode As System.Nullable(Of Short)) As System.Data.DataSet
            ' Invoke blocks until the reply is parsed, and a SOAP fault is thrown here as an
            ' exception, so the cast below never runs on failure. Because of IsNullable true, a
            ' Nothing vSecurityAccessMode is written as an element marked nil instead of being
            ' left out.
            Dim results() As Object = Me.Invoke("GetKeysAndAccessesByLockGroup", New Object() {vSessionID, vLockGroupID, vKeyAndAccessFilter, vRealEstateID, vSecurityAccessMode})
            ' Slot 0 of the reply array holds the return value. The untyped DataSet holds whatever
            ' tables the service sent back.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same five request values with no userState token.
        ''' </summary>
        Public Overloads Sub GetKeysAndAccessesByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyAndAccessFilter As String, ByVal vRealEstateID As System.Guid, ByVal vSecurityAccessMode As System.Nullable(Of Short))
            Me.GetKeysAndAccessesByLockGroupAsync(vSessionID, vLockGroupID, vKeyAndAccessFilter, vRealEstateID, vSecurityAccessMode, Nothing)
        End Sub
        
        ''' <summary>
        ''' vSecurityAccessMode goes into the object array as a boxed Nullable. A value of Nothing
        ''' stays Nothing in the array, and the serializer writes it as nil.
        ''' </summary>
        Public Overloads Sub GetKeysAndAccessesByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vKeyAndAccessFilter As String, ByVal vRealEstateID As System.Guid, ByVal vSecurityAccessMode As System.Nullable(Of Short), ByVal userState As Object)
            ' Lazily binds the callback once for this instance, in the same way as the other
            ' operations in this class.
            If (Me.GetKeysAndAccessesByLockGroupOperationCompleted Is Nothing) Then
                Me.GetKeysAndAccessesByLockGroupOperationCompleted = AddressOf Me.OnGetKeysAndAccessesByLockGroupOperationCompleted
            End If
            ' The array order must match the parameter order of GetKeysAndAccessesByLockGroup,
            ' because values are matched to element names by position.
            Me.InvokeAsync("GetKeysAndAccessesByLockGroup", New Object() {vSessionID, vLockGroupID, vKeyAndAccessFilter, vRealEstateID, vSecurityAccessMode}, Me.GetKeysAndAccessesByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback handles only this operation, which keeps each operation's results from
        ''' reaching another operation's event.
        ''' </summary>
        Private Sub OnGetKeysAndAccessesByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetKeysAndAccessesByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' GetKeysAndAccessesByLockGroupCompletedEventArgs receives the raw reply array and
                ' is where the DataSet is taken from slot 0.
                RaiseEvent GetKeysAndAccessesByLockGroupCompleted(Me, New GetKeysAndAccessesByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vrOutsideUserSpaceAccessCount goes both ways. The caller's current value is sent in the
        ''' request, and the service's value replaces it on return.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeySecurityAccessAttribute", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeySecurityAccessAttribute(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' Putting the ByRef argument in the array sends the value it holds before the call.
            Dim results() As Object = Me.Invoke("GetFNKeySecurityAccessAttribute", New Object() {vSessionID, vFNKeyID, vProgrammedView, vrOutsideUserSpaceAccessCount})
            ' Outputs follow the return value in the reply array, so the count is in slot 1. The
            ' caller's variable is overwritten before the table is cast, so it has changed even if
            ' the next line throws InvalidCastException.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            ' The cast to the typed table from dsSecurityAccessAttribute throws if the reply
            ' deserialized to any other type.
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        ''' <summary>
        ''' An async call cannot write back through ByRef, so the count is taken by value. It is
        ''' only sent, and the service's updated count must be read from the completed event's
        ''' results.
        ''' </summary>
        Public Overloads Sub GetFNKeySecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceAccessCount As Integer)
            Me.GetFNKeySecurityAccessAttributeAsync(vSessionID, vFNKeyID, vProgrammedView, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same four request values as GetFNKeySecurityAccessAttribute, with userState
        ''' added as the token handed back in the event args.
        ''' </summary>
        Public Overloads Sub GetFNKeySecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vProgrammedView As Boolean, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            If (Me.GetFNKeySecurityAccessAttributeOperationCompleted Is Nothing) Then
                Me.GetFNKeySecurityAccessAttributeOperationCompleted = AddressOf Me.OnGetFNKeySecurityAccessAttributeOperationCompleted
            End If
            ' vrOutsideUserSpaceAccessCount sits in the fourth slot here, matching its position in
            ' the blocking method's signature.
            Me.InvokeAsync("GetFNKeySecurityAccessAttribute", New Object() {vSessionID, vFNKeyID, vProgrammedView, vrOutsideUserSpaceAccessCount}, Me.GetFNKeySecurityAccessAttributeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completion event for GetFNKeySecurityAccessAttribute when the event has
        ''' handlers.
        ''' </summary>
        Private Sub OnGetFNKeySecurityAccessAttributeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFNKeySecurityAccessAttributeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args get the whole reply array, so the returned table and the returned
                ' count in slot 1 both reach the handler.
                RaiseEvent GetFNKeySecurityAccessAttributeCompleted(Me, New GetFNKeySecurityAccessAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same in/out count pattern as the FN key variant, but keyed by a security role and with
        ''' no view flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonRoleSecurityAccessAttribute", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonRoleSecurityAccessAttribute(ByVal vSessionID As String, ByVal vSecurityRoleID As System.Guid, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' Example: if the caller holds 5 and the service reports 2, then 5 is sent and the
            ' variable reads 2 after the call.
            Dim results() As Object = Me.Invoke("GetPersonRoleSecurityAccessAttribute", New Object() {vSessionID, vSecurityRoleID, vrOutsideUserSpaceAccessCount})
            ' With Option Strict Off, CType from an Object holding Nothing yields 0, so a missing
            ' count arrives as zero and not as an error.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        ''' <summary>
        ''' The count is passed by value and only sent, with the same limit as the other async forms
        ''' that have ByRef counterparts.
        ''' </summary>
        Public Overloads Sub GetPersonRoleSecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vSecurityRoleID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer)
            Me.GetPersonRoleSecurityAccessAttributeAsync(vSessionID, vSecurityRoleID, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async form for GetPersonRoleSecurityAccessAttribute. userState is handed back
        ''' unchanged in the event args.
        ''' </summary>
        Public Overloads Sub GetPersonRoleSecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vSecurityRoleID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            If (Me.GetPersonRoleSecurityAccessAttributeOperationCompleted Is Nothing) Then
                Me.GetPersonRoleSecurityAccessAttributeOperationCompleted = AddressOf Me.OnGetPersonRoleSecurityAccessAttributeOperationCompleted
            End If
            ' Three request values, in the order vSessionID, vSecurityRoleID,
            ' vrOutsideUserSpaceAccessCount, as in the blocking signature.
            Me.InvokeAsync("GetPersonRoleSecurityAccessAttribute", New Object() {vSessionID, vSecurityRoleID, vrOutsideUserSpaceAccessCount}, Me.GetPersonRoleSecurityAccessAttributeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetPersonRoleSecurityAccessAttributeCompleted when the event has handlers, and
        ''' otherwise drops the reply.
        ''' </summary>
        Private Sub OnGetPersonRoleSecurityAccessAttributeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonRoleSecurityAccessAttributeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonRoleSecurityAccessAttributeCompleted(Me, New GetPersonRoleSecurityAccessAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Filters by both a person and a lock group, and returns the outside-user-space count
        ''' through ByRef, as the other attribute lookups do.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonSecurityAccessAttribute", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonSecurityAccessAttribute(ByVal vSessionID As String, ByVal vPersonID As System.Guid, ByVal vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceAccessCount As Integer) As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            ' Four request values in signature order. Both Guids are value types, so Guid.Empty is
            ' sent as an ordinary value and not as an absent element.
            Dim results() As Object = Me.Invoke("GetPersonSecurityAccessAttribute", New Object() {vSessionID, vPersonID, vLockGroupID, vrOutsideUserSpaceAccessCount})
            ' The ByRef count is overwritten from slot 1 before the table is converted.
            vrOutsideUserSpaceAccessCount = CType(results(1),Integer)
            Return CType(results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. The count is only sent.
        ''' </summary>
        Public Overloads Sub GetPersonSecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vPersonID As System.Guid, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer)
            Me.GetPersonSecurityAccessAttributeAsync(vSessionID, vPersonID, vLockGroupID, vrOutsideUserSpaceAccessCount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form for GetPersonSecurityAccessAttribute. The person and lock group are passed in
        ''' the same order as in the blocking call.
        ''' </summary>
        Public Overloads Sub GetPersonSecurityAccessAttributeAsync(ByVal vSessionID As String, ByVal vPersonID As System.Guid, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceAccessCount As Integer, ByVal userState As Object)
            If (Me.GetPersonSecurityAccessAttributeOperationCompleted Is Nothing) Then
                Me.GetPersonSecurityAccessAttributeOperationCompleted = AddressOf Me.OnGetPersonSecurityAccessAttributeOperationCompleted
            End If
            ' Swapping vPersonID and vLockGroupID would still compile because both are Guid, but
            ' it would send each value under the other element name.
            Me.InvokeAsync("GetPersonSecurityAccessAttribute", New Object() {vSessionID, vPersonID, vLockGroupID, vrOutsideUserSpaceAccessCount}, Me.GetPersonSecurityAccessAttributeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetPersonSecurityAccessAttributeCompleted when handlers are attached.
        ''' </summary>
        Private Sub OnGetPersonSecurityAccessAttributeOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonSecurityAccessAttributeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonSecurityAccessAttributeCompleted(Me, New GetPersonSecurityAccessAttributeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole FNKeySelectionDataTable to the service and gets back only a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveFNKeySelection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveFNKeySelection(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable) As Boolean
            ' The typed table is serialized with its rows into the request. Changes the service
            ' makes on its side are not reflected back into voDT.
            Dim results() As Object = Me.Invoke("SaveFNKeySelection", New Object() {vSessionID, voDT})
            ' CType from Object to Boolean turns a Nothing slot into False, so an empty reply
            ' reads the same as a failure result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub SaveFNKeySelectionAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable)
            Me.SaveFNKeySelectionAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' voDT is serialized when the call goes out. Editing the table after this returns may race
        ''' with that serialization, since the request is sent in the background.
        ''' </summary>
        Public Overloads Sub SaveFNKeySelectionAsync(ByVal vSessionID As String, ByVal voDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            If (Me.SaveFNKeySelectionOperationCompleted Is Nothing) Then
                Me.SaveFNKeySelectionOperationCompleted = AddressOf Me.OnSaveFNKeySelectionOperationCompleted
            End If
            ' Two request values: the session and the selection table.
            Me.InvokeAsync("SaveFNKeySelection", New Object() {vSessionID, voDT}, Me.SaveFNKeySelectionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SaveFNKeySelectionCompleted when handlers exist, and otherwise drops the reply.
        ''' </summary>
        Private Sub OnSaveFNKeySelectionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveFNKeySelectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveFNKeySelectionCompleted(Me, New SaveFNKeySelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a SecurityRoleDataTable and receives a table of the same type. The returned table
        ''' is built from the reply and is a different object from voDT.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanPersonRoleDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanPersonRoleDelete(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable) As dsSecurityRole.SecurityRoleDataTable
            ' voDT is passed whole. Any flags the service sets come back only in the returned
            ' table.
            Dim results() As Object = Me.Invoke("CanPersonRoleDelete", New Object() {vSessionID, voDT})
            ' The reply is cast back to the typed role table, and a reply of another type throws
            ' here.
            Return CType(results(0),dsSecurityRole.SecurityRoleDataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub CanPersonRoleDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable)
            Me.CanPersonRoleDeleteAsync(vSessionID, voDT, Nothing)
        End Sub
        
        ''' <summary>
        ''' The result table reaches the caller only through CanPersonRoleDeleteCompleted.
        ''' </summary>
        Public Overloads Sub CanPersonRoleDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable, ByVal userState As Object)
            If (Me.CanPersonRoleDeleteOperationCompleted Is Nothing) Then
                Me.CanPersonRoleDeleteOperationCompleted = AddressOf Me.OnCanPersonRoleDeleteOperationCompleted
            End If
            ' Two request values, matching the blocking signature.
            Me.InvokeAsync("CanPersonRoleDelete", New Object() {vSessionID, voDT}, Me.CanPersonRoleDeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CanPersonRoleDeleteCompleted when handlers are attached.
        ''' </summary>
        Private Sub OnCanPersonRoleDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanPersonRoleDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanPersonRoleDeleteCompleted(Me, New CanPersonRoleDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ten request values go out as ten child elements. Several share a type, so the compiler
        ''' cannot catch values given in the wrong order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateKeyAfterProgramming", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateKeyAfterProgramming(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal vRomID As String, ByVal vUpdateMoreInfo As Boolean, ByVal vStamp As String, ByVal vTagKey As String, ByVal vTagKeyType As Integer, ByVal tagKeyRfid As String, ByVal stampSource As Integer, ByVal tagKeySource As Integer) As Boolean
            ' All ten values must appear in signature order. Swapping vTagKeyType, stampSource and
            ' tagKeySource, or the string values, compiles but sends each value under the wrong
            ' element name.
            Dim results() As Object = Me.Invoke("UpdateKeyAfterProgramming", New Object() {vSessionID, vLNKeyID, vRomID, vUpdateMoreInfo, vStamp, vTagKey, vTagKeyType, tagKeyRfid, stampSource, tagKeySource})
            ' A Nothing return slot becomes False through the CType conversion.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same ten values with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateKeyAfterProgrammingAsync(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal vRomID As String, ByVal vUpdateMoreInfo As Boolean, ByVal vStamp As String, ByVal vTagKey As String, ByVal vTagKeyType As Integer, ByVal tagKeyRfid As String, ByVal stampSource As Integer, ByVal tagKeySource As Integer)
            Me.UpdateKeyAfterProgrammingAsync(vSessionID, vLNKeyID, vRomID, vUpdateMoreInfo, vStamp, vTagKey, vTagKeyType, tagKeyRfid, stampSource, tagKeySource, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form takes the ten request values in the same order, followed by userState.
        ''' </summary>
        Public Overloads Sub UpdateKeyAfterProgrammingAsync(ByVal vSessionID As String, ByVal vLNKeyID As System.Guid, ByVal vRomID As String, ByVal vUpdateMoreInfo As Boolean, ByVal vStamp As String, ByVal vTagKey As String, ByVal vTagKeyType As Integer, ByVal tagKeyRfid As String, ByVal stampSource As Integer, ByVal tagKeySource As Integer, ByVal userState As Object)
            If (Me.UpdateKeyAfterProgrammingOperationCompleted Is Nothing) Then
                Me.UpdateKeyAfterProgrammingOperationCompleted = AddressOf Me.OnUpdateKeyAfterProgrammingOperationCompleted
            End If
            ' The order of this array must match the order in the blocking call's array exactly.
            Me.InvokeAsync("UpdateKeyAfterProgramming", New Object() {vSessionID, vLNKeyID, vRomID, vUpdateMoreInfo, vStamp, vTagKey, vTagKeyType, tagKeyRfid, stampSource, tagKeySource}, Me.UpdateKeyAfterProgrammingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateKeyAfterProgrammingCompleted when handlers exist, passing Error so that a
        ''' handler can detect a failed update.
        ''' </summary>
        Private Sub OnUpdateKeyAfterProgrammingOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateKeyAfterProgrammingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateKeyAfterProgrammingCompleted(Me, New UpdateKeyAfterProgrammingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' selectedIds goes out as a wrapper element holding one Guid element for each array entry.
        ''' An empty array sends no entries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyPlannedDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyPlannedDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFNKey.FNKeySelectionDataTable
            ' vLockGroup, vRealEstateID and selectedIds follow the session in signature order.
            Dim results() As Object = Me.Invoke("GetFNKeyPlannedDataByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds})
            ' The result is a typed FNKeySelectionDataTable, the same table type that
            ' SaveFNKeySelection accepts.
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetFNKeyPlannedDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            Me.GetFNKeyPlannedDataByLockGroupAsync(vSessionID, vLockGroup, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        ''' <summary>
        ''' The selectedIds array is referenced by the request until it is serialized, so changing
        ''' it right after this call may affect what is sent.
        ''' </summary>
        Public Overloads Sub GetFNKeyPlannedDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            If (Me.GetFNKeyPlannedDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFNKeyPlannedDataByLockGroupOperationCompleted = AddressOf Me.OnGetFNKeyPlannedDataByLockGroupOperationCompleted
            End If
            ' Four request values in the same order as the blocking call.
            Me.InvokeAsync("GetFNKeyPlannedDataByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds}, Me.GetFNKeyPlannedDataByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFNKeyPlannedDataByLockGroupCompleted when handlers are attached.
        ''' </summary>
        Private Sub OnGetFNKeyPlannedDataByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFNKeyPlannedDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFNKeyPlannedDataByLockGroupCompleted(Me, New GetFNKeyPlannedDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape and result type as GetFNKeyPlannedDataByLockGroup, but it calls a
        ''' separate service operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyCanReturnSelectionByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyCanReturnSelectionByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As dsFNKey.FNKeySelectionDataTable
            ' The operation name differs from the planned-data call, while the argument order is
            ' the same.
            Dim results() As Object = Me.Invoke("GetFNKeyCanReturnSelectionByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds})
            Return CType(results(0),dsFNKey.FNKeySelectionDataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetFNKeyCanReturnSelectionByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            Me.GetFNKeyCanReturnSelectionByLockGroupAsync(vSessionID, vLockGroup, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async form. userState comes back in
        ''' GetFNKeyCanReturnSelectionByLockGroupCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetFNKeyCanReturnSelectionByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            If (Me.GetFNKeyCanReturnSelectionByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFNKeyCanReturnSelectionByLockGroupOperationCompleted = AddressOf Me.OnGetFNKeyCanReturnSelectionByLockGroupOperationCompleted
            End If
            ' Four request values, matching the blocking signature.
            Me.InvokeAsync("GetFNKeyCanReturnSelectionByLockGroup", New Object() {vSessionID, vLockGroup, vRealEstateID, selectedIds}, Me.GetFNKeyCanReturnSelectionByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFNKeyCanReturnSelectionByLockGroupCompleted when handlers are attached.
        ''' </summary>
        Private Sub OnGetFNKeyCanReturnSelectionByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFNKeyCanReturnSelectionByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFNKeyCanReturnSelectionByLockGroupCompleted(Me, New GetFNKeyCanReturnSelectionByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean and also hands back, through ByRef, a typed FLockBasicDataTable. Types
        ''' are written with Global to avoid a clash with the enclosing talveVio namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReturnKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnKey(ByVal vSessionID As String, ByVal vFNKeyID As Global.System.Guid, ByVal vROMID As String, ByVal vLNKeyID As Global.System.Guid, ByRef rFlockReturnedPreviousLLock As Global.fenriTix.talveVio.dsFLock.FLockBasicDataTable) As Boolean
            ' The ByRef table is sent with its current content, including Nothing, because it sits
            ' in the request array.
            Dim results() As Object = Me.Invoke("ReturnKey", New Object() {vSessionID, vFNKeyID, vROMID, vLNKeyID, rFlockReturnedPreviousLLock})
            ' The table from slot 1 is a new object deserialized from the reply. Afterwards the
            ' caller's variable points to it, and the table held before the call is left
            ' unchanged.
            rFlockReturnedPreviousLLock = CType(results(1),Global.fenriTix.talveVio.dsFLock.FLockBasicDataTable)
            ' The Boolean in slot 0 is read only after the ByRef table has been replaced.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The async form takes the table by value, so it is only sent. The service's table must be
        ''' read from the completed event's results.
        ''' </summary>
        Public Overloads Sub ReturnKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As Global.System.Guid, ByVal vROMID As String, ByVal vLNKeyID As Global.System.Guid, ByVal rFlockReturnedPreviousLLock As Global.fenriTix.talveVio.dsFLock.FLockBasicDataTable)
            Me.ReturnKeyAsync(vSessionID, vFNKeyID, vROMID, vLNKeyID, rFlockReturnedPreviousLLock, Nothing)
        End Sub
        
        ''' <summary>
        ''' Five request values plus userState, in the same order as ReturnKey.
        ''' </summary>
        Public Overloads Sub ReturnKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As Global.System.Guid, ByVal vROMID As String, ByVal vLNKeyID As Global.System.Guid, ByVal rFlockReturnedPreviousLLock As Global.fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal userState As Object)
            If (Me.ReturnKeyOperationCompleted Is Nothing) Then
                Me.ReturnKeyOperationCompleted = AddressOf Me.OnReturnKeyOperationCompleted
            End If
            ' rFlockReturnedPreviousLLock fills the fifth slot, matching its position in the
            ' blocking call.
            Me.InvokeAsync("ReturnKey", New Object() {vSessionID, vFNKeyID, vROMID, vLNKeyID, rFlockReturnedPreviousLLock}, Me.ReturnKeyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ReturnKeyCompleted when handlers exist. The event args receive both the Boolean
        ''' and the returned table.
        ''' </summary>
        Private Sub OnReturnKeyOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReturnKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReturnKeyCompleted(Me, New ReturnKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a typed SecurityAccessDataTable for one lock group within one real estate.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSecurityAccessListByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSecurityAccessListByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As Global.System.Guid, ByVal vRealEstateID As Global.System.Guid) As Global.fenriTix.talveVio.dsSecurityAccess.SecurityAccessDataTable
            ' Three request values. Both IDs are Guids, so their order matters for the element
            ' names.
            Dim results() As Object = Me.Invoke("GetSecurityAccessListByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID})
            ' A reply of any type other than dsSecurityAccess.SecurityAccessDataTable throws
            ' InvalidCastException here.
            Return CType(results(0),Global.fenriTix.talveVio.dsSecurityAccess.SecurityAccessDataTable)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSecurityAccessListByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As Global.System.Guid, ByVal vRealEstateID As Global.System.Guid)
            Me.GetSecurityAccessListByLockGroupAsync(vSessionID, vLockGroupID, vRealEstateID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The result table reaches the caller only through
        ''' GetSecurityAccessListByLockGroupCompleted.
        ''' </summary>
        Public Overloads Sub GetSecurityAccessListByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As Global.System.Guid, ByVal vRealEstateID As Global.System.Guid, ByVal userState As Object)
            If (Me.GetSecurityAccessListByLockGroupOperationCompleted Is Nothing) Then
                Me.GetSecurityAccessListByLockGroupOperationCompleted = AddressOf Me.OnGetSecurityAccessListByLockGroupOperationCompleted
            End If
            ' The request array matches the blocking call: session, lock group, real estate.
            Me.InvokeAsync("GetSecurityAccessListByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID}, Me.GetSecurityAccessListByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completion event for GetSecurityAccessListByLockGroup when handlers are
        ''' attached.
        ''' </summary>
        Private Sub OnGetSecurityAccessListByLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSecurityAccessListByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args get the whole reply array, and the typed table is read from slot
                ' 0 of it.
                RaiseEvent GetSecurityAccessListByLockGroupCompleted(Me, New GetSecurityAccessListByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
