' Calls a SOAP web service for lock-group online settings, key ROM id checks, access tokens and
' connection settings, and unwraps what it returns. Each operation has a blocking method, which
' sends one parameter object through Invoke and casts the first returned element, and a pair of
' async overloads. The async overloads start InvokeAsync with a cached callback, which raises a
' Completed event whose event-args Result rethrows any error or cancellation. Every request passes
' through GetWebRequest, which adds the SessionID header and wraps the request with the assigned
' content-encoding provider, so both should be set before the first call. A flag records whether
' default credentials were chosen by a caller or switched on only because the URL points at
' localhost on a high port, so that a later move to another host can turn them back off.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KeyService
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsUniqueTagKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the service's return values as received; element 0 is the single return value, and
        ''' it is only read through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend so that only code in this assembly builds it; error, cancellation and user state
        ''' go to the base class, which Result consults before touching the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws if the call failed or was cancelled, so a caller reading Result never
                ' gets a value from an incomplete call; check Error and Cancelled first to avoid
                ' the exception.
                Me.RaiseExceptionIfNecessary
                ' A Nothing in element 0 converts to False here rather than failing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonHistoryListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the class above: element 0 carries the return value, here an array of
        ''' ResultItem.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResultItem()
            Get
                ' Rethrows the stored error, or signals cancellation, before the array is read.
                Me.RaiseExceptionIfNecessary
                ' If the service returned no array, this yields Nothing, not an empty array, so
                ' callers must check for Nothing.
                Return CType(Me.results(0),ResultItem())
            End Get
        End Property
    End Class
    
End Namespace

Namespace LockGroupService
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LockGroupServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class LockGroupService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Completion callbacks, one per async operation; each is created on the first async call
        ''' of its operation and reused after that, so repeated calls do not allocate a new
        ''' delegate.
        ''' </summary>
        Private GetOnlineSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateOnlineSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsFProgKeyRomIdInLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GenerateAccessTokenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetConnectionSettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has chosen the credential mode; False while default credentials are
        ''' on only because the URL is local, which lets the Url setter undo them when the URL moves
        ''' to a remote host.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed Url property runs its setter, which compares the old
            ' and new URLs before storing the value.
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_LockGroupService_LockGroupService
            ' A localhost URL on port 1024 or above gets the current Windows credentials by
            ' default; any other URL leaves the credential mode to the caller.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the previous line: the shadowed UseDefaultCredentials setter marks
                ' the mode as explicit, and this resets it so the mode is still treated as
                ' automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local URL the current credential mode is treated as a deliberate
                ' choice, so later URL changes never alter it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: credentials were switched on automatically for localhost on port 8080;
                ' setting a URL on another host clears them, but setting localhost on port 9000
                ' keeps them because the new URL is still local.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag is not set to explicit by the
                    ' shadowed setter.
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
                ' Any caller assignment, True or False, marks the mode as explicit, so the Url
                ' setter will not change it afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetOnlineSettingsCompleted As GetOnlineSettingsCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateOnlineSettingsCompleted As UpdateOnlineSettingsCompletedEventHandler
        
        '''<remarks/>
        Public Event IsFProgKeyRomIdInLockGroupCompleted As IsFProgKeyRomIdInLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GenerateAccessTokenCompleted As GenerateAccessTokenCompletedEventHandler
        
        '''<remarks/>
        Public Event GetConnectionSettingsCompleted As GetConnectionSettingsCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineSettings", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineSettings(ByVal paramList As GetOnlineSettingsParam) As GetOnlineSettingsResult
            ' Invoke serializes paramList under the operation name and blocks until the reply
            ' arrives; a SOAP fault or transport failure is thrown here as an exception.
            Dim results() As Object = Me.Invoke("GetOnlineSettings", New Object() {paramList})
            ' Element 0 holds the deserialized return value; an empty response element gives
            ' Nothing.
            Return CType(results(0),GetOnlineSettingsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOnlineSettingsAsync(ByVal paramList As GetOnlineSettingsParam)
            ' Passes Nothing as user state; such calls cannot be told apart for CancelAsync, since
            ' CancelAsync selects a call by its user state.
            Me.GetOnlineSettingsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOnlineSettingsAsync(ByVal paramList As GetOnlineSettingsParam, ByVal userState As Object)
            ' Binds the completion handler once and keeps it in the field for every later call of
            ' this operation.
            If (Me.GetOnlineSettingsOperationCompleted Is Nothing) Then
                Me.GetOnlineSettingsOperationCompleted = AddressOf Me.OnGetOnlineSettingsOperationCompleted
            End If
            ' Returns at once; the base class calls the stored callback with an
            ' InvokeCompletedEventArgs when the reply, a failure or a cancellation arrives.
            Me.InvokeAsync("GetOnlineSettings", New Object() {paramList}, Me.GetOnlineSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineSettingsOperationCompleted(ByVal arg As Object)
            ' GetOnlineSettingsCompletedEvent is the event's implicit backing field; when no
            ' handler is attached, the completion and any error are dropped silently.
            If (Not (Me.GetOnlineSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed event args, so
                ' handlers read the reply through Result, which throws when Error is set or the
                ' call was cancelled.
                RaiseEvent GetOnlineSettingsCompleted(Me, New GetOnlineSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateOnlineSettings", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateOnlineSettings(ByVal paramList As UpdateOnlineSettingsParam)
            ' There is no return value, so only exceptions from Invoke tell the caller whether the
            ' update failed.
            Me.Invoke("UpdateOnlineSettings", New Object() {paramList})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOnlineSettingsAsync(ByVal paramList As UpdateOnlineSettingsParam)
            Me.UpdateOnlineSettingsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateOnlineSettingsAsync(ByVal paramList As UpdateOnlineSettingsParam, ByVal userState As Object)
            If (Me.UpdateOnlineSettingsOperationCompleted Is Nothing) Then
                Me.UpdateOnlineSettingsOperationCompleted = AddressOf Me.OnUpdateOnlineSettingsOperationCompleted
            End If
            Me.InvokeAsync("UpdateOnlineSettings", New Object() {paramList}, Me.UpdateOnlineSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateOnlineSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateOnlineSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value, the plain AsyncCompletedEventArgs is enough; handlers must
                ' inspect Error and Cancelled themselves to detect failure.
                RaiseEvent UpdateOnlineSettingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsFProgKeyRomIdInLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsFProgKeyRomIdInLockGroup(ByVal paramList As IsFProgKeyRomIdInLockGroupParam) As IsFProgKeyRomIdInLockGroupResult
            Dim results() As Object = Me.Invoke("IsFProgKeyRomIdInLockGroup", New Object() {paramList})
            ' Element 0 is the result object; its IsInLockgroup flag carries the answer.
            Return CType(results(0),IsFProgKeyRomIdInLockGroupResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsFProgKeyRomIdInLockGroupAsync(ByVal paramList As IsFProgKeyRomIdInLockGroupParam)
            Me.IsFProgKeyRomIdInLockGroupAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsFProgKeyRomIdInLockGroupAsync(ByVal paramList As IsFProgKeyRomIdInLockGroupParam, ByVal userState As Object)
            If (Me.IsFProgKeyRomIdInLockGroupOperationCompleted Is Nothing) Then
                Me.IsFProgKeyRomIdInLockGroupOperationCompleted = AddressOf Me.OnIsFProgKeyRomIdInLockGroupOperationCompleted
            End If
            Me.InvokeAsync("IsFProgKeyRomIdInLockGroup", New Object() {paramList}, Me.IsFProgKeyRomIdInLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsFProgKeyRomIdInLockGroupOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsFProgKeyRomIdInLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The same dispatch as the other operations: raised only when a handler is
                ' attached, with the result read through the typed Result property.
                RaiseEvent IsFProgKeyRomIdInLockGroupCompleted(Me, New IsFProgKeyRomIdInLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenerateAccessToken", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateAccessToken(ByVal paramList As GenerateAccessTokenParam) As GenerateAccessTokenResult
            Dim results() As Object = Me.Invoke("GenerateAccessToken", New Object() {paramList})
            ' Element 0 is the deserialized result holding the token id.
            Return CType(results(0),GenerateAccessTokenResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GenerateAccessTokenAsync(ByVal paramList As GenerateAccessTokenParam)
            Me.GenerateAccessTokenAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GenerateAccessTokenAsync(ByVal paramList As GenerateAccessTokenParam, ByVal userState As Object)
            If (Me.GenerateAccessTokenOperationCompleted Is Nothing) Then
                Me.GenerateAccessTokenOperationCompleted = AddressOf Me.OnGenerateAccessTokenOperationCompleted
            End If
            Me.InvokeAsync("GenerateAccessToken", New Object() {paramList}, Me.GenerateAccessTokenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGenerateAccessTokenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GenerateAccessTokenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GenerateAccessTokenCompleted(Me, New GenerateAccessTokenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetConnectionSettings", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConnectionSettings(ByVal paramList As GetConnectionSettingsParam) As GetConnectionSettingsResult
            Dim results() As Object = Me.Invoke("GetConnectionSettings", New Object() {paramList})
            ' Element 0 is the deserialized result holding the address string.
            Return CType(results(0),GetConnectionSettingsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetConnectionSettingsAsync(ByVal paramList As GetConnectionSettingsParam)
            Me.GetConnectionSettingsAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetConnectionSettingsAsync(ByVal paramList As GetConnectionSettingsParam, ByVal userState As Object)
            If (Me.GetConnectionSettingsOperationCompleted Is Nothing) Then
                Me.GetConnectionSettingsOperationCompleted = AddressOf Me.OnGetConnectionSettingsOperationCompleted
            End If
            Me.InvokeAsync("GetConnectionSettings", New Object() {paramList}, Me.GetConnectionSettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetConnectionSettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetConnectionSettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args expose the connection settings only through Result, which
                ' rethrows a stored error.
                RaiseEvent GetConnectionSettingsCompleted(Me, New GetConnectionSettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending async call started with this same user state; its Completed
            ' event then reports Cancelled as True and Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty-string reference count as not local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a string that is not an absolute
            ' URI, so a malformed URL fails here, and therefore in the constructor or Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must hold: the host equals localhost ignoring case and the port is 1024
            ' or above. For example, localhost on port 8080 is local, but localhost on the default
            ' HTTP port 80 is not.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        ''' <summary>
        ''' Holds the id of this client user session.
        ''' </summary>
        ''' <remarks></remarks>
        Private _SessionID As String
        
        ''' <summary>
        ''' Sets how the sessionid will be stored in this client.
        ''' </summary>
        ''' <value>Text value of the sessionid.</value>
        ''' <returns>Text value of the sessionid.</returns>
        ''' <remarks>
        ''' Recommended sessionid storing mechanism is setting the private _SessionID
        ''' variable. The consequence of storing outside of this class is that
        ''' you must make sure that the variable is the same in all instances of
        ''' this object.</remarks>
        Public Property SessionID As String Implements ISessionContainer.SessionID
            Get
                ' The value is per instance; each client object needs its own assignment before
                ' calls, because GetWebRequest reads it for every request.
                Return _SessionID
            End Get
            Set(ByVal value As String)
                _SessionID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Runs once per outgoing request, for both blocking and async calls, so header and
        ''' wrapping apply to every operation.
        ''' </summary>
        Protected Overrides Function GetWebRequest(ByVal uri As Uri) As System.Net.WebRequest
            ' The cast assumes an HTTP or HTTPS URL; a request of another kind would fail this
            ' conversion.
            Dim req As System.Net.HttpWebRequest = CType(MyBase.GetWebRequest(uri), System.Net.HttpWebRequest)
            ' Sends the current SessionID as a custom header on every request; changing SessionID
            ' affects the next request built.
            req.Headers.Add("SessionId", Me.SessionID)
            'Use custom web request handler and add compression
            Dim newreq = New WSClientWebRequestHandlerSydeto(req, _ContentProvider)
            ' The wrapper receives the original request and the content provider currently
            ' assigned, so the provider should be set before the first call.
            Return newreq
        End Function
        
        ''' <summary>
        ''' Supplies the compression settings used by GetWebRequest and by the
        ''' ContentEncodingProvider setter.
        ''' </summary>
        Private _ContentProvider As IHttpContentEncodingProvider

        Public Property ContentEncodingProvider As IHttpContentEncodingProvider Implements IHasHttpContentEncodingProvider.ContentEncodingProvider
            Get
                Return Me._ContentProvider
            End Get
            Set(value As IHttpContentEncodingProvider)
                'Set default options
                Me._ContentProvider = value

                ' Assigning a provider reapplies the credential defaults of the constructor, so
                ' any credential mode a caller set earlier is replaced here.
                If IsLocalFileSystemWebService(Me.Url) Then
                    Me.UseDefaultCredentials = True
                    ' Must come after the previous line, whose shadowed setter marks the mode
                    ' explicit; this restores the automatic state.
                    Me.useDefaultCredentialsSetExplicitly = False
                Else
                    Me.useDefaultCredentialsSetExplicitly = True
                    ' Response decompression follows the provider's AcceptResponseCompress only
                    ' for non-local URLs; for a local URL, EnableDecompression keeps its previous
                    ' value.
                    Me.EnableDecompression = Me._ContentProvider.AcceptResponseCompress
                End If

            End Set
        End Property
    End Class
    
End Namespace

Namespace LockGroupService
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetOnlineSettingsParam
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetConnectionSettingsResult
        
        ''' <summary>
        ''' XML-serialized data object; the property name is the element name in the service's
        ''' namespace, so renaming the property breaks matching with the reply.
        ''' </summary>
        Private signalMessageServiceAddressField As String
        
        '''<remarks/>
        Public Property SignalMessageServiceAddress() As String
            Get
                Return Me.signalMessageServiceAddressField
            End Get
            Set
                Me.signalMessageServiceAddressField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetConnectionSettingsParam
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GenerateAccessTokenResult
        
        ''' <summary>
        ''' Filled from the reply; it keeps the default Guid value if the reply omits the element.
        ''' </summary>
        Private accessTokenIdField As System.Guid
        
        '''<remarks/>
        Public Property AccessTokenId() As System.Guid
            Get
                Return Me.accessTokenIdField
            End Get
            Set
                Me.accessTokenIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GenerateAccessTokenParam
        
        ''' <summary>
        ''' Sent as an Integer element; its meaning is defined by the service.
        ''' </summary>
        Private typeMaskField As Integer
        
        '''<remarks/>
        Public Property TypeMask() As Integer
            Get
                Return Me.typeMaskField
            End Get
            Set
                Me.typeMaskField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IsFProgKeyRomIdInLockGroupResult
        
        ''' <summary>
        ''' Defaults to False when the reply lacks the element, which cannot be told apart from a
        ''' reply that says False.
        ''' </summary>
        Private isInLockgroupField As Boolean
        
        '''<remarks/>
        Public Property IsInLockgroup() As Boolean
            Get
                Return Me.isInLockgroupField
            End Get
            Set
                Me.isInLockgroupField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IsFProgKeyRomIdInLockGroupParam
        
        ''' <summary>
        ''' A Nothing value is left out of the request XML rather than sent as an empty element.
        ''' </summary>
        Private romIdField As String
        
        '''<remarks/>
        Public Property RomId() As String
            Get
                Return Me.romIdField
            End Get
            Set
                Me.romIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class UpdateOnlineSettingsParam
        
        ''' <summary>
        ''' Value types are always serialized, so unset fields are sent as 0 and False rather than
        ''' being omitted.
        ''' </summary>
        Private updateTimeSecondsLGField As Long
        
        Private inUseField As Boolean
        
        '''<remarks/>
        Public Property UpdateTimeSecondsLG() As Long
            Get
                Return Me.updateTimeSecondsLGField
            End Get
            Set
                Me.updateTimeSecondsLGField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InUse() As Boolean
            Get
                Return Me.inUseField
            End Get
            Set
                Me.inUseField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetOnlineSettingsResult
        
        ''' <summary>
        ''' The Long fields default to 0 and InUse to False when the reply lacks them.
        ''' </summary>
        Private updateTimeSecondsLGField As Long
        
        Private updateTimeWindowLengthSecondsLGField As Long
        
        Private inUseField As Boolean
        
        '''<remarks/>
        Public Property UpdateTimeSecondsLG() As Long
            Get
                Return Me.updateTimeSecondsLGField
            End Get
            Set
                Me.updateTimeSecondsLGField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UpdateTimeWindowLengthSecondsLG() As Long
            Get
                Return Me.updateTimeWindowLengthSecondsLGField
            End Get
            Set
                Me.updateTimeWindowLengthSecondsLGField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property InUse() As Boolean
            Get
                Return Me.inUseField
            End Get
            Set
                Me.inUseField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOnlineSettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 of the raw reply holds the GetOnlineSettingsResult.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetOnlineSettingsResult
            Get
                ' Throws for a failed or cancelled call before the array is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetOnlineSettingsResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsFProgKeyRomIdInLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As IsFProgKeyRomIdInLockGroupResult
            Get
                ' Rethrows a stored error, or signals cancellation, so a handler reading the flag
                ' never sees a value from a failed call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),IsFProgKeyRomIdInLockGroupResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GenerateAccessTokenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GenerateAccessTokenResult
            Get
                ' Same guard as the other event args: a failure surfaces here instead of a Nothing
                ' result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GenerateAccessTokenResult)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetConnectionSettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetConnectionSettingsResult
            Get
                ' Throws for a failed or cancelled call; otherwise the cast returns element 0,
                ' which is Nothing when the reply carried no result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetConnectionSettingsResult)
            End Get
        End Property
    End Class
    
End Namespace
