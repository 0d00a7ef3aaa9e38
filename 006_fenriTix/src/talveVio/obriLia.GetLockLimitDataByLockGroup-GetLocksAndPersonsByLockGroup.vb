' Client-side proxy that calls remote SOAP operations for lock groups, lock and key limits, lock
' logs, lock basic data, key blacklist checks and lock group front page images. Each operation is
' sent as a wrapped literal document under its own SOAP action. Each one follows a single pattern:
' a blocking function passes its arguments in declared order to Invoke and casts the first result
' element. An async overload pair caches a completion delegate in a field and calls InvokeAsync,
' and a private callback turns the library's InvokeCompletedEventArgs into a typed event. Every
' request shown starts with the session ID, so each operation depends on the caller supplying one.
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
        
        '''<remarks/>
        Private Sub OnGetLockGroupsAndLimitsOperationCompleted(ByVal arg As Object)
            ' VB keeps each event's handler list in a hidden field named after the event plus
            ' Event. Testing that field first skips building event arguments when nobody has
            ' subscribed, because RaiseEvent with no handlers would do nothing anyway.
            If (Not (Me.GetLockGroupsAndLimitsCompletedEvent) Is Nothing) Then
                ' The library passes the callback its state as Object. Here that state is the
                ' InvokeCompletedEventArgs produced by InvokeAsync, so the direct cast matches
                ' what the callback receives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the typed
                ' arguments. UserState is whatever object the caller gave the async overload,
                ' which lets a handler pair this completion with its request.
                RaiseEvent GetLockGroupsAndLimitsCompleted(Me, New GetLockGroupsAndLimitsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockLimitDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockLimitDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid) As dsZalrorioLockLimit.ZalrorioLockLimitDataTable
            ' Invoke serializes the array, in the same order as the method's parameters, as the
            ' wrapped request body and blocks until the reply arrives. It returns the return value
            ' at index 0, followed by any ByRef values. A SOAP fault from the service surfaces as
            ' a SoapException thrown from this line.
            Dim results() As Object = Me.Invoke("GetLockLimitDataByLockGroup", New Object() {vSessionID, vLockGroup})
            ' Option Strict Off makes this a run-time conversion. A reply that did not deserialize
            ' into the lock limit table type raises InvalidCastException here rather than at
            ' compile time.
            Return CType(results(0),dsZalrorioLockLimit.ZalrorioLockLimitDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockLimitDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid)
            ' Forwards Nothing as userState, so completions from this overload carry no state to
            ' tell overlapping requests apart. Callers with several requests in flight should use
            ' the longer overload.
            Me.GetLockLimitDataByLockGroupAsync(vSessionID, vLockGroup, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockLimitDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal userState As Object)
            ' The completion delegate is created on the first async call and kept in this field,
            ' so later calls reuse one instance instead of allocating a new delegate each time.
            If (Me.GetLockLimitDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetLockLimitDataByLockGroupOperationCompleted = AddressOf Me.OnGetLockLimitDataByLockGroupOperationCompleted
            End If
            ' InvokeAsync returns at once and the callback runs when the reply arrives. The
            ' library rejects a non-Nothing userState that matches one still pending, so
            ' concurrent calls need distinct state objects.
            Me.InvokeAsync("GetLockLimitDataByLockGroup", New Object() {vSessionID, vLockGroup}, Me.GetLockLimitDataByLockGroupOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetLockLimitDataByLockGroupOperationCompleted(ByVal arg As Object)
            ' Skips event construction entirely when the lock limit completion event has no
            ' subscribers, which also means the reply is dropped.
            If (Not (Me.GetLockLimitDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the lock limit reply through the typed arguments built from the
                ' raw Results array, whose index 0 holds the table.
                RaiseEvent GetLockLimitDataByLockGroupCompleted(Me, New GetLockLimitDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetKeyLimitDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetKeyLimitDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid) As dsZalrorioKeyLimit.ZalrorioKeyLimitDataTable
            ' Same request shape as the lock limit lookup, a session ID then a lock group Guid,
            ' but the service answers with the key limit table. Only the action and result type
            ' differ.
            Dim results() As Object = Me.Invoke("GetKeyLimitDataByLockGroup", New Object() {vSessionID, vLockGroup})
            ' With no ByRef parameters the reply array carries just the return value, so index 0
            ' is the only element read.
            Return CType(results(0),dsZalrorioKeyLimit.ZalrorioKeyLimitDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKeyLimitDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid)
            ' Delegates to the three-argument overload with no user state, so the completion
            ' event's UserState will be Nothing.
            Me.GetKeyLimitDataByLockGroupAsync(vSessionID, vLockGroup, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKeyLimitDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal userState As Object)
            ' The key limit callback field stays Nothing until the first async key limit request.
            ' After that, the same delegate serves every later call.
            If (Me.GetKeyLimitDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetKeyLimitDataByLockGroupOperationCompleted = AddressOf Me.OnGetKeyLimitDataByLockGroupOperationCompleted
            End If
            ' The argument order must match the synchronous call, because the library maps array
            ' positions to the method's parameters when writing the wrapped request.
            Me.InvokeAsync("GetKeyLimitDataByLockGroup", New Object() {vSessionID, vLockGroup}, Me.GetKeyLimitDataByLockGroupOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetKeyLimitDataByLockGroupOperationCompleted(ByVal arg As Object)
            ' No subscriber on the key limit event means no arguments are built and the reply is
            ' discarded.
            If (Not (Me.GetKeyLimitDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetKeyLimitDataByLockGroupCompleted(Me, New GetKeyLimitDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddKeyLimit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddKeyLimit(ByVal vSessionID As String, ByVal voDT As dsZalrorioKeyLimit.ZalrorioKeyLimitDataTable) As Boolean
            ' The whole key limit table goes into the request as its XML serialization, alongside
            ' the session ID.
            Dim results() As Object = Me.Invoke("AddKeyLimit", New Object() {vSessionID, voDT})
            ' The Boolean reply is converted from the first element. If that element were Nothing,
            ' CType would yield False, the same value as a negative reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddKeyLimitAsync(ByVal vSessionID As String, ByVal voDT As dsZalrorioKeyLimit.ZalrorioKeyLimitDataTable)
            ' Forwards with Nothing as user state, so overlapping AddKeyLimit calls made this way
            ' cannot be told apart in their completions.
            Me.AddKeyLimitAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddKeyLimitAsync(ByVal vSessionID As String, ByVal voDT As dsZalrorioKeyLimit.ZalrorioKeyLimitDataTable, ByVal userState As Object)
            ' Caches the AddKeyLimit callback delegate the first time an async add is requested.
            If (Me.AddKeyLimitOperationCompleted Is Nothing) Then
                Me.AddKeyLimitOperationCompleted = AddressOf Me.OnAddKeyLimitOperationCompleted
            End If
            ' The Boolean outcome is not returned here. It reaches the caller only through
            ' AddKeyLimitCompletedEventArgs when the callback fires.
            Me.InvokeAsync("AddKeyLimit", New Object() {vSessionID, voDT}, Me.AddKeyLimitOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnAddKeyLimitOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the add still happens on the service side but its
            ' Boolean reply is not surfaced anywhere.
            If (Not (Me.AddKeyLimitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddKeyLimitCompleted(Me, New AddKeyLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddLockLimit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddLockLimit(ByVal vSessionID As String, ByVal voDT As dsZalrorioLockLimit.ZalrorioLockLimitDataTable) As Boolean
            ' Mirrors AddKeyLimit, with the lock limit table type and its own SOAP action. The
            ' session ID precedes the table as in every other request.
            Dim results() As Object = Me.Invoke("AddLockLimit", New Object() {vSessionID, voDT})
            ' Run-time conversion of the first reply element to Boolean. A Nothing element would
            ' also become False here.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddLockLimitAsync(ByVal vSessionID As String, ByVal voDT As dsZalrorioLockLimit.ZalrorioLockLimitDataTable)
            ' Delegates with Nothing as userState to the overload that performs the async invoke.
            Me.AddLockLimitAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddLockLimitAsync(ByVal vSessionID As String, ByVal voDT As dsZalrorioLockLimit.ZalrorioLockLimitDataTable, ByVal userState As Object)
            ' Lazily stores the AddLockLimit completion delegate so repeated async adds share one
            ' instance.
            If (Me.AddLockLimitOperationCompleted Is Nothing) Then
                Me.AddLockLimitOperationCompleted = AddressOf Me.OnAddLockLimitOperationCompleted
            End If
            ' Sends the lock limit table asynchronously. The outcome arrives later through
            ' AddLockLimitCompleted.
            Me.InvokeAsync("AddLockLimit", New Object() {vSessionID, voDT}, Me.AddLockLimitOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnAddLockLimitOperationCompleted(ByVal arg As Object)
            ' Raises the typed lock limit add event only when at least one handler is subscribed.
            If (Not (Me.AddLockLimitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddLockLimitCompleted(Me, New AddLockLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HasUserID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HasUserID(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String) As Boolean
            ' Three arguments in this order: session, lock group Guid, then the user ID string.
            ' Swapping array positions would place values under the wrong parameter in the wrapped
            ' request.
            Dim results() As Object = Me.Invoke("HasUserID", New Object() {vSessionID, vLockGroupID, vZalrorioUserID})
            ' Converts the service's Boolean answer from the first result element.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub HasUserIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String)
            ' The four-argument overload is the only one that calls InvokeAsync; this one just
            ' supplies Nothing as state.
            Me.HasUserIDAsync(vSessionID, vLockGroupID, vZalrorioUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub HasUserIDAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioUserID As String, ByVal userState As Object)
            ' Creates the HasUserID completion delegate once and keeps it for later async checks.
            If (Me.HasUserIDOperationCompleted Is Nothing) Then
                Me.HasUserIDOperationCompleted = AddressOf Me.OnHasUserIDOperationCompleted
            End If
            ' Sends the same three values as the synchronous check. The Boolean answer arrives
            ' through HasUserIDCompleted.
            Me.InvokeAsync("HasUserID", New Object() {vSessionID, vLockGroupID, vZalrorioUserID}, Me.HasUserIDOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnHasUserIDOperationCompleted(ByVal arg As Object)
            ' The hidden event field test avoids allocating HasUserIDCompletedEventArgs when
            ' nothing listens.
            If (Not (Me.HasUserIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HasUserIDCompleted(Me, New HasUserIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockLogSelectionByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockLogSelectionByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsFLockLog.FLockLogSelectionDataTable
            ' Takes the lock group Guid and returns the lock log selection table from the first
            ' reply element.
            Dim results() As Object = Me.Invoke("GetFLockLogSelectionByLockGroup", New Object() {vSessionID, vLockGroupID})
            Return CType(results(0),dsFLockLog.FLockLogSelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockLogSelectionByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Delegates to the overload taking userState, passing Nothing.
            Me.GetFLockLogSelectionByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockLogSelectionByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Caches the lock log selection callback on first async use.
            If (Me.GetFLockLogSelectionByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFLockLogSelectionByLockGroupOperationCompleted = AddressOf Me.OnGetFLockLogSelectionByLockGroupOperationCompleted
            End If
            ' Issues the lock log selection request without blocking. The table is delivered via
            ' the completed event's Results.
            Me.InvokeAsync("GetFLockLogSelectionByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetFLockLogSelectionByLockGroupOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetFLockLogSelectionByLockGroupOperationCompleted(ByVal arg As Object)
            ' Only builds typed event arguments for the lock log selection when a handler exists.
            If (Not (Me.GetFLockLogSelectionByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockLogSelectionByLockGroupCompleted(Me, New GetFLockLogSelectionByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockLogFNKeySelectionByFLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockLogFNKeySelectionByFLock(ByVal vSessionID As String, ByVal vFLockID As System.Guid) As dsFLockLog.FLockLogFNKeySelectionDataTable
            ' Keyed by a single lock Guid rather than a lock group. The reply is cast to the key
            ' selection variant of the lock log table.
            Dim results() As Object = Me.Invoke("GetFLockLogFNKeySelectionByFLock", New Object() {vSessionID, vFLockID})
            Return CType(results(0),dsFLockLog.FLockLogFNKeySelectionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockLogFNKeySelectionByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid)
            ' Passes Nothing as state and defers to the full async overload.
            Me.GetFLockLogFNKeySelectionByFLockAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockLogFNKeySelectionByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal userState As Object)
            ' Lazily assigns the callback used for the per-lock key log request.
            If (Me.GetFLockLogFNKeySelectionByFLockOperationCompleted Is Nothing) Then
                Me.GetFLockLogFNKeySelectionByFLockOperationCompleted = AddressOf Me.OnGetFLockLogFNKeySelectionByFLockOperationCompleted
            End If
            ' Sends the lock Guid asynchronously. The log table arrives in
            ' GetFLockLogFNKeySelectionByFLockCompletedEventArgs.
            Me.InvokeAsync("GetFLockLogFNKeySelectionByFLock", New Object() {vSessionID, vFLockID}, Me.GetFLockLogFNKeySelectionByFLockOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetFLockLogFNKeySelectionByFLockOperationCompleted(ByVal arg As Object)
            ' Same no-subscriber guard as the other callbacks, applied to the per-lock key log
            ' event.
            If (Not (Me.GetFLockLogFNKeySelectionByFLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockLogFNKeySelectionByFLockCompleted(Me, New GetFLockLogFNKeySelectionByFLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByFNKeyAndSecurityAccess", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByFNKeyAndSecurityAccess(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vLockGroupID As System.Guid, ByRef vrOutsideUserSpaceFLockCount As Integer) As dsFLock.FLockBasicDataTable
            ' Two tables and a lock group Guid go out, and the ByRef count is included in the
            ' request too. Whatever value the caller's variable holds is transmitted as well as
            ' overwritten.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByFNKeyAndSecurityAccess", New Object() {vSessionID, voKeyDT, voSecurityAccessDT, vLockGroupID, vrOutsideUserSpaceFLockCount})
            ' Index 1 holds the ByRef value the service sends back, and it is written to the
            ' caller's variable before the table is returned. For example, a reply of {table, 3}
            ' leaves the variable at 3 and returns the table.
            vrOutsideUserSpaceFLockCount = CType(results(1),Integer)
            ' The lock basic data table is still the return value at index 0, ahead of the ByRef
            ' count.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByFNKeyAndSecurityAccessAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer)
            ' The async form takes the count ByVal because no caller variable can be updated once
            ' the method has returned. The service's returned count is only reachable through the
            ' completed event's Results at index 1.
            Me.GetFLockBasicDataByFNKeyAndSecurityAccessAsync(vSessionID, voKeyDT, voSecurityAccessDT, vLockGroupID, vrOutsideUserSpaceFLockCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByFNKeyAndSecurityAccessAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal voSecurityAccessDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal vLockGroupID As System.Guid, ByVal vrOutsideUserSpaceFLockCount As Integer, ByVal userState As Object)
            ' Creates the completion delegate for this two-part reply the first time it is needed.
            If (Me.GetFLockBasicDataByFNKeyAndSecurityAccessOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByFNKeyAndSecurityAccessOperationCompleted = AddressOf Me.OnGetFLockBasicDataByFNKeyAndSecurityAccessOperationCompleted
            End If
            ' The count is sent as an input value, matching what the synchronous version
            ' transmits.
            Me.InvokeAsync("GetFLockBasicDataByFNKeyAndSecurityAccess", New Object() {vSessionID, voKeyDT, voSecurityAccessDT, vLockGroupID, vrOutsideUserSpaceFLockCount}, Me.GetFLockBasicDataByFNKeyAndSecurityAccessOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetFLockBasicDataByFNKeyAndSecurityAccessOperationCompleted(ByVal arg As Object)
            ' Skips building arguments when no handler listens, in which case both the table and
            ' the count are dropped.
            If (Not (Me.GetFLockBasicDataByFNKeyAndSecurityAccessCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array passed here still holds the table at index 0 and the count
                ' at index 1.
                RaiseEvent GetFLockBasicDataByFNKeyAndSecurityAccessCompleted(Me, New GetFLockBasicDataByFNKeyAndSecurityAccessCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveFrontPageImage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveFrontPageImage(ByVal vSessionID As String, ByVal voDT As dsLockGroup.LockGroupFrontImageDataTable) As Boolean
            ' Uploads the front image table for a lock group and returns the service's Boolean
            ' reply.
            Dim results() As Object = Me.Invoke("SaveFrontPageImage", New Object() {vSessionID, voDT})
            ' Converts the first reply element to Boolean. A Nothing element would come back as
            ' False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveFrontPageImageAsync(ByVal vSessionID As String, ByVal voDT As dsLockGroup.LockGroupFrontImageDataTable)
            ' Forwards Nothing as user state to the async image save.
            Me.SaveFrontPageImageAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveFrontPageImageAsync(ByVal vSessionID As String, ByVal voDT As dsLockGroup.LockGroupFrontImageDataTable, ByVal userState As Object)
            ' Caches the image save callback on its first async use.
            If (Me.SaveFrontPageImageOperationCompleted Is Nothing) Then
                Me.SaveFrontPageImageOperationCompleted = AddressOf Me.OnSaveFrontPageImageOperationCompleted
            End If
            ' The image table is serialized as part of the async request. The outcome arrives via
            ' SaveFrontPageImageCompleted.
            Me.InvokeAsync("SaveFrontPageImage", New Object() {vSessionID, voDT}, Me.SaveFrontPageImageOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnSaveFrontPageImageOperationCompleted(ByVal arg As Object)
            ' Raises the image save event only when a handler is attached.
            If (Not (Me.SaveFrontPageImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveFrontPageImageCompleted(Me, New SaveFrontPageImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLockAckPacketHandleNr", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLockAckPacketHandleNr(ByVal vSessionID As String, ByVal vLockAckPacketID As System.Guid) As Boolean
            ' Only the packet Guid and session ID are sent. The Boolean reply is read from index
            ' 0.
            Dim results() As Object = Me.Invoke("UpdateLockAckPacketHandleNr", New Object() {vSessionID, vLockAckPacketID})
            ' Run-time conversion of the reply to Boolean, following the same rules as the other
            ' Boolean operations.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLockAckPacketHandleNrAsync(ByVal vSessionID As String, ByVal vLockAckPacketID As System.Guid)
            ' Supplies Nothing as user state and calls the full async overload.
            Me.UpdateLockAckPacketHandleNrAsync(vSessionID, vLockAckPacketID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLockAckPacketHandleNrAsync(ByVal vSessionID As String, ByVal vLockAckPacketID As System.Guid, ByVal userState As Object)
            ' Lazily stores the completion delegate for the acknowledgement packet update.
            If (Me.UpdateLockAckPacketHandleNrOperationCompleted Is Nothing) Then
                Me.UpdateLockAckPacketHandleNrOperationCompleted = AddressOf Me.OnUpdateLockAckPacketHandleNrOperationCompleted
            End If
            ' Sends the packet Guid without blocking. The Boolean result comes back through the
            ' completed event.
            Me.InvokeAsync("UpdateLockAckPacketHandleNr", New Object() {vSessionID, vLockAckPacketID}, Me.UpdateLockAckPacketHandleNrOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnUpdateLockAckPacketHandleNrOperationCompleted(ByVal arg As Object)
            ' No typed arguments are created when no handler is subscribed to the packet update
            ' event.
            If (Not (Me.UpdateLockAckPacketHandleNrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLockAckPacketHandleNrCompleted(Me, New UpdateLockAckPacketHandleNrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByFLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByFLock(ByVal vSessionID As String, ByVal vFLockID As System.Guid) As dsFLock.FLockBasicDataTable
            ' Unlike the key and access based lookup, this takes one lock Guid and has no ByRef
            ' count, so only index 0 is read.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByFLock", New Object() {vSessionID, vFLockID})
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid)
            ' Defers to the userState overload with Nothing.
            Me.GetFLockBasicDataByFLockAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByFLockAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal userState As Object)
            ' Creates and caches the callback for the single-lock basic data request.
            If (Me.GetFLockBasicDataByFLockOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByFLockOperationCompleted = AddressOf Me.OnGetFLockBasicDataByFLockOperationCompleted
            End If
            ' Sends the lock Guid asynchronously. The basic data table arrives in the event
            ' arguments.
            Me.InvokeAsync("GetFLockBasicDataByFLock", New Object() {vSessionID, vFLockID}, Me.GetFLockBasicDataByFLockOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetFLockBasicDataByFLockOperationCompleted(ByVal arg As Object)
            ' Guards the single-lock basic data event against having no subscribers.
            If (Not (Me.GetFLockBasicDataByFLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFLockBasicDataByFLockCompleted(Me, New GetFLockBasicDataByFLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FNKeyHasBlackListAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FNKeyHasBlackListAccesses(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable) As dsFNKey.FNKeyDescriptionDataTable
            ' Sends a key selection table and receives a key description table rather than a
            ' Boolean. The cast expects that description table type.
            Dim results() As Object = Me.Invoke("FNKeyHasBlackListAccesses", New Object() {vSessionID, voKeyDT})
            Return CType(results(0),dsFNKey.FNKeyDescriptionDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FNKeyHasBlackListAccessesAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable)
            ' Forwards Nothing as state to the async blacklist check.
            Me.FNKeyHasBlackListAccessesAsync(vSessionID, voKeyDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FNKeyHasBlackListAccessesAsync(ByVal vSessionID As String, ByVal voKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal userState As Object)
            ' Caches the blacklist check callback delegate on first use.
            If (Me.FNKeyHasBlackListAccessesOperationCompleted Is Nothing) Then
                Me.FNKeyHasBlackListAccessesOperationCompleted = AddressOf Me.OnFNKeyHasBlackListAccessesOperationCompleted
            End If
            ' Sends the key table asynchronously. The description table arrives through
            ' FNKeyHasBlackListAccessesCompleted.
            Me.InvokeAsync("FNKeyHasBlackListAccesses", New Object() {vSessionID, voKeyDT}, Me.FNKeyHasBlackListAccessesOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnFNKeyHasBlackListAccessesOperationCompleted(ByVal arg As Object)
            ' Builds the typed blacklist event arguments only when a handler is attached.
            If (Not (Me.FNKeyHasBlackListAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FNKeyHasBlackListAccessesCompleted(Me, New FNKeyHasBlackListAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocksAndKeysByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocksAndKeysByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndKeyFilter As String, ByVal vRealEstateID As System.Guid) As System.Data.DataSet
            ' The filter string and real estate Guid follow the lock group in the request. The
            ' reply is an untyped DataSet whose tables are laid out by the service.
            Dim results() As Object = Me.Invoke("GetLocksAndKeysByLockGroup", New Object() {vSessionID, vLockGroupID, vLockAndKeyFilter, vRealEstateID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLocksAndKeysByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndKeyFilter As String, ByVal vRealEstateID As System.Guid)
            ' Passes Nothing as user state along with all four request values.
            Me.GetLocksAndKeysByLockGroupAsync(vSessionID, vLockGroupID, vLockAndKeyFilter, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLocksAndKeysByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndKeyFilter As String, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Lazily assigns the callback for the locks-and-keys query.
            If (Me.GetLocksAndKeysByLockGroupOperationCompleted Is Nothing) Then
                Me.GetLocksAndKeysByLockGroupOperationCompleted = AddressOf Me.OnGetLocksAndKeysByLockGroupOperationCompleted
            End If
            ' Sends the four values in the same order as the synchronous query. The DataSet
            ' arrives via the completed event.
            Me.InvokeAsync("GetLocksAndKeysByLockGroup", New Object() {vSessionID, vLockGroupID, vLockAndKeyFilter, vRealEstateID}, Me.GetLocksAndKeysByLockGroupOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetLocksAndKeysByLockGroupOperationCompleted(ByVal arg As Object)
            ' Raises the locks-and-keys event only when someone has subscribed.
            If (Not (Me.GetLocksAndKeysByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocksAndKeysByLockGroupCompleted(Me, New GetLocksAndKeysByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocksAndPersonsByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocksAndPersonsByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndPersonFilter As String, ByVal vRealEstateID As System.Guid) As System.Data.DataSet
            ' Same four-argument shape as the locks-and-keys query, with a person filter in place
            ' of the key filter.
            Dim results() As Object = Me.Invoke("GetLocksAndPersonsByLockGroup", New Object() {vSessionID, vLockGroupID, vLockAndPersonFilter, vRealEstateID})
            ' Returns the untyped DataSet from index 0, so callers find its tables by name or
            ' index rather than through typed members.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
    End Class
    
End Namespace
