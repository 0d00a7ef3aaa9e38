' Lets client code call a SOAP web service's lock, key and user-rights operations as ordinary
' methods. Each operation appears as a blocking function, a pair of Async subs and a private
' completion handler. The blocking function packs its arguments into an object array and hands it
' to the base class Invoke. It then unpacks the reply array, where slot 0 holds the return value
' and slot 1 any ByRef value sent back. The Async pair funnels into one InvokeAsync call whose
' callback delegate is cached in a per-operation field, and the handler turns the base class
' result into a typed Completed event. The operation-name strings and argument order must stay in
' step with the method declarations and their SOAP attributes.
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
        ''' Runs when an asynchronous GetFLockBySpace call finishes. The base class posts this
        ''' callback through the synchronization context captured when the call began, so
        ''' subscribers see the event on that context, such as a UI thread.
        ''' </summary>
        Private Sub OnGetFLockBySpaceOperationCompleted(arg As Object)
            ' GetFLockBySpaceCompletedEvent is the hidden field behind the
            ' GetFLockBySpaceCompleted event. Testing it skips building the event arguments when
            ' nobody has subscribed, in which case the reply is simply dropped.
            If (Not (Me.GetFLockBySpaceCompletedEvent) Is Nothing) Then
                ' The callback argument is the base class's InvokeCompletedEventArgs, which
                ' carries the reply array, any exception, the cancel flag and the caller's
                ' userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Faults from the call arrive in Error instead of being thrown here, so a
                ' subscriber must check Error and Cancelled before relying on Results.
                RaiseEvent GetFLockBySpaceCompleted(Me, New GetFLockBySpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockListByCanChangeAndActiveMaintenanceCall", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockListByCanChangeAndActiveMaintenanceCall(vSessionID As String, vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceFLockCount As Integer, vRealEstateID As System.Guid) As System.Guid()
            ' Invoke finds this method by the name string through reflection to read its SOAP
            ' attribute, so renaming the function without changing the string breaks the call. The
            ' array order must match the parameter order, and the ByRef count is sent as an input
            ' too.
            Dim results() As Object = Me.Invoke("GetFLockListByCanChangeAndActiveMaintenanceCall", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID})
            ' The reply array lists the return value first and then each ByRef parameter in
            ' declaration order, so index 1 is the count the server sent back. A Nothing entry
            ' converts to 0 under CType.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' CType throws InvalidCastException if slot 0 holds some other type. A Nothing reply
            ' yields Nothing rather than an empty array, so callers should test for it before
            ' looping.
            Return CType(results(0),System.Guid())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockListByCanChangeAndActiveMaintenanceCallAsync(vSessionID As String, vLockGroupID As System.Guid, vrOutsideUserSpaceFLockCount As Integer, vRealEstateID As System.Guid)
            ' Passes Nothing as userState, so the completed event cannot tell this call apart from
            ' other calls started without a state object.
            Me.GetFLockListByCanChangeAndActiveMaintenanceCallAsync(vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockListByCanChangeAndActiveMaintenanceCallAsync(vSessionID As String, vLockGroupID As System.Guid, vrOutsideUserSpaceFLockCount As Integer, vRealEstateID As System.Guid, userState As Object)
            ' The callback delegate is built on first use and kept in a field, so every later call
            ' reuses the same delegate instead of allocating one each time.
            If (Me.GetFLockListByCanChangeAndActiveMaintenanceCallOperationCompleted Is Nothing) Then
                Me.GetFLockListByCanChangeAndActiveMaintenanceCallOperationCompleted = AddressOf Me.OnGetFLockListByCanChangeAndActiveMaintenanceCallOperationCompleted
            End If
            ' Unlike the blocking version, the count is taken by value here. It only goes out in
            ' the request, and the server's updated count comes back at index 1 of the Results
            ' handed to the completed event.
            Me.InvokeAsync("GetFLockListByCanChangeAndActiveMaintenanceCall", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID}, Me.GetFLockListByCanChangeAndActiveMaintenanceCallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other handlers: the event arguments receive the whole reply array,
        ''' so both the Guid array and the returned count reach subscribers.
        ''' </summary>
        Private Sub OnGetFLockListByCanChangeAndActiveMaintenanceCallOperationCompleted(arg As Object)
            If (Not (Me.GetFLockListByCanChangeAndActiveMaintenanceCallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The cast of Results into a Guid array and an Integer happens inside the event
                ' arguments type, not here, so a bad reply only surfaces when a subscriber reads
                ' it.
                RaiseEvent GetFLockListByCanChangeAndActiveMaintenanceCallCompleted(Me, New GetFLockListByCanChangeAndActiveMaintenanceCallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockCanRemoveFromUse", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockCanRemoveFromUse(vSessionID As String, vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceFLockCount As Integer, vRealEstateID As System.Guid) As dsFLock.FLockBasicDataTable
            ' Same request shape as GetFLockListByCanChangeAndActiveMaintenanceCall, with
            ' identical parameters in the identical order. The only difference is that slot 0 of
            ' the reply is read as a typed lock table instead of a Guid array.
            Dim results() As Object = Me.Invoke("GetFLockCanRemoveFromUse", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID})
            ' Index 1 again carries the ByRef count. If the server omits it, CType turns Nothing
            ' into 0, which cannot be told apart from a real count of zero.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' The serializer rebuilds the table from the reply XML, so the caller receives a fresh
            ' table instance and not one it already holds.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockCanRemoveFromUseAsync(vSessionID As String, vLockGroupID As System.Guid, vrOutsideUserSpaceFLockCount As Integer, vRealEstateID As System.Guid)
            ' Forwards with a Nothing userState. The call's result is then only identifiable
            ' through the event sender and timing.
            Me.GetFLockCanRemoveFromUseAsync(vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockCanRemoveFromUseAsync(vSessionID As String, vLockGroupID As System.Guid, vrOutsideUserSpaceFLockCount As Integer, vRealEstateID As System.Guid, userState As Object)
            ' Lazily caches the callback for this operation. The field is shared by every
            ' asynchronous GetFLockCanRemoveFromUse call on this instance.
            If (Me.GetFLockCanRemoveFromUseOperationCompleted Is Nothing) Then
                Me.GetFLockCanRemoveFromUseOperationCompleted = AddressOf Me.OnGetFLockCanRemoveFromUseOperationCompleted
            End If
            ' The count travels by value in the request. Its returned value is only available in
            ' the completed event's reply array at index 1.
            Me.InvokeAsync("GetFLockCanRemoveFromUse", New Object() {vSessionID, vLockGroupID, vrOutsideUserSpaceFLockCount, vRealEstateID}, Me.GetFLockCanRemoveFromUseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFLockCanRemoveFromUseCompleted only when a handler is attached. Without one,
        ''' the finished call's data and any error are discarded silently.
        ''' </summary>
        Private Sub OnGetFLockCanRemoveFromUseOperationCompleted(arg As Object)
            If (Not (Me.GetFLockCanRemoveFromUseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The userState given to the Async overload comes back unchanged, letting a
                ' subscriber match this reply to the request that caused it.
                RaiseEvent GetFLockCanRemoveFromUseCompleted(Me, New GetFLockCanRemoveFromUseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserRights", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserRights(vSessionID As String, vLockGroupID As System.Guid, <System.Xml.Serialization.XmlElement(IsNullable:=true)> vFProgKey As System.Nullable(Of System.Guid), vZalrorioUserID As String) As Long
            ' vFProgKey is Nullable and marked IsNullable, so an empty key is written as an
            ' explicit nil element instead of the element being left out of the request.
            Dim results() As Object = Me.Invoke("GetUserRights", New Object() {vSessionID, vLockGroupID, vFProgKey, vZalrorioUserID})
            ' The rights come back as a Long in slot 0. A Nothing reply converts to 0 under CType.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUserRightsAsync(vSessionID As String, vLockGroupID As System.Guid, vFProgKey As System.Nullable(Of System.Guid), vZalrorioUserID As String)
            ' Forwards to the userState overload with Nothing. An empty Nullable key is boxed as
            ' Nothing in the argument array.
            Me.GetUserRightsAsync(vSessionID, vLockGroupID, vFProgKey, vZalrorioUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUserRightsAsync(vSessionID As String, vLockGroupID As System.Guid, vFProgKey As System.Nullable(Of System.Guid), vZalrorioUserID As String, userState As Object)
            ' Creates the shared completion delegate once per instance. Later GetUserRights calls
            ' reuse it.
            If (Me.GetUserRightsOperationCompleted Is Nothing) Then
                Me.GetUserRightsOperationCompleted = AddressOf Me.OnGetUserRightsOperationCompleted
            End If
            ' The argument order, session, lock group, key and user, must match the blocking
            ' GetUserRights parameters, since both paths describe the same SOAP message.
            Me.InvokeAsync("GetUserRights", New Object() {vSessionID, vLockGroupID, vFProgKey, vZalrorioUserID}, Me.GetUserRightsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base class completion into the typed GetUserRightsCompleted event. The Long
        ''' result stays inside Results until a subscriber reads it.
        ''' </summary>
        Private Sub OnGetUserRightsOperationCompleted(arg As Object)
            If (Not (Me.GetUserRightsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through so subscribers get the same
                ' information the blocking call would give or throw.
                RaiseEvent GetUserRightsCompleted(Me, New GetUserRightsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateUserRights", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUserRights(vSessionID As String, vLockGroupID As System.Guid, <System.Xml.Serialization.XmlElement(IsNullable:=true)> vFProgKey As System.Nullable(Of System.Guid), vZalrorioUserID As String, vPermissionNr As Long) As Boolean
            ' Sends the same four values as GetUserRights plus vPermissionNr as a Long. The nil
            ' rule for an empty vFProgKey applies here as well.
            Dim results() As Object = Me.Invoke("UpdateUserRights", New Object() {vSessionID, vLockGroupID, vFProgKey, vZalrorioUserID, vPermissionNr})
            ' A Nothing reply converts to False under CType, so an empty answer reads the same as
            ' a server reply of False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUserRightsAsync(vSessionID As String, vLockGroupID As System.Guid, vFProgKey As System.Nullable(Of System.Guid), vZalrorioUserID As String, vPermissionNr As Long)
            ' Forwards with a Nothing userState to the overload that starts the call.
            Me.UpdateUserRightsAsync(vSessionID, vLockGroupID, vFProgKey, vZalrorioUserID, vPermissionNr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUserRightsAsync(vSessionID As String, vLockGroupID As System.Guid, vFProgKey As System.Nullable(Of System.Guid), vZalrorioUserID As String, vPermissionNr As Long, userState As Object)
            ' Caches the UpdateUserRights callback on first use. The same delegate serves every
            ' later asynchronous update on this instance.
            If (Me.UpdateUserRightsOperationCompleted Is Nothing) Then
                Me.UpdateUserRightsOperationCompleted = AddressOf Me.OnUpdateUserRightsOperationCompleted
            End If
            ' Five arguments in declaration order. Changing their order here without matching the
            ' blocking method would send values under the wrong element names.
            Me.InvokeAsync("UpdateUserRights", New Object() {vSessionID, vLockGroupID, vFProgKey, vZalrorioUserID, vPermissionNr}, Me.UpdateUserRightsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires UpdateUserRightsCompleted only if a handler is attached. Otherwise the success
        ''' flag and any fault are lost.
        ''' </summary>
        Private Sub OnUpdateUserRightsOperationCompleted(arg As Object)
            If (Not (Me.UpdateUserRightsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome stays in the wrapped Results array. Subscribers must check
                ' Error first, since a failed call carries no result.
                RaiseEvent UpdateUserRightsCompleted(Me, New UpdateUserRightsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyByLockGroupUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFProgKeyByLockGroupUser(vSessionID As String, vLockGroupID As System.Guid, vZalrorioUserID As String) As dsFProgKey.FProgKeyDataTable
            ' A three-argument request with no ByRef values, so only slot 0 of the reply is read.
            Dim results() As Object = Me.Invoke("GetFProgKeyByLockGroupUser", New Object() {vSessionID, vLockGroupID, vZalrorioUserID})
            ' The reply is converted into a typed key table. A mismatch in the returned type
            ' raises InvalidCastException here rather than in the service.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFProgKeyByLockGroupUserAsync(vSessionID As String, vLockGroupID As System.Guid, vZalrorioUserID As String)
            ' Forwards with Nothing as userState. Concurrent calls started this way share one
            ' completion event with no way to tell them apart.
            Me.GetFProgKeyByLockGroupUserAsync(vSessionID, vLockGroupID, vZalrorioUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFProgKeyByLockGroupUserAsync(vSessionID As String, vLockGroupID As System.Guid, vZalrorioUserID As String, userState As Object)
            ' Builds and stores the completion delegate on the first asynchronous call only.
            If (Me.GetFProgKeyByLockGroupUserOperationCompleted Is Nothing) Then
                Me.GetFProgKeyByLockGroupUserOperationCompleted = AddressOf Me.OnGetFProgKeyByLockGroupUserOperationCompleted
            End If
            ' Sends session, lock group and user in the same order as the blocking method.
            Me.InvokeAsync("GetFProgKeyByLockGroupUser", New Object() {vSessionID, vLockGroupID, vZalrorioUserID}, Me.GetFProgKeyByLockGroupUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the finished GetFProgKeyByLockGroupUser call in typed event arguments when a
        ''' subscriber exists.
        ''' </summary>
        Private Sub OnGetFProgKeyByLockGroupUserOperationCompleted(arg As Object)
            If (Not (Me.GetFProgKeyByLockGroupUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the reply array as is. The key table is pulled out of it by the event
                ' arguments type.
                RaiseEvent GetFProgKeyByLockGroupUserCompleted(Me, New GetFProgKeyByLockGroupUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLocksSelectionByFLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLocksSelectionByFLock(vSessionID As String, vFLockID As System.Guid) As dsFLock.FLockSelectionDataTable
            ' Only the session and one lock ID are sent, and no ByRef values come back.
            Dim results() As Object = Me.Invoke("GetFLocksSelectionByFLock", New Object() {vSessionID, vFLockID})
            ' Slot 0 is cast to a typed selection table. A Nothing reply passes through as Nothing
            ' rather than as an empty table.
            Return CType(results(0),dsFLock.FLockSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLocksSelectionByFLockAsync(vSessionID As String, vFLockID As System.Guid)
            ' Forwards with a Nothing userState.
            Me.GetFLocksSelectionByFLockAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLocksSelectionByFLockAsync(vSessionID As String, vFLockID As System.Guid, userState As Object)
            ' Caches the shared callback for GetFLocksSelectionByFLock on first use.
            If (Me.GetFLocksSelectionByFLockOperationCompleted Is Nothing) Then
                Me.GetFLocksSelectionByFLockOperationCompleted = AddressOf Me.OnGetFLocksSelectionByFLockOperationCompleted
            End If
            ' Starts the request. The selection table is delivered later through
            ' GetFLocksSelectionByFLockCompleted.
            Me.InvokeAsync("GetFLocksSelectionByFLock", New Object() {vSessionID, vFLockID}, Me.GetFLocksSelectionByFLockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completed event for the selection request, if any handler is attached.
        ''' </summary>
        Private Sub OnGetFLocksSelectionByFLockOperationCompleted(arg As Object)
            If (Not (Me.GetFLocksSelectionByFLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel alongside Results, so an empty result can be
                ' distinguished from a failed call.
                RaiseEvent GetFLocksSelectionByFLockCompleted(Me, New GetFLocksSelectionByFLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CopyFNKeyExt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CopyFNKeyExt(vSessionID As String, voDT As dsAdapter.PacketHeaderDataDataTable, vCopyPersonLink As Boolean) As dsFNKey.FNKeyBasicDataTable
            ' voDT is a typed table passed by value and serialized into the request. Changes the
            ' server makes to it do not flow back, and only the returned key table holds the
            ' outcome.
            Dim results() As Object = Me.Invoke("CopyFNKeyExt", New Object() {vSessionID, voDT, vCopyPersonLink})
            ' Slot 0 becomes a new key table. The header table the caller passed in stays as it
            ' was.
            Return CType(results(0),dsFNKey.FNKeyBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CopyFNKeyExtAsync(vSessionID As String, voDT As dsAdapter.PacketHeaderDataDataTable, vCopyPersonLink As Boolean)
            ' Forwards with Nothing as userState.
            Me.CopyFNKeyExtAsync(vSessionID, voDT, vCopyPersonLink, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CopyFNKeyExtAsync(vSessionID As String, voDT As dsAdapter.PacketHeaderDataDataTable, vCopyPersonLink As Boolean, userState As Object)
            ' Creates the CopyFNKeyExt completion delegate once and reuses it.
            If (Me.CopyFNKeyExtOperationCompleted Is Nothing) Then
                Me.CopyFNKeyExtOperationCompleted = AddressOf Me.OnCopyFNKeyExtOperationCompleted
            End If
            ' The header table and copy flag are serialized when the request is sent, so editing
            ' voDT after this call returns does not affect the copy.
            Me.InvokeAsync("CopyFNKeyExt", New Object() {vSessionID, voDT, vCopyPersonLink}, Me.CopyFNKeyExtOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CopyFNKeyExtCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnCopyFNKeyExtOperationCompleted(arg As Object)
            If (Not (Me.CopyFNKeyExtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The copied key table is inside Results, and a fault is inside Error. Both are
                ' forwarded unchanged.
                RaiseEvent CopyFNKeyExtCompleted(Me, New CopyFNKeyExtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanAddNewKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanAddNewKey(vSessionID As String, voDT As dsFNKey.FNKeyDataTable) As Boolean
            ' The key table is sent by value and is not updated by the reply. Only the Boolean in
            ' slot 0 comes back.
            Dim results() As Object = Me.Invoke("CanAddNewKey", New Object() {vSessionID, voDT})
            ' A Nothing reply converts to False under CType, the same as a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanAddNewKeyAsync(vSessionID As String, voDT As dsFNKey.FNKeyDataTable)
            ' Forwards with a Nothing userState.
            Me.CanAddNewKeyAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanAddNewKeyAsync(vSessionID As String, voDT As dsFNKey.FNKeyDataTable, userState As Object)
            ' Caches the CanAddNewKey callback so repeated checks reuse one delegate.
            If (Me.CanAddNewKeyOperationCompleted Is Nothing) Then
                Me.CanAddNewKeyOperationCompleted = AddressOf Me.OnCanAddNewKeyOperationCompleted
            End If
            ' Sends the session and key table, and the answer is delivered via
            ' CanAddNewKeyCompleted.
            Me.InvokeAsync("CanAddNewKey", New Object() {vSessionID, voDT}, Me.CanAddNewKeyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completed event for CanAddNewKey when someone listens.
        ''' </summary>
        Private Sub OnCanAddNewKeyOperationCompleted(arg As Object)
            If (Not (Me.CanAddNewKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer stays in Results. Subscribers read it through the event
                ' arguments after checking Error.
                RaiseEvent CanAddNewKeyCompleted(Me, New CanAddNewKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanEditKeySecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanEditKeySecurityAccesses(vSessionID As String, ByRef vorKeyDT As dsFNKey.FNKeySelectionDataTable) As enuKeySecurityAccessEditErrorType
            ' vorKeyDT is ByRef, so it goes out in the request and is also expected back in the
            ' reply.
            Dim results() As Object = Me.Invoke("CanEditKeySecurityAccesses", New Object() {vSessionID, vorKeyDT})
            ' Replaces the caller's reference with a table built from slot 1. The table first
            ' passed in is not updated in place, so other references to it keep the old rows.
            vorKeyDT = CType(results(1),dsFNKey.FNKeySelectionDataTable)
            ' Converting to the enum does not check membership, so a number the enum does not
            ' define still comes through as an enum value.
            Return CType(results(0),enuKeySecurityAccessEditErrorType)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanEditKeySecurityAccessesAsync(vSessionID As String, vorKeyDT As dsFNKey.FNKeySelectionDataTable)
            ' The Async overloads take the table by value. The reworked table is only reachable
            ' through the completed event's reply array at index 1.
            Me.CanEditKeySecurityAccessesAsync(vSessionID, vorKeyDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanEditKeySecurityAccessesAsync(vSessionID As String, vorKeyDT As dsFNKey.FNKeySelectionDataTable, userState As Object)
            ' Creates the CanEditKeySecurityAccesses callback on first use.
            If (Me.CanEditKeySecurityAccessesOperationCompleted Is Nothing) Then
                Me.CanEditKeySecurityAccessesOperationCompleted = AddressOf Me.OnCanEditKeySecurityAccessesOperationCompleted
            End If
            ' The table sent here is the caller's current one. The caller's variable is never
            ' reassigned on the asynchronous path.
            Me.InvokeAsync("CanEditKeySecurityAccesses", New Object() {vSessionID, vorKeyDT}, Me.CanEditKeySecurityAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completed event carrying both the error-type code and the returned
        ''' table.
        ''' </summary>
        Private Sub OnCanEditKeySecurityAccessesOperationCompleted(arg As Object)
            If (Not (Me.CanEditKeySecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Both values sit in the forwarded Results array: the code at index 0 and the
                ' table at index 1.
                RaiseEvent CanEditKeySecurityAccessesCompleted(Me, New CanEditKeySecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByPerson", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByPerson(vSessionID As String, vPersonID As System.Guid, vProgrammedView As Boolean, vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceFLockCount As Integer) As dsFLock.FLockBasicWithAccessModeDataTable
            ' Five inputs with the count last. The count is ByRef, so it is both sent and read
            ' back.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByPerson", New Object() {vSessionID, vPersonID, vProgrammedView, vLockGroupID, vrOutsideUserSpaceFLockCount})
            ' Index 1 is the count, since it is the only ByRef parameter. Nothing from the server
            ' becomes 0.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' Slot 0 is read as a lock table that carries an access mode per row.
            Return CType(results(0),dsFLock.FLockBasicWithAccessModeDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByPersonAsync(vSessionID As String, vPersonID As System.Guid, vProgrammedView As Boolean, vLockGroupID As System.Guid, vrOutsideUserSpaceFLockCount As Integer)
            ' Forwards with Nothing as userState. The count is taken by value on this path.
            Me.GetFLockBasicDataByPersonAsync(vSessionID, vPersonID, vProgrammedView, vLockGroupID, vrOutsideUserSpaceFLockCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByPersonAsync(vSessionID As String, vPersonID As System.Guid, vProgrammedView As Boolean, vLockGroupID As System.Guid, vrOutsideUserSpaceFLockCount As Integer, userState As Object)
            ' Caches the GetFLockBasicDataByPerson callback on first use.
            If (Me.GetFLockBasicDataByPersonOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByPersonOperationCompleted = AddressOf Me.OnGetFLockBasicDataByPersonOperationCompleted
            End If
            ' The argument order must mirror the blocking method exactly, including the count at
            ' the end.
            Me.InvokeAsync("GetFLockBasicDataByPerson", New Object() {vSessionID, vPersonID, vProgrammedView, vLockGroupID, vrOutsideUserSpaceFLockCount}, Me.GetFLockBasicDataByPersonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFLockBasicDataByPersonCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetFLockBasicDataByPersonOperationCompleted(arg As Object)
            If (Not (Me.GetFLockBasicDataByPersonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers find the lock table at Results index 0 and the count at index 1.
                RaiseEvent GetFLockBasicDataByPersonCompleted(Me, New GetFLockBasicDataByPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyAndUserByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFProgKeyAndUserByLockGroup(vSessionID As String, vLockGroupID As System.Guid) As dsFProgKey
            ' Returns a whole typed DataSet rather than a single table, so one reply can carry
            ' several related tables.
            Dim results() As Object = Me.Invoke("GetFProgKeyAndUserByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' The DataSet is rebuilt from the reply, and the caller owns the new instance.
            Return CType(results(0),dsFProgKey)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFProgKeyAndUserByLockGroupAsync(vSessionID As String, vLockGroupID As System.Guid)
            ' Forwards with a Nothing userState.
            Me.GetFProgKeyAndUserByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFProgKeyAndUserByLockGroupAsync(vSessionID As String, vLockGroupID As System.Guid, userState As Object)
            ' Creates the completion delegate for GetFProgKeyAndUserByLockGroup once.
            If (Me.GetFProgKeyAndUserByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFProgKeyAndUserByLockGroupOperationCompleted = AddressOf Me.OnGetFProgKeyAndUserByLockGroupOperationCompleted
            End If
            ' Sends session and lock group, and the DataSet arrives later in the completed event.
            Me.InvokeAsync("GetFProgKeyAndUserByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetFProgKeyAndUserByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed event only when a handler is attached.
        ''' </summary>
        Private Sub OnGetFProgKeyAndUserByLockGroupOperationCompleted(arg As Object)
            If (Not (Me.GetFProgKeyAndUserByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet travels inside Results, and errors are reported through Error.
                RaiseEvent GetFProgKeyAndUserByLockGroupCompleted(Me, New GetFProgKeyAndUserByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanLockSecurityAccessEdit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanLockSecurityAccessEdit(vSessionID As String, ByRef voLockDT As dsFLock.FLockBasicDataTable, vCheckDoesLocksSecurityAccessMatch As Boolean) As pniLockSecurityAccessEditErrorType
            ' voLockDT is ByRef and sent together with the match-check flag. The server's copy
            ' replaces the caller's table on return.
            Dim results() As Object = Me.Invoke("CanLockSecurityAccessEdit", New Object() {vSessionID, voLockDT, vCheckDoesLocksSecurityAccessMatch})
            ' The caller's reference now points at the table from slot 1. The original instance
            ' keeps its old contents.
            voLockDT = CType(results(1),dsFLock.FLockBasicDataTable)
            ' The result code comes back in slot 0 and is converted to the enum without checking
            ' membership.
            Return CType(results(0),pniLockSecurityAccessEditErrorType)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanLockSecurityAccessEditAsync(vSessionID As String, voLockDT As dsFLock.FLockBasicDataTable, vCheckDoesLocksSecurityAccessMatch As Boolean)
            ' Forwards with Nothing as userState. The table is taken by value here.
            Me.CanLockSecurityAccessEditAsync(vSessionID, voLockDT, vCheckDoesLocksSecurityAccessMatch, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanLockSecurityAccessEditAsync(vSessionID As String, voLockDT As dsFLock.FLockBasicDataTable, vCheckDoesLocksSecurityAccessMatch As Boolean, userState As Object)
            ' Caches the CanLockSecurityAccessEdit callback on first use.
            If (Me.CanLockSecurityAccessEditOperationCompleted Is Nothing) Then
                Me.CanLockSecurityAccessEditOperationCompleted = AddressOf Me.OnCanLockSecurityAccessEditOperationCompleted
            End If
            ' The table and flag are sent as they are now. The returned table is only reachable
            ' via the completed event.
            Me.InvokeAsync("CanLockSecurityAccessEdit", New Object() {vSessionID, voLockDT, vCheckDoesLocksSecurityAccessMatch}, Me.CanLockSecurityAccessEditOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CanLockSecurityAccessEditCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnCanLockSecurityAccessEditOperationCompleted(arg As Object)
            If (Not (Me.CanLockSecurityAccessEditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error-type code and the returned table are carried in Results at indexes 0
                ' and 1.
                RaiseEvent CanLockSecurityAccessEditCompleted(Me, New CanLockSecurityAccessEditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanLockRemoveFromUse", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanLockRemoveFromUse(vSessionID As String, voDT As dsFLock.FLockBasicDataTable) As dsFLock.FLockBasicDataTable
            ' The caller's table goes out by value and a separate lock table is returned. The
            ' input table is not changed by this call.
            Dim results() As Object = Me.Invoke("CanLockRemoveFromUse", New Object() {vSessionID, voDT})
            ' Slot 0 is cast to a lock table. A Nothing reply passes through as Nothing.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanLockRemoveFromUseAsync(vSessionID As String, voDT As dsFLock.FLockBasicDataTable)
            ' Passes Nothing as userState to the overload that takes one, which starts the
            ' request.
            Me.CanLockRemoveFromUseAsync(vSessionID, voDT, Nothing)
        End Sub
        
    End Class
    
End Namespace
