' Client-side SOAP calls to a remote service for lock and access lists, floor-plan pictures and
' their lock pointer size, location picture points, session checks, company logos and FProgKey
' delete and initialization-data checks. Each operation has the same four parts. A blocking
' function packs its arguments into an object array in parameter order, sends them through the
' inherited Invoke and casts the first result. A short async overload forwards with no user state
' to a full async overload, which lazily caches a completion delegate and calls InvokeAsync. A
' private handler then turns the finished call into an operation-specific event, raised only when
' something has subscribed. Every call sends a session id string first, and the only state the
' methods share is the cached delegate fields and event backing fields.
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
        
        ''' <summary>
        ''' Document/literal, wrapped style: the request body is a single element named after the
        ''' operation, with one child element per parameter in declaration order, and the response
        ''' is unwrapped the same way; the action string is what the server uses to route the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocksAndAccessesByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocksAndAccessesByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndAccessesFilter As String, ByVal vRealEstateID As System.Guid, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vSecurityAccessMode As System.Nullable(Of Short)) As System.Data.DataSet
            ' Invoke blocks the calling thread until the response arrives; a SOAP fault from the
            ' server surfaces here as an exception instead of a return value. The method name
            ' string must equal this function's own name, because the base class uses it to find
            ' the attribute and parameter metadata on this method, so renaming one without the
            ' other breaks the call.
            Dim results() As Object = Me.Invoke("GetLocksAndAccessesByLockGroup", New Object() {vSessionID, vLockGroupID, vLockAndAccessesFilter, vRealEstateID, vSecurityAccessMode})
            ' Element 0 of the result array is always the operation's return value; any further
            ' elements hold ByRef parameters, and this operation has none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state, so calls started through it
        ''' cannot be told apart or cancelled one by one through a state object.
        ''' </summary>
        Public Overloads Sub GetLocksAndAccessesByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndAccessesFilter As String, ByVal vRealEstateID As System.Guid, ByVal vSecurityAccessMode As System.Nullable(Of Short))
            Me.GetLocksAndAccessesByLockGroupAsync(vSessionID, vLockGroupID, vLockAndAccessesFilter, vRealEstateID, vSecurityAccessMode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the same request without blocking; the result comes back later through the
        ''' GetLocksAndAccessesByLockGroupCompleted event, not from this call.
        ''' </summary>
        Public Overloads Sub GetLocksAndAccessesByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vLockAndAccessesFilter As String, ByVal vRealEstateID As System.Guid, ByVal vSecurityAccessMode As System.Nullable(Of Short), ByVal userState As Object)
            ' The completion delegate is created on first use and then reused by every later async
            ' call of this operation, so only one delegate object exists per client instance.
            If (Me.GetLocksAndAccessesByLockGroupOperationCompleted Is Nothing) Then
                Me.GetLocksAndAccessesByLockGroupOperationCompleted = AddressOf Me.OnGetLocksAndAccessesByLockGroupOperationCompleted
            End If
            ' InvokeAsync returns at once and calls the cached delegate when the request finishes,
            ' fails or is cancelled; a non-Nothing userState has to be unique among calls still
            ' pending on this client or the base class rejects it, and the same value can later be
            ' given to CancelAsync.
            Me.InvokeAsync("GetLocksAndAccessesByLockGroup", New Object() {vSessionID, vLockGroupID, vLockAndAccessesFilter, vRealEstateID, vSecurityAccessMode}, Me.GetLocksAndAccessesByLockGroupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async call of this operation ends; arg is the base class's
        ''' InvokeCompletedEventArgs passed as Object.
        ''' </summary>
        Private Sub OnGetLocksAndAccessesByLockGroupOperationCompleted(ByVal arg As Object)
            ' GetLocksAndAccessesByLockGroupCompletedEvent is the hidden backing field of the
            ' event; it is Nothing while no handler is attached, and in that case the result, and
            ' any error, is simply dropped.
            If (Not (Me.GetLocksAndAccessesByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed over unchanged, so a
                ' subscriber sees failures through the event arguments instead of a thrown
                ' exception.
                RaiseEvent GetLocksAndAccessesByLockGroupCompleted(Me, New GetLocksAndAccessesByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertUpdateFloorPlan", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertUpdateFloorPlan(ByVal vSessionID As String, ByVal voDT As dsLocationPicture.LocationPictureDataTable) As dsLocationPicture.LocationPictureDataTable
            ' Sends the typed LocationPictureDataTable serialized as XML in the request body,
            ' along with the session id.
            Dim results() As Object = Me.Invoke("InsertUpdateFloorPlan", New Object() {vSessionID, voDT})
            ' The returned table is built from the response element, so whatever the server
            ' changed or added reaches the caller only through this return value; voDT is passed
            ' ByVal and is only read to build the request.
            Return CType(results(0),dsLocationPicture.LocationPictureDataTable)
        End Function
        
        Public Overloads Sub InsertUpdateFloorPlanAsync(ByVal vSessionID As String, ByVal voDT As dsLocationPicture.LocationPictureDataTable)
            ' Forwards with Nothing as user state; see the full overload for how the completion
            ' delegate is wired.
            Me.InsertUpdateFloorPlanAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub InsertUpdateFloorPlanAsync(ByVal vSessionID As String, ByVal voDT As dsLocationPicture.LocationPictureDataTable, ByVal userState As Object)
            ' Same lazy, one-time delegate caching as the other operations; each operation keeps
            ' its own field, so their handlers never mix.
            If (Me.InsertUpdateFloorPlanOperationCompleted Is Nothing) Then
                Me.InsertUpdateFloorPlanOperationCompleted = AddressOf Me.OnInsertUpdateFloorPlanOperationCompleted
            End If
            ' The argument array must keep the order {vSessionID, voDT} used by the blocking
            ' function, since the serializer maps values to parameter elements by position.
            Me.InvokeAsync("InsertUpdateFloorPlan", New Object() {vSessionID, voDT}, Me.InsertUpdateFloorPlanOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUpdateFloorPlanOperationCompleted(ByVal arg As Object)
            ' With no subscriber attached to InsertUpdateFloorPlanCompleted, the finished call is
            ' ignored.
            If (Not (Me.InsertUpdateFloorPlanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data in InsertUpdateFloorPlanCompletedEventArgs before
                ' raising the event to the subscribers.
                RaiseEvent InsertUpdateFloorPlanCompleted(Me, New InsertUpdateFloorPlanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetFloorPlanLockPointerSize", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetFloorPlanLockPointerSize(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid, ByVal vLockPointerSize As Integer) As Boolean
            ' For example, a call with a session id, a picture Guid and 12 sends the array
            ' {vSessionID, vLocationPictureID, 12}, which becomes three child elements in that
            ' order.
            Dim results() As Object = Me.Invoke("SetFloorPlanLockPointerSize", New Object() {vSessionID, vLocationPictureID, vLockPointerSize})
            ' CType converts element 0 to Boolean; a Nothing value would convert to False under VB
            ' conversion rules, so False does not by itself tell a refusal apart from an empty
            ' answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SetFloorPlanLockPointerSizeAsync(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid, ByVal vLockPointerSize As Integer)
            ' Forwards with Nothing as user state to the full async overload.
            Me.SetFloorPlanLockPointerSizeAsync(vSessionID, vLocationPictureID, vLockPointerSize, Nothing)
        End Sub
        
        Public Overloads Sub SetFloorPlanLockPointerSizeAsync(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid, ByVal vLockPointerSize As Integer, ByVal userState As Object)
            ' Creates the SetFloorPlanLockPointerSize completion delegate only once and reuses it
            ' afterwards.
            If (Me.SetFloorPlanLockPointerSizeOperationCompleted Is Nothing) Then
                Me.SetFloorPlanLockPointerSizeOperationCompleted = AddressOf Me.OnSetFloorPlanLockPointerSizeOperationCompleted
            End If
            ' Non-blocking version of the size update; the Boolean answer arrives through the
            ' SetFloorPlanLockPointerSizeCompleted event.
            Me.InvokeAsync("SetFloorPlanLockPointerSize", New Object() {vSessionID, vLocationPictureID, vLockPointerSize}, Me.SetFloorPlanLockPointerSizeOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetFloorPlanLockPointerSizeOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when SetFloorPlanLockPointerSizeCompletedEvent is Nothing, that
            ' is, when nobody listens.
            If (Not (Me.SetFloorPlanLockPointerSizeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments receive the same Results array that holds the Boolean at
                ' index 0.
                RaiseEvent SetFloorPlanLockPointerSizeCompleted(Me, New SetFloorPlanLockPointerSizeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFloorPlanLockPointerSize", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFloorPlanLockPointerSize(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid) As Integer
            ' Reads the pointer size stored for one location picture; the request carries only the
            ' session id and the picture Guid.
            Dim results() As Object = Me.Invoke("GetFloorPlanLockPointerSize", New Object() {vSessionID, vLocationPictureID})
            ' CType to Integer; by VB conversion rules a Nothing element would give 0 instead of
            ' an exception.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GetFloorPlanLockPointerSizeAsync(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid)
            ' Forwards with Nothing as user state.
            Me.GetFloorPlanLockPointerSizeAsync(vSessionID, vLocationPictureID, Nothing)
        End Sub
        
        Public Overloads Sub GetFloorPlanLockPointerSizeAsync(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid, ByVal userState As Object)
            ' One cached delegate per client for GetFloorPlanLockPointerSize.
            If (Me.GetFloorPlanLockPointerSizeOperationCompleted Is Nothing) Then
                Me.GetFloorPlanLockPointerSizeOperationCompleted = AddressOf Me.OnGetFloorPlanLockPointerSizeOperationCompleted
            End If
            ' The array order {vSessionID, vLocationPictureID} mirrors the blocking function and
            ' has to stay in step with it.
            Me.InvokeAsync("GetFloorPlanLockPointerSize", New Object() {vSessionID, vLocationPictureID}, Me.GetFloorPlanLockPointerSizeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFloorPlanLockPointerSizeOperationCompleted(ByVal arg As Object)
            ' No subscriber means the completed call is silently discarded.
            If (Not (Me.GetFloorPlanLockPointerSizeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result travels inside Results and is passed to
                ' GetFloorPlanLockPointerSizeCompletedEventArgs.
                RaiseEvent GetFloorPlanLockPointerSizeCompleted(Me, New GetFloorPlanLockPointerSizeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return value carries a base64Binary data type, so the image bytes travel as base64
        ''' text in the XML response and are decoded back into a byte array by the serializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFloorPlanImage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFloorPlanImage(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Picture bytes are requested by location picture id; large images make this blocking
            ' call hold the thread for the whole transfer, which the async overloads avoid.
            Dim results() As Object = Me.Invoke("GetFloorPlanImage", New Object() {vSessionID, vLocationPictureID})
            ' Element 0 is cast straight to Byte(); no image format is checked here, so the bytes
            ' are returned exactly as the server encoded them.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetFloorPlanImageAsync(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid)
            ' Forwards with Nothing as user state.
            Me.GetFloorPlanImageAsync(vSessionID, vLocationPictureID, Nothing)
        End Sub
        
        Public Overloads Sub GetFloorPlanImageAsync(ByVal vSessionID As String, ByVal vLocationPictureID As System.Guid, ByVal userState As Object)
            ' Lazily caches the GetFloorPlanImage completion delegate.
            If (Me.GetFloorPlanImageOperationCompleted Is Nothing) Then
                Me.GetFloorPlanImageOperationCompleted = AddressOf Me.OnGetFloorPlanImageOperationCompleted
            End If
            ' Returns at once; the decoded bytes arrive later in the Results of the completed
            ' event.
            Me.InvokeAsync("GetFloorPlanImage", New Object() {vSessionID, vLocationPictureID}, Me.GetFloorPlanImageOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFloorPlanImageOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached.
            If (Not (Me.GetFloorPlanImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState through to
                ' GetFloorPlanImageCompletedEventArgs.
                RaiseEvent GetFloorPlanImageCompleted(Me, New GetFloorPlanImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFloorPlanByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFloorPlanByLockGroup(ByVal vSessionID As String, ByVal vLockGroup As System.Guid) As dsLocationPicture.LocationPictureDataTable
            ' Looks up floor plans by lock group Guid; the parameter is named vLockGroup here, and
            ' that name becomes the XML element name in the request, so it must match what the
            ' server expects.
            Dim results() As Object = Me.Invoke("GetFloorPlanByLockGroup", New Object() {vSessionID, vLockGroup})
            ' The response is read back as the same typed LocationPictureDataTable that
            ' InsertUpdateFloorPlan sends and returns.
            Return CType(results(0),dsLocationPicture.LocationPictureDataTable)
        End Function
        
        Public Overloads Sub GetFloorPlanByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid)
            ' Forwards with Nothing as user state.
            Me.GetFloorPlanByLockGroupAsync(vSessionID, vLockGroup, Nothing)
        End Sub
        
        Public Overloads Sub GetFloorPlanByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Guid, ByVal userState As Object)
            ' One-time creation of the GetFloorPlanByLockGroup completion delegate.
            If (Me.GetFloorPlanByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFloorPlanByLockGroupOperationCompleted = AddressOf Me.OnGetFloorPlanByLockGroupOperationCompleted
            End If
            ' Arguments are packed in the same order as in the blocking call.
            Me.InvokeAsync("GetFloorPlanByLockGroup", New Object() {vSessionID, vLockGroup}, Me.GetFloorPlanByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFloorPlanByLockGroupOperationCompleted(ByVal arg As Object)
            ' Skips raising when the event has no subscribers.
            If (Not (Me.GetFloorPlanByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in GetFloorPlanByLockGroupCompletedEventArgs before
                ' raising the event.
                RaiseEvent GetFloorPlanByLockGroupCompleted(Me, New GetFloorPlanByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string and the method name use this exact spelling, and the server matches
        ''' operations by it, so neither may be changed on the client alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveLocationPicutrePoint", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveLocationPicutrePoint(ByVal vSessionID As String, ByVal vLocationPicturePointType As Short, ByVal vID As System.Guid, ByVal vLocationPointX As Double, ByVal vLocationPointY As Double, ByVal vLocationPicture_ID As System.Guid, ByVal vLocationPictureAttributesXML As String) As Boolean
            ' Sends seven values in declaration order: session id, point type as Short, point id,
            ' X and Y as Double, owning picture id and an attributes string. The string is
            ' serialized as escaped text, so any XML inside it reaches the server as text, not as
            ' nested elements.
            Dim results() As Object = Me.Invoke("SaveLocationPicutrePoint", New Object() {vSessionID, vLocationPicturePointType, vID, vLocationPointX, vLocationPointY, vLocationPicture_ID, vLocationPictureAttributesXML})
            ' The Boolean result is read from element 0, as in the other Boolean operations.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SaveLocationPicutrePointAsync(ByVal vSessionID As String, ByVal vLocationPicturePointType As Short, ByVal vID As System.Guid, ByVal vLocationPointX As Double, ByVal vLocationPointY As Double, ByVal vLocationPicture_ID As System.Guid, ByVal vLocationPictureAttributesXML As String)
            ' Forwards all seven values plus Nothing as user state.
            Me.SaveLocationPicutrePointAsync(vSessionID, vLocationPicturePointType, vID, vLocationPointX, vLocationPointY, vLocationPicture_ID, vLocationPictureAttributesXML, Nothing)
        End Sub
        
        Public Overloads Sub SaveLocationPicutrePointAsync(ByVal vSessionID As String, ByVal vLocationPicturePointType As Short, ByVal vID As System.Guid, ByVal vLocationPointX As Double, ByVal vLocationPointY As Double, ByVal vLocationPicture_ID As System.Guid, ByVal vLocationPictureAttributesXML As String, ByVal userState As Object)
            ' Caches the SaveLocationPicutrePoint completion delegate on first use.
            If (Me.SaveLocationPicutrePointOperationCompleted Is Nothing) Then
                Me.SaveLocationPicutrePointOperationCompleted = AddressOf Me.OnSaveLocationPicutrePointOperationCompleted
            End If
            ' The seven-element array has to match the blocking function's order exactly; swapping
            ' X and Y, for instance, would still compile but would send each value under the other
            ' element's name.
            Me.InvokeAsync("SaveLocationPicutrePoint", New Object() {vSessionID, vLocationPicturePointType, vID, vLocationPointX, vLocationPointY, vLocationPicture_ID, vLocationPictureAttributesXML}, Me.SaveLocationPicutrePointOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveLocationPicutrePointOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event and no report of the outcome.
            If (Not (Me.SaveLocationPicutrePointCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SaveLocationPicutrePointCompleted with the raw completion data wrapped in
                ' its own args type.
                RaiseEvent SaveLocationPicutrePointCompleted(Me, New SaveLocationPicutrePointCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsSessionValid", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsSessionValid(ByVal vSessionID As String) As Boolean
            ' The only operation that sends nothing but the session id and asks about that session
            ' itself.
            Dim results() As Object = Me.Invoke("IsSessionValid", New Object() {vSessionID})
            ' As with the other Boolean results, a Nothing element converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsSessionValidAsync(ByVal vSessionID As String)
            ' Forwards with Nothing as user state.
            Me.IsSessionValidAsync(vSessionID, Nothing)
        End Sub
        
        Public Overloads Sub IsSessionValidAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' Lazily caches the IsSessionValid completion delegate.
            If (Me.IsSessionValidOperationCompleted Is Nothing) Then
                Me.IsSessionValidOperationCompleted = AddressOf Me.OnIsSessionValidOperationCompleted
            End If
            ' Non-blocking session check; the answer comes back through IsSessionValidCompleted.
            Me.InvokeAsync("IsSessionValid", New Object() {vSessionID}, Me.IsSessionValidOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsSessionValidOperationCompleted(ByVal arg As Object)
            ' A completed check is ignored unless a handler is attached.
            If (Not (Me.IsSessionValidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completion data on in IsSessionValidCompletedEventArgs.
                RaiseEvent IsSessionValidCompleted(Me, New IsSessionValidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the floor-plan image, the logo comes back as base64Binary and is decoded into a
        ''' byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCompanyLogo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanyLogo(ByVal vSessionID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Takes only the session id, so the server decides which logo to return from the
            ' session alone.
            Dim results() As Object = Me.Invoke("GetCompanyLogo", New Object() {vSessionID})
            ' The decoded bytes are returned unchanged.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetCompanyLogoAsync(ByVal vSessionID As String)
            ' Forwards with Nothing as user state.
            Me.GetCompanyLogoAsync(vSessionID, Nothing)
        End Sub
        
        Public Overloads Sub GetCompanyLogoAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' One cached delegate per client for GetCompanyLogo.
            If (Me.GetCompanyLogoOperationCompleted Is Nothing) Then
                Me.GetCompanyLogoOperationCompleted = AddressOf Me.OnGetCompanyLogoOperationCompleted
            End If
            ' Returns at once; the bytes arrive in the Results of GetCompanyLogoCompleted.
            Me.InvokeAsync("GetCompanyLogo", New Object() {vSessionID}, Me.GetCompanyLogoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCompanyLogoOperationCompleted(ByVal arg As Object)
            ' No handler attached means the downloaded logo is discarded.
            If (Not (Me.GetCompanyLogoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in GetCompanyLogoCompletedEventArgs.
                RaiseEvent GetCompanyLogoCompleted(Me, New GetCompanyLogoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate operation from GetCompanyLogo with the same shape: a session id in,
        ''' base64-decoded bytes out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCompanyReportingLogo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanyReportingLogo(ByVal vSessionID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Blocks until the reporting logo bytes arrive or a fault is thrown.
            Dim results() As Object = Me.Invoke("GetCompanyReportingLogo", New Object() {vSessionID})
            ' Casts element 0 to Byte() as returned.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetCompanyReportingLogoAsync(ByVal vSessionID As String)
            ' Forwards with Nothing as user state.
            Me.GetCompanyReportingLogoAsync(vSessionID, Nothing)
        End Sub
        
        Public Overloads Sub GetCompanyReportingLogoAsync(ByVal vSessionID As String, ByVal userState As Object)
            ' Caches the GetCompanyReportingLogo completion delegate on first use.
            If (Me.GetCompanyReportingLogoOperationCompleted Is Nothing) Then
                Me.GetCompanyReportingLogoOperationCompleted = AddressOf Me.OnGetCompanyReportingLogoOperationCompleted
            End If
            ' Starts the request without blocking the caller.
            Me.InvokeAsync("GetCompanyReportingLogo", New Object() {vSessionID}, Me.GetCompanyReportingLogoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCompanyReportingLogoOperationCompleted(ByVal arg As Object)
            ' The event is raised only when someone subscribed.
            If (Not (Me.GetCompanyReportingLogoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState to
                ' GetCompanyReportingLogoCompletedEventArgs.
                RaiseEvent GetCompanyReportingLogoCompleted(Me, New GetCompanyReportingLogoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFProgKeyCanDeleteByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFProgKeyCanDeleteByLockGroup(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid) As dsFProgKey.FProgKeyDataTable
            ' Sends a session id and lock group Guid and receives a typed FProgKeyDataTable, the
            ' same table type the three following operations exchange.
            Dim results() As Object = Me.Invoke("GetFProgKeyCanDeleteByLockGroup", New Object() {vSessionID, vLockGroupID})
            ' The table is rebuilt from the response and cast from element 0.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        Public Overloads Sub GetFProgKeyCanDeleteByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid)
            ' Forwards with Nothing as user state.
            Me.GetFProgKeyCanDeleteByLockGroupAsync(vSessionID, vLockGroupID, Nothing)
        End Sub
        
        Public Overloads Sub GetFProgKeyCanDeleteByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal userState As Object)
            ' One-time creation of the GetFProgKeyCanDeleteByLockGroup completion delegate.
            If (Me.GetFProgKeyCanDeleteByLockGroupOperationCompleted Is Nothing) Then
                Me.GetFProgKeyCanDeleteByLockGroupOperationCompleted = AddressOf Me.OnGetFProgKeyCanDeleteByLockGroupOperationCompleted
            End If
            ' Arguments {vSessionID, vLockGroupID} are kept in the blocking function's order.
            Me.InvokeAsync("GetFProgKeyCanDeleteByLockGroup", New Object() {vSessionID, vLockGroupID}, Me.GetFProgKeyCanDeleteByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFProgKeyCanDeleteByLockGroupOperationCompleted(ByVal arg As Object)
            ' Skips raising when the event has no handler.
            If (Not (Me.GetFProgKeyCanDeleteByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in GetFProgKeyCanDeleteByLockGroupCompletedEventArgs.
                RaiseEvent GetFProgKeyCanDeleteByLockGroupCompleted(Me, New GetFProgKeyCanDeleteByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanFProgKeyDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanFProgKeyDelete(ByVal vSessionID As String, ByRef voDT As dsFProgKey.FProgKeyDataTable) As pniFProgKeyCanDeleteErrorType
            ' voDT is sent as input and also expected back, because it is a ByRef parameter; the
            ' response then holds two values.
            Dim results() As Object = Me.Invoke("CanFProgKeyDelete", New Object() {vSessionID, voDT})
            ' Element 1 holds the table returned for the ByRef parameter, and it replaces the
            ' caller's variable. After the call, voDT points to the table from the response, not
            ' to the one passed in.
            voDT = CType(results(1),dsFProgKey.FProgKeyDataTable)
            ' Element 0 is the return value, cast to the pniFProgKeyCanDeleteErrorType type.
            Return CType(results(0),pniFProgKeyCanDeleteErrorType)
        End Function
        
        ''' <summary>
        ''' The async overloads take voDT ByVal, so the caller's variable is never replaced; the
        ''' table sent back arrives only inside the Results passed to the completed event.
        ''' </summary>
        Public Overloads Sub CanFProgKeyDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable)
            ' Forwards with Nothing as user state.
            Me.CanFProgKeyDeleteAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub CanFProgKeyDeleteAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable, ByVal userState As Object)
            ' Caches the CanFProgKeyDelete completion delegate on first use.
            If (Me.CanFProgKeyDeleteOperationCompleted Is Nothing) Then
                Me.CanFProgKeyDeleteOperationCompleted = AddressOf Me.OnCanFProgKeyDeleteOperationCompleted
            End If
            ' The same two-element array as the blocking call; the response still carries both the
            ' return value and the table.
            Me.InvokeAsync("CanFProgKeyDelete", New Object() {vSessionID, voDT}, Me.CanFProgKeyDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanFProgKeyDeleteOperationCompleted(ByVal arg As Object)
            ' With no subscriber, both returned values are dropped.
            If (Not (Me.CanFProgKeyDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results here holds both the return value at index 0 and the table at index 1,
                ' and both are passed on in CanFProgKeyDeleteCompletedEventArgs.
                RaiseEvent CanFProgKeyDeleteCompleted(Me, New CanFProgKeyDeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanFProgKeyRemoveInitializationData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanFProgKeyRemoveInitializationData(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable) As dsFProgKey.FProgKeyDataTable
            ' Unlike CanFProgKeyDelete, the table is passed ByVal here, so the server's answer
            ' comes back only as a separate return value.
            Dim results() As Object = Me.Invoke("CanFProgKeyRemoveInitializationData", New Object() {vSessionID, voDT})
            ' Casts element 0 to a typed FProgKeyDataTable; the table passed in stays as the
            ' caller's own variable.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        Public Overloads Sub CanFProgKeyRemoveInitializationDataAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable)
            ' Forwards with Nothing as user state.
            Me.CanFProgKeyRemoveInitializationDataAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub CanFProgKeyRemoveInitializationDataAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable, ByVal userState As Object)
            ' One cached delegate per client for CanFProgKeyRemoveInitializationData.
            If (Me.CanFProgKeyRemoveInitializationDataOperationCompleted Is Nothing) Then
                Me.CanFProgKeyRemoveInitializationDataOperationCompleted = AddressOf Me.OnCanFProgKeyRemoveInitializationDataOperationCompleted
            End If
            ' Starts the check without blocking; the returned table arrives through the completed
            ' event.
            Me.InvokeAsync("CanFProgKeyRemoveInitializationData", New Object() {vSessionID, voDT}, Me.CanFProgKeyRemoveInitializationDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnCanFProgKeyRemoveInitializationDataOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when no handler is attached.
            If (Not (Me.CanFProgKeyRemoveInitializationDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in
                ' CanFProgKeyRemoveInitializationDataCompletedEventArgs.
                RaiseEvent CanFProgKeyRemoveInitializationDataCompleted(Me, New CanFProgKeyRemoveInitializationDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors CanFProgKeyRemoveInitializationData: same parameters, same table type in and
        ''' out, but a different action string, so the server runs a different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanFProgKeyAddInitializationData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanFProgKeyAddInitializationData(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable) As dsFProgKey.FProgKeyDataTable
            ' Blocks until the server answers; voDT is only read to build the request.
            Dim results() As Object = Me.Invoke("CanFProgKeyAddInitializationData", New Object() {vSessionID, voDT})
            ' The server's table comes back as the return value taken from element 0.
            Return CType(results(0),dsFProgKey.FProgKeyDataTable)
        End Function
        
        Public Overloads Sub CanFProgKeyAddInitializationDataAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable)
            ' Forwards with Nothing as user state.
            Me.CanFProgKeyAddInitializationDataAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub CanFProgKeyAddInitializationDataAsync(ByVal vSessionID As String, ByVal voDT As dsFProgKey.FProgKeyDataTable, ByVal userState As Object)
            ' Creates and caches the completion delegate for CanFProgKeyAddInitializationData
            ' once, then reuses it.
            If (Me.CanFProgKeyAddInitializationDataOperationCompleted Is Nothing) Then
                Me.CanFProgKeyAddInitializationDataOperationCompleted = AddressOf Me.OnCanFProgKeyAddInitializationDataOperationCompleted
            End If
            ' Returns at once; the cached delegate receives the InvokeCompletedEventArgs when the
            ' call finishes, fails or is cancelled.
            Me.InvokeAsync("CanFProgKeyAddInitializationData", New Object() {vSessionID, voDT}, Me.CanFProgKeyAddInitializationDataOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
