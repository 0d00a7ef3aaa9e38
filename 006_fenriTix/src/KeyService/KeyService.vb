' Client proxy for a remote SOAP web service that handles keys, zones, tags and person history.
' Each operation is offered as a blocking call and as two event-based asynchronous overloads.
' Every blocking method passes its arguments to the base Invoke and casts the first returned
' element, while each asynchronous overload goes through InvokeAsync to a private callback that
' raises the matching Completed event. The service address comes from application settings. A
' shared flag records whether the default-credentials mode was chosen by the caller or inferred
' from a localhost URL, and the constructor, the Url setter and the ContentEncodingProvider setter
' all read or reset it. Every outgoing HTTP request carries the current SessionID as a header and
' is wrapped with the current content encoding provider, so both should be assigned before the
' first call.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports dalbeNia.Bus.wsCompression
Imports Sistemi.Bus.sms

Namespace KeyService
    
    ''' <summary>
    ''' The binding and include attributes control how the base protocol serializes calls: every
    ''' SOAP method below sends wrapped, literal document messages in the namespace named here, and
    ''' including Object() lets the serializer handle object arrays. Implementing the two interfaces
    ''' lets other code hand this proxy a session identifier and a content encoding provider without
    ''' knowing its concrete type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="KeyServiceSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class KeyService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' This field and the ten below each cache the callback for one asynchronous operation.
        ''' Each stays Nothing until the first Async call for that operation, which creates it once
        ''' and reuses it for later calls.
        ''' </summary>
        Private GetValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKeyListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetZonesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetZonesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReturnedKeyStampOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetKeyPacketValidFromDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLogicalValuesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKeyMoreInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GenerateExternalKeyRomIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsUniqueTagKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPersonHistoryListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential mode counts as settled, either because a caller assigned
        ''' UseDefaultCredentials or because the URL was not a localhost address. While it is False,
        ''' the Url setter may still switch default credentials off when the address moves away from
        ''' localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New()
            ' The endpoint is assigned through the shadowed Url property, so the credential check
            ' in that setter also runs here, before the check below.
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_KeyService_KeyService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must follow the line above. The shadowed UseDefaultCredentials setter marks
                ' the choice as explicit, and resetting the flag here records it as inferred from
                ' the URL, so a later move to a remote Url can undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote URL the mode is treated as settled, so later Url changes never
                ' touch UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the current
                ' address is localhost on a port of 1024 or more, no caller has set the mode, and
                ' the new address is not such a localhost one. The check must read MyBase.Url
                ' before it is replaced below.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writing through MyBase skips the shadowed setter, so the flag stays False.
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
                ' Any assignment, even of the current value, marks the mode as explicit, and after
                ' that the Url setter no longer changes it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetValuesCompleted As GetValuesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKeyListCompleted As GetKeyListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetZonesCompleted As GetZonesCompletedEventHandler
        
        '''<remarks/>
        Public Event SetZonesCompleted As SetZonesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetReturnedKeyStampCompleted As GetReturnedKeyStampCompletedEventHandler
        
        '''<remarks/>
        Public Event SetKeyPacketValidFromDateCompleted As SetKeyPacketValidFromDateCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLogicalValuesCompleted As GetLogicalValuesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKeyMoreInfoCompleted As GetKeyMoreInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event GenerateExternalKeyRomIdCompleted As GenerateExternalKeyRomIdCompletedEventHandler
        
        '''<remarks/>
        Public Event IsUniqueTagKeyCompleted As IsUniqueTagKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonHistoryListCompleted As GetPersonHistoryListCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetValues(ByVal paramList As GetValuesParam) As GetValuesResult
            ' Sends the parameter object as the single SOAP argument and blocks until the reply
            ' arrives. The reply is deserialized into an object array whose first element is the
            ' return value, and faults or transport errors surface as exceptions from Invoke.
            Dim results() As Object = Me.Invoke("GetValues", New Object() {paramList})
            Return CType(results(0),GetValuesResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam)
            ' Convenience overload with no user state; the result is delivered only through
            ' GetValuesCompleted.
            Me.GetValuesAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetValuesAsync(ByVal paramList As GetValuesParam, ByVal userState As Object)
            ' The delegate is created lazily on the first call and reused for every later
            ' GetValues request.
            If (Me.GetValuesOperationCompleted Is Nothing) Then
                Me.GetValuesOperationCompleted = AddressOf Me.OnGetValuesOperationCompleted
            End If
            ' Returns at once. The base class performs the request in the background, then calls
            ' the callback with userState so a handler can tell concurrent calls apart.
            Me.InvokeAsync("GetValues", New Object() {paramList}, Me.GetValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetValuesOperationCompleted(ByVal arg As Object)
            ' GetValuesCompletedEvent is the hidden backing field of the event. When nothing is
            ' subscribed, the outcome, including any error, is discarded silently.
            If (Not (Me.GetValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw result array, error and cancellation flag are forwarded unchanged, so
                ' subscribers should check Error and Cancelled before using the result.
                RaiseEvent GetValuesCompleted(Me, New GetValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetKeyList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetKeyList(ByVal paramList As GetKeyListParam) As GetKeyListResult
            ' Same request and cast pattern as GetValues, here yielding the key list result.
            Dim results() As Object = Me.Invoke("GetKeyList", New Object() {paramList})
            Return CType(results(0),GetKeyListResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKeyListAsync(ByVal paramList As GetKeyListParam)
            Me.GetKeyListAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKeyListAsync(ByVal paramList As GetKeyListParam, ByVal userState As Object)
            If (Me.GetKeyListOperationCompleted Is Nothing) Then
                Me.GetKeyListOperationCompleted = AddressOf Me.OnGetKeyListOperationCompleted
            End If
            Me.InvokeAsync("GetKeyList", New Object() {paramList}, Me.GetKeyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetKeyListOperationCompleted(ByVal arg As Object)
            ' As with every callback here, a completion with no subscriber is dropped.
            If (Not (Me.GetKeyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetKeyListCompleted(Me, New GetKeyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetZones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetZones(ByVal paramList As GetZonesParam) As GetZonesResult
            ' The zones result is the first element of the reply, cast to its declared type.
            Dim results() As Object = Me.Invoke("GetZones", New Object() {paramList})
            Return CType(results(0),GetZonesResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetZonesAsync(ByVal paramList As GetZonesParam)
            Me.GetZonesAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetZonesAsync(ByVal paramList As GetZonesParam, ByVal userState As Object)
            If (Me.GetZonesOperationCompleted Is Nothing) Then
                Me.GetZonesOperationCompleted = AddressOf Me.OnGetZonesOperationCompleted
            End If
            Me.InvokeAsync("GetZones", New Object() {paramList}, Me.GetZonesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetZonesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetZonesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetZonesCompleted(Me, New GetZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetZones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetZones(ByVal paramList As SetZonesParam)
            ' No return value is read, but a fault from the service still raises an exception from
            ' Invoke.
            Me.Invoke("SetZones", New Object() {paramList})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetZonesAsync(ByVal paramList As SetZonesParam)
            Me.SetZonesAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetZonesAsync(ByVal paramList As SetZonesParam, ByVal userState As Object)
            If (Me.SetZonesOperationCompleted Is Nothing) Then
                Me.SetZonesOperationCompleted = AddressOf Me.OnSetZonesOperationCompleted
            End If
            Me.InvokeAsync("SetZones", New Object() {paramList}, Me.SetZonesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetZonesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetZonesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to carry, completion uses the plain AsyncCompletedEventArgs,
                ' which holds only the error, the cancellation flag and the user state.
                RaiseEvent SetZonesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReturnedKeyStamp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReturnedKeyStamp(ByVal paramList As GetReturnedKeyStampParam) As GetReturnedKeyStampResult
            ' Same single-parameter pattern, returning the stamp result from the first reply
            ' element.
            Dim results() As Object = Me.Invoke("GetReturnedKeyStamp", New Object() {paramList})
            Return CType(results(0),GetReturnedKeyStampResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReturnedKeyStampAsync(ByVal paramList As GetReturnedKeyStampParam)
            Me.GetReturnedKeyStampAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReturnedKeyStampAsync(ByVal paramList As GetReturnedKeyStampParam, ByVal userState As Object)
            If (Me.GetReturnedKeyStampOperationCompleted Is Nothing) Then
                Me.GetReturnedKeyStampOperationCompleted = AddressOf Me.OnGetReturnedKeyStampOperationCompleted
            End If
            Me.InvokeAsync("GetReturnedKeyStamp", New Object() {paramList}, Me.GetReturnedKeyStampOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReturnedKeyStampOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReturnedKeyStampCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReturnedKeyStampCompleted(Me, New GetReturnedKeyStampCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetKeyPacketValidFromDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetKeyPacketValidFromDate(ByVal paramList As SetKeyPacketValidDateParam)
            ' Like SetZones, this call is fire-and-wait with no value back; only exceptions signal
            ' failure.
            Me.Invoke("SetKeyPacketValidFromDate", New Object() {paramList})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetKeyPacketValidFromDateAsync(ByVal paramList As SetKeyPacketValidDateParam)
            Me.SetKeyPacketValidFromDateAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetKeyPacketValidFromDateAsync(ByVal paramList As SetKeyPacketValidDateParam, ByVal userState As Object)
            If (Me.SetKeyPacketValidFromDateOperationCompleted Is Nothing) Then
                Me.SetKeyPacketValidFromDateOperationCompleted = AddressOf Me.OnSetKeyPacketValidFromDateOperationCompleted
            End If
            Me.InvokeAsync("SetKeyPacketValidFromDate", New Object() {paramList}, Me.SetKeyPacketValidFromDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetKeyPacketValidFromDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetKeyPacketValidFromDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like SetZones, the event reports only error, cancellation and user state.
                RaiseEvent SetKeyPacketValidFromDateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLogicalValues", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLogicalValues(ByVal paramList As GetLogicalValuesParam) As GetLogicalValuesResult
            ' The logical values result is cast from the first reply element.
            Dim results() As Object = Me.Invoke("GetLogicalValues", New Object() {paramList})
            Return CType(results(0),GetLogicalValuesResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLogicalValuesAsync(ByVal paramList As GetLogicalValuesParam)
            Me.GetLogicalValuesAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLogicalValuesAsync(ByVal paramList As GetLogicalValuesParam, ByVal userState As Object)
            If (Me.GetLogicalValuesOperationCompleted Is Nothing) Then
                Me.GetLogicalValuesOperationCompleted = AddressOf Me.OnGetLogicalValuesOperationCompleted
            End If
            Me.InvokeAsync("GetLogicalValues", New Object() {paramList}, Me.GetLogicalValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLogicalValuesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLogicalValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLogicalValuesCompleted(Me, New GetLogicalValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetKeyMoreInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetKeyMoreInfo(ByVal paramList As GetKeyMoreInfoParam) As GetKeyMoreInfoResult
            ' The extra key information is cast from the first reply element.
            Dim results() As Object = Me.Invoke("GetKeyMoreInfo", New Object() {paramList})
            Return CType(results(0),GetKeyMoreInfoResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKeyMoreInfoAsync(ByVal paramList As GetKeyMoreInfoParam)
            Me.GetKeyMoreInfoAsync(paramList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKeyMoreInfoAsync(ByVal paramList As GetKeyMoreInfoParam, ByVal userState As Object)
            If (Me.GetKeyMoreInfoOperationCompleted Is Nothing) Then
                Me.GetKeyMoreInfoOperationCompleted = AddressOf Me.OnGetKeyMoreInfoOperationCompleted
            End If
            Me.InvokeAsync("GetKeyMoreInfo", New Object() {paramList}, Me.GetKeyMoreInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetKeyMoreInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetKeyMoreInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetKeyMoreInfoCompleted(Me, New GetKeyMoreInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenerateExternalKeyRomId", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateExternalKeyRomId(ByVal fnkeyId As System.Guid) As String
            ' The Guid is sent as the only argument, and the reply is cast directly to String, so
            ' an absent value arrives as Nothing.
            Dim results() As Object = Me.Invoke("GenerateExternalKeyRomId", New Object() {fnkeyId})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GenerateExternalKeyRomIdAsync(ByVal fnkeyId As System.Guid)
            Me.GenerateExternalKeyRomIdAsync(fnkeyId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GenerateExternalKeyRomIdAsync(ByVal fnkeyId As System.Guid, ByVal userState As Object)
            If (Me.GenerateExternalKeyRomIdOperationCompleted Is Nothing) Then
                Me.GenerateExternalKeyRomIdOperationCompleted = AddressOf Me.OnGenerateExternalKeyRomIdOperationCompleted
            End If
            Me.InvokeAsync("GenerateExternalKeyRomId", New Object() {fnkeyId}, Me.GenerateExternalKeyRomIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGenerateExternalKeyRomIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GenerateExternalKeyRomIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GenerateExternalKeyRomIdCompleted(Me, New GenerateExternalKeyRomIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsUniqueTagKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUniqueTagKey(ByVal tagKey As String, ByVal tagKeyType As Integer) As Boolean
            ' Both scalars are sent in this order to match the wrapped request element. Under VB
            ' conversion rules, a Nothing reply element would convert to False.
            Dim results() As Object = Me.Invoke("IsUniqueTagKey", New Object() {tagKey, tagKeyType})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsUniqueTagKeyAsync(ByVal tagKey As String, ByVal tagKeyType As Integer)
            Me.IsUniqueTagKeyAsync(tagKey, tagKeyType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsUniqueTagKeyAsync(ByVal tagKey As String, ByVal tagKeyType As Integer, ByVal userState As Object)
            If (Me.IsUniqueTagKeyOperationCompleted Is Nothing) Then
                Me.IsUniqueTagKeyOperationCompleted = AddressOf Me.OnIsUniqueTagKeyOperationCompleted
            End If
            ' The argument array must list tagKey before tagKeyType, in the same order as the
            ' synchronous call.
            Me.InvokeAsync("IsUniqueTagKey", New Object() {tagKey, tagKeyType}, Me.IsUniqueTagKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsUniqueTagKeyOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsUniqueTagKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsUniqueTagKeyCompleted(Me, New IsUniqueTagKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonHistoryList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonHistoryList(ByVal fnkeyId As System.Guid) As ResultItem()
            Dim results() As Object = Me.Invoke("GetPersonHistoryList", New Object() {fnkeyId})
            ' The reply element is cast directly to a ResultItem array, with no copying or
            ' filtering.
            Return CType(results(0),ResultItem())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPersonHistoryListAsync(ByVal fnkeyId As System.Guid)
            Me.GetPersonHistoryListAsync(fnkeyId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPersonHistoryListAsync(ByVal fnkeyId As System.Guid, ByVal userState As Object)
            If (Me.GetPersonHistoryListOperationCompleted Is Nothing) Then
                Me.GetPersonHistoryListOperationCompleted = AddressOf Me.OnGetPersonHistoryListOperationCompleted
            End If
            Me.InvokeAsync("GetPersonHistoryList", New Object() {fnkeyId}, Me.GetPersonHistoryListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPersonHistoryListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPersonHistoryListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonHistoryListCompleted(Me, New GetPersonHistoryListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call that was started with the same userState
            ' object; its Completed event then reports Cancelled as True.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A missing URL is treated as remote.
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException.
            ' That exception reaches whichever caller asked: the constructor, the Url setter or
            ' the ContentEncodingProvider setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function

        ''' <summary>
        ''' Held only in memory and read on every request; it remains Nothing until a caller assigns
        ''' it.
        ''' </summary>
        Private _SessionID As String

        Public Property SessionID As String Implements ISessionContainer.SessionID
            Get
                Return _SessionID
            End Get
            Set(value As String)
                _SessionID = value
            End Set
        End Property

        ''' <summary>
        ''' Overrides the hook the base class uses for every outgoing call, synchronous or
        ''' asynchronous, so each request gets the session header and goes through the wrapper.
        ''' </summary>
        Protected Overrides Function GetWebRequest(ByVal uri As System.Uri) As System.Net.WebRequest
            ' The cast assumes an HTTP or HTTPS endpoint; any other request type throws
            ' InvalidCastException here.
            Dim webRequest As System.Net.HttpWebRequest = CType(MyBase.GetWebRequest(uri), System.Net.HttpWebRequest)
            ' The header value is read when each request is built, so changing SessionID affects
            ' later calls without recreating the proxy.
            webRequest.Headers.Add("SessionId", SessionID)
            ' The wrapper receives the provider as it is at this moment, which is Nothing if
            ' ContentEncodingProvider has never been set.
            Return New WSClientWebRequestHandlerSydeto(webRequest, _ContentProvider)
        End Function

        Private _ContentProvider As IHttpContentEncodingProvider

        Public Property ContentEncodingProvider As IHttpContentEncodingProvider Implements IHasHttpContentEncodingProvider.ContentEncodingProvider
            Set(value As IHttpContentEncodingProvider)
                ' The provider is stored before the branch, so the getter returns it whichever
                ' path runs.
                _ContentProvider = value
                ' Repeats the constructor's credential logic and overrides any
                ' UseDefaultCredentials choice made before this setter ran.
                If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                    Me.UseDefaultCredentials = True
                    ' This reset must follow the shadowed setter call above, which has just marked
                    ' the mode as explicit.
                    Me.useDefaultCredentialsSetExplicitly = False
                Else
                    Me.useDefaultCredentialsSetExplicitly = True
                    ' Response decompression follows the provider's AcceptResponseCompress setting
                    ' only for non-local endpoints. For a localhost URL, EnableDecompression keeps
                    ' its previous value. A later Url change does not revisit this setting.
                    Me.EnableDecompression = _ContentProvider.AcceptResponseCompress
                End If
            End Set
            Get
                Return _ContentProvider
            End Get
        End Property

    End Class
    
End Namespace
