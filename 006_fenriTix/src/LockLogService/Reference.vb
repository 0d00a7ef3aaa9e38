' Wraps a SOAP web service for lock logs: it reads lock-log records by lock ID, and it deletes
' them either by lock or by individual key entries. The LockLogService client sends every call
' through GetWebRequest, which adds the SessionID header and wraps the HTTP request with the
' current ContentEncodingProvider, so both should be set before the first call. Each operation has
' a blocking form and an Async form; the Async form reports back through a matching Completed
' event. The remaining classes are the XML-serialized parameter and result shapes, and
' GetLockLogsCompletedEventArgs carries the asynchronous GetLockLogs result.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LockLogService
    
    ''' <summary>
    ''' Client proxy whose Url and UseDefaultCredentials properties shadow the base ones, so that
    ''' credential defaults follow whether the endpoint is a localhost service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LockLogServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class LockLogService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Cached callback handed to InvokeAsync; it is created on the first DeleteByLockAsync call
        ''' and reused afterwards, as are the two fields below.
        ''' </summary>
        Private DeleteByLockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteByLockLogFNKeyIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLockLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a localhost
        ''' endpoint; any explicit assignment through the shadowed UseDefaultCredentials sets it to
        ''' True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter, but the base Url is still empty
            ' at this point, so that setter never clears the credentials here.
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_LockLogService_LockLogService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter marks the value as explicit, and the next line undoes that
                ' mark. This order lets a later move to a remote Url switch default credentials
                ' off again.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when three things hold: the old Url was
                ' local, the credentials were turned on automatically, and the new Url is not
                ' local. For example, moving from a localhost address on port 8080 to a remote
                ' host clears them, unless a caller had set UseDefaultCredentials themselves.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event DeleteByLockCompleted As DeleteByLockCompletedEventHandler
        
        Public Event DeleteByLockLogFNKeyIdCompleted As DeleteByLockLogFNKeyIdCompletedEventHandler
        
        Public Event GetLockLogsCompleted As GetLockLogsCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteByLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DeleteByLock(ByVal paramList As DeleteByLockParam)
            ' Invoke serializes paramList as the single wrapped body element of the SOAP action.
            ' This operation has no return value, so the result array is ignored.
            Me.Invoke("DeleteByLock", New Object() {paramList})
        End Sub
        
        Public Overloads Sub DeleteByLockAsync(ByVal paramList As DeleteByLockParam)
            Me.DeleteByLockAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub DeleteByLockAsync(ByVal paramList As DeleteByLockParam, ByVal userState As Object)
            ' The delegate is cached lazily so that repeated calls share one callback instance.
            If (Me.DeleteByLockOperationCompleted Is Nothing) Then
                Me.DeleteByLockOperationCompleted = AddressOf Me.OnDeleteByLockOperationCompleted
            End If
            ' The call returns at once. When the call finishes, OnDeleteByLockOperationCompleted
            ' runs with an InvokeCompletedEventArgs, and userState is passed back unchanged so
            ' callers can tell overlapping requests apart.
            Me.InvokeAsync("DeleteByLock", New Object() {paramList}, Me.DeleteByLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteByLockOperationCompleted(ByVal arg As Object)
            ' DeleteByLockCompletedEvent is the hidden backing field that Visual Basic creates for
            ' the event. Nothing means nobody has subscribed, so the completion is dropped
            ' silently, including any error.
            If (Not (Me.DeleteByLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation reach subscribers only through the event args; nothing
                ' is thrown here.
                RaiseEvent DeleteByLockCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteByLockLogFNKeyId", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DeleteByLockLogFNKeyId(ByVal paramList As DeleteByLockLogFNKeyIdParam)
            ' Same pattern as DeleteByLock. Here the keys to delete are LockLogFNKey records, for
            ' example ones returned earlier by GetLockLogs.
            Me.Invoke("DeleteByLockLogFNKeyId", New Object() {paramList})
        End Sub
        
        Public Overloads Sub DeleteByLockLogFNKeyIdAsync(ByVal paramList As DeleteByLockLogFNKeyIdParam)
            Me.DeleteByLockLogFNKeyIdAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub DeleteByLockLogFNKeyIdAsync(ByVal paramList As DeleteByLockLogFNKeyIdParam, ByVal userState As Object)
            If (Me.DeleteByLockLogFNKeyIdOperationCompleted Is Nothing) Then
                Me.DeleteByLockLogFNKeyIdOperationCompleted = AddressOf Me.OnDeleteByLockLogFNKeyIdOperationCompleted
            End If
            ' Completion flows to OnDeleteByLockLogFNKeyIdOperationCompleted, which raises
            ' DeleteByLockLogFNKeyIdCompleted only if it has subscribers.
            Me.InvokeAsync("DeleteByLockLogFNKeyId", New Object() {paramList}, Me.DeleteByLockLogFNKeyIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteByLockLogFNKeyIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteByLockLogFNKeyIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteByLockLogFNKeyIdCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockLogs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockLogs(ByVal paramList As GetLockLogsParam) As GetLockLogsResult
            ' Invoke returns the deserialized response parts as an object array; element 0 holds
            ' the GetLockLogsResult.
            Dim results() As Object = Me.Invoke("GetLockLogs", New Object() {paramList})
            Return CType(results(0),GetLockLogsResult)
        End Function
        
        Public Overloads Sub GetLockLogsAsync(ByVal paramList As GetLockLogsParam)
            Me.GetLockLogsAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub GetLockLogsAsync(ByVal paramList As GetLockLogsParam, ByVal userState As Object)
            If (Me.GetLockLogsOperationCompleted Is Nothing) Then
                Me.GetLockLogsOperationCompleted = AddressOf Me.OnGetLockLogsOperationCompleted
            End If
            ' Completion flows to OnGetLockLogsOperationCompleted, which hands over the raw
            ' results array.
            Me.InvokeAsync("GetLockLogs", New Object() {paramList}, Me.GetLockLogsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLockLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike the two delete operations, this passes the results array on, so that
                ' GetLockLogsCompletedEventArgs.Result can cast element 0 later.
                RaiseEvent GetLockLogsCompleted(Me, New GetLockLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels a pending Async call started with the same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a Url as local only if its host is localhost, compared without regard to case,
        ''' and its port is 1024 or higher. For example, a localhost address on port 8080 gives
        ''' True, while plain localhost on port 80 gives False, as does any other host. Nothing
        ''' returns False before any parsing; a relative or malformed string makes the Uri
        ''' constructor throw.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        ''' <summary>
        ''' Sent as the SessionId header on every request; whatever value is current when the
        ''' request is built is the one used.
        ''' </summary>
        Private _SessionID As String
        
        Public Property SessionID() As String Implements ISessionContainer.SessionID
            Get
                Return _SessionID
            End Get
            Set
                _SessionID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Every Invoke and InvokeAsync builds its request here. The cast assumes an http or https
        ''' Url, and the header is added before wrapping so that the wrapper receives the finished
        ''' request.
        ''' </summary>
        Protected Overrides Function GetWebRequest(ByVal uri As Uri) As Net.WebRequest
            Dim request As Net.HttpWebRequest = CType(MyBase.GetWebRequest(uri),Net.HttpWebRequest)
            request.Headers.Add("SessionId", SessionID)
            Dim wsr As WSClientWebRequestHandlerSydeto
            ' The wrapper gets whichever content provider is set at request time, which may still
            ' be Nothing if ContentEncodingProvider was never assigned.
            wsr = New WSClientWebRequestHandlerSydeto(request, _ContentProvider)
            ' The returned wrapper replaces the plain HttpWebRequest for the rest of the SOAP
            ' call.
            Return wsr
        End Function
        
        Private _ContentProvider As IHttpContentEncodingProvider
        
        Public Property ContentEncodingProvider() As IHttpContentEncodingProvider Implements IHasHttpContentEncodingProvider.ContentEncodingProvider
            Get
                Return _ContentProvider
            End Get
            Set
                ' Setting the provider also reruns the same credential logic as the constructor
                ' against the current Url.
                _ContentProvider = value
                If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                    Me.UseDefaultCredentials = true
                    Me.useDefaultCredentialsSetExplicitly = false
                Else
                    ' For a non-local Url, the value must not be Nothing, because
                    ' AcceptResponseCompress is read from it. Afterwards the credentials count as
                    ' explicit, so a later Url change leaves UseDefaultCredentials alone.
                    Me.useDefaultCredentialsSetExplicitly = true
                    ' For local Urls, EnableDecompression keeps its previous value; only remote
                    ' endpoints take it from the provider.
                    Me.EnableDecompression = _ContentProvider.AcceptResponseCompress
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for DeleteByLock: it names the locks whose logs are removed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DeleteByLockParam
        
        ''' <summary>
        ''' Each LockLog contributes only its FLock_ID.
        ''' </summary>
        Private lockLogsField() As LockLog
        
        Public Property LockLogs() As LockLog()
            Get
                Return Me.lockLogsField
            End Get
            Set
                Me.lockLogsField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LockLog
        
        ''' <summary>
        ''' Identifies one lock; this is the only value a LockLog sends.
        ''' </summary>
        Private fLock_IDField As System.Guid
        
        Public Property FLock_ID() As System.Guid
            Get
                Return Me.fLock_IDField
            End Get
            Set
                Me.fLock_IDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response body of GetLockLogs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockLogsResult
        
        ''' <summary>
        ''' May come back as Nothing or as an empty array when nothing matches, depending on how the
        ''' service serializes it.
        ''' </summary>
        Private lockLogsField() As LockLogFNKey
        
        Public Property LockLogs() As LockLogFNKey()
            Get
                Return Me.lockLogsField
            End Get
            Set
                Me.lockLogsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One log entry, as returned by GetLockLogs and as sent back to DeleteByLockLogFNKeyId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LockLogFNKey
        
        Private fLockLogFNKey_IDField As System.Guid
        
        Private fLockLog_IDField As System.Guid
        
        ''' <summary>
        ''' Nullable, and marked IsNullable below, so Nothing is written as an explicit nil element
        ''' instead of being left out.
        ''' </summary>
        Private fNKey_IDField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Same nil handling as FNKey_ID. Nothing means no date was recorded, not a default date.
        ''' </summary>
        Private goingDateField As System.Nullable(Of Date)
        
        Private goingCounterField As Integer
        
        Private typeField As Short
        
        Private errCodeField As Short
        
        Private keyIdField As Short
        
        Private keyPersonNameField As String
        
        Private lockIdField As System.Guid
        
        Public Property FLockLogFNKey_ID() As System.Guid
            Get
                Return Me.fLockLogFNKey_IDField
            End Get
            Set
                Me.fLockLogFNKey_IDField = value
            End Set
        End Property
        
        Public Property FLockLog_ID() As System.Guid
            Get
                Return Me.fLockLog_IDField
            End Get
            Set
                Me.fLockLog_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable makes the serializer emit an element marked nil for Nothing, so the service
        ''' always receives the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FNKey_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.fNKey_IDField
            End Get
            Set
                Me.fNKey_IDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property GoingDate() As System.Nullable(Of Date)
            Get
                Return Me.goingDateField
            End Get
            Set
                Me.goingDateField = value
            End Set
        End Property
        
        Public Property GoingCounter() As Integer
            Get
                Return Me.goingCounterField
            End Get
            Set
                Me.goingCounterField = value
            End Set
        End Property
        
        Public Property Type() As Short
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        Public Property ErrCode() As Short
            Get
                Return Me.errCodeField
            End Get
            Set
                Me.errCodeField = value
            End Set
        End Property
        
        Public Property KeyId() As Short
            Get
                Return Me.keyIdField
            End Get
            Set
                Me.keyIdField = value
            End Set
        End Property
        
        Public Property KeyPersonName() As String
            Get
                Return Me.keyPersonNameField
            End Get
            Set
                Me.keyPersonNameField = value
            End Set
        End Property
        
        Public Property LockId() As System.Guid
            Get
                Return Me.lockIdField
            End Get
            Set
                Me.lockIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for GetLockLogs; the service filters log entries by these lock IDs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLockLogsParam
        
        Private lockIdsField() As System.Guid
        
        Public Property LockIds() As System.Guid()
            Get
                Return Me.lockIdsField
            End Get
            Set
                Me.lockIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for DeleteByLockLogFNKeyId; it carries whole LockLogFNKey records rather than
    ''' bare IDs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DeleteByLockLogFNKeyIdParam
        
        Private lockLogFNKeysField() As LockLogFNKey
        
        Public Property LockLogFNKeys() As LockLogFNKey()
            Get
                Return Me.lockLogFNKeysField
            End Get
            Set
                Me.lockLogFNKeysField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Event args for GetLockLogsCompleted. Its constructor is Friend, so only this assembly's
    ''' completion callback creates it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLockLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw response parts from InvokeCompletedEventArgs; element 0 holds the
        ''' GetLockLogsResult.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetLockLogsResult
            Get
                ' Throws before any cast if the call failed or was cancelled, so Result is usable
                ' only after checking Error and Cancelled, or inside a Try block.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetLockLogsResult)
            End Get
        End Property
    End Class
    
End Namespace
