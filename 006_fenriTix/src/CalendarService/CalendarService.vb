' Client proxy for a SOAP web service whose endpoint URL is read from application settings. Every
' remote operation has a blocking method that calls Invoke with its single parameter object, plus
' two Async overloads that call InvokeAsync and report back through a matching Completed event.
' The async path runs in three steps: the Async overload caches a SendOrPostCallback on first use,
' the base class calls it when the call ends, and the handler repackages the
' InvokeCompletedEventArgs and raises the event only if something has subscribed. Each outgoing
' request passes through GetWebRequest, which adds the SessionID as a SessionId header and wraps
' the request together with ContentEncodingProvider. Url, UseDefaultCredentials and
' ContentEncodingProvider share the useDefaultCredentialsSetExplicitly flag, which decides whether
' moving away from a localhost URL turns default credentials back off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace CalendarService
    
    ''' <summary>
    ''' Binds the proxy to the CalendarServiceSoap binding, and the XmlInclude of Object() lets the
    ''' serializer handle object arrays inside the parameter and result types. Invoke, InvokeAsync
    ''' and CancelAsync come from SoapHttpClientProtocol, and the two interfaces are met by the
    ''' SessionID and ContentEncodingProvider properties further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CalendarServiceSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class CalendarService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Each of these eleven fields holds the completion callback for one operation. A field
        ''' stays Nothing until the first Async call of that operation creates its delegate, and
        ''' every later call of that operation reuses the same delegate.
        ''' </summary>
        Private GetValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetValuesAndLinksByNetworkModuleDeviceRelaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCalendarTitlesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCalendarDatasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetNetworkModuleDeviceRelaysOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCalendarDatasByCalendarDataTitleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetSecurityRoleIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertSecurityRoleIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSecurityRoleIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CanDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCalendarDataTitlesBySecurityRolesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials count as a deliberate choice: any assignment through the
        ''' UseDefaultCredentials setter, or a non-local URL seen by the constructor or the
        ''' ContentEncodingProvider setter. While it is False, the Url setter may switch default
        ''' credentials off when the URL leaves localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The settings URL is assigned through the shadowed Url setter rather than MyBase.Url,
            ' so the credential bookkeeping in that setter also runs here.
            Me.Url = Global.fenriTix.My.MySettings.Default.dalbeNia_bus_ws_CalendarService_CalendarService
            ' A localhost URL on port 1024 or higher turns default credentials on. Assigning
            ' Me.UseDefaultCredentials marks the flag True, so the next line has to come after it
            ' to put the flag back to False. This keeps the choice provisional, so a later switch
            ' to a remote Url can undo it.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other URL counts as an explicit choice, so later Url changes leave
                ' UseDefaultCredentials as it is.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The old URL is tested before MyBase.Url is overwritten two lines down; with the
                ' order reversed, the old URL would no longer be available to test.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writing to MyBase instead of Me.UseDefaultCredentials leaves the flag False,
                    ' so this automatic change does not count as a deliberate choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment, even one that repeats the current
        ''' value, marks the choice as explicit and stops the Url setter from overriding it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' One Completed event exists per operation, and only its On...OperationCompleted handler
        ''' raises it. Operations that return a value pass their own EventArgs type built from the
        ''' Results array; the others pass a plain AsyncCompletedEventArgs.
        ''' </summary>
        Public Event GetValuesCompleted As GetValuesCompletedEventHandler
        
        Public Event GetValuesAndLinksByNetworkModuleDeviceRelaysCompleted As GetValuesAndLinksByNetworkModuleDeviceRelaysCompletedEventHandler
        
        Public Event SaveCalendarTitlesCompleted As SaveCalendarTitlesCompletedEventHandler
        
        Public Event SaveCalendarDatasCompleted As SaveCalendarDatasCompletedEventHandler
        
        Public Event SetNetworkModuleDeviceRelaysCompleted As SetNetworkModuleDeviceRelaysCompletedEventHandler
        
        Public Event GetCalendarDatasByCalendarDataTitleCompleted As GetCalendarDatasByCalendarDataTitleCompletedEventHandler
        
        Public Event SetSecurityRoleIdsCompleted As SetSecurityRoleIdsCompletedEventHandler
        
        Public Event InsertSecurityRoleIdsCompleted As InsertSecurityRoleIdsCompletedEventHandler
        
        Public Event DeleteSecurityRoleIdsCompleted As DeleteSecurityRoleIdsCompletedEventHandler
        
        Public Event CanDeleteCompleted As CanDeleteCompletedEventHandler
        
        Public Event GetCalendarDataTitlesBySecurityRolesCompleted As GetCalendarDataTitlesBySecurityRolesCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call. Invoke serializes paramList as the only wrapped argument, sends it and
        ''' waits for the reply; element 0 of the returned array is the response value, cast to
        ''' GetValuesResult. A SOAP fault or a transport failure comes back as an exception from
        ''' Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValues(ByVal paramList As GetValuesParam) As GetValuesResult
            ' The string passed to Invoke has to match this method's own name, because the base
            ' class uses it to find the method's SoapDocumentMethod attribute. Renaming the method
            ' without changing the string breaks the call.
            Dim results() As Object = Me.Invoke("GetValues", New Object() {paramList})
            Return CType(results(0),GetValuesResult)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so the Completed event arrives
        ''' with UserState set to Nothing.
        ''' </summary>
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam)
            Me.GetValuesAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback delegate on first use, then starts the request without blocking.
        ''' The base class calls OnGetValuesOperationCompleted when a response, an error or a
        ''' cancellation arrives, and carries userState through unchanged.
        ''' </summary>
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam, ByVal userState As Object)
            If (Me.GetValuesOperationCompleted Is Nothing) Then
                Me.GetValuesOperationCompleted = AddressOf Me.OnGetValuesOperationCompleted
            End If
            Me.InvokeAsync("GetValues", New Object() {paramList}, Me.GetValuesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' GetValuesCompletedEvent is the hidden delegate field that Visual Basic declares for the
        ''' GetValuesCompleted event. When nothing has subscribed, it is Nothing and the result is
        ''' dropped without being read. Otherwise arg is cast to InvokeCompletedEventArgs, and its
        ''' Results, Error, Cancelled and UserState are copied into a GetValuesCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetValuesCompleted(Me, New GetValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as GetValues: one wrapped parameter goes out, and the first element
        ''' of the response array is cast to this operation's result type. An element of any other
        ''' type throws InvalidCastException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetValuesAndLinksByNetworkModuleDeviceRelays", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValuesAndLinksByNetworkModuleDeviceRelays(ByVal paramList As GetValuesAndLinksByNetworkModuleDeviceRelaysParam) As GetValuesAndLinksByNetworkModuleDeviceRelaysResult
            Dim results() As Object = Me.Invoke("GetValuesAndLinksByNetworkModuleDeviceRelays", New Object() {paramList})
            Return CType(results(0),GetValuesAndLinksByNetworkModuleDeviceRelaysResult)
        End Function
        
        Public Overloads Sub GetValuesAndLinksByNetworkModuleDeviceRelaysAsync(ByVal paramList As GetValuesAndLinksByNetworkModuleDeviceRelaysParam)
            Me.GetValuesAndLinksByNetworkModuleDeviceRelaysAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached in this operation's own field, so when calls overlap, each
        ''' completion still reaches the handler for its own operation.
        ''' </summary>
        Public Overloads Sub GetValuesAndLinksByNetworkModuleDeviceRelaysAsync(ByVal paramList As GetValuesAndLinksByNetworkModuleDeviceRelaysParam, ByVal userState As Object)
            If (Me.GetValuesAndLinksByNetworkModuleDeviceRelaysOperationCompleted Is Nothing) Then
                Me.GetValuesAndLinksByNetworkModuleDeviceRelaysOperationCompleted = AddressOf Me.OnGetValuesAndLinksByNetworkModuleDeviceRelaysOperationCompleted
            End If
            Me.InvokeAsync("GetValuesAndLinksByNetworkModuleDeviceRelays", New Object() {paramList}, Me.GetValuesAndLinksByNetworkModuleDeviceRelaysOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results is passed uncast to this operation's EventArgs type, so no cast to the result
        ''' type happens in this handler.
        ''' </summary>
        Private Sub OnGetValuesAndLinksByNetworkModuleDeviceRelaysOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetValuesAndLinksByNetworkModuleDeviceRelaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetValuesAndLinksByNetworkModuleDeviceRelaysCompleted(Me, New GetValuesAndLinksByNetworkModuleDeviceRelaysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No return value. The response array from Invoke is discarded, so the only sign of
        ''' success is that no exception was thrown. The SOAP action and the method name read
        ''' SaveCalendarTitles even though the parameter type is SaveCalendarDataTitlesParam.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveCalendarTitles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SaveCalendarTitles(ByVal paramList As SaveCalendarDataTitlesParam)
            Me.Invoke("SaveCalendarTitles", New Object() {paramList})
        End Sub
        
        Public Overloads Sub SaveCalendarTitlesAsync(ByVal paramList As SaveCalendarDataTitlesParam)
            Me.SaveCalendarTitlesAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is checked for Nothing before each call, so the delegate is created
        ''' only once over the proxy's lifetime.
        ''' </summary>
        Public Overloads Sub SaveCalendarTitlesAsync(ByVal paramList As SaveCalendarDataTitlesParam, ByVal userState As Object)
            If (Me.SaveCalendarTitlesOperationCompleted Is Nothing) Then
                Me.SaveCalendarTitlesOperationCompleted = AddressOf Me.OnSaveCalendarTitlesOperationCompleted
            End If
            Me.InvokeAsync("SaveCalendarTitles", New Object() {paramList}, Me.SaveCalendarTitlesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With nothing to return, the event carries a plain AsyncCompletedEventArgs. Subscribers
        ''' learn about a failure or cancellation only from its Error and Cancelled properties.
        ''' </summary>
        Private Sub OnSaveCalendarTitlesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveCalendarTitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveCalendarTitlesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocks until the service replies, even though nothing is returned, so the caller waits
        ''' the full round trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveCalendarDatas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SaveCalendarDatas(ByVal paramList As SaveCalendarDatasParam)
            Me.Invoke("SaveCalendarDatas", New Object() {paramList})
        End Sub
        
        Public Overloads Sub SaveCalendarDatasAsync(ByVal paramList As SaveCalendarDatasParam)
            Me.SaveCalendarDatasAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState given here comes back on the SaveCalendarDatasCompleted event and
        ''' identifies the call to CancelAsync.
        ''' </summary>
        Public Overloads Sub SaveCalendarDatasAsync(ByVal paramList As SaveCalendarDatasParam, ByVal userState As Object)
            If (Me.SaveCalendarDatasOperationCompleted Is Nothing) Then
                Me.SaveCalendarDatasOperationCompleted = AddressOf Me.OnSaveCalendarDatasOperationCompleted
            End If
            Me.InvokeAsync("SaveCalendarDatas", New Object() {paramList}, Me.SaveCalendarDatasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' No subscriber means the outcome, including any Error, is dropped unseen.
        ''' </summary>
        Private Sub OnSaveCalendarDatasOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveCalendarDatasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveCalendarDatasCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Void operation. Only an exception from Invoke shows that the call failed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetNetworkModuleDeviceRelays", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetNetworkModuleDeviceRelays(ByVal paramList As SetNetworkModuleDeviceRelaysParam)
            Me.Invoke("SetNetworkModuleDeviceRelays", New Object() {paramList})
        End Sub
        
        Public Overloads Sub SetNetworkModuleDeviceRelaysAsync(ByVal paramList As SetNetworkModuleDeviceRelaysParam)
            Me.SetNetworkModuleDeviceRelaysAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call and returns at once, so paramList should not be changed while the
        ''' request may still be serializing it.
        ''' </summary>
        Public Overloads Sub SetNetworkModuleDeviceRelaysAsync(ByVal paramList As SetNetworkModuleDeviceRelaysParam, ByVal userState As Object)
            If (Me.SetNetworkModuleDeviceRelaysOperationCompleted Is Nothing) Then
                Me.SetNetworkModuleDeviceRelaysOperationCompleted = AddressOf Me.OnSetNetworkModuleDeviceRelaysOperationCompleted
            End If
            Me.InvokeAsync("SetNetworkModuleDeviceRelays", New Object() {paramList}, Me.SetNetworkModuleDeviceRelaysOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetNetworkModuleDeviceRelaysCompleted with only the error, cancellation and state
        ''' details, because the operation returns nothing.
        ''' </summary>
        Private Sub OnSetNetworkModuleDeviceRelaysOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetNetworkModuleDeviceRelaysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetNetworkModuleDeviceRelaysCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the first response element cast to GetCalendarDatasByCalendarDataTitleResult.
        ''' The cast runs with Option Strict Off, and an element of a different type throws
        ''' InvalidCastException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCalendarDatasByCalendarDataTitle", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCalendarDatasByCalendarDataTitle(ByVal paramList As GetCalendarDatasByCalendarDataTitleParam) As GetCalendarDatasByCalendarDataTitleResult
            Dim results() As Object = Me.Invoke("GetCalendarDatasByCalendarDataTitle", New Object() {paramList})
            Return CType(results(0),GetCalendarDatasByCalendarDataTitleResult)
        End Function
        
        Public Overloads Sub GetCalendarDatasByCalendarDataTitleAsync(ByVal paramList As GetCalendarDatasByCalendarDataTitleParam)
            Me.GetCalendarDatasByCalendarDataTitleAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnGetCalendarDatasByCalendarDataTitleOperationCompleted, then hands the
        ''' request to InvokeAsync.
        ''' </summary>
        Public Overloads Sub GetCalendarDatasByCalendarDataTitleAsync(ByVal paramList As GetCalendarDatasByCalendarDataTitleParam, ByVal userState As Object)
            If (Me.GetCalendarDatasByCalendarDataTitleOperationCompleted Is Nothing) Then
                Me.GetCalendarDatasByCalendarDataTitleOperationCompleted = AddressOf Me.OnGetCalendarDatasByCalendarDataTitleOperationCompleted
            End If
            Me.InvokeAsync("GetCalendarDatasByCalendarDataTitle", New Object() {paramList}, Me.GetCalendarDatasByCalendarDataTitleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the raw Results array in this operation's own EventArgs type, which subscribers
        ''' read for the typed result.
        ''' </summary>
        Private Sub OnGetCalendarDatasByCalendarDataTitleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCalendarDatasByCalendarDataTitleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCalendarDatasByCalendarDataTitleCompleted(Me, New GetCalendarDatasByCalendarDataTitleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Void call. A successful return only means that no exception came back from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetSecurityRoleIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetSecurityRoleIds(ByVal paramList As SetSecurityRoleIdsParam)
            Me.Invoke("SetSecurityRoleIds", New Object() {paramList})
        End Sub
        
        Public Overloads Sub SetSecurityRoleIdsAsync(ByVal paramList As SetSecurityRoleIdsParam)
            Me.SetSecurityRoleIdsAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same asynchronous pattern as the other void operations, with its own cached callback.
        ''' </summary>
        Public Overloads Sub SetSecurityRoleIdsAsync(ByVal paramList As SetSecurityRoleIdsParam, ByVal userState As Object)
            If (Me.SetSecurityRoleIdsOperationCompleted Is Nothing) Then
                Me.SetSecurityRoleIdsOperationCompleted = AddressOf Me.OnSetSecurityRoleIdsOperationCompleted
            End If
            Me.InvokeAsync("SetSecurityRoleIds", New Object() {paramList}, Me.SetSecurityRoleIdsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports completion through AsyncCompletedEventArgs, because SetSecurityRoleIds returns
        ''' no data.
        ''' </summary>
        Private Sub OnSetSecurityRoleIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetSecurityRoleIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetSecurityRoleIdsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Void call. Its SOAP action, InsertSecurityRoleIds, is separate from SetSecurityRoleIds
        ''' even though the calling shape is the same.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertSecurityRoleIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InsertSecurityRoleIds(ByVal paramList As InsertSecurityRoleIdsParam)
            Me.Invoke("InsertSecurityRoleIds", New Object() {paramList})
        End Sub
        
        Public Overloads Sub InsertSecurityRoleIdsAsync(ByVal paramList As InsertSecurityRoleIdsParam)
            Me.InsertSecurityRoleIdsAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' The first call creates OnInsertSecurityRoleIdsOperationCompleted as the callback, and
        ''' later calls reuse it.
        ''' </summary>
        Public Overloads Sub InsertSecurityRoleIdsAsync(ByVal paramList As InsertSecurityRoleIdsParam, ByVal userState As Object)
            If (Me.InsertSecurityRoleIdsOperationCompleted Is Nothing) Then
                Me.InsertSecurityRoleIdsOperationCompleted = AddressOf Me.OnInsertSecurityRoleIdsOperationCompleted
            End If
            Me.InvokeAsync("InsertSecurityRoleIds", New Object() {paramList}, Me.InsertSecurityRoleIdsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Returns without doing anything when InsertSecurityRoleIdsCompleted has no handlers.
        ''' </summary>
        Private Sub OnInsertSecurityRoleIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertSecurityRoleIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertSecurityRoleIdsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Void call that blocks until the service replies or throws.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteSecurityRoleIds", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DeleteSecurityRoleIds(ByVal paramList As DeleteSecurityRoleIdsParam)
            Me.Invoke("DeleteSecurityRoleIds", New Object() {paramList})
        End Sub
        
        Public Overloads Sub DeleteSecurityRoleIdsAsync(ByVal paramList As DeleteSecurityRoleIdsParam)
            Me.DeleteSecurityRoleIdsAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts DeleteSecurityRoleIds without blocking; its outcome is visible only through
        ''' DeleteSecurityRoleIdsCompleted.
        ''' </summary>
        Public Overloads Sub DeleteSecurityRoleIdsAsync(ByVal paramList As DeleteSecurityRoleIdsParam, ByVal userState As Object)
            If (Me.DeleteSecurityRoleIdsOperationCompleted Is Nothing) Then
                Me.DeleteSecurityRoleIdsOperationCompleted = AddressOf Me.OnDeleteSecurityRoleIdsOperationCompleted
            End If
            Me.InvokeAsync("DeleteSecurityRoleIds", New Object() {paramList}, Me.DeleteSecurityRoleIdsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies Error, Cancelled and UserState into a plain AsyncCompletedEventArgs for
        ''' subscribers.
        ''' </summary>
        Private Sub OnDeleteSecurityRoleIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteSecurityRoleIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSecurityRoleIdsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the first response element as CanDeleteResult. The caller reads the answer from
        ''' that object, not from a Boolean return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanDelete(ByVal paramList As CanDeleteParam) As CanDeleteResult
            Dim results() As Object = Me.Invoke("CanDelete", New Object() {paramList})
            Return CType(results(0),CanDeleteResult)
        End Function
        
        Public Overloads Sub CanDeleteAsync(ByVal paramList As CanDeleteParam)
            Me.CanDeleteAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached callback routes the finished call to OnCanDeleteOperationCompleted.
        ''' </summary>
        Public Overloads Sub CanDeleteAsync(ByVal paramList As CanDeleteParam, ByVal userState As Object)
            If (Me.CanDeleteOperationCompleted Is Nothing) Then
                Me.CanDeleteOperationCompleted = AddressOf Me.OnCanDeleteOperationCompleted
            End If
            Me.InvokeAsync("CanDelete", New Object() {paramList}, Me.CanDeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Results array is passed to CanDeleteCompletedEventArgs only when someone is
        ''' listening.
        ''' </summary>
        Private Sub OnCanDeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CanDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CanDeleteCompleted(Me, New CanDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call whose first response element is cast to
        ''' GetCalendarDataTitlesBySecurityRolesResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCalendarDataTitlesBySecurityRoles", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCalendarDataTitlesBySecurityRoles(ByVal paramList As GetCalendarDataTitlesBySecurityRolesParam) As GetCalendarDataTitlesBySecurityRolesResult
            Dim results() As Object = Me.Invoke("GetCalendarDataTitlesBySecurityRoles", New Object() {paramList})
            Return CType(results(0),GetCalendarDataTitlesBySecurityRolesResult)
        End Function
        
        Public Overloads Sub GetCalendarDataTitlesBySecurityRolesAsync(ByVal paramList As GetCalendarDataTitlesBySecurityRolesParam)
            Me.GetCalendarDataTitlesBySecurityRolesAsync(paramList, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback, then calls InvokeAsync with the wrapped parameter and the caller's
        ''' userState.
        ''' </summary>
        Public Overloads Sub GetCalendarDataTitlesBySecurityRolesAsync(ByVal paramList As GetCalendarDataTitlesBySecurityRolesParam, ByVal userState As Object)
            If (Me.GetCalendarDataTitlesBySecurityRolesOperationCompleted Is Nothing) Then
                Me.GetCalendarDataTitlesBySecurityRolesOperationCompleted = AddressOf Me.OnGetCalendarDataTitlesBySecurityRolesOperationCompleted
            End If
            Me.InvokeAsync("GetCalendarDataTitlesBySecurityRoles", New Object() {paramList}, Me.GetCalendarDataTitlesBySecurityRolesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps Results, Error, Cancelled and UserState in
        ''' GetCalendarDataTitlesBySecurityRolesCompletedEventArgs before raising the event.
        ''' </summary>
        Private Sub OnGetCalendarDataTitlesBySecurityRolesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCalendarDataTitlesBySecurityRolesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCalendarDataTitlesBySecurityRolesCompleted(Me, New GetCalendarDataTitlesBySecurityRolesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base CancelAsync. The pending call started with the same userState
        ''' reaches its On...OperationCompleted handler with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points to a local development server. Nothing, or the String.Empty
        ''' instance itself, returns False without parsing. Otherwise the URL must have a port of
        ''' 1024 or higher and a host equal to localhost in any letter case.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' and that exception reaches whichever caller passed the URL: the constructor, the Url
            ' setter or the ContentEncodingProvider setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        ''' <summary>
        ''' Backing store for SessionID. It is read again every time a request is built.
        ''' </summary>
        Private _SessionID As String
        
        ''' <summary>
        ''' Plain storage with no checks. Whatever value is present when GetWebRequest runs is sent,
        ''' so a change affects only calls started afterwards.
        ''' </summary>
        Public Property SessionID As String Implements ISessionContainer.SessionID
            Get
                Return _SessionID
            End Get
            Set
                _SessionID = value
            End Set
        End Property
        
        ''' <summary>
        ''' The base class calls this for each Invoke and InvokeAsync call, so every operation
        ''' passes through here before anything is sent.
        ''' </summary>
        Protected Overrides Function GetWebRequest(uri As System.Uri) As System.Net.WebRequest
            Dim wr As System.Net.WebRequest = MyBase.GetWebRequest(uri)
            ' The cast assumes an HTTP or HTTPS endpoint; any other request type throws
            ' InvalidCastException. The header is added before wrapping, so the wrapper receives a
            ' request that already carries it.
            CType(wr, System.Net.HttpWebRequest).Headers.Add("SessionId",Me.SessionID)
            ' Every call gets a new WSClientWebRequestHandlerSydeto around the request. It holds
            ' whatever _ContentProvider is at that moment, which is still Nothing if
            ' ContentEncodingProvider was never assigned.
            Return New WSClientWebRequestHandlerSydeto(CType(wr, System.Net.HttpWebRequest), _ContentProvider)
        End Function
        
        ''' <summary>
        ''' Set only through ContentEncodingProvider, and handed to each request wrapper in
        ''' GetWebRequest.
        ''' </summary>
        Private _ContentProvider As IHttpContentEncodingProvider
        
        Public Property ContentEncodingProvider As IHttpContentEncodingProvider Implements IHasHttpContentEncodingProvider.ContentEncodingProvider
            Get
                Return _ContentProvider
            End Get
            Set
                ' The provider is stored first, because the non-local branch below reads
                ' AcceptResponseCompress from _ContentProvider.
                _ContentProvider = value
                ' Repeats the constructor's credential decision against the current Url. In the
                ' local branch, the flag is set back to False after the UseDefaultCredentials
                ' setter marked it True, and EnableDecompression is left unchanged.
                If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                    Me.UseDefaultCredentials = true
                    Me.useDefaultCredentialsSetExplicitly = false
                Else
                    ' Marks credentials as explicit, so later Url changes no longer turn default
                    ' credentials off.
                    Me.useDefaultCredentialsSetExplicitly = true
                    ' Response decompression follows the provider's AcceptResponseCompress.
                    ' Assigning Nothing while Url is not local throws NullReferenceException on
                    ' this line, after the flag is already set.
                    EnableDecompression = _ContentProvider.AcceptResponseCompress
                End If
            End Set
        End Property
        
    End Class
    
End Namespace
