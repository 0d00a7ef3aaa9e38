' Exposes the operations of a remote SOAP service as client calls on this class. Each operation
' has a blocking function that sends its arguments through Invoke and casts the reply, and a pair
' of Async subs that start the same call without waiting. On the async path, each operation keeps
' one completion delegate in a field, created on first use and handed to InvokeAsync. The matching
' private handler turns the finished call's results, error, cancel flag and user state into a
' typed event for subscribers. Argument arrays are positional, and reply arrays hold the return
' value at index 0 followed by any ByRef values.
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
        Public Overloads Sub GetJobsAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' The delegate is created only on the first async GetJobs call and then reused from
            ' its field, so later calls do not allocate a new one. It must point at the handler
            ' below, or no completion event is ever raised.
            If (Me.GetJobsOperationCompleted Is Nothing) Then
                Me.GetJobsOperationCompleted = AddressOf Me.OnGetJobsOperationCompleted
            End If
            ' Starts the call and returns at once. The object array is positional and must follow
            ' the web method's parameter order. userState travels with the call so the completion
            ' event can tell calls apart, and it is also the key CancelAsync takes, so it should
            ' differ between calls still pending.
            Me.InvokeAsync("GetJobs", New Object() {vSessionID, vLockGroupID}, Me.GetJobsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async GetJobs call finishes, whether it succeeded, faulted or was
        ''' cancelled. The base class posts it through the synchronization context captured when the
        ''' call began, so in a UI app the event arrives on the starting thread.
        ''' </summary>
        Private Sub OnGetJobsOperationCompleted(ByVal arg As Object)
            ' GetJobsCompletedEvent is the hidden backing field of the GetJobsCompleted event. It
            ' is Nothing when no handler is attached, and then the reply is dropped without any
            ' error.
            If (Not (Me.GetJobsCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs. Its Results
                ' array has the same layout as the array the blocking Invoke returns.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies Results, Error, Cancelled and UserState into the typed args. When Error
                ' is set or Cancelled is True, Results is not a valid reply.
                RaiseEvent GetJobsCompleted(Me, New GetJobsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckReplacingKeySecurityAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckReplacingKeySecurityAccesses(ByVal vSessionID As String, ByVal vReplacedFNKeyID As System.Guid, ByVal vReplacingFNKeyID As System.Guid, ByRef vorAddSecurityAccessAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable) As Short
            ' Blocks the calling thread until the reply arrives or the request times out, and a
            ' SOAP fault from the service is thrown from here. The string must equal this
            ' function's name, because Invoke looks up the SoapDocumentMethod attribute on the
            ' method it names.
            Dim results() As Object = Me.Invoke("CheckReplacingKeySecurityAccesses", New Object() {vSessionID, vReplacedFNKeyID, vReplacingFNKeyID, vorAddSecurityAccessAttributeDT})
            ' For a ByRef parameter, the reply array carries the parameter's value after the
            ' return value. Index 0 is the Short result and index 1 is the table sent back. The
            ' caller's variable is therefore reassigned to the table deserialized from the
            ' response, not left as the table it passed in.
            vorAddSecurityAccessAttributeDT = CType(results(1),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            ' CType converts the boxed return to Short. A Nothing element would become 0 here
            ' instead of throwing.
            Return CType(results(0),Short)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckReplacingKeySecurityAccessesAsync(ByVal vSessionID As String, ByVal vReplacedFNKeyID As System.Guid, ByVal vReplacingFNKeyID As System.Guid, ByVal vorAddSecurityAccessAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            ' Forwards with Nothing as userState. Several calls started through this overload all
            ' report the same Nothing, so their completion events cannot be told apart.
            Me.CheckReplacingKeySecurityAccessesAsync(vSessionID, vReplacedFNKeyID, vReplacingFNKeyID, vorAddSecurityAccessAttributeDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckReplacingKeySecurityAccessesAsync(ByVal vSessionID As String, ByVal vReplacedFNKeyID As System.Guid, ByVal vReplacingFNKeyID As System.Guid, ByVal vorAddSecurityAccessAttributeDT As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable, ByVal userState As Object)
            ' The same lazy, once-only delegate setup as the other async calls. The field holds
            ' the delegate for every later call.
            If (Me.CheckReplacingKeySecurityAccessesOperationCompleted Is Nothing) Then
                Me.CheckReplacingKeySecurityAccessesOperationCompleted = AddressOf Me.OnCheckReplacingKeySecurityAccessesOperationCompleted
            End If
            ' Here the table is passed ByVal, unlike the blocking version. The table the service
            ' sends back reaches the caller only through the completion event args, never through
            ' this argument.
            Me.InvokeAsync("CheckReplacingKeySecurityAccesses", New Object() {vSessionID, vReplacedFNKeyID, vReplacingFNKeyID, vorAddSecurityAccessAttributeDT}, Me.CheckReplacingKeySecurityAccessesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async security-access check. It is invoked by the base class
        ''' and not called directly.
        ''' </summary>
        Private Sub OnCheckReplacingKeySecurityAccessesOperationCompleted(ByVal arg As Object)
            ' If nothing subscribes to CheckReplacingKeySecurityAccessesCompleted, the reply,
            ' including the returned table, is discarded.
            If (Not (Me.CheckReplacingKeySecurityAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the full Results array, so both the Short result and the
                ' returned table stay available to the subscriber.
                RaiseEvent CheckReplacingKeySecurityAccessesCompleted(Me, New CheckReplacingKeySecurityAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSpaceCountByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSpaceCountByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As Integer
            ' With the Wrapped parameter style, each argument is sent as a child element named
            ' after the parameter. Renaming vSessionID or vLockGroupID therefore changes the
            ' request the service receives.
            Dim results() As Object = Me.Invoke("GetSpaceCountByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' A fault is thrown by Invoke before this cast runs, so reaching this line means the
            ' service replied normally.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSpaceCountByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Convenience overload that forwards with no user state.
            Me.GetSpaceCountByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSpaceCountByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' The delegate field is filled on first use only, and every later async call reuses
            ' it.
            If (Me.GetSpaceCountByLockGroupOperationCompleted Is Nothing) Then
                Me.GetSpaceCountByLockGroupOperationCompleted = AddressOf Me.OnGetSpaceCountByLockGroupOperationCompleted
            End If
            ' The two arguments must stay in this order to match the web method's parameters.
            Me.InvokeAsync("GetSpaceCountByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetSpaceCountByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the async count request ends, in any outcome.
        ''' </summary>
        Private Sub OnGetSpaceCountByLockGroupOperationCompleted(ByVal arg As Object)
            ' No subscribers means the count is dropped.
            If (Not (Me.GetSpaceCountByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer count travels inside Results and is read by the typed args, not by
                ' this class.
                RaiseEvent GetSpaceCountByLockGroupCompleted(Me, New GetSpaceCountByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReportTextByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportTextByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsBelvaLor.BelvaLorDataTable
            ' The reply is a typed DataTable deserialized from the response, built fresh for this
            ' call.
            Dim results() As Object = Me.Invoke("GetReportTextByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' Index 0 holds the table. The cast fails if the reply element does not deserialize to
            ' this table type.
            Return CType(results(0),dsBelvaLor.BelvaLorDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReportTextByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards with Nothing as userState.
            Me.GetReportTextByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReportTextByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Delegate created once and cached for every later call.
            If (Me.GetReportTextByLockGroupOperationCompleted Is Nothing) Then
                Me.GetReportTextByLockGroupOperationCompleted = AddressOf Me.OnGetReportTextByLockGroupOperationCompleted
            End If
            ' Same arguments and order as the blocking GetReportTextByLockGroup.
            Me.InvokeAsync("GetReportTextByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetReportTextByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async report-text request.
        ''' </summary>
        Private Sub OnGetReportTextByLockGroupOperationCompleted(ByVal arg As Object)
            ' Without subscribers to GetReportTextByLockGroupCompleted, the returned table is
            ' lost.
            If (Not (Me.GetReportTextByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The table reaches the subscriber through the typed args' view of Results.
                RaiseEvent GetReportTextByLockGroupCompleted(Me, New GetReportTextByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReportDefaultText", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportDefaultText(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vReportID As String, ByVal vLangCode As String) As dsBelvaLor.BelvaLorDataTable
            ' The four values are sent in this order as elements named after the parameters, so
            ' vReportID and vLangCode must not be swapped.
            Dim results() As Object = Me.Invoke("GetReportDefaultText", New Object() {vSessionID, vLockGroupID, vReportID, vLangCode})
            ' Index 0 holds the table built from the reply.
            Return CType(results(0),dsBelvaLor.BelvaLorDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReportDefaultTextAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vReportID As String, ByVal vLangCode As String)
            ' Forwards with Nothing as userState.
            Me.GetReportDefaultTextAsync(vSessionID, vLockGroupID, vReportID, vLangCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReportDefaultTextAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vReportID As String, ByVal vLangCode As String, ByVal userState As Object)
            ' Delegate created once and cached.
            If (Me.GetReportDefaultTextOperationCompleted Is Nothing) Then
                Me.GetReportDefaultTextOperationCompleted = AddressOf Me.OnGetReportDefaultTextOperationCompleted
            End If
            ' Argument order matches the blocking GetReportDefaultText.
            Me.InvokeAsync("GetReportDefaultText", New Object() {vSessionID, vLockGroupID, vReportID, vLangCode}, Me.GetReportDefaultTextOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async default-text request.
        ''' </summary>
        Private Sub OnGetReportDefaultTextOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached, and then the reply
            ' is discarded.
            If (Not (Me.GetReportDefaultTextCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the finished call into the typed args for the default-text event.
                RaiseEvent GetReportDefaultTextCompleted(Me, New GetReportDefaultTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveReportTextChages", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveReportTextChages(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal voDT As dsBelvaLor.BelvaLorDataTable) As Boolean
            ' The operation name, SOAP action and Invoke string are all spelled
            ' SaveReportTextChages. Renaming this function without changing the attribute and the
            ' string together breaks both the method lookup and the action the service matches.
            Dim results() As Object = Me.Invoke("SaveReportTextChages", New Object() {vSessionID, vLockGroupID, voDT})
            ' The Boolean from the service is returned unchanged. Its meaning is defined by the
            ' service.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveReportTextChagesAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal voDT As dsBelvaLor.BelvaLorDataTable)
            ' Forwards with Nothing as userState.
            Me.SaveReportTextChagesAsync(vSessionID, vLockGroupID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveReportTextChagesAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal voDT As dsBelvaLor.BelvaLorDataTable, ByVal userState As Object)
            ' Delegate created on the first async save and reused after that.
            If (Me.SaveReportTextChagesOperationCompleted Is Nothing) Then
                Me.SaveReportTextChagesOperationCompleted = AddressOf Me.OnSaveReportTextChagesOperationCompleted
            End If
            ' voDT is serialized into the request as it stands at this moment. Changes made to the
            ' table after this call returns are not sent.
            Me.InvokeAsync("SaveReportTextChages", New Object() {vSessionID, vLockGroupID, voDT}, Me.SaveReportTextChagesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async report-text save.
        ''' </summary>
        Private Sub OnSaveReportTextChagesOperationCompleted(ByVal arg As Object)
            ' Without subscribers, the save's Boolean result and any fault go unreported.
            If (Not (Me.SaveReportTextChagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error carries any fault from the service, so subscribers should check it before
                ' trusting the result.
                RaiseEvent SaveReportTextChagesCompleted(Me, New SaveReportTextChagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveProgramStationChanges", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveProgramStationChanges(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vOnlineFProgKeyID As System.Guid, ByVal voDT As dsAdapter.PacketHeaderDataWithL_IDDataTable) As Boolean
            ' This parameter is named vLockGroup, not vLockGroupID as elsewhere, so the service
            ' receives an element called vLockGroup. Renaming it changes the request.
            Dim results() As Object = Me.Invoke("SaveProgramStationChanges", New Object() {vSessionID, vLockGroup, vOnlineFProgKeyID, voDT})
            ' Returns the service's Boolean from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveProgramStationChangesAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vOnlineFProgKeyID As System.Guid, ByVal voDT As dsAdapter.PacketHeaderDataWithL_IDDataTable)
            ' Forwards with Nothing as userState.
            Me.SaveProgramStationChangesAsync(vSessionID, vLockGroup, vOnlineFProgKeyID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveProgramStationChangesAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal vOnlineFProgKeyID As System.Guid, ByVal voDT As dsAdapter.PacketHeaderDataWithL_IDDataTable, ByVal userState As Object)
            ' Delegate created once and cached.
            If (Me.SaveProgramStationChangesOperationCompleted Is Nothing) Then
                Me.SaveProgramStationChangesOperationCompleted = AddressOf Me.OnSaveProgramStationChangesOperationCompleted
            End If
            ' The four arguments keep the blocking method's order: session, lock group, program
            ' key, table.
            Me.InvokeAsync("SaveProgramStationChanges", New Object() {vSessionID, vLockGroup, vOnlineFProgKeyID, voDT}, Me.SaveProgramStationChangesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async program-station save.
        ''' </summary>
        Private Sub OnSaveProgramStationChangesOperationCompleted(ByVal arg As Object)
            ' Dropped silently when the SaveProgramStationChangesCompleted event has no
            ' subscribers.
            If (Not (Me.SaveProgramStationChangesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the finished call to subscribers as typed args.
                RaiseEvent SaveProgramStationChangesCompleted(Me, New SaveProgramStationChangesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetApplicationLicenseCount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetApplicationLicenseCount(ByVal vSessionID As String, ByVal venuApplicationLicenseType As Short) As Integer
            ' The license type is passed as a Short, so a caller using an enum or larger integer
            ' must convert it to Short first.
            Dim results() As Object = Me.Invoke("GetApplicationLicenseCount", New Object() {vSessionID, venuApplicationLicenseType})
            ' The count comes back boxed at index 0 and is unboxed to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetApplicationLicenseCountAsync(ByVal vSessionID As String, ByVal venuApplicationLicenseType As Short)
            ' Forwards with Nothing as userState.
            Me.GetApplicationLicenseCountAsync(vSessionID, venuApplicationLicenseType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetApplicationLicenseCountAsync(ByVal vSessionID As String, ByVal venuApplicationLicenseType As Short, ByVal userState As Object)
            ' Delegate created once and cached.
            If (Me.GetApplicationLicenseCountOperationCompleted Is Nothing) Then
                Me.GetApplicationLicenseCountOperationCompleted = AddressOf Me.OnGetApplicationLicenseCountOperationCompleted
            End If
            ' Same two positional arguments as the blocking call.
            Me.InvokeAsync("GetApplicationLicenseCount", New Object() {vSessionID, venuApplicationLicenseType}, Me.GetApplicationLicenseCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async license-count request.
        ''' </summary>
        Private Sub OnGetApplicationLicenseCountOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the count is discarded.
            If (Not (Me.GetApplicationLicenseCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event carrying the count in Results.
                RaiseEvent GetApplicationLicenseCountCompleted(Me, New GetApplicationLicenseCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanAddNewLocks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanAddNewLocks(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable) As dsFLock.FLockBasicDataTable
            ' Sends an FLockDataTable but gets back an FLockBasicDataTable, a different table
            ' type, so callers cannot treat the reply as the same table they sent.
            Dim results() As Object = Me.Invoke("CanAddNewLocks", New Object() {vSessionID, voDT})
            ' Casts index 0 to the basic lock table.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanAddNewLocksAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable)
            ' Forwards with Nothing as userState.
            Me.CanAddNewLocksAsync(vSessionID, voDT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanAddNewLocksAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockDataTable, ByVal userState As Object)
            ' Delegate created once and cached.
            If (Me.CanAddNewLocksOperationCompleted Is Nothing) Then
                Me.CanAddNewLocksOperationCompleted = AddressOf Me.OnCanAddNewLocksOperationCompleted
            End If
            ' voDT is serialized at call time and sent as the second argument.
            Me.InvokeAsync("CanAddNewLocks", New Object() {vSessionID, voDT}, Me.CanAddNewLocksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async CanAddNewLocks call.
        ''' </summary>
        Private Sub OnCanAddNewLocksOperationCompleted(ByVal arg As Object)
            ' If nobody subscribes, the returned table is lost.
            If (Not (Me.CanAddNewLocksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The returned basic table is reached through the typed args' Results.
                RaiseEvent CanAddNewLocksCompleted(Me, New CanAddNewLocksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MakeCopyFromLocks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MakeCopyFromLocks(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal voModifiedValues As LockAddCopyModifiedField) As dsFLock.FLockBasicDataTable
            ' voModifiedValues is serialized as a complex element alongside the table, so all
            ' three arguments must be in this order.
            Dim results() As Object = Me.Invoke("MakeCopyFromLocks", New Object() {vSessionID, voDT, voModifiedValues})
            ' The reply is a new basic lock table, separate from the voDT that was passed in.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MakeCopyFromLocksAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal voModifiedValues As LockAddCopyModifiedField)
            ' Forwards with Nothing as userState.
            Me.MakeCopyFromLocksAsync(vSessionID, voDT, voModifiedValues, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MakeCopyFromLocksAsync(ByVal vSessionID As String, ByVal voDT As dsFLock.FLockBasicDataTable, ByVal voModifiedValues As LockAddCopyModifiedField, ByVal userState As Object)
            ' Delegate created once and cached.
            If (Me.MakeCopyFromLocksOperationCompleted Is Nothing) Then
                Me.MakeCopyFromLocksOperationCompleted = AddressOf Me.OnMakeCopyFromLocksOperationCompleted
            End If
            ' Same three positional arguments as MakeCopyFromLocks.
            Me.InvokeAsync("MakeCopyFromLocks", New Object() {vSessionID, voDT, voModifiedValues}, Me.MakeCopyFromLocksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async lock copy.
        ''' </summary>
        Private Sub OnMakeCopyFromLocksOperationCompleted(ByVal arg As Object)
            ' Dropped silently when MakeCopyFromLocksCompleted has no handlers.
            If (Not (Me.MakeCopyFromLocksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the copied-lock table in Results.
                RaiseEvent MakeCopyFromLocksCompleted(Me, New MakeCopyFromLocksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFactorySettingsPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFactorySettingsPacket(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As String
            ' The packet comes back as a plain String, and its content is passed through without
            ' any parsing here.
            Dim results() As Object = Me.Invoke("GetFactorySettingsPacket", New Object() {vSessionID, vLockGroupID})
            ' CType on a Nothing element yields Nothing, so callers should expect a possible
            ' Nothing string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFactorySettingsPacketAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards with Nothing as userState.
            Me.GetFactorySettingsPacketAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFactorySettingsPacketAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' Delegate created once and cached.
            If (Me.GetFactorySettingsPacketOperationCompleted Is Nothing) Then
                Me.GetFactorySettingsPacketOperationCompleted = AddressOf Me.OnGetFactorySettingsPacketOperationCompleted
            End If
            ' Same two arguments as the blocking call.
            Me.InvokeAsync("GetFactorySettingsPacket", New Object() {vSessionID, vLockGroupID}, Me.GetFactorySettingsPacketOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async packet fetch.
        ''' </summary>
        Private Sub OnGetFactorySettingsPacketOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the fetched packet is discarded.
            If (Not (Me.GetFactorySettingsPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The packet string is carried in Results for the typed args.
                RaiseEvent GetFactorySettingsPacketCompleted(Me, New GetFactorySettingsPacketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFactorySettingsPacket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateFactorySettingsPacket(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFactorySettingsPacket As String)
            ' A Sub with no ByRef parameters, so the array Invoke returns carries nothing useful
            ' and is ignored. Failure shows up only as an exception.
            Me.Invoke("UpdateFactorySettingsPacket", New Object() {vSessionID, vLockGroupID, vFactorySettingsPacket})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFactorySettingsPacketAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFactorySettingsPacket As String)
            ' Forwards with Nothing as userState.
            Me.UpdateFactorySettingsPacketAsync(vSessionID, vLockGroupID, vFactorySettingsPacket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFactorySettingsPacketAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFactorySettingsPacket As String, ByVal userState As Object)
            ' Delegate created once and cached.
            If (Me.UpdateFactorySettingsPacketOperationCompleted Is Nothing) Then
                Me.UpdateFactorySettingsPacketOperationCompleted = AddressOf Me.OnUpdateFactorySettingsPacketOperationCompleted
            End If
            ' The packet string is sent as the third element, after the session and lock group.
            Me.InvokeAsync("UpdateFactorySettingsPacket", New Object() {vSessionID, vLockGroupID, vFactorySettingsPacket}, Me.UpdateFactorySettingsPacketOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async packet update.
        ''' </summary>
        Private Sub OnUpdateFactorySettingsPacketOperationCompleted(ByVal arg As Object)
            ' Without subscribers, even a fault from the update goes unnoticed.
            If (Not (Me.UpdateFactorySettingsPacketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation returns nothing, so plain AsyncCompletedEventArgs is used with no
                ' Results. Subscribers can only check Error and Cancelled.
                RaiseEvent UpdateFactorySettingsPacketCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOrderedLockDataByLocks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrderedLockDataByLocks(ByVal vSessionID As String, <System.Xml.Serialization.XmlArrayItemAttribute()> ByVal vFLockID() As System.Nullable(Of System.Guid)) As dsProgrammingPacket.spLockProgrammingPacketVer2DataTable
            ' The XmlArrayItem attribute makes the array go out as one wrapper element with a
            ' child per entry. An entry that is Nothing is sent as a nil item, not skipped.
            Dim results() As Object = Me.Invoke("GetOrderedLockDataByLocks", New Object() {vSessionID, vFLockID})
            ' Returns the ordered packet table from index 0.
            Return CType(results(0),dsProgrammingPacket.spLockProgrammingPacketVer2DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOrderedLockDataByLocksAsync(ByVal vSessionID As String, ByVal vFLockID() As System.Nullable(Of System.Guid))
            ' Forwards with Nothing as userState.
            Me.GetOrderedLockDataByLocksAsync(vSessionID, vFLockID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOrderedLockDataByLocksAsync(ByVal vSessionID As String, ByVal vFLockID() As System.Nullable(Of System.Guid), ByVal userState As Object)
            ' Delegate created once and cached.
            If (Me.GetOrderedLockDataByLocksOperationCompleted Is Nothing) Then
                Me.GetOrderedLockDataByLocksOperationCompleted = AddressOf Me.OnGetOrderedLockDataByLocksOperationCompleted
            End If
            ' The array is sent as it is when the call starts. Changing its elements afterwards
            ' may affect the request if serialization has not finished yet.
            Me.InvokeAsync("GetOrderedLockDataByLocks", New Object() {vSessionID, vFLockID}, Me.GetOrderedLockDataByLocksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async ordered-lock-data request.
        ''' </summary>
        Private Sub OnGetOrderedLockDataByLocksOperationCompleted(ByVal arg As Object)
            ' Dropped silently when no handler is attached.
            If (Not (Me.GetOrderedLockDataByLocksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event carrying the packet table.
                RaiseEvent GetOrderedLockDataByLocksCompleted(Me, New GetOrderedLockDataByLocksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertUserRDO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertUserRDO(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal cryptedRDO As String, ByVal hasStoredUserRDO As Boolean)
            ' Sends the four values in order and waits. There is no reply value, so success means
            ' only that no exception was thrown.
            Me.Invoke("InsertUserRDO", New Object() {sessionID, lockGroupID, cryptedRDO, hasStoredUserRDO})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUserRDOAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal cryptedRDO As String, ByVal hasStoredUserRDO As Boolean)
            ' Forwards with Nothing as userState.
            Me.InsertUserRDOAsync(sessionID, lockGroupID, cryptedRDO, hasStoredUserRDO, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUserRDOAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid, ByVal cryptedRDO As String, ByVal hasStoredUserRDO As Boolean, ByVal userState As Object)
            ' Delegate created on the first async insert and then reused.
            If (Me.InsertUserRDOOperationCompleted Is Nothing) Then
                Me.InsertUserRDOOperationCompleted = AddressOf Me.OnInsertUserRDOOperationCompleted
            End If
            ' Argument order must match InsertUserRDO: session, lock group, the string, then the
            ' flag.
            Me.InvokeAsync("InsertUserRDO", New Object() {sessionID, lockGroupID, cryptedRDO, hasStoredUserRDO}, Me.InsertUserRDOOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async insert.
        ''' </summary>
        Private Sub OnInsertUserRDOOperationCompleted(ByVal arg As Object)
            ' With no subscriber to InsertUserRDOCompleted, faults from the insert are not
            ' surfaced.
            If (Not (Me.InsertUserRDOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses plain AsyncCompletedEventArgs because the web method returns nothing. Only
                ' Error, Cancelled and UserState are passed on.
                RaiseEvent InsertUserRDOCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HasStoredUserRDO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HasStoredUserRDO(ByVal sessionID As String, ByVal lockGroupID As System.Guid) As Boolean
            ' Asks the service for a Boolean about the given session and lock group and blocks
            ' until it answers.
            Dim results() As Object = Me.Invoke("HasStoredUserRDO", New Object() {sessionID, lockGroupID})
            ' Unboxes the Boolean at index 0. A Nothing element would become False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub HasStoredUserRDOAsync(ByVal sessionID As String, ByVal lockGroupID As System.Guid)
            ' Forwards to the overload that takes a userState, passing Nothing, so the completion
            ' of this call carries no state to tell it apart from others.
            Me.HasStoredUserRDOAsync(sessionID, lockGroupID, Nothing)
        End Sub
        
    End Class
    
End Namespace
