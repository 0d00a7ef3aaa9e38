' Exposes a set of SOAP web service operations as client proxy methods, each in a blocking form
' and an event-based asynchronous form. A blocking call puts its arguments into an object array in
' parameter order and sends them through the inherited Invoke. It then casts the first element of
' the reply array to the declared return type. An asynchronous call stores one callback delegate
' per operation in a field on first use and starts InvokeAsync with it. That callback wraps the
' completion data in an operation-specific args object and raises the matching Completed event, so
' the start method and the callback share only that delegate field and the event's backing field.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineTokenRequestType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineTokenRequestType(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid) As Short
            ' Invoke matches arguments to message parts by position, so this array must keep the
            ' parameter order. A SOAP fault or transport failure comes back as an exception from
            ' this call, not as a return value.
            Dim results() As Object = Me.Invoke("GetOnlineTokenRequestType", New Object() {vSessionID, vFProgKeyID})
            ' The return value is always element 0 of the reply array. For a Short, CType turns a
            ' missing element into 0, and an element that cannot be converted throws.
            Return CType(results(0),Short)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineTokenRequestTypeAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid)
            ' Passes Nothing as userState, so the completed event carries no caller token for
            ' telling overlapping calls apart.
            Me.GetOnlineTokenRequestTypeAsync(vSessionID, vFProgKeyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineTokenRequestTypeAsync(ByVal vSessionID As String, ByVal vFProgKeyID As System.Guid, ByVal userState As Object)
            ' Creates the delegate only on the first asynchronous call and keeps it in the field,
            ' so every later call on this proxy reuses the same callback instance.
            If (Me.GetOnlineTokenRequestTypeOperationCompleted Is Nothing) Then
                Me.GetOnlineTokenRequestTypeOperationCompleted = AddressOf Me.OnGetOnlineTokenRequestTypeOperationCompleted
            End If
            ' InvokeAsync returns at once, and the reply reaches the callback later. The
            ' event-based pattern posts that callback through the synchronization context captured
            ' when the call began, so a UI caller's handlers run on its own thread. userState is
            ' the key CancelAsync takes to cancel this particular call.
            Me.InvokeAsync("GetOnlineTokenRequestType", New Object() {vSessionID, vFProgKeyID}, Me.GetOnlineTokenRequestTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback shared by every asynchronous GetOnlineTokenRequestType call on this
        ''' proxy. arg is the InvokeCompletedEventArgs built by the base class.
        ''' </summary>
        Private Sub OnGetOnlineTokenRequestTypeOperationCompleted(ByVal arg As Object)
            ' The field with the Event suffix is the backing delegate VB creates for the
            ' GetOnlineTokenRequestTypeCompleted event. When no handler is attached, the result,
            ' any error and the cancel flag are all dropped without notice.
            If (Not (Me.GetOnlineTokenRequestTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged, so a failed or
                ' cancelled call still raises the event. Handlers must check Error and Cancelled
                ' before they use the result.
                RaiseEvent GetOnlineTokenRequestTypeCompleted(Me, New GetOnlineTokenRequestTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MakeOnlineTokenSocketRequest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MakeOnlineTokenSocketRequest(ByVal vSessionID As String, ByVal venuLockSocketRequestType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByRef vrenuSocketRequestErrorCode As Short) As dsFLock.FLockBasicDataTable
            ' The ByRef error code is also sent as an input part of the request, so whatever value
            ' the caller's variable holds on entry goes to the server.
            Dim results() As Object = Me.Invoke("MakeOnlineTokenSocketRequest", New Object() {vSessionID, venuLockSocketRequestType, voFProgKeyIDDT, vrenuSocketRequestErrorCode})
            ' The reply array holds the return value first and the ByRef part after it. For a
            ' reply of {table, 3}, the table is returned and vrenuSocketRequestErrorCode becomes
            ' 3.
            vrenuSocketRequestErrorCode = CType(results(1),Short)
            ' If the reply element is missing, this returns Nothing. If the element is not a
            ' FLockBasicDataTable, the cast throws.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MakeOnlineTokenSocketRequestAsync(ByVal vSessionID As String, ByVal venuLockSocketRequestType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByVal vrenuSocketRequestErrorCode As Short)
            ' Unlike the blocking form, this overload takes the error code ByVal, so the caller's
            ' variable is never updated. The value the server sends back exists only in the
            ' Results array handed to the completed event args.
            Me.MakeOnlineTokenSocketRequestAsync(vSessionID, venuLockSocketRequestType, voFProgKeyIDDT, vrenuSocketRequestErrorCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MakeOnlineTokenSocketRequestAsync(ByVal vSessionID As String, ByVal venuLockSocketRequestType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByVal vrenuSocketRequestErrorCode As Short, ByVal userState As Object)
            ' Lazy set-up of the delegate, the same as for the other operations; the field is per
            ' operation, so each operation keeps its own callback.
            If (Me.MakeOnlineTokenSocketRequestOperationCompleted Is Nothing) Then
                Me.MakeOnlineTokenSocketRequestOperationCompleted = AddressOf Me.OnMakeOnlineTokenSocketRequestOperationCompleted
            End If
            ' The error code goes out in fourth position, the same request layout as the blocking
            ' call, so the server sees identical messages from both forms.
            Me.InvokeAsync("MakeOnlineTokenSocketRequest", New Object() {vSessionID, venuLockSocketRequestType, voFProgKeyIDDT, vrenuSocketRequestErrorCode}, Me.MakeOnlineTokenSocketRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnMakeOnlineTokenSocketRequestOperationCompleted(ByVal arg As Object)
            ' No handler means the returned table and the error code returned at index 1 of
            ' Results are discarded.
            If (Not (Me.MakeOnlineTokenSocketRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries both the table and the returned error code, in the same order
                ' the blocking call reads them.
                RaiseEvent MakeOnlineTokenSocketRequestCompleted(Me, New MakeOnlineTokenSocketRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckOnlineLicenseLimit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckOnlineLicenseLimit(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vApplicationLicenseLimitType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByVal vAddingCount As Integer) As Integer
            ' The five arguments go out in declaration order, and vAddingCount travels as an
            ' Integer.
            Dim results() As Object = Me.Invoke("CheckOnlineLicenseLimit", New Object() {vSessionID, vLockGroupID, vApplicationLicenseLimitType, voFProgKeyIDDT, vAddingCount})
            ' A missing reply element converts to 0, which the caller cannot tell apart from a
            ' genuine zero result.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckOnlineLicenseLimitAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vApplicationLicenseLimitType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByVal vAddingCount As Integer)
            ' Forwards with Nothing as userState. The full overload then sets up the callback and
            ' starts the call.
            Me.CheckOnlineLicenseLimitAsync(vSessionID, vLockGroupID, vApplicationLicenseLimitType, voFProgKeyIDDT, vAddingCount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckOnlineLicenseLimitAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vApplicationLicenseLimitType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByVal vAddingCount As Integer, ByVal userState As Object)
            ' This is the only place the callback field for CheckOnlineLicenseLimit is assigned,
            ' so it stays Nothing until the first asynchronous call.
            If (Me.CheckOnlineLicenseLimitOperationCompleted Is Nothing) Then
                Me.CheckOnlineLicenseLimitOperationCompleted = AddressOf Me.OnCheckOnlineLicenseLimitOperationCompleted
            End If
            ' The argument array must match the one built by the blocking call, or the two forms
            ' would send different messages for the same inputs.
            Me.InvokeAsync("CheckOnlineLicenseLimit", New Object() {vSessionID, vLockGroupID, vApplicationLicenseLimitType, voFProgKeyIDDT, vAddingCount}, Me.CheckOnlineLicenseLimitOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckOnlineLicenseLimitOperationCompleted(ByVal arg As Object)
            ' The event is raised only while at least one handler is attached at completion time,
            ' not at the time the call started.
            If (Not (Me.CheckOnlineLicenseLimitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result stays boxed inside Results; the operation-specific args type
                ' is what exposes it to handlers.
                RaiseEvent CheckOnlineLicenseLimitCompleted(Me, New CheckOnlineLicenseLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateOnlineLicenseMode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateOnlineLicenseMode(ByVal vSessionID As String, ByVal vApplicationLicenseLimitType As Short, ByVal vpniProgrammingKeyState As Short, ByVal vKeyType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByVal vDeviceLimitCount As Integer, ByVal boardHotSpot As Short) As Boolean
            ' Seven arguments, including a DataTable, are serialized in declared order. A
            ' DataTable can only be XML-serialized when its TableName is set, so an unnamed table
            ' makes the call throw before anything is sent.
            Dim results() As Object = Me.Invoke("UpdateOnlineLicenseMode", New Object() {vSessionID, vApplicationLicenseLimitType, vpniProgrammingKeyState, vKeyType, voFProgKeyIDDT, vDeviceLimitCount, boardHotSpot})
            ' The Boolean is read from element 0, and a missing element becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateOnlineLicenseModeAsync(ByVal vSessionID As String, ByVal vApplicationLicenseLimitType As Short, ByVal vpniProgrammingKeyState As Short, ByVal vKeyType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByVal vDeviceLimitCount As Integer, ByVal boardHotSpot As Short)
            ' Forwards with Nothing as userState, keeping the argument order unchanged.
            Me.UpdateOnlineLicenseModeAsync(vSessionID, vApplicationLicenseLimitType, vpniProgrammingKeyState, vKeyType, voFProgKeyIDDT, vDeviceLimitCount, boardHotSpot, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOnlineLicenseModeAsync(ByVal vSessionID As String, ByVal vApplicationLicenseLimitType As Short, ByVal vpniProgrammingKeyState As Short, ByVal vKeyType As Short, ByVal voFProgKeyIDDT As System.Data.DataTable, ByVal vDeviceLimitCount As Integer, ByVal boardHotSpot As Short, ByVal userState As Object)
            ' Creates the UpdateOnlineLicenseMode callback once, on the first asynchronous call.
            If (Me.UpdateOnlineLicenseModeOperationCompleted Is Nothing) Then
                Me.UpdateOnlineLicenseModeOperationCompleted = AddressOf Me.OnUpdateOnlineLicenseModeOperationCompleted
            End If
            ' The same seven-element array as the blocking form. A DataTable without a name fails
            ' here as well, raised from the start of the asynchronous call.
            Me.InvokeAsync("UpdateOnlineLicenseMode", New Object() {vSessionID, vApplicationLicenseLimitType, vpniProgrammingKeyState, vKeyType, voFProgKeyIDDT, vDeviceLimitCount, boardHotSpot}, Me.UpdateOnlineLicenseModeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateOnlineLicenseModeOperationCompleted(ByVal arg As Object)
            ' Without a handler, a False reply or an error from this update cannot be observed.
            If (Not (Me.UpdateOnlineLicenseModeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Boolean reply through the operation-specific args, along
                ' with the error and cancel state.
                RaiseEvent UpdateOnlineLicenseModeCompleted(Me, New UpdateOnlineLicenseModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSystemTimeZones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSystemTimeZones() As System.Data.DataTable
            ' New Object(-1) {} builds an array with zero elements, since the operation takes no
            ' parameters; an upper bound of -1 means no items.
            Dim results() As Object = Me.Invoke("GetSystemTimeZones", New Object(-1) {})
            ' The reply is read as a plain DataTable. Its columns come from the server's schema,
            ' not from a typed dataset in this client.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSystemTimeZonesAsync()
            ' Forwards with Nothing as the only argument, which binds to the userState overload.
            Me.GetSystemTimeZonesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSystemTimeZonesAsync(ByVal userState As Object)
            ' Delegate created on first use and reused by later calls.
            If (Me.GetSystemTimeZonesOperationCompleted Is Nothing) Then
                Me.GetSystemTimeZonesOperationCompleted = AddressOf Me.OnGetSystemTimeZonesOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking call, so only userState tells
            ' concurrent calls apart.
            Me.InvokeAsync("GetSystemTimeZones", New Object(-1) {}, Me.GetSystemTimeZonesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSystemTimeZonesOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field; with no handler attached, the returned table is
            ' dropped.
            If (Not (Me.GetSystemTimeZonesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the table through inside Results without copying it or checking it.
                RaiseEvent GetSystemTimeZonesCompleted(Me, New GetSystemTimeZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUTCTimeAndDaylightDates", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUTCTimeAndDaylightDates(ByVal vLockGroupTimeZoneStandardName As String) As String
            ' The single string argument is sent as is. A Nothing name is still sent, and what the
            ' server does with it decides the outcome.
            Dim results() As Object = Me.Invoke("GetUTCTimeAndDaylightDates", New Object() {vLockGroupTimeZoneStandardName})
            ' A missing reply element comes back as Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUTCTimeAndDaylightDatesAsync(ByVal vLockGroupTimeZoneStandardName As String)
            ' Forwards with Nothing as userState.
            Me.GetUTCTimeAndDaylightDatesAsync(vLockGroupTimeZoneStandardName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUTCTimeAndDaylightDatesAsync(ByVal vLockGroupTimeZoneStandardName As String, ByVal userState As Object)
            ' Delegate created on the first call and kept for later calls.
            If (Me.GetUTCTimeAndDaylightDatesOperationCompleted Is Nothing) Then
                Me.GetUTCTimeAndDaylightDatesOperationCompleted = AddressOf Me.OnGetUTCTimeAndDaylightDatesOperationCompleted
            End If
            ' The argument array holds only the name, matching the blocking request.
            Me.InvokeAsync("GetUTCTimeAndDaylightDates", New Object() {vLockGroupTimeZoneStandardName}, Me.GetUTCTimeAndDaylightDatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUTCTimeAndDaylightDatesOperationCompleted(ByVal arg As Object)
            ' Completion is discarded when no handler is attached.
            If (Not (Me.GetUTCTimeAndDaylightDatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result travels unchanged inside Results to the operation-specific
                ' args.
                RaiseEvent GetUTCTimeAndDaylightDatesCompleted(Me, New GetUTCTimeAndDaylightDatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByFLockIDList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByFLockIDList(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid) As dsFLock.FLockBasicDataTable
            ' The Guid array goes in as one element of the argument array, not spread out, so the
            ' server receives the whole list as a single part. An empty array is still sent as
            ' that one part.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByFLockIDList", New Object() {vSessionID, voFLockIDs})
            ' The reply is cast to the typed FLockBasicDataTable; a reply of another type throws.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByFLockIDListAsync(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid)
            ' Forwards with Nothing as userState; the array reference is passed along without
            ' copying.
            Me.GetFLockBasicDataByFLockIDListAsync(vSessionID, voFLockIDs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockBasicDataByFLockIDListAsync(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid, ByVal userState As Object)
            ' Creates the callback delegate once, on the first asynchronous request for this
            ' operation.
            If (Me.GetFLockBasicDataByFLockIDListOperationCompleted Is Nothing) Then
                Me.GetFLockBasicDataByFLockIDListOperationCompleted = AddressOf Me.OnGetFLockBasicDataByFLockIDListOperationCompleted
            End If
            ' The array is captured by reference, so changing its contents before the request is
            ' serialized may change what is sent.
            Me.InvokeAsync("GetFLockBasicDataByFLockIDList", New Object() {vSessionID, voFLockIDs}, Me.GetFLockBasicDataByFLockIDListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockBasicDataByFLockIDListOperationCompleted(ByVal arg As Object)
            ' The event's backing field is checked at completion, so handlers attached after the
            ' call started still receive the result.
            If (Not (Me.GetFLockBasicDataByFLockIDListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed table reaches handlers through Results, together with any error and
                ' the cancel flag.
                RaiseEvent GetFLockBasicDataByFLockIDListCompleted(Me, New GetFLockBasicDataByFLockIDListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockHistoryData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockHistoryData(ByVal vSessionID As String, ByVal vFLockID As System.Guid) As dsLLock
            ' The Guid is a value type, so the argument array holds a boxed copy taken at this
            ' moment.
            Dim results() As Object = Me.Invoke("GetFLockHistoryData", New Object() {vSessionID, vFLockID})
            ' The reply is cast to the whole dsLLock dataset type, not to a single table.
            Return CType(results(0),dsLLock)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFLockHistoryDataAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid)
            ' Forwards with Nothing as userState.
            Me.GetFLockHistoryDataAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFLockHistoryDataAsync(ByVal vSessionID As String, ByVal vFLockID As System.Guid, ByVal userState As Object)
            ' Creates the delegate lazily, like the other operations.
            If (Me.GetFLockHistoryDataOperationCompleted Is Nothing) Then
                Me.GetFLockHistoryDataOperationCompleted = AddressOf Me.OnGetFLockHistoryDataOperationCompleted
            End If
            ' Starts the request and returns at once; the dataset arrives only through the
            ' completed event.
            Me.InvokeAsync("GetFLockHistoryData", New Object() {vSessionID, vFLockID}, Me.GetFLockHistoryDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFLockHistoryDataOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the dataset and any error are dropped.
            If (Not (Me.GetFLockHistoryDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data for handlers of GetFLockHistoryDataCompleted.
                RaiseEvent GetFLockHistoryDataCompleted(Me, New GetFLockHistoryDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyHistoryData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyHistoryData(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid) As dsLNKey
            ' Same two-part request shape as GetFLockHistoryData, but with its own operation name
            ' and reply type.
            Dim results() As Object = Me.Invoke("GetFNKeyHistoryData", New Object() {vSessionID, vFNKeyID})
            ' The reply is cast to the dsLNKey dataset; a mismatch throws InvalidCastException.
            Return CType(results(0),dsLNKey)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyHistoryDataAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid)
            ' Forwards with Nothing as userState.
            Me.GetFNKeyHistoryDataAsync(vSessionID, vFNKeyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFNKeyHistoryDataAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Guid, ByVal userState As Object)
            ' Creates the callback on the first asynchronous call and reuses it afterwards.
            If (Me.GetFNKeyHistoryDataOperationCompleted Is Nothing) Then
                Me.GetFNKeyHistoryDataOperationCompleted = AddressOf Me.OnGetFNKeyHistoryDataOperationCompleted
            End If
            ' The argument order matches the blocking call: session first, then the Guid.
            Me.InvokeAsync("GetFNKeyHistoryData", New Object() {vSessionID, vFNKeyID}, Me.GetFNKeyHistoryDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFNKeyHistoryDataOperationCompleted(ByVal arg As Object)
            ' Raises nothing if no handler is attached.
            If (Not (Me.GetFNKeyHistoryDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState through unchanged.
                RaiseEvent GetFNKeyHistoryDataCompleted(Me, New GetFNKeyHistoryDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateLocationPictureSpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLocationPictureSpace(ByVal vSessionID As String, ByVal voDT As dsLocationPicture.LocationPictureDataTable, ByVal vSpaceID As System.Guid) As Boolean
            ' The typed LocationPictureDataTable is serialized whole, so every row in it, whatever
            ' its row state, is part of the request.
            Dim results() As Object = Me.Invoke("UpdateLocationPictureSpace", New Object() {vSessionID, voDT, vSpaceID})
            ' The Boolean reply is read from element 0, and a missing element becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLocationPictureSpaceAsync(ByVal vSessionID As String, ByVal voDT As dsLocationPicture.LocationPictureDataTable, ByVal vSpaceID As System.Guid)
            ' Forwards with Nothing as userState.
            Me.UpdateLocationPictureSpaceAsync(vSessionID, voDT, vSpaceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLocationPictureSpaceAsync(ByVal vSessionID As String, ByVal voDT As dsLocationPicture.LocationPictureDataTable, ByVal vSpaceID As System.Guid, ByVal userState As Object)
            ' Creates the delegate once per proxy instance.
            If (Me.UpdateLocationPictureSpaceOperationCompleted Is Nothing) Then
                Me.UpdateLocationPictureSpaceOperationCompleted = AddressOf Me.OnUpdateLocationPictureSpaceOperationCompleted
            End If
            ' The table is serialized when the request is written, not at this call, so later
            ' edits to it may be sent.
            Me.InvokeAsync("UpdateLocationPictureSpace", New Object() {vSessionID, voDT, vSpaceID}, Me.UpdateLocationPictureSpaceOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLocationPictureSpaceOperationCompleted(ByVal arg As Object)
            ' Checks the backing field of UpdateLocationPictureSpaceCompleted before building the
            ' args.
            If (Not (Me.UpdateLocationPictureSpaceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Boolean result inside the operation-specific args.
                RaiseEvent UpdateLocationPictureSpaceCompleted(Me, New UpdateLocationPictureSpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFProgKeySpace", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFProgKeySpace(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal vSpaceID As System.Guid) As Boolean
            ' An untyped DataTable is sent, so the server alone decides which columns it expects;
            ' the table still needs a TableName to be serialized.
            Dim results() As Object = Me.Invoke("UpdateFProgKeySpace", New Object() {vSessionID, voIDDT, vSpaceID})
            ' A missing reply element becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFProgKeySpaceAsync(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal vSpaceID As System.Guid)
            ' Forwards with Nothing as userState.
            Me.UpdateFProgKeySpaceAsync(vSessionID, voIDDT, vSpaceID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFProgKeySpaceAsync(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal vSpaceID As System.Guid, ByVal userState As Object)
            ' Creates the callback the first time only.
            If (Me.UpdateFProgKeySpaceOperationCompleted Is Nothing) Then
                Me.UpdateFProgKeySpaceOperationCompleted = AddressOf Me.OnUpdateFProgKeySpaceOperationCompleted
            End If
            ' Same three-part request as the blocking form.
            Me.InvokeAsync("UpdateFProgKeySpace", New Object() {vSessionID, voIDDT, vSpaceID}, Me.UpdateFProgKeySpaceOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFProgKeySpaceOperationCompleted(ByVal arg As Object)
            ' Completion is discarded without a handler.
            If (Not (Me.UpdateFProgKeySpaceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the completion data into UpdateFProgKeySpaceCompletedEventArgs.
                RaiseEvent UpdateFProgKeySpaceCompleted(Me, New UpdateFProgKeySpaceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFProgKeyRealEstate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFProgKeyRealEstate(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal vRealEstateID As System.Guid) As Boolean
            ' Same request shape as UpdateFProgKeySpace: a session, a DataTable, then one Guid.
            ' Only the operation name and the meaning of that Guid differ.
            Dim results() As Object = Me.Invoke("UpdateFProgKeyRealEstate", New Object() {vSessionID, voIDDT, vRealEstateID})
            ' A missing reply element becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFProgKeyRealEstateAsync(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal vRealEstateID As System.Guid)
            ' Forwards with Nothing as userState.
            Me.UpdateFProgKeyRealEstateAsync(vSessionID, voIDDT, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFProgKeyRealEstateAsync(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            ' Creates the delegate once and reuses it.
            If (Me.UpdateFProgKeyRealEstateOperationCompleted Is Nothing) Then
                Me.UpdateFProgKeyRealEstateOperationCompleted = AddressOf Me.OnUpdateFProgKeyRealEstateOperationCompleted
            End If
            ' The argument order matches the blocking request exactly.
            Me.InvokeAsync("UpdateFProgKeyRealEstate", New Object() {vSessionID, voIDDT, vRealEstateID}, Me.UpdateFProgKeyRealEstateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFProgKeyRealEstateOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the reply is lost.
            If (Not (Me.UpdateFProgKeyRealEstateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the Boolean result and status through to handlers.
                RaiseEvent UpdateFProgKeyRealEstateCompleted(Me, New UpdateFProgKeyRealEstateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSecurityAccessMode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSecurityAccessMode(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal venuSecurityAccessMode As Short) As Boolean
            ' The mode is sent as a Short; the proxy does not check its range, so any Short value
            ' reaches the server.
            Dim results() As Object = Me.Invoke("UpdateSecurityAccessMode", New Object() {vSessionID, voIDDT, venuSecurityAccessMode})
            ' A missing reply element becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSecurityAccessModeAsync(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal venuSecurityAccessMode As Short)
            ' Forwards with Nothing as userState.
            Me.UpdateSecurityAccessModeAsync(vSessionID, voIDDT, venuSecurityAccessMode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSecurityAccessModeAsync(ByVal vSessionID As String, ByVal voIDDT As System.Data.DataTable, ByVal venuSecurityAccessMode As Short, ByVal userState As Object)
            ' Creates the callback delegate on first use.
            If (Me.UpdateSecurityAccessModeOperationCompleted Is Nothing) Then
                Me.UpdateSecurityAccessModeOperationCompleted = AddressOf Me.OnUpdateSecurityAccessModeOperationCompleted
            End If
            ' Starts the request and returns immediately.
            Me.InvokeAsync("UpdateSecurityAccessMode", New Object() {vSessionID, voIDDT, venuSecurityAccessMode}, Me.UpdateSecurityAccessModeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSecurityAccessModeOperationCompleted(ByVal arg As Object)
            ' No handler means the completion is not reported.
            If (Not (Me.UpdateSecurityAccessModeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results, Error, Cancelled and UserState for handlers of
                ' UpdateSecurityAccessModeCompleted.
                RaiseEvent UpdateSecurityAccessModeCompleted(Me, New UpdateSecurityAccessModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetJobs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetJobs(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsProgrammingPacket.spLockProgrammingPacketHeaderDataTable
            ' Sends the session and the Guid in that order.
            Dim results() As Object = Me.Invoke("GetJobs", New Object() {vSessionID, vLockGroupID})
            ' The reply is cast to the typed spLockProgrammingPacketHeaderDataTable; a reply of
            ' another type throws.
            Return CType(results(0),dsProgrammingPacket.spLockProgrammingPacketHeaderDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetJobsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards to a three-argument overload with Nothing as userState, so completions of
            ' overlapping GetJobs calls carry no token to tell them apart.
            Me.GetJobsAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
    End Class
    
End Namespace
