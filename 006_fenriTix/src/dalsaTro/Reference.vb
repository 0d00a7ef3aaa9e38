' Calls a remote SOAP report service over HTTP. Each public operation packs its arguments into an
' object array in parameter order and hands it, with its own name, to the base protocol's Invoke
' or InvokeAsync, then casts the first result to the declared type. An async call lazily creates
' one cached callback per operation. The base class calls that callback on completion, and it
' rewraps the InvokeCompletedEventArgs into the operation's own event args only when a handler is
' attached. Every outgoing request passes through GetWebRequest, which wraps the HTTP request
' together with the content-encoding provider. The Url and UseDefaultCredentials properties share
' one flag that decides whether leaving a localhost URL switches default credentials off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace dalsaTro
    
    ''' <summary>
    ''' Client for the raldanexReportServiceSoap binding. Each operation has a blocking method, two
    ''' ...Async overloads and a private handler that raises the matching ...Completed event. Every
    ''' request is built in GetWebRequest. Default credentials follow the rules in the constructors
    ''' and in the Url and UseDefaultCredentials properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="raldanexReportServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class raldanexReportService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion callback for CreateSession, built on the first CreateSessionAsync call
        ''' and reused after that. Each ...OperationCompleted field below plays the same role for
        ''' the operation in its name, so a new operation needs its own field, Async overloads and
        ''' handler wired the same way.
        ''' </summary>
        Private CreateSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private KillSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetProgramStationJobListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCompanyReportingLogoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPersonAndKeysWithAccessesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStartPageDataByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetExpireKeySelectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKeySelectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLockSelectionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLockKeyMapByLockGroupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReportTextByReportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials count as chosen. The UseDefaultCredentials setter sets it, and so
        ''' does either constructor for a non-localhost URL. It is False only after a constructor
        ''' has turned default credentials on for a localhost URL, and the Url setter reads it to
        ''' decide whether leaving localhost should switch them back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Encoding provider passed to the second constructor. It stays Nothing when the
        ''' parameterless constructor is used, and it is handed as is to every request wrapper built
        ''' in GetWebRequest.
        ''' </summary>
        Private _ContentProvider As IHttpContentEncodingProvider
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings and goes through the shadowed Url
            ' setter below. If the base URL is still Nothing or empty at that moment, the setter's
            ' test on the old URL is False and it only stores the new value.
            Me.Url = My.MySettings.Default.dalbeNia_bus_ws_dalsaTro_raldanexReportService
            ' Example: a settings URL whose host is localhost with port 8080 takes the first
            ' branch. The same host on the default HTTP port 80, or any other host, takes the
            ' second.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through the shadowed property also sets the flag to True. The next
                ' line must come after this one so the credentials are marked as implied by the
                ' local URL rather than chosen by a caller. Swapping the two lines would leave the
                ' flag True and stop the Url setter from ever clearing them.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other URL counts as an explicit choice. No shown code sets the flag back to
                ' False, so later URL changes never touch UseDefaultCredentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides. Code that holds this object through a base-class
        ''' reference sets the base Url directly and skips the credential rule here.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when all three tests hold: the current
                ' URL is localhost on port 1024 or above, a constructor turned them on rather than
                ' a caller, and the new URL is not such a localhost URL. Example: moving from
                ' localhost port 8080 to a remote host clears them, while moving between two
                ' localhost ports leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to the base property directly so the explicit-choice flag stays
                    ' False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the test, because the test needs the old value
                ' still held in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so each write through this class also records that a caller
        ''' made the choice. Writes through a base-class reference do not update the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on the Url setter no longer switches default credentials off when the
                ' URL moves away from localhost.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CreateSessionCompleted As CreateSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event KillSessionCompleted As KillSessionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetProgramStationJobListCompleted As GetProgramStationJobListCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCompanyReportingLogoCompleted As GetCompanyReportingLogoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPersonAndKeysWithAccessesCompleted As GetPersonAndKeysWithAccessesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetStartPageDataByLockGroupCompleted As GetStartPageDataByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExpireKeySelectionCompleted As GetExpireKeySelectionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKeySelectionCompleted As GetKeySelectionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockSelectionCompleted As GetLockSelectionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTCompleted As GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLockKeyMapByLockGroupCompleted As GetLockKeyMapByLockGroupCompletedEventHandler
        
        '''<remarks/>
        Public Event GetReportTextByReportCompleted As GetReportTextByReportCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateSession", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateSession(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer) As String
            ' Invoke looks up the SOAP method by the name given here, so the name must match this
            ' method's own name. The array must list the four arguments in parameter order, and
            ' they are serialized as children of one wrapped request element.
            Dim results() As Object = Me.Invoke("CreateSession", New Object() {vUserName, vPassword, vCode, vWSInterfaceVersion})
            ' With no ByRef parameters, the results array holds only the return value at index 0.
            ' CType leaves a missing value as Nothing for String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateSessionAsync(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer)
            ' Passes Nothing as the state. Callers that need to tell calls apart in the completed
            ' event, or to cancel one, use the overload that takes userState.
            Me.CreateSessionAsync(vUserName, vPassword, vCode, vWSInterfaceVersion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateSessionAsync(ByVal vUserName As String, ByVal vPassword As String, ByVal vCode As String, ByVal vWSInterfaceVersion As Integer, ByVal userState As Object)
            ' The delegate is created once and kept in the field, so repeated async calls share
            ' one delegate instance.
            If (Me.CreateSessionOperationCompleted Is Nothing) Then
                Me.CreateSessionOperationCompleted = AddressOf Me.OnCreateSessionOperationCompleted
            End If
            ' Returns at once. The base class runs the request and calls the cached callback with
            ' an InvokeCompletedEventArgs when the call finishes, fails or is cancelled.
            Me.InvokeAsync("CreateSession", New Object() {vUserName, vPassword, vCode, vWSInterfaceVersion}, Me.CreateSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateSessionOperationCompleted(ByVal arg As Object)
            ' CreateSessionCompletedEvent is the hidden backing field Visual Basic declares for
            ' the CreateSessionCompleted event. With no handler attached, the result is dropped
            ' without building event args.
            If (Not (Me.CreateSessionCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged, so a failed call
                ' still raises the event, with Error set.
                RaiseEvent CreateSessionCompleted(Me, New CreateSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/KillSession", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KillSession(ByVal vSessionID As String) As Boolean
            ' The session ID string is the only argument sent.
            Dim results() As Object = Me.Invoke("KillSession", New Object() {vSessionID})
            ' Because of Visual Basic conversion rules, a Nothing result converts to False rather
            ' than failing the cast.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub KillSessionAsync(ByVal vSessionID As String)
            ' Forwards with a Nothing state, so handlers of KillSessionCompleted cannot tell such
            ' calls apart by UserState.
            Me.KillSessionAsync(vSessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub KillSessionAsync(ByVal vSessionID As String, ByVal userState As Object)
            If (Me.KillSessionOperationCompleted Is Nothing) Then
                Me.KillSessionOperationCompleted = AddressOf Me.OnKillSessionOperationCompleted
            End If
            ' The one-element array must stay in step with the single parameter of the blocking
            ' KillSession method, since both send the same SOAP method.
            Me.InvokeAsync("KillSession", New Object() {vSessionID}, Me.KillSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnKillSessionOperationCompleted(ByVal arg As Object)
            ' Tests the KillSessionCompleted backing field, so the callback does no work when no
            ' handler is attached.
            If (Not (Me.KillSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent KillSessionCompleted(Me, New KillSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProgramStationJobList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProgramStationJobList(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyIDList As String) As System.Data.DataTable
            ' Sends the session ID, the lock group Guid and the ID list string in that order.
            ' XmlSerializer writes the Guid in its standard text form.
            Dim results() As Object = Me.Invoke("GetProgramStationJobList", New Object() {vSessionID, vLockGroupID, vFProgKeyIDList})
            ' The response is read as an untyped DataTable, and the cast fails if that slot holds
            ' any other type.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetProgramStationJobListAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyIDList As String)
            ' Forwards with a Nothing state to the overload that does the work.
            Me.GetProgramStationJobListAsync(vSessionID, vLockGroupID, vFProgKeyIDList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetProgramStationJobListAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFProgKeyIDList As String, ByVal userState As Object)
            If (Me.GetProgramStationJobListOperationCompleted Is Nothing) Then
                Me.GetProgramStationJobListOperationCompleted = AddressOf Me.OnGetProgramStationJobListOperationCompleted
            End If
            ' Argument order here must match the blocking GetProgramStationJobList method, since
            ' both map positionally onto the same SOAP parameters.
            Me.InvokeAsync("GetProgramStationJobList", New Object() {vSessionID, vLockGroupID, vFProgKeyIDList}, Me.GetProgramStationJobListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProgramStationJobListOperationCompleted(ByVal arg As Object)
            ' Skips building event args when nothing subscribes to
            ' GetProgramStationJobListCompleted.
            If (Not (Me.GetProgramStationJobListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProgramStationJobListCompleted(Me, New GetProgramStationJobListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCompanyReportingLogo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanyReportingLogo(ByVal vSessionID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The XmlElement attribute on the return type marks the response element as
            ' base64Binary, so the serializer decodes that text into bytes before the cast.
            Dim results() As Object = Me.Invoke("GetCompanyReportingLogo", New Object() {vSessionID})
            ' A Nothing result stays Nothing, so callers must check before using the array as
            ' image data.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCompanyReportingLogoAsync(ByVal vSessionID As String)
            ' Forwards with a Nothing state.
            Me.GetCompanyReportingLogoAsync(vSessionID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCompanyReportingLogoAsync(ByVal vSessionID As String, ByVal userState As Object)
            If (Me.GetCompanyReportingLogoOperationCompleted Is Nothing) Then
                Me.GetCompanyReportingLogoOperationCompleted = AddressOf Me.OnGetCompanyReportingLogoOperationCompleted
            End If
            ' The result bytes reach the event handler through Results from the completion
            ' callback, not through a return value.
            Me.InvokeAsync("GetCompanyReportingLogo", New Object() {vSessionID}, Me.GetCompanyReportingLogoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCompanyReportingLogoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCompanyReportingLogoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCompanyReportingLogoCompleted(Me, New GetCompanyReportingLogoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPersonAndKeysWithAccesses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPersonAndKeysWithAccesses(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vPersonKeysAndAccessesFilter As String, ByVal vRealEstateID As System.Guid) As dsPersonKeys
            ' Five arguments including two Guids. The two filter strings are passed through
            ' unchanged, with no checks on this side.
            Dim results() As Object = Me.Invoke("GetPersonAndKeysWithAccesses", New Object() {vSessionID, vLockGroupID, vFNKeyIDFilter, vPersonKeysAndAccessesFilter, vRealEstateID})
            ' The response is read against the schema of the typed dataset dsPersonKeys.
            Return CType(results(0),dsPersonKeys)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPersonAndKeysWithAccessesAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vPersonKeysAndAccessesFilter As String, ByVal vRealEstateID As System.Guid)
            ' Forwards with a Nothing state.
            Me.GetPersonAndKeysWithAccessesAsync(vSessionID, vLockGroupID, vFNKeyIDFilter, vPersonKeysAndAccessesFilter, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPersonAndKeysWithAccessesAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vPersonKeysAndAccessesFilter As String, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            If (Me.GetPersonAndKeysWithAccessesOperationCompleted Is Nothing) Then
                Me.GetPersonAndKeysWithAccessesOperationCompleted = AddressOf Me.OnGetPersonAndKeysWithAccessesOperationCompleted
            End If
            ' Keep this array in the same five-slot order as the blocking method's call, or the
            ' service receives arguments in the wrong slots.
            Me.InvokeAsync("GetPersonAndKeysWithAccesses", New Object() {vSessionID, vLockGroupID, vFNKeyIDFilter, vPersonKeysAndAccessesFilter, vRealEstateID}, Me.GetPersonAndKeysWithAccessesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPersonAndKeysWithAccessesOperationCompleted(ByVal arg As Object)
            ' Raises GetPersonAndKeysWithAccessesCompleted only when a handler is attached.
            If (Not (Me.GetPersonAndKeysWithAccessesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPersonAndKeysWithAccessesCompleted(Me, New GetPersonAndKeysWithAccessesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetStartPageDataByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStartPageDataByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid) As dsStartPage
            ' The real-estate Guid is the third argument here but the last one in
            ' GetPersonAndKeysWithAccesses. Each array follows its own method's parameter list.
            Dim results() As Object = Me.Invoke("GetStartPageDataByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID})
            ' Cast to the typed dataset dsStartPage.
            Return CType(results(0),dsStartPage)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetStartPageDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid)
            ' Forwards with a Nothing state.
            Me.GetStartPageDataByLockGroupAsync(vSessionID, vLockGroupID, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetStartPageDataByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            If (Me.GetStartPageDataByLockGroupOperationCompleted Is Nothing) Then
                Me.GetStartPageDataByLockGroupOperationCompleted = AddressOf Me.OnGetStartPageDataByLockGroupOperationCompleted
            End If
            ' Uses the same three-slot array as the blocking call.
            Me.InvokeAsync("GetStartPageDataByLockGroup", New Object() {vSessionID, vLockGroupID, vRealEstateID}, Me.GetStartPageDataByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStartPageDataByLockGroupOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when GetStartPageDataByLockGroupCompleted has no handler.
            If (Not (Me.GetStartPageDataByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStartPageDataByLockGroupCompleted(Me, New GetStartPageDataByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetExpireKeySelection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExpireKeySelection(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vRealEstateID As System.Guid) As dsFNKey
            ' GetExpireKeySelection and GetKeySelection take the same parameters and both return
            ' dsFNKey. Only the method name string and the SOAP action tell them apart, so copying
            ' one into the other without changing the name would call the wrong operation.
            Dim results() As Object = Me.Invoke("GetExpireKeySelection", New Object() {vSessionID, vLockGroupID, vFNKeyIDFilter, vRealEstateID})
            ' Cast to the typed dataset dsFNKey.
            Return CType(results(0),dsFNKey)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetExpireKeySelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vRealEstateID As System.Guid)
            ' Forwards with a Nothing state.
            Me.GetExpireKeySelectionAsync(vSessionID, vLockGroupID, vFNKeyIDFilter, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetExpireKeySelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            If (Me.GetExpireKeySelectionOperationCompleted Is Nothing) Then
                Me.GetExpireKeySelectionOperationCompleted = AddressOf Me.OnGetExpireKeySelectionOperationCompleted
            End If
            ' The name string here must stay GetExpireKeySelection, not GetKeySelection.
            Me.InvokeAsync("GetExpireKeySelection", New Object() {vSessionID, vLockGroupID, vFNKeyIDFilter, vRealEstateID}, Me.GetExpireKeySelectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExpireKeySelectionOperationCompleted(ByVal arg As Object)
            ' Raises GetExpireKeySelectionCompleted only when a handler is attached.
            If (Not (Me.GetExpireKeySelectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExpireKeySelectionCompleted(Me, New GetExpireKeySelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetKeySelection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetKeySelection(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vRealEstateID As System.Guid) As dsFNKey
            ' Same argument layout as GetExpireKeySelection, sent under the GetKeySelection name.
            Dim results() As Object = Me.Invoke("GetKeySelection", New Object() {vSessionID, vLockGroupID, vFNKeyIDFilter, vRealEstateID})
            ' Returns the same typed dataset as GetExpireKeySelection.
            Return CType(results(0),dsFNKey)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKeySelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vRealEstateID As System.Guid)
            ' Forwards with a Nothing state.
            Me.GetKeySelectionAsync(vSessionID, vLockGroupID, vFNKeyIDFilter, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKeySelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFNKeyIDFilter As String, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            If (Me.GetKeySelectionOperationCompleted Is Nothing) Then
                Me.GetKeySelectionOperationCompleted = AddressOf Me.OnGetKeySelectionOperationCompleted
            End If
            ' The name string must stay GetKeySelection so the completion reaches this operation's
            ' handler and event.
            Me.InvokeAsync("GetKeySelection", New Object() {vSessionID, vLockGroupID, vFNKeyIDFilter, vRealEstateID}, Me.GetKeySelectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetKeySelectionOperationCompleted(ByVal arg As Object)
            ' Raises GetKeySelectionCompleted only when a handler is attached.
            If (Not (Me.GetKeySelectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetKeySelectionCompleted(Me, New GetKeySelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockSelection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockSelection(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFLockID As String) As dsFLock
            ' Sends the session ID, the lock group and then vFLockID as a single string.
            Dim results() As Object = Me.Invoke("GetLockSelection", New Object() {vSessionID, vLockGroupID, vFLockID})
            ' Cast to the typed dataset dsFLock.
            Return CType(results(0),dsFLock)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockSelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFLockID As String)
            ' Forwards with a Nothing state.
            Me.GetLockSelectionAsync(vSessionID, vLockGroupID, vFLockID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockSelectionAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFLockID As String, ByVal userState As Object)
            If (Me.GetLockSelectionOperationCompleted Is Nothing) Then
                Me.GetLockSelectionOperationCompleted = AddressOf Me.OnGetLockSelectionOperationCompleted
            End If
            ' Uses the same three-slot array as the blocking call.
            Me.InvokeAsync("GetLockSelection", New Object() {vSessionID, vLockGroupID, vFLockID}, Me.GetLockSelectionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockSelectionOperationCompleted(ByVal arg As Object)
            ' Raises GetLockSelectionCompleted only when a handler is attached.
            If (Not (Me.GetLockSelectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLockSelectionCompleted(Me, New GetLockSelectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDT(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPacketIDs As String) As dsAdapter.PacketHeaderDataWithL_IDDataTable
            ' vPacketIDs is sent as one string after the session and lock group arguments.
            Dim results() As Object = Me.Invoke("GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDT", New Object() {vSessionID, vLockGroupID, vPacketIDs})
            ' The result is a table type nested in dsAdapter rather than a whole dataset, and a
            ' response of any other type fails the cast.
            Return CType(results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPacketIDs As String)
            ' Forwards with a Nothing state.
            Me.GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTAsync(vSessionID, vLockGroupID, vPacketIDs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vPacketIDs As String, ByVal userState As Object)
            If (Me.GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTOperationCompleted Is Nothing) Then
                Me.GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTOperationCompleted = AddressOf Me.OnGetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTOperationCompleted
            End If
            ' Uses the same three-slot array as the blocking call.
            Me.InvokeAsync("GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDT", New Object() {vSessionID, vLockGroupID, vPacketIDs}, Me.GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTOperationCompleted(ByVal arg As Object)
            ' Raises the packet-header completed event only when a handler is attached.
            If (Not (Me.GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTCompleted(Me, New GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLockKeyMapByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLockKeyMapByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFLockIDFilter As String, ByVal vRealEstateID As System.Guid) As System.Data.DataSet
            ' Sends the lock filter string and the real-estate Guid after the session and lock
            ' group arguments.
            Dim results() As Object = Me.Invoke("GetLockKeyMapByLockGroup", New Object() {vSessionID, vLockGroupID, vFLockIDFilter, vRealEstateID})
            ' Unlike most operations here, the result is an untyped DataSet, so its tables and
            ' columns come only from the response schema.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLockKeyMapByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFLockIDFilter As String, ByVal vRealEstateID As System.Guid)
            ' Forwards with a Nothing state.
            Me.GetLockKeyMapByLockGroupAsync(vSessionID, vLockGroupID, vFLockIDFilter, vRealEstateID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLockKeyMapByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vFLockIDFilter As String, ByVal vRealEstateID As System.Guid, ByVal userState As Object)
            If (Me.GetLockKeyMapByLockGroupOperationCompleted Is Nothing) Then
                Me.GetLockKeyMapByLockGroupOperationCompleted = AddressOf Me.OnGetLockKeyMapByLockGroupOperationCompleted
            End If
            ' Uses the same four-slot array as the blocking call.
            Me.InvokeAsync("GetLockKeyMapByLockGroup", New Object() {vSessionID, vLockGroupID, vFLockIDFilter, vRealEstateID}, Me.GetLockKeyMapByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLockKeyMapByLockGroupOperationCompleted(ByVal arg As Object)
            ' Raises GetLockKeyMapByLockGroupCompleted only when a handler is attached.
            If (Not (Me.GetLockKeyMapByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLockKeyMapByLockGroupCompleted(Me, New GetLockKeyMapByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReportTextByReport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReportTextByReport(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioReportTextID As String, ByVal vLanguageCode As String) As dsZalrorioReportText.ZalrorioReportTextDataTable
            ' The language code is the last of the four arguments, after the report text ID.
            Dim results() As Object = Me.Invoke("GetReportTextByReport", New Object() {vSessionID, vLockGroupID, vZalrorioReportTextID, vLanguageCode})
            ' Returns a nested table type of dsZalrorioReportText. A response of any other type fails
            ' the cast.
            Return CType(results(0),dsZalrorioReportText.ZalrorioReportTextDataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReportTextByReportAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioReportTextID As String, ByVal vLanguageCode As String)
            ' Forwards with a Nothing state.
            Me.GetReportTextByReportAsync(vSessionID, vLockGroupID, vZalrorioReportTextID, vLanguageCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReportTextByReportAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vZalrorioReportTextID As String, ByVal vLanguageCode As String, ByVal userState As Object)
            If (Me.GetReportTextByReportOperationCompleted Is Nothing) Then
                Me.GetReportTextByReportOperationCompleted = AddressOf Me.OnGetReportTextByReportOperationCompleted
            End If
            ' Uses the same four-slot array as the blocking call.
            Me.InvokeAsync("GetReportTextByReport", New Object() {vSessionID, vLockGroupID, vZalrorioReportTextID, vLanguageCode}, Me.GetReportTextByReportOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReportTextByReportOperationCompleted(ByVal arg As Object)
            ' Raises GetReportTextByReportCompleted only when a handler is attached.
            If (Not (Me.GetReportTextByReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReportTextByReportCompleted(Me, New GetReportTextByReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base. To cancel a call, pass the same object that was given as
            ' userState to one of the ...Async overloads; a cancelled call reports Cancelled in
            ' its completed event.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL names the host localhost on a port of 1024 or higher. The
        ''' constructors and the Url setter use the answer to choose credential handling.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing or an empty string counts as not local, so the caller takes the remote
                ' branch.
                Return false
            End If
            ' A string that is not an absolute URI makes the Uri constructor throw, so such a
            ' value fails here rather than returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
        ''' <summary>
        ''' Takes the encoding provider used for decompression and for every request wrapper. Unlike
        ''' the parameterless constructor, it does not load the URL from settings, so Url keeps
        ''' whatever the base holds until a caller assigns it.
        ''' </summary>
        Public Sub New(ByVal contentProvider As IHttpContentEncodingProvider)
            MyBase.New
            ' Stored before the credential check because the else branch reads it.
            _ContentProvider = contentProvider
            ' If Url is Nothing or empty at this point, the test is False and the else branch
            ' runs.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Same order rule as in the parameterless constructor: the flag is reset to False
                ' only after the property write has set it to True.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
                ' Decompression follows the provider's setting only in this branch; for a
                ' localhost URL, EnableDecompression keeps the base default. The provider must be
                ' non-Nothing when this branch runs.
                EnableDecompression = _ContentProvider.AcceptResponseCompress
            End If
        End Sub
        
        ''' <summary>
        ''' The base class calls this for each request made by Invoke or InvokeAsync, so every
        ''' operation above passes through it.
        ''' </summary>
        Protected Overrides Function GetWebRequest(ByVal uri As System.Uri) As System.Net.WebRequest
            ' The base request is cast to HttpWebRequest, so only HTTP or HTTPS endpoints work
            ' here. The wrapper gets the same provider instance for every request, or Nothing when
            ' the parameterless constructor was used.
            Dim req As WSClientWebRequestHandlerSydeto = New WSClientWebRequestHandlerSydeto(CType(MyBase.GetWebRequest(uri),System.Net.HttpWebRequest), _ContentProvider)
            ' Returning the wrapper means the SOAP message is written and sent through it instead
            ' of through the plain request.
            Return req
        End Function
    End Class
    
End Namespace
