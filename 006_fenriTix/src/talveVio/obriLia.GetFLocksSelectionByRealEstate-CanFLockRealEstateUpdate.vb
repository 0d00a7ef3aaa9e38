' Exposes remote SOAP operations on real estate trees, lock and key selections, floor plans and
' security access as typed methods, so callers pass data tables, GUIDs and simple values instead
' of XML. Each synchronous method packs its arguments into an object array in parameter order and
' hands it to the base class Invoke, which blocks until the response is read. It then casts the
' returned elements back to the declared types. Each asynchronous pair funnels into InvokeAsync
' with a completion delegate cached in a per-operation field, and that callback turns the
' framework's InvokeCompletedEventArgs into an operation-specific event. The session ID string
' leads every request array.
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
        Public Overloads Sub SaveRealEstateTreeAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsRealEstate.RealEstateDataTable, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' The completion delegate is built only on the first asynchronous call and kept in the
            ' field, so later calls reuse the same instance instead of allocating a new one each
            ' time.
            If (Me.SaveRealEstateTreeOperationCompleted Is Nothing) Then
                Me.SaveRealEstateTreeOperationCompleted = AddressOf Me.OnSaveRealEstateTreeOperationCompleted
            End If
            ' InvokeAsync returns at once. The array must keep the order of the parameters of the
            ' method registered under this operation name on the class, because the framework
            ' serializes values by position against that signature. userState is handed back
            ' untouched in the completion args, so a handler can tell overlapping calls apart.
            Me.InvokeAsync("SaveRealEstateTree", New Object() {vSessionID, voDT, vLockGroupID}, Me.SaveRealEstateTreeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the call ends, whether it succeeded, failed or was cancelled. The framework
        ''' passes InvokeCompletedEventArgs here, which is why the direct CType is enough.
        ''' </summary>
        Private Sub OnSaveRealEstateTreeOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached. In that case the
            ' result, and any exception held in invokeArgs.Error, is dropped without notice, so
            ' callers that need to see failures must subscribe before the call completes.
            If (Not (Me.SaveRealEstateTreeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged; the event args
                ' type decides how the results array is exposed to handlers.
                RaiseEvent SaveRealEstateTreeCompleted(Me, New SaveRealEstateTreeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLocksSelectionByRealEstate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLocksSelectionByRealEstate(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vHandleMaintenanceCall As Boolean) As fenriTix.talveVio.dsFLock.FLockSelectionDataTable
            ' Invoke blocks the calling thread until the reply is parsed. A SOAP fault from the
            ' server surfaces here as a SoapException and transport failures as a WebException, so
            ' in those cases nothing is returned. vHandleMaintenanceCall is only forwarded; its
            ' effect is decided remotely.
            Dim results() As Object = Me.Invoke("GetFLocksSelectionByRealEstate", New Object() {vSessionID, vLockGroupID, vRealEstateID, vHandleMaintenanceCall})
            ' Element zero of the results array is always the operation's return value. Any ByRef
            ' values would follow it at higher indexes, as CanMakeReplacingKey shows.
            Return CType(results(0),fenriTix.talveVio.dsFLock.FLockSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLocksSelectionByRealEstateAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vHandleMaintenanceCall As Boolean)
            ' This short form passes Nothing as userState, so handlers cannot use state to tell
            ' apart several calls started this way.
            Me.GetFLocksSelectionByRealEstateAsync(vSessionID, vLockGroupID, vRealEstateID, vHandleMaintenanceCall, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLocksSelectionByRealEstateAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal vHandleMaintenanceCall As Boolean, ByVal userState As Object)
            ' The field belongs to this operation alone, so each operation's completion is routed
            ' to its own handler and event even when several kinds of calls are pending at once.
            If (Me.GetFLocksSelectionByRealEstateOperationCompleted Is Nothing) Then
                Me.GetFLocksSelectionByRealEstateOperationCompleted = AddressOf Me.OnGetFLocksSelectionByRealEstateOperationCompleted
            End If
            ' The four values keep the synchronous order: session, lock group, real estate, then
            ' the maintenance flag. Swapping the two GUIDs would still serialize, since both are
            ' Guid, but would ask for the wrong records.
            Me.InvokeAsync("GetFLocksSelectionByRealEstate", New Object() {vSessionID, vLockGroupID, vRealEstateID, vHandleMaintenanceCall}, Me.GetFLocksSelectionByRealEstateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLocksSelectionByRealEstateOperationCompleted(ByVal arg As Object)
            ' The check runs at completion time, not at send time, so a handler attached after the
            ' request was sent still receives the result.
            If (Not (Me.GetFLocksSelectionByRealEstateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the FLockSelection table only through the results array carried by
                ' these event args; the asynchronous path has no return value.
                RaiseEvent GetFLocksSelectionByRealEstateCompleted(Me, New GetFLocksSelectionByRealEstateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFLockRealEstate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFLockRealEstate(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vRealEstateID As System.Guid) As Boolean
            ' The table comes before the real estate ID in the array because values are matched to
            ' parameters by position.
            Dim results() As Object = Me.Invoke("UpdateFLockRealEstate", New Object() {vSessionID, voDT, vRealEstateID})
            ' The Boolean reply is unboxed from element zero; what True or False means is decided
            ' by the server, not by this proxy.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFLockRealEstateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vRealEstateID As System.Guid)
            ' Delegates with Nothing as userState, the same way the other short overloads do.
            Me.UpdateFLockRealEstateAsync(vSessionID, voDT, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFLockRealEstateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Lazily creates and caches this operation's own completion delegate.
            If (Me.UpdateFLockRealEstateOperationCompleted Is Nothing) Then
                Me.UpdateFLockRealEstateOperationCompleted = AddressOf Me.OnUpdateFLockRealEstateOperationCompleted
            End If
            ' The data table is sent as the second request value, matching UpdateFLockRealEstate,
            ' so both paths send identical requests.
            Me.InvokeAsync("UpdateFLockRealEstate", New Object() {vSessionID, voDT, vRealEstateID}, Me.UpdateFLockRealEstateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFLockRealEstateOperationCompleted(ByVal arg As Object)
            ' When nobody subscribes, the Boolean reply and any error from the update are lost, so
            ' the caller cannot learn whether the update was applied.
            If (Not (Me.UpdateFLockRealEstateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome reaches handlers inside the results array wrapped by these
                ' event args.
                RaiseEvent UpdateFLockRealEstateCompleted(Me, New UpdateFLockRealEstateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSecurityAccessRealEstate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSecurityAccessRealEstate(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vRealEstateID As System.Guid) As Boolean
            ' The same shape as UpdateFLockRealEstate, but the table holds security access
            ' attributes; the real estate ID again follows the table.
            Dim results() As Object = Me.Invoke("UpdateSecurityAccessRealEstate", New Object() {vSessionID, voDT, vRealEstateID})
            ' The cast from element zero assumes the reply carries a Boolean as its first result.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSecurityAccessRealEstateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vRealEstateID As System.Guid)
            ' Short overload without user state.
            Me.UpdateSecurityAccessRealEstateAsync(vSessionID, voDT, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSecurityAccessRealEstateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' The delegate is cached per operation, so it is created at most once per proxy
            ' instance.
            If (Me.UpdateSecurityAccessRealEstateOperationCompleted Is Nothing) Then
                Me.UpdateSecurityAccessRealEstateOperationCompleted = AddressOf Me.OnUpdateSecurityAccessRealEstateOperationCompleted
            End If
            ' The table and ID keep the synchronous order so both paths serialize the same
            ' request.
            Me.InvokeAsync("UpdateSecurityAccessRealEstate", New Object() {vSessionID, voDT, vRealEstateID}, Me.UpdateSecurityAccessRealEstateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSecurityAccessRealEstateOperationCompleted(ByVal arg As Object)
            ' No subscriber means the completion, including a failure, goes unnoticed.
            If (Not (Me.UpdateSecurityAccessRealEstateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the framework's completion data in the operation-specific args type for
                ' handlers.
                RaiseEvent UpdateSecurityAccessRealEstateCompleted(Me, New UpdateSecurityAccessRealEstateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFNKeyRealEstate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFNKeyRealEstate(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFNKey.FNKeySelectionDataTable, ByVal vRealEstateID As System.Guid) As Boolean
            ' Sends an FNKey selection table for one real estate and returns the server's Boolean
            ' reply. It is the write side of GetFNKeySelectionByRealEstate, which returns the same
            ' table type.
            Dim results() As Object = Me.Invoke("UpdateFNKeyRealEstate", New Object() {vSessionID, voDT, vRealEstateID})
            ' Element zero carries the Boolean result.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFNKeyRealEstateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFNKey.FNKeySelectionDataTable, ByVal vRealEstateID As System.Guid)
            ' Passes Nothing as the state token.
            Me.UpdateFNKeyRealEstateAsync(vSessionID, voDT, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFNKeyRealEstateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFNKey.FNKeySelectionDataTable, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' First asynchronous use creates the completion delegate; later uses reuse it.
            If (Me.UpdateFNKeyRealEstateOperationCompleted Is Nothing) Then
                Me.UpdateFNKeyRealEstateOperationCompleted = AddressOf Me.OnUpdateFNKeyRealEstateOperationCompleted
            End If
            ' Request values in the order session, table, real estate ID.
            Me.InvokeAsync("UpdateFNKeyRealEstate", New Object() {vSessionID, voDT, vRealEstateID}, Me.UpdateFNKeyRealEstateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFNKeyRealEstateOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached.
            If (Not (Me.UpdateFNKeyRealEstateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the results array, error, cancel flag and user state to subscribers.
                RaiseEvent UpdateFNKeyRealEstateCompleted(Me, New UpdateFNKeyRealEstateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanRealEstateDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanRealEstateDelete(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid) As Boolean
            ' Sends lock group and real estate IDs and returns the server's Boolean answer. The
            ' check and any later change are separate calls, and this method itself changes
            ' nothing locally.
            Dim results() As Object = Me.Invoke("CanRealEstateDelete", New Object() {vSessionID, vLockGroupID, vRealEstateID})
            ' The Boolean answer is taken from element zero.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanRealEstateDeleteAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid)
            ' Short form with no user state.
            Me.CanRealEstateDeleteAsync(vSessionID, vLockGroupID, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanRealEstateDeleteAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Caches this operation's completion delegate on first use.
            If (Me.CanRealEstateDeleteOperationCompleted Is Nothing) Then
                Me.CanRealEstateDeleteOperationCompleted = AddressOf Me.OnCanRealEstateDeleteOperationCompleted
            End If
            ' The lock group comes before the real estate ID in the request, matching the
            ' synchronous signature.
            Me.InvokeAsync("CanRealEstateDelete", New Object() {vSessionID, vLockGroupID, vRealEstateID}, Me.CanRealEstateDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanRealEstateDeleteOperationCompleted(ByVal arg As Object)
            ' Without a handler the answer is discarded.
            If (Not (Me.CanRealEstateDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Boolean answer from the wrapped results array.
                RaiseEvent CanRealEstateDeleteCompleted(Me, New CanRealEstateDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeySelectionByRealEstate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeySelectionByRealEstate(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid) As fenriTix.talveVio.dsFNKey.FNKeySelectionDataTable
            ' The selectedIds array is serialized as one request value after the two GUIDs. The
            ' returned FNKeySelection table is the type that UpdateFNKeyRealEstate sends back, so
            ' callers can read, edit and resubmit it.
            Dim results() As Object = Me.Invoke("GetFNKeySelectionByRealEstate", New Object() {vSessionID, vLockGroupID, vRealEstateID, selectedIds})
            ' Casts element zero to the FNKey selection table.
            Return CType(results(0),fenriTix.talveVio.dsFNKey.FNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFNKeySelectionByRealEstateAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid)
            ' Passes the same selectedIds array with Nothing as user state.
            Me.GetFNKeySelectionByRealEstateAsync(vSessionID, vLockGroupID, vRealEstateID, selectedIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFNKeySelectionByRealEstateAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal selectedIds() As System.Guid, ByVal userState As Object)
            ' Caches this operation's completion delegate once.
            If (Me.GetFNKeySelectionByRealEstateOperationCompleted Is Nothing) Then
                Me.GetFNKeySelectionByRealEstateOperationCompleted = AddressOf Me.OnGetFNKeySelectionByRealEstateOperationCompleted
            End If
            ' The array reference is placed in the request as it is; the request object holds the
            ' same array the caller passed.
            Me.InvokeAsync("GetFNKeySelectionByRealEstate", New Object() {vSessionID, vLockGroupID, vRealEstateID, selectedIds}, Me.GetFNKeySelectionByRealEstateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFNKeySelectionByRealEstateOperationCompleted(ByVal arg As Object)
            ' The check happens when the reply arrives.
            If (Not (Me.GetFNKeySelectionByRealEstateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The selection table reaches handlers through the results array.
                RaiseEvent GetFNKeySelectionByRealEstateCompleted(Me, New GetFNKeySelectionByRealEstateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFloorPlanByRealEstate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFloorPlanByRealEstate(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid) As fenriTix.talveVio.dsLocationPicture.LocationPictureDataTable
            ' Returns the same LocationPicture table type that UpdateLocationPictureRealEstate
            ' accepts, so a floor plan read here can be edited and sent back. This parameter is
            ' named vLockGroup, unlike vLockGroupID elsewhere, but it is sent in the same second
            ' position.
            Dim results() As Object = Me.Invoke("GetFloorPlanByRealEstate", New Object() {vSessionID, vLockGroup, vRealEstateID})
            ' Casts element zero to the LocationPicture table.
            Return CType(results(0),fenriTix.talveVio.dsLocationPicture.LocationPictureDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFloorPlanByRealEstateAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid)
            ' Short form passing Nothing as user state.
            Me.GetFloorPlanByRealEstateAsync(vSessionID, vLockGroup, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFloorPlanByRealEstateAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Caches this operation's completion delegate once.
            If (Me.GetFloorPlanByRealEstateOperationCompleted Is Nothing) Then
                Me.GetFloorPlanByRealEstateOperationCompleted = AddressOf Me.OnGetFloorPlanByRealEstateOperationCompleted
            End If
            ' Keeps the order session, lock group, real estate ID.
            Me.InvokeAsync("GetFloorPlanByRealEstate", New Object() {vSessionID, vLockGroup, vRealEstateID}, Me.GetFloorPlanByRealEstateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFloorPlanByRealEstateOperationCompleted(ByVal arg As Object)
            ' A missing subscriber means the floor plan result is thrown away.
            If (Not (Me.GetFloorPlanByRealEstateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the framework's completion data to handlers.
                RaiseEvent GetFloorPlanByRealEstateCompleted(Me, New GetFloorPlanByRealEstateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLocationPictureRealEstate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLocationPictureRealEstate(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsLocationPicture.LocationPictureDataTable, ByVal vRealEstateID As System.Guid) As Boolean
            ' The write side of GetFloorPlanByRealEstate: it sends the LocationPicture table
            ' followed by the real estate ID and returns the Boolean reply.
            Dim results() As Object = Me.Invoke("UpdateLocationPictureRealEstate", New Object() {vSessionID, voDT, vRealEstateID})
            ' Element zero holds the Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLocationPictureRealEstateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsLocationPicture.LocationPictureDataTable, ByVal vRealEstateID As System.Guid)
            ' Short overload without user state.
            Me.UpdateLocationPictureRealEstateAsync(vSessionID, voDT, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLocationPictureRealEstateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsLocationPicture.LocationPictureDataTable, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Caches this operation's completion delegate once.
            If (Me.UpdateLocationPictureRealEstateOperationCompleted Is Nothing) Then
                Me.UpdateLocationPictureRealEstateOperationCompleted = AddressOf Me.OnUpdateLocationPictureRealEstateOperationCompleted
            End If
            ' The table is the second request value, as in the synchronous call.
            Me.InvokeAsync("UpdateLocationPictureRealEstate", New Object() {vSessionID, voDT, vRealEstateID}, Me.UpdateLocationPictureRealEstateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLocationPictureRealEstateOperationCompleted(ByVal arg As Object)
            ' The completion is raised only to attached handlers.
            If (Not (Me.UpdateLocationPictureRealEstateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers in the wrapped results array.
                RaiseEvent UpdateLocationPictureRealEstateCompleted(Me, New UpdateLocationPictureRealEstateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanMakeReplacingKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanMakeReplacingKey(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByRef vrenuReplacingKeyErrorCode As Short, ByRef vrOutsideSpaceRightsFLockCount As Integer) As fenriTix.talveVio.dsFLock.FLockBasicDataTable
            ' Both ByRef values are also sent as request inputs. Afterwards the results array
            ' holds the return table at index 0, then the ByRef parameters in declaration order at
            ' indexes 1 and 2.
            Dim results() As Object = Me.Invoke("CanMakeReplacingKey", New Object() {vSessionID, vFNKeyID, vrenuReplacingKeyErrorCode, vrOutsideSpaceRightsFLockCount})
            ' For example, if the caller passes 0 and 0 and the response carries 4 and 7, the
            ' error code variable becomes 4 here and the count becomes 7 on the next line.
            vrenuReplacingKeyErrorCode = CType(results(1),Short)
            ' Overwrites the caller's count variable only after the call returns; if Invoke
            ' throws, both ByRef variables keep the values the caller passed in.
            vrOutsideSpaceRightsFLockCount = CType(results(2),Integer)
            ' The FLockBasic table is returned after both ByRef values are written back.
            Return CType(results(0),fenriTix.talveVio.dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanMakeReplacingKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vrenuReplacingKeyErrorCode As Short, ByVal vrOutsideSpaceRightsFLockCount As Integer)
            ' The asynchronous overloads take these values ByVal, so no caller variable can be
            ' updated; the server's values arrive only in the completion results.
            Me.CanMakeReplacingKeyAsync(vSessionID, vFNKeyID, vrenuReplacingKeyErrorCode, vrOutsideSpaceRightsFLockCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanMakeReplacingKeyAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal vrenuReplacingKeyErrorCode As Short, ByVal vrOutsideSpaceRightsFLockCount As Integer, ByVal userState As Object)
            ' Caches this operation's completion delegate once.
            If (Me.CanMakeReplacingKeyOperationCompleted Is Nothing) Then
                Me.CanMakeReplacingKeyOperationCompleted = AddressOf Me.OnCanMakeReplacingKeyOperationCompleted
            End If
            ' The two numbers are sent as plain inputs in the same positions as in the synchronous
            ' call.
            Me.InvokeAsync("CanMakeReplacingKey", New Object() {vSessionID, vFNKeyID, vrenuReplacingKeyErrorCode, vrOutsideSpaceRightsFLockCount}, Me.CanMakeReplacingKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanMakeReplacingKeyOperationCompleted(ByVal arg As Object)
            ' Without a handler, the table and both returned numbers are lost.
            If (Not (Me.CanMakeReplacingKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers find the table at index 0 and the two numbers at indexes 1 and 2 of the
                ' results array passed to these event args.
                RaiseEvent CanMakeReplacingKeyCompleted(Me, New CanMakeReplacingKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReplaceKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReplaceKey(ByVal vSessionID As String, ByVal voReplacingFNKeyDT As fenriTix.talveVio.dsFNKey.FNKeyDataTable, ByRef vorFLockBasicDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vReplacedFNKeyID As System.Guid) As fenriTix.talveVio.dsFNKey.FNKeyBasicDataTable
            ' The FLockBasic table is both sent and received. The replacing key table goes in, the
            ' replaced key's ID goes last, and the results array carries the returned FNKeyBasic
            ' table at index 0 and the updated lock table at index 1.
            Dim results() As Object = Me.Invoke("ReplaceKey", New Object() {vSessionID, voReplacingFNKeyDT, vorFLockBasicDT, vReplacedFNKeyID})
            ' Replaces the caller's variable with the table read from the response, so other
            ' references to the table originally passed in do not see the server's version.
            vorFLockBasicDT = CType(results(1),fenriTix.talveVio.dsFLock.FLockBasicDataTable)
            ' The return type is the FNKeyBasic table, not the FNKey table type that was sent in.
            Return CType(results(0),fenriTix.talveVio.dsFNKey.FNKeyBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReplaceKeyAsync(ByVal vSessionID As String, ByVal voReplacingFNKeyDT As fenriTix.talveVio.dsFNKey.FNKeyDataTable, ByVal vorFLockBasicDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vReplacedFNKeyID As System.Guid)
            ' Short form with Nothing as user state; the lock table is passed ByVal here.
            Me.ReplaceKeyAsync(vSessionID, voReplacingFNKeyDT, vorFLockBasicDT, vReplacedFNKeyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReplaceKeyAsync(ByVal vSessionID As String, ByVal voReplacingFNKeyDT As fenriTix.talveVio.dsFNKey.FNKeyDataTable, ByVal vorFLockBasicDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vReplacedFNKeyID As System.Guid, ByVal userState As Object)
            ' Caches this operation's completion delegate once.
            If (Me.ReplaceKeyOperationCompleted Is Nothing) Then
                Me.ReplaceKeyOperationCompleted = AddressOf Me.OnReplaceKeyOperationCompleted
            End If
            ' Because the lock table is ByVal on this path, the server's updated table can only be
            ' read from the completion results, not from the caller's variable.
            Me.InvokeAsync("ReplaceKey", New Object() {vSessionID, voReplacingFNKeyDT, vorFLockBasicDT, vReplacedFNKeyID}, Me.ReplaceKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnReplaceKeyOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, both returned tables are discarded.
            If (Not (Me.ReplaceKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the FNKeyBasic table at index 0 and the updated lock table at
                ' index 1 of the forwarded results.
                RaiseEvent ReplaceKeyCompleted(Me, New ReplaceKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyOutsideUserSpaceAccessCount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyOutsideUserSpaceAccessCount(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid) As Integer
            ' Sends only the session and key ID and returns a single Integer count from the
            ' server.
            Dim results() As Object = Me.Invoke("GetFNKeyOutsideUserSpaceAccessCount", New Object() {vSessionID, vFNKeyID})
            ' Unboxes the Integer from element zero.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyOutsideUserSpaceAccessCountAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid)
            ' Short form with no user state.
            Me.GetFNKeyOutsideUserSpaceAccessCountAsync(vSessionID, vFNKeyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyOutsideUserSpaceAccessCountAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal userState As Object)
            ' Caches this operation's completion delegate once.
            If (Me.GetFNKeyOutsideUserSpaceAccessCountOperationCompleted Is Nothing) Then
                Me.GetFNKeyOutsideUserSpaceAccessCountOperationCompleted = AddressOf Me.OnGetFNKeyOutsideUserSpaceAccessCountOperationCompleted
            End If
            ' Two request values, session then key ID.
            Me.InvokeAsync("GetFNKeyOutsideUserSpaceAccessCount", New Object() {vSessionID, vFNKeyID}, Me.GetFNKeyOutsideUserSpaceAccessCountOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFNKeyOutsideUserSpaceAccessCountOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the count is never delivered.
            If (Not (Me.GetFNKeyOutsideUserSpaceAccessCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The count reaches handlers inside the forwarded results array.
                RaiseEvent GetFNKeyOutsideUserSpaceAccessCountCompleted(Me, New GetFNKeyOutsideUserSpaceAccessCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanFLockSpaceUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanFLockSpaceUpdate(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vSpaceID As System.Guid) As fenriTix.talveVio.dsFLock.FLockBasicDataTable
            ' Sends an FLockBasic table with a space ID and returns another FLockBasic table
            ' rather than a Boolean. CanFLockRealEstateUpdate has the same shape but takes a real
            ' estate ID.
            Dim results() As Object = Me.Invoke("CanFLockSpaceUpdate", New Object() {vSessionID, voDT, vSpaceID})
            ' Casts element zero to the returned lock table.
            Return CType(results(0),fenriTix.talveVio.dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanFLockSpaceUpdateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vSpaceID As System.Guid)
            ' Short form passing Nothing as user state.
            Me.CanFLockSpaceUpdateAsync(vSessionID, voDT, vSpaceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanFLockSpaceUpdateAsync(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vSpaceID As System.Guid, ByVal userState As Object)
            ' Caches this operation's completion delegate once.
            If (Me.CanFLockSpaceUpdateOperationCompleted Is Nothing) Then
                Me.CanFLockSpaceUpdateOperationCompleted = AddressOf Me.OnCanFLockSpaceUpdateOperationCompleted
            End If
            ' The table precedes the space ID, as in the synchronous call.
            Me.InvokeAsync("CanFLockSpaceUpdate", New Object() {vSessionID, voDT, vSpaceID}, Me.CanFLockSpaceUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanFLockSpaceUpdateOperationCompleted(ByVal arg As Object)
            ' Raised only when a handler is attached.
            If (Not (Me.CanFLockSpaceUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the returned lock table through the forwarded results.
                RaiseEvent CanFLockSpaceUpdateCompleted(Me, New CanFLockSpaceUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanFLockRealEstateUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanFLockRealEstateUpdate(ByVal vSessionID As String, ByVal voDT As fenriTix.talveVio.dsFLock.FLockBasicDataTable, ByVal vRealEstateID As System.Guid) As fenriTix.talveVio.dsFLock.FLockBasicDataTable
            ' Uses the same request layout as CanFLockSpaceUpdate: session, lock table, then a
            ' GUID, which here is the real estate ID. Invoke blocks until the reply arrives.
            Dim results() As Object = Me.Invoke("CanFLockRealEstateUpdate", New Object() {vSessionID, voDT, vRealEstateID})
            ' Casts element zero to the returned FLockBasic table.
            Return CType(results(0),fenriTix.talveVio.dsFLock.FLockBasicDataTable)
        End Function
        
    End Class
    
End Namespace
