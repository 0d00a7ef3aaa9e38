' Client-side SOAP proxy calls for three remote operations on change jobs: list those that can be
' cancelled, check a table of jobs for cancellability, and cancel a table of jobs. Each
' synchronous call hands the operation name and an argument array to the inherited Invoke and
' casts the first result. Each asynchronous call hands the same to InvokeAsync with a reusable
' callback that raises a completion event. The table type returned by the first two calls is the
' same type the last two accept, so one call's output can be passed straight into the next.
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
        <Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCancellableChangeJobs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCancellableChangeJobs(ByVal sessionID As String) As dsFLock.FLockBasicDataTable
            ' The operation name must match the SOAP method in the attribute above, and sessionID
            ' travels as the only wrapped parameter.
            Dim results() As Object = Me.Invoke("GetCancellableChangeJobs", New Object() {sessionID})
            ' Element 0 holds the deserialized return value, and a result of another type makes
            ' this cast throw.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCancellableChangeJobsAsync(ByVal sessionID As String)
            ' Passing Nothing as userState means completion handlers cannot tell overlapping calls
            ' apart by state.
            Me.GetCancellableChangeJobsAsync(sessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCancellableChangeJobsAsync(ByVal sessionID As String, ByVal userState As Object)
            ' The callback delegate is created on first use and then reused for every later
            ' asynchronous call.
            If (Me.GetCancellableChangeJobsOperationCompleted Is Nothing) Then
                Me.GetCancellableChangeJobsOperationCompleted = AddressOf Me.OnGetCancellableChangeJobsOperationCompleted
            End If
            ' The call returns at once, and the result arrives later through the callback below.
            Me.InvokeAsync("GetCancellableChangeJobs", New Object() {sessionID}, Me.GetCancellableChangeJobsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this on completion, passing an InvokeCompletedEventArgs boxed as
        ''' Object.
        ''' </summary>
        Private Sub OnGetCancellableChangeJobsOperationCompleted(ByVal arg As Object)
            ' With no subscribers the result is dropped silently, and so is any error or
            ' cancellation.
            If (Not (Me.GetCancellableChangeJobsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failure is handed on through the Error argument rather than thrown here, so
                ' handlers must check it before reading the result.
                RaiseEvent GetCancellableChangeJobsCompleted(Me, New GetCancellableChangeJobsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanCancelChangeJobs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanCancelChangeJobs(ByVal sessionID As String, ByVal fLockBasicDataTable As dsFLock.FLockBasicDataTable) As dsFLock.FLockBasicDataTable
            ' The array order must follow the parameter order of the SOAP message: the session
            ' first, then the table.
            Dim results() As Object = Me.Invoke("CanCancelChangeJobs", New Object() {sessionID, fLockBasicDataTable})
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CanCancelChangeJobsAsync(ByVal sessionID As String, ByVal fLockBasicDataTable As dsFLock.FLockBasicDataTable)
            ' This is the same pattern as the other operation, with no user state.
            Me.CanCancelChangeJobsAsync(sessionID, fLockBasicDataTable, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CanCancelChangeJobsAsync(ByVal sessionID As String, ByVal fLockBasicDataTable As dsFLock.FLockBasicDataTable, ByVal userState As Object)
            ' The delegate is cached here the same way, so repeated calls do not create new
            ' delegates.
            If (Me.CanCancelChangeJobsOperationCompleted Is Nothing) Then
                Me.CanCancelChangeJobsOperationCompleted = AddressOf Me.OnCanCancelChangeJobsOperationCompleted
            End If
            Me.InvokeAsync("CanCancelChangeJobs", New Object() {sessionID, fLockBasicDataTable}, Me.CanCancelChangeJobsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanCancelChangeJobsOperationCompleted(ByVal arg As Object)
            ' The completion event is raised only when something is subscribed to it.
            If (Not (Me.CanCancelChangeJobsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanCancelChangeJobsCompleted(Me, New CanCancelChangeJobsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CancelChangeJobs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CancelChangeJobs(ByVal sessionID As String, ByVal fLockBasicDataTable As dsFLock.FLockBasicDataTable)
            ' Nothing is returned, so the only sign of failure is an exception from Invoke, such
            ' as a SoapException for a server fault.
            Me.Invoke("CancelChangeJobs", New Object() {sessionID, fLockBasicDataTable})
        End Sub
        
    End Class
    
End Namespace
