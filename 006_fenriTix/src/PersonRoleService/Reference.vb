' Calls a remote SOAP service that reads person roles and their access rights, checks whether
' security roles may be added, and removes security-role groups from calendars, and it declares
' the XML types those calls exchange. The client class offers each operation in a blocking form
' that returns the typed reply and in an event-based form. In the event-based form, a cached
' callback turns the framework's invoke results into a typed event argument. Every outgoing HTTP
' request carries the current SessionID as a header and is wrapped in a handler bound to the
' configured content-encoding provider. Default credentials stay on only while the URL names
' localhost on a port of 1024 or higher and no caller has set them directly.
Option Strict Off
Option Explicit On


Namespace PersonRoleService
    
    ''' <summary>
    ''' SOAP client proxy. Besides the service calls, it carries the session identifier and the
    ''' content-encoding provider that shape every HTTP request it sends.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PersonRoleServiceSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class PersonRoleService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Callback delegate for asynchronous GetValues, created on first use and then reused for
        ''' every later call. The three fields below follow the same pattern for their operations.
        ''' </summary>
        Private GetValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAccessRightValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CanAddSecurityRolesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RemoveOnlineSecurityRoleGroupFromCalendarsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once anyone other than the local-host default logic has decided the credential
        ''' setting. While it is false, the Url setter may switch default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings. Assigning through the shadowed Url
            ' property runs its credential check, but MyBase.Url is still empty at this point, so
            ' nothing is changed there.
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_PersonRoleService_PersonRoleService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the property through the shadowed setter marks the choice as explicit.
                ' The next line resets the flag so that a later move to a remote URL can still
                ' turn the credentials back off.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any non-local endpoint, the credential setting counts as decided, so later
                ' Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are dropped only when all three conditions hold: the current URL is
                ' local, the local default was applied automatically, and the new URL is not
                ' local. For example, moving from localhost:8080 to a remote host clears them,
                ' while moving between two local ports does not.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes through MyBase so that the explicit flag stays false and the
                    ' automatic behaviour keeps working.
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
                ' Any caller assignment, even one that repeats the current value, stops the Url
                ' setter from overriding the choice later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only by the asynchronous forms of the calls, and only when a handler is attached.
        ''' It is raised through the SendOrPostCallback the framework posts to.
        ''' </summary>
        Public Event GetValuesCompleted As GetValuesCompletedEventHandler
        
        Public Event GetAccessRightValuesCompleted As GetAccessRightValuesCompletedEventHandler
        
        Public Event CanAddSecurityRolesCompleted As CanAddSecurityRolesCompletedEventHandler
        
        Public Event RemoveOnlineSecurityRoleGroupFromCalendarsCompleted As RemoveOnlineSecurityRoleGroupFromCalendarsCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValues(ByVal paramList As GetValuesParam) As GetValuesResult
            ' Sends paramList as the single wrapped SOAP body element. A SOAP fault or transport
            ' error surfaces here as an exception, and the reply is in slot 0.
            Dim results() As Object = Me.Invoke("GetValues", New Object() {paramList})
            Return CType(results(0),GetValuesResult)
        End Function
        
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam)
            ' A Nothing userState means this call cannot be singled out later by CancelAsync.
            Me.GetValuesAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam, ByVal userState As Object)
            ' The delegate is created once per client instance so that each async call reuses the
            ' same callback object.
            If (Me.GetValuesOperationCompleted Is Nothing) Then
                Me.GetValuesOperationCompleted = AddressOf Me.OnGetValuesOperationCompleted
            End If
            ' Returns at once. The reply arrives later through OnGetValuesOperationCompleted on
            ' the context captured by the framework's async machinery.
            Me.InvokeAsync("GetValues", New Object() {paramList}, Me.GetValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetValuesOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the finished result is dropped, including any error, and
            ' no exception is thrown.
            If (Not (Me.GetValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The framework's invoke results are copied into the typed event argument. Reading
                ' its Result rethrows the stored error or a cancellation.
                RaiseEvent GetValuesCompleted(Me, New GetValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAccessRightValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAccessRightValues(ByVal paramList As PersonRolesGetValuesQueryParam) As PersonRoleAccessRight()
            Dim results() As Object = Me.Invoke("GetAccessRightValues", New Object() {paramList})
            ' The reply is an array of role-to-access-right pairs. If the service returns no
            ' element, the cast yields Nothing rather than an empty array.
            Return CType(results(0),PersonRoleAccessRight())
        End Function
        
        Public Overloads Sub GetAccessRightValuesAsync(ByVal paramList As PersonRolesGetValuesQueryParam)
            Me.GetAccessRightValuesAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub GetAccessRightValuesAsync(ByVal paramList As PersonRolesGetValuesQueryParam, ByVal userState As Object)
            If (Me.GetAccessRightValuesOperationCompleted Is Nothing) Then
                Me.GetAccessRightValuesOperationCompleted = AddressOf Me.OnGetAccessRightValuesOperationCompleted
            End If
            Me.InvokeAsync("GetAccessRightValues", New Object() {paramList}, Me.GetAccessRightValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAccessRightValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAccessRightValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAccessRightValuesCompleted(Me, New GetAccessRightValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanAddSecurityRoles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanAddSecurityRoles(ByVal paramList As CanAddSecurityRoleParam) As Boolean
            Dim results() As Object = Me.Invoke("CanAddSecurityRoles", New Object() {paramList})
            ' Unboxes the reply into a Boolean. A missing reply turns into False through the VB
            ' conversion of Nothing, so a false answer and an absent answer look the same.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CanAddSecurityRolesAsync(ByVal paramList As CanAddSecurityRoleParam)
            Me.CanAddSecurityRolesAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub CanAddSecurityRolesAsync(ByVal paramList As CanAddSecurityRoleParam, ByVal userState As Object)
            If (Me.CanAddSecurityRolesOperationCompleted Is Nothing) Then
                Me.CanAddSecurityRolesOperationCompleted = AddressOf Me.OnCanAddSecurityRolesOperationCompleted
            End If
            Me.InvokeAsync("CanAddSecurityRoles", New Object() {paramList}, Me.CanAddSecurityRolesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanAddSecurityRolesOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanAddSecurityRolesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanAddSecurityRolesCompleted(Me, New CanAddSecurityRolesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveOnlineSecurityRoleGroupFromCalendars", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub RemoveOnlineSecurityRoleGroupFromCalendars(ByVal paramList As RemoveOnlineSecurityRoleGroupFromCalendarsParam)
            ' No reply value is read. Only the absence of a fault shows that the call succeeded.
            Me.Invoke("RemoveOnlineSecurityRoleGroupFromCalendars", New Object() {paramList})
        End Sub
        
        Public Overloads Sub RemoveOnlineSecurityRoleGroupFromCalendarsAsync(ByVal paramList As RemoveOnlineSecurityRoleGroupFromCalendarsParam)
            Me.RemoveOnlineSecurityRoleGroupFromCalendarsAsync(paramList, Nothing)
        End Sub
        
        Public Overloads Sub RemoveOnlineSecurityRoleGroupFromCalendarsAsync(ByVal paramList As RemoveOnlineSecurityRoleGroupFromCalendarsParam, ByVal userState As Object)
            If (Me.RemoveOnlineSecurityRoleGroupFromCalendarsOperationCompleted Is Nothing) Then
                Me.RemoveOnlineSecurityRoleGroupFromCalendarsOperationCompleted = AddressOf Me.OnRemoveOnlineSecurityRoleGroupFromCalendarsOperationCompleted
            End If
            Me.InvokeAsync("RemoveOnlineSecurityRoleGroupFromCalendars", New Object() {paramList}, Me.RemoveOnlineSecurityRoleGroupFromCalendarsOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveOnlineSecurityRoleGroupFromCalendarsOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveOnlineSecurityRoleGroupFromCalendarsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result value exists for this operation, so the plain base event argument is
                ' used with only the error, cancellation and user state.
                RaiseEvent RemoveOnlineSecurityRoleGroupFromCalendarsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call started with this same userState object. That
        ''' call's completion then reports Cancelled, and reading Result on it throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string instance are treated as not local before any URI
            ' parsing happens.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed address, so an
            ' invalid Url or setting fails here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The host comparison ignores case, and only the literal name localhost matches, not a
            ' loopback IP address. For example, localhost:8080 gives True, but localhost on the
            ' default port 80 gives False because 80 is below 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        ''' <summary>
        ''' Backing field for the session header value. It is sent as-is on every request and stays
        ''' unset until a caller assigns it.
        ''' </summary>
        Private _SessionID As String
        
        '''<summary>
        '''An unique ID of the current session.
        '''</summary>
        '''<value>String that represents the unique session identifier.</value>
        Public Property SessionID() As String Implements ISessionContainer.SessionID
            Get
                Return _SessionID
            End Get
            Set(ByVal value As String)
                _SessionID = value
            End Set
        End Property
        
        '''<summary>
        '''Adds the session header and wraps the request with the content encoding provider.
        '''</summary>
        '''<param name="uri">Uniform resource identifier</param>
        '''<remarks>This is a framework hook, and is not intended to be used in application code.</remarks>
        Protected Overrides Function GetWebRequest(ByVal uri As System.Uri) As System.Net.WebRequest
            ' The base request is cast to HttpWebRequest, which holds for http and https URLs. Any
            ' other scheme would throw InvalidCastException here.
            Dim request As System.Net.HttpWebRequest = CType(MyBase.GetWebRequest(uri),System.Net.HttpWebRequest)
            ' The header is added on each new request, so a SessionID change takes effect from the
            ' next call onwards.
            request.Headers.Add("SessionId", SessionID)
            
            ' The framework sends the returned wrapper instead of the raw request. The provider is
            ' read at this moment, so the one assigned before the call is the one used.
            Return New WSClientWebRequestHandlerSydeto(request, _ContentProvider)
        End Function
        
        '''<summary>
        '''Codec used to compress/uncompress data.
        '''</summary>
        '''<value>Class that implements the content encoding algorithm.</value>
        '''<remarks>This configuration parameter is used to initialize the web service connector.</remarks>
        Public Property ContentEncodingProvider() As IHttpContentEncodingProvider Implements IHasHttpContentEncodingProvider.ContentEncodingProvider
            Get
                Return _ContentProvider
            End Get
            Set(ByVal value As IHttpContentEncodingProvider)
                ' The provider is stored first, because the non-local branch below reads it to set
                ' decompression.
                _ContentProvider = value
                If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                    ' This repeats the constructor's credential rule for the current Url.
                    ' Assigning a provider therefore also resets how credentials were decided.
                    Me.UseDefaultCredentials = true
                    ' Undoes the explicit mark that the shadowed UseDefaultCredentials setter just
                    ' made, so that a later move to a remote URL can still drop the credentials.
                    Me.useDefaultCredentialsSetExplicitly = false
                Else
                    Me.useDefaultCredentialsSetExplicitly = true
                    ' Response decompression follows the provider's setting only for non-local
                    ' endpoints. For local URLs, the EnableDecompression setting is left as it
                    ' was.
                    Me.EnableDecompression = _ContentProvider.AcceptResponseCompress
                End If
            End Set
        End Property
        ''' <summary>
        ''' Shared by GetWebRequest and ContentEncodingProvider. It stays Nothing until the property
        ''' is set.
        ''' </summary>
        Private _ContentProvider As IHttpContentEncodingProvider
    End Class
    
    ''' <summary>
    ''' Request body for GetValues. It combines a paging and filter query with two optional
    ''' identifiers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesParam
        
        Private queryParamField As QueryParam
        
        ''' <summary>
        ''' Nullable, so the filter can be left out. With IsNullable set on the property, Nothing is
        ''' written as an explicit nil element instead of being omitted.
        ''' </summary>
        Private securityAccessIdField As System.Nullable(Of System.Guid)
        
        Private zoneIdField As System.Nullable(Of System.Guid)
        
        Public Property QueryParam() As QueryParam
            Get
                Return Me.queryParamField
            End Get
            Set
                Me.queryParamField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SecurityAccessId() As System.Nullable(Of System.Guid)
            Get
                Return Me.securityAccessIdField
            End Get
            Set
                Me.securityAccessIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ZoneId() As System.Nullable(Of System.Guid)
            Get
                Return Me.zoneIdField
            End Get
            Set
                Me.zoneIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Generic paging and filter description. The XmlInclude lets an instance of
    ''' PersonRolesGetValuesQueryParam be sent wherever this type is expected, tagged with its
    ''' runtime type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PersonRolesGetValuesQueryParam))>  _
    Public Class QueryParam
        
        ''' <summary>
        ''' Plain Integers are always serialized. An unset Take or Skip is sent as 0, not left out.
        ''' </summary>
        Private takeField As Integer
        
        Private skipField As Integer
        
        ''' <summary>
        ''' Sent as raw text. This client applies no parsing or escaping to it.
        ''' </summary>
        Private whereField As String
        
        Private sortField As String
        
        ''' <summary>
        ''' The elements are untyped. The XmlInclude of Object() on the client class lets the
        ''' serializer handle nested object arrays among them.
        ''' </summary>
        Private whereValuesField() As Object
        
        Public Property Take() As Integer
            Get
                Return Me.takeField
            End Get
            Set
                Me.takeField = value
            End Set
        End Property
        
        Public Property Skip() As Integer
            Get
                Return Me.skipField
            End Get
            Set
                Me.skipField = value
            End Set
        End Property
        
        Public Property Where() As String
            Get
                Return Me.whereField
            End Get
            Set
                Me.whereField = value
            End Set
        End Property
        
        Public Property Sort() As String
            Get
                Return Me.sortField
            End Get
            Set
                Me.sortField = value
            End Set
        End Property
        
        Public Property WhereValues() As Object()
            Get
                Return Me.whereValuesField
            End Get
            Set
                Me.whereValuesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for RemoveOnlineSecurityRoleGroupFromCalendars. It holds only the identifiers
    ''' of the roles involved.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RemoveOnlineSecurityRoleGroupFromCalendarsParam
        
        Private securityRoleIdsField() As System.Guid
        
        Public Property SecurityRoleIds() As System.Guid()
            Get
                Return Me.securityRoleIdsField
            End Get
            Set
                Me.securityRoleIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Security role record exchanged with the service inside CanAddSecurityRoleParam.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SecurityRole
        
        ''' <summary>
        ''' Non-nullable Guid fields such as this one are always written, even when never assigned.
        ''' </summary>
        Private securityRole_IDField As System.Guid
        
        Private nameField As String
        
        Private descriptionField As String
        
        Private onlineAccessCodeField As String
        
        ''' <summary>
        ''' Serialized by its enum member name, so a value with no named member in
        ''' SecurityRoleTypeMask cannot be written.
        ''' </summary>
        Private typeMaskField As SecurityRoleTypeMask
        
        Private onlineRelayOperatingTimeMsField As Integer
        
        Private realEstate_IDField As System.Guid
        
        ''' <summary>
        ''' The only optional identifier on a role. When it is Nothing, it is sent as an explicit
        ''' nil element.
        ''' </summary>
        Private zone_IDField As System.Nullable(Of System.Guid)
        
        Public Property SecurityRole_ID() As System.Guid
            Get
                Return Me.securityRole_IDField
            End Get
            Set
                Me.securityRole_IDField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property OnlineAccessCode() As String
            Get
                Return Me.onlineAccessCodeField
            End Get
            Set
                Me.onlineAccessCodeField = value
            End Set
        End Property
        
        Public Property TypeMask() As SecurityRoleTypeMask
            Get
                Return Me.typeMaskField
            End Get
            Set
                Me.typeMaskField = value
            End Set
        End Property
        
        Public Property OnlineRelayOperatingTimeMs() As Integer
            Get
                Return Me.onlineRelayOperatingTimeMsField
            End Get
            Set
                Me.onlineRelayOperatingTimeMsField = value
            End Set
        End Property
        
        Public Property RealEstate_ID() As System.Guid
            Get
                Return Me.realEstate_IDField
            End Get
            Set
                Me.realEstate_IDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Zone_ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.zone_IDField
            End Get
            Set
                Me.zone_IDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for CanAddSecurityRoles. The service answers with one Boolean for the whole
    ''' set, not one per role.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CanAddSecurityRoleParam
        
        Private securityRolesField() As SecurityRole
        
        Public Property SecurityRoles() As SecurityRole()
            Get
                Return Me.securityRolesField
            End Get
            Set
                Me.securityRolesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One pairing of a person role with an access right, as returned in the GetAccessRightValues
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PersonRoleAccessRight
        
        Private personRoleIdField As System.Guid
        
        Private accessRightIdField As System.Guid
        
        Public Property PersonRoleId() As System.Guid
            Get
                Return Me.personRoleIdField
            End Get
            Set
                Me.personRoleIdField = value
            End Set
        End Property
        
        Public Property AccessRightId() As System.Guid
            Get
                Return Me.accessRightIdField
            End Get
            Set
                Me.accessRightIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Person role record as returned inside GetValuesResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PersonRole
        
        Private personRole_IDField As System.Guid
        
        Private nameField As String
        
        Private descriptionField As String
        
        Public Property PersonRole_ID() As System.Guid
            Get
                Return Me.personRole_IDField
            End Get
            Set
                Me.personRole_IDField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of GetValues. PersonRoles may be Nothing when the service returns no roles element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetValuesResult
        
        Private personRolesField() As PersonRole
        
        Public Property PersonRoles() As PersonRole()
            Get
                Return Me.personRolesField
            End Get
            Set
                Me.personRolesField = value
            End Set
        End Property
    End Class
End Namespace
