' Client-side SOAP calls to a remote web service, built on the SoapHttpClientProtocol base class.
' They cover person checks, security access groups, lock-to-key links, key access codes and user
' groups. Every operation but the last has three parts: a blocking method that packs its arguments
' into an object array, calls Invoke and casts the first returned element; two ...Async overloads
' that route through InvokeAsync; and a private On...OperationCompleted method that turns the base
' class callback into the operation's public Completed event. Each operation keeps one callback
' delegate field, created on its first async call and reused afterwards. The name string and
' argument order passed to Invoke or InvokeAsync must match the blocking method's name and
' parameter list, because that method's SOAP attributes drive serialization on both paths.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports fenriTix.raldanexBusinessObjects
Imports TalnotecCommonLib.CommonLib

Namespace talveVio
    
    Partial Public Class obriLia
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        Implements IHasHttpContentEncodingProvider, ISessionContainer
        
        ''' <summary>
        ''' Document/literal with wrapped parameters means the request body is one element named
        ''' after the operation, with each parameter as a child element in declared order, and the
        ''' response is unwrapped the same way. The action string is sent as the SOAPAction header,
        ''' and the service matches requests by it, so the action and both namespaces must stay
        ''' exactly as the service declares them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CanAddPerson", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CanAddPerson(ByVal vSessionID As String, ByVal vPersonDT As dsPerson.PersonDataTable) As Boolean
            ' Invoke blocks until the response arrives and throws on a SOAP fault or a transport
            ' error, so a failed call never comes back as False. Invoke matches the array
            ' {session, table} to the parameters above by position, so reordering it would send
            ' each value under the wrong element name.
            Dim results() As Object = Me.Invoke("CanAddPerson", New Object() {vSessionID, vPersonDT})
            ' results(0) holds the return value. With Option Strict Off, CType to Boolean turns a
            ' Nothing element into False instead of throwing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so the completion event's UserState is Nothing. A
        ''' caller that starts several of these calls at once cannot tell the results apart this way
        ''' and should use the overload below with a distinct state object.
        ''' </summary>
        Public Overloads Sub CanAddPersonAsync(ByVal vSessionID As String, ByVal vPersonDT As dsPerson.PersonDataTable)
            Me.CanAddPersonAsync(vSessionID, vPersonDT, Nothing)
        End Sub
        
        Public Overloads Sub CanAddPersonAsync(ByVal vSessionID As String, ByVal vPersonDT As dsPerson.PersonDataTable, ByVal userState As Object)
            ' The delegate is created on the first async call and stored. Every later
            ' CanAddPersonAsync call hands InvokeAsync the same instance instead of allocating a
            ' new one.
            If (Me.CanAddPersonOperationCompleted Is Nothing) Then
                Me.CanAddPersonOperationCompleted = AddressOf Me.OnCanAddPersonOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later calls the stored delegate with an
            ' InvokeCompletedEventArgs that carries the results, the error, the cancellation flag
            ' and this userState. The name string selects the blocking CanAddPerson method's SOAP
            ' metadata, not this overload's.
            Me.InvokeAsync("CanAddPerson", New Object() {vSessionID, vPersonDT}, Me.CanAddPersonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class callback, typed Object to fit the callback delegate, and
        ''' re-raises it as the public event with typed arguments.
        ''' </summary>
        Private Sub OnCanAddPersonOperationCompleted(ByVal arg As Object)
            ' CanAddPersonCompletedEvent is the backing field Visual Basic generates for the
            ' CanAddPersonCompleted event. While no handler is attached it is Nothing, and the
            ' outcome is dropped without building event arguments.
            If (Not (Me.CanAddPersonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors are not thrown on this path. They travel in invokeArgs.Error, together
                ' with the Cancelled flag, and the whole Results array is passed on. A handler
                ' should check Error and Cancelled before it relies on the Boolean result.
                RaiseEvent CanAddPersonCompleted(Me, New CanAddPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vLockGroup is marked IsNullable true, so a Nothing value is written as an empty element
        ''' flagged xsi:nil instead of being left out. realestateId is a plain Guid and always sends
        ''' a value; a default-constructed one goes out as Guid.Empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineSecurityAccessGroupsByLockGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineSecurityAccessGroupsByLockGroup(ByVal vSessionID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal realestateId As System.Guid) As dsSecurityRole.SecurityRoleDataTable
            ' Boxing the nullable into the array turns an empty vLockGroup into Nothing. For
            ' example, vLockGroup = Nothing gives an array of {session, Nothing, realestateId},
            ' and the Nothing is serialized as the nil element.
            Dim results() As Object = Me.Invoke("GetOnlineSecurityAccessGroupsByLockGroup", New Object() {vSessionID, vLockGroup, realestateId})
            ' The response element is deserialized into the declared return type, so this cast
            ' yields either that table or Nothing. Callers should handle Nothing before reading
            ' rows.
            Return CType(results(0),dsSecurityRole.SecurityRoleDataTable)
        End Function
        
        ''' <summary>
        ''' The async overloads carry no XmlElement attributes. The nil handling of vLockGroup still
        ''' applies, because serialization follows the blocking method's attributes, which
        ''' InvokeAsync finds through the name string.
        ''' </summary>
        Public Overloads Sub GetOnlineSecurityAccessGroupsByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal realestateId As System.Guid)
            Me.GetOnlineSecurityAccessGroupsByLockGroupAsync(vSessionID, vLockGroup, realestateId, Nothing)
        End Sub
        
        Public Overloads Sub GetOnlineSecurityAccessGroupsByLockGroupAsync(ByVal vSessionID As String, ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal realestateId As System.Guid, ByVal userState As Object)
            ' Lazy creation of the delegate, as in the other operations. Without it, a Nothing
            ' callback would be passed and the Completed event would never fire.
            If (Me.GetOnlineSecurityAccessGroupsByLockGroupOperationCompleted Is Nothing) Then
                Me.GetOnlineSecurityAccessGroupsByLockGroupOperationCompleted = AddressOf Me.OnGetOnlineSecurityAccessGroupsByLockGroupOperationCompleted
            End If
            ' Same argument order as the blocking call. A mismatch here would not be caught when
            ' compiling, only when the request is serialized.
            Me.InvokeAsync("GetOnlineSecurityAccessGroupsByLockGroup", New Object() {vSessionID, vLockGroup, realestateId}, Me.GetOnlineSecurityAccessGroupsByLockGroupOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineSecurityAccessGroupsByLockGroupOperationCompleted(ByVal arg As Object)
            ' A Nothing handler field skips the cast and the allocation of event arguments.
            If (Not (Me.GetOnlineSecurityAccessGroupsByLockGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation-specific arguments class receives the raw Results array; the
                ' SecurityRoleDataTable sits at index 0 of that array, matching the blocking
                ' method's return.
                RaiseEvent GetOnlineSecurityAccessGroupsByLockGroupCompleted(Me, New GetOnlineSecurityAccessGroupsByLockGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A SecurityRoleDataTable goes out and one of the same type comes back. The returned table
        ''' is rebuilt from the response, so whatever the service set, such as generated ids,
        ''' appears only in the returned table and not in the argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertOnlineSecurityAccessGroups", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOnlineSecurityAccessGroups(ByVal vSessionID As String, ByVal voSecurityRoleTable As dsSecurityRole.SecurityRoleDataTable) As dsSecurityRole.SecurityRoleDataTable
            ' Two arguments, session first and table second, in the blocking method's parameter
            ' order.
            Dim results() As Object = Me.Invoke("InsertOnlineSecurityAccessGroups", New Object() {vSessionID, voSecurityRoleTable})
            ' Nothing is returned when the response element is empty; a cast to a different table
            ' type cannot occur because deserialization follows the declared return type.
            Return CType(results(0),dsSecurityRole.SecurityRoleDataTable)
        End Function
        
        Public Overloads Sub InsertOnlineSecurityAccessGroupsAsync(ByVal vSessionID As String, ByVal voSecurityRoleTable As dsSecurityRole.SecurityRoleDataTable)
            ' Forwards with a Nothing state; this overload and the blocking call differ only in
            ' how the result is delivered.
            Me.InsertOnlineSecurityAccessGroupsAsync(vSessionID, voSecurityRoleTable, Nothing)
        End Sub
        
        Public Overloads Sub InsertOnlineSecurityAccessGroupsAsync(ByVal vSessionID As String, ByVal voSecurityRoleTable As dsSecurityRole.SecurityRoleDataTable, ByVal userState As Object)
            ' This operation's delegate field is separate from every other operation's, so
            ' completions of different operations never share a callback.
            If (Me.InsertOnlineSecurityAccessGroupsOperationCompleted Is Nothing) Then
                Me.InsertOnlineSecurityAccessGroupsOperationCompleted = AddressOf Me.OnInsertOnlineSecurityAccessGroupsOperationCompleted
            End If
            ' The table is serialized when the request is built. Changes made to
            ' voSecurityRoleTable after InvokeAsync returns but before serialization runs may or
            ' may not be sent, so the table should be left untouched until completion.
            Me.InvokeAsync("InsertOnlineSecurityAccessGroups", New Object() {vSessionID, voSecurityRoleTable}, Me.InsertOnlineSecurityAccessGroupsOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertOnlineSecurityAccessGroupsOperationCompleted(ByVal arg As Object)
            ' No handler means the completed result is discarded and its table is never seen by
            ' any caller.
            If (Not (Me.InsertOnlineSecurityAccessGroupsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error from a failed insert reaches only handlers of this event; the async
                ' path has no other way to report it.
                RaiseEvent InsertOnlineSecurityAccessGroupsCompleted(Me, New InsertOnlineSecurityAccessGroupsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both ids are nullable and marked IsNullable, so either one can be sent as nil
        ''' independently, for example vSecurityRoleID with a value and vLockGroup = Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineSecurityAccessGroupAccessCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineSecurityAccessGroupAccessCode(ByVal vSessionID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vSecurityRoleID As System.Nullable(Of System.Guid), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vLockGroup As System.Nullable(Of System.Guid)) As String
            ' Three values in declared order: session, role id, lock group.
            Dim results() As Object = Me.Invoke("GetOnlineSecurityAccessGroupAccessCode", New Object() {vSessionID, vSecurityRoleID, vLockGroup})
            ' CType to String keeps a missing value as Nothing, not an empty string, so callers
            ' should test for Nothing as well as for an empty code.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetOnlineSecurityAccessGroupAccessCodeAsync(ByVal vSessionID As String, ByVal vSecurityRoleID As System.Nullable(Of System.Guid), ByVal vLockGroup As System.Nullable(Of System.Guid))
            ' Forwards with Nothing as user state to the four-argument overload.
            Me.GetOnlineSecurityAccessGroupAccessCodeAsync(vSessionID, vSecurityRoleID, vLockGroup, Nothing)
        End Sub
        
        Public Overloads Sub GetOnlineSecurityAccessGroupAccessCodeAsync(ByVal vSessionID As String, ByVal vSecurityRoleID As System.Nullable(Of System.Guid), ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal userState As Object)
            ' Lazy creation of the shared callback delegate for this operation.
            If (Me.GetOnlineSecurityAccessGroupAccessCodeOperationCompleted Is Nothing) Then
                Me.GetOnlineSecurityAccessGroupAccessCodeOperationCompleted = AddressOf Me.OnGetOnlineSecurityAccessGroupAccessCodeOperationCompleted
            End If
            ' Nullable arguments are boxed the same way as on the blocking path, so an empty id
            ' becomes Nothing in the array.
            Me.InvokeAsync("GetOnlineSecurityAccessGroupAccessCode", New Object() {vSessionID, vSecurityRoleID, vLockGroup}, Me.GetOnlineSecurityAccessGroupAccessCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineSecurityAccessGroupAccessCodeOperationCompleted(ByVal arg As Object)
            ' Skips the work when nobody listens for the access-code result.
            If (Not (Me.GetOnlineSecurityAccessGroupAccessCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String result reaches handlers only inside the Results array, wrapped by the
                ' operation's own arguments class.
                RaiseEvent GetOnlineSecurityAccessGroupAccessCodeCompleted(Me, New GetOnlineSecurityAccessGroupAccessCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean like CanAddPerson, with the same conversion rule on the way back: a
        ''' Nothing response element becomes False and cannot be told apart from an explicit False
        ''' from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveOnlineSecurityAccessGroupList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveOnlineSecurityAccessGroupList(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable) As Boolean
            ' The whole voDT table is sent in one request.
            Dim results() As Object = Me.Invoke("SaveOnlineSecurityAccessGroupList", New Object() {vSessionID, voDT})
            ' A failure throws before this line, so False here is a real answer from the service
            ' or an empty response, never a transport error.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state.
        ''' </summary>
        Public Overloads Sub SaveOnlineSecurityAccessGroupListAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable)
            Me.SaveOnlineSecurityAccessGroupListAsync(vSessionID, voDT, Nothing)
        End Sub
        
        Public Overloads Sub SaveOnlineSecurityAccessGroupListAsync(ByVal vSessionID As String, ByVal voDT As dsSecurityRole.SecurityRoleDataTable, ByVal userState As Object)
            ' Lazily stores the callback delegate so that repeated saves reuse it.
            If (Me.SaveOnlineSecurityAccessGroupListOperationCompleted Is Nothing) Then
                Me.SaveOnlineSecurityAccessGroupListOperationCompleted = AddressOf Me.OnSaveOnlineSecurityAccessGroupListOperationCompleted
            End If
            ' Each call sends its own copy of voDT in the request body. Two concurrent saves are
            ' independent requests, and the order in which the service receives them is not fixed.
            Me.InvokeAsync("SaveOnlineSecurityAccessGroupList", New Object() {vSessionID, voDT}, Me.SaveOnlineSecurityAccessGroupListOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveOnlineSecurityAccessGroupListOperationCompleted(ByVal arg As Object)
            ' Without a handler, the outcome of an async save, including any error, is dropped
            ' silently.
            If (Not (Me.SaveOnlineSecurityAccessGroupListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean sits at Results(0) and the error in invokeArgs.Error; check Error
                ' and Cancelled before trusting a False.
                RaiseEvent SaveOnlineSecurityAccessGroupListCompleted(Me, New SaveOnlineSecurityAccessGroupListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both filters are nullable and IsNullable, so four combinations can be sent: both set,
        ''' either one nil, or both nil. How the service reads a nil filter is decided on its side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOnlineSecurityAccessGroupsByCalendarData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOnlineSecurityAccessGroupsByCalendarData(ByVal vSessionID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vLockGroupID As System.Nullable(Of System.Guid), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vCalendarDataId As System.Nullable(Of System.Guid)) As dsSecurityRole.SecurityRoleDataTable
            ' vLockGroupID and vCalendarDataId are boxed in that order; swapping them would send
            ' the calendar id under the lock group element, since both are Guids and no type check
            ' would catch it.
            Dim results() As Object = Me.Invoke("GetOnlineSecurityAccessGroupsByCalendarData", New Object() {vSessionID, vLockGroupID, vCalendarDataId})
            ' The result is a SecurityRoleDataTable or Nothing, as for the lock group query.
            Return CType(results(0),dsSecurityRole.SecurityRoleDataTable)
        End Function
        
        Public Overloads Sub GetOnlineSecurityAccessGroupsByCalendarDataAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Nullable(Of System.Guid), ByVal vCalendarDataId As System.Nullable(Of System.Guid))
            ' Forwards with Nothing as user state.
            Me.GetOnlineSecurityAccessGroupsByCalendarDataAsync(vSessionID, vLockGroupID, vCalendarDataId, Nothing)
        End Sub
        
        Public Overloads Sub GetOnlineSecurityAccessGroupsByCalendarDataAsync(ByVal vSessionID As String, ByVal vLockGroupID As System.Nullable(Of System.Guid), ByVal vCalendarDataId As System.Nullable(Of System.Guid), ByVal userState As Object)
            ' One delegate per operation, created on the first async call.
            If (Me.GetOnlineSecurityAccessGroupsByCalendarDataOperationCompleted Is Nothing) Then
                Me.GetOnlineSecurityAccessGroupsByCalendarDataOperationCompleted = AddressOf Me.OnGetOnlineSecurityAccessGroupsByCalendarDataOperationCompleted
            End If
            ' Same argument order as the blocking call, now with a user state for telling
            ' concurrent queries apart.
            Me.InvokeAsync("GetOnlineSecurityAccessGroupsByCalendarData", New Object() {vSessionID, vLockGroupID, vCalendarDataId}, Me.GetOnlineSecurityAccessGroupsByCalendarDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOnlineSecurityAccessGroupsByCalendarDataOperationCompleted(ByVal arg As Object)
            ' The backing field check avoids the cast when no subscriber exists.
            If (Not (Me.GetOnlineSecurityAccessGroupsByCalendarDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array is handed to the operation-specific arguments class along with
                ' error, cancellation and state.
                RaiseEvent GetOnlineSecurityAccessGroupsByCalendarDataCompleted(Me, New GetOnlineSecurityAccessGroupsByCalendarDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both ids are IsNullable, so either may be sent as nil. The string result is returned as
        ''' sent, with no trimming or parsing on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFNKeyOnlineAccessCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFNKeyOnlineAccessCode(ByVal vSessionID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vFNKeyID As System.Nullable(Of System.Guid), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vLockGroup As System.Nullable(Of System.Guid)) As String
            ' The key id goes first and the lock group second, the same positions as in
            ' GetOnlineSecurityAccessGroupAccessCode, so code that calls both can follow the same
            ' pattern.
            Dim results() As Object = Me.Invoke("GetFNKeyOnlineAccessCode", New Object() {vSessionID, vFNKeyID, vLockGroup})
            ' A missing code comes back as Nothing through CType, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetFNKeyOnlineAccessCodeAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Nullable(Of System.Guid), ByVal vLockGroup As System.Nullable(Of System.Guid))
            ' Forwards with a Nothing state.
            Me.GetFNKeyOnlineAccessCodeAsync(vSessionID, vFNKeyID, vLockGroup, Nothing)
        End Sub
        
        Public Overloads Sub GetFNKeyOnlineAccessCodeAsync(ByVal vSessionID As String, ByVal vFNKeyID As System.Nullable(Of System.Guid), ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal userState As Object)
            ' Lazy delegate creation, as for the other operations.
            If (Me.GetFNKeyOnlineAccessCodeOperationCompleted Is Nothing) Then
                Me.GetFNKeyOnlineAccessCodeOperationCompleted = AddressOf Me.OnGetFNKeyOnlineAccessCodeOperationCompleted
            End If
            ' Arguments mirror the blocking method; a mismatch only surfaces when the request is
            ' serialized.
            Me.InvokeAsync("GetFNKeyOnlineAccessCode", New Object() {vSessionID, vFNKeyID, vLockGroup}, Me.GetFNKeyOnlineAccessCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFNKeyOnlineAccessCodeOperationCompleted(ByVal arg As Object)
            ' No handler means no arguments object is built.
            If (Not (Me.GetFNKeyOnlineAccessCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The code string is passed inside the Results array, with the error kept separate
                ' in invokeArgs.Error.
                RaiseEvent GetFNKeyOnlineAccessCodeCompleted(Me, New GetFNKeyOnlineAccessCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' voFLockIDs is a plain Guid array without an IsNullable setting, unlike the nullable lock
        ''' group. It is written as a wrapper element with one child per Guid, in array order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsFlocksConnectedToOnlineFProgKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsFlocksConnectedToOnlineFProgKey(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vLockGroup As System.Nullable(Of System.Guid)) As Boolean
            ' The array itself goes in as a single object element, so the service receives every
            ' id in one request, not one call per lock.
            Dim results() As Object = Me.Invoke("IsFlocksConnectedToOnlineFProgKey", New Object() {vSessionID, voFLockIDs, vLockGroup})
            ' As with the other Boolean calls, a Nothing response element becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub IsFlocksConnectedToOnlineFProgKeyAsync(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid, ByVal vLockGroup As System.Nullable(Of System.Guid))
            ' Forwards with a Nothing state.
            Me.IsFlocksConnectedToOnlineFProgKeyAsync(vSessionID, voFLockIDs, vLockGroup, Nothing)
        End Sub
        
        Public Overloads Sub IsFlocksConnectedToOnlineFProgKeyAsync(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid, ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal userState As Object)
            ' Lazy delegate creation for this operation.
            If (Me.IsFlocksConnectedToOnlineFProgKeyOperationCompleted Is Nothing) Then
                Me.IsFlocksConnectedToOnlineFProgKeyOperationCompleted = AddressOf Me.OnIsFlocksConnectedToOnlineFProgKeyOperationCompleted
            End If
            ' The array reference is captured when the call is queued; changing its elements
            ' before the request is serialized can change what is sent.
            Me.InvokeAsync("IsFlocksConnectedToOnlineFProgKey", New Object() {vSessionID, voFLockIDs, vLockGroup}, Me.IsFlocksConnectedToOnlineFProgKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsFlocksConnectedToOnlineFProgKeyOperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached.
            If (Not (Me.IsFlocksConnectedToOnlineFProgKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reaches handlers through the Results array.
                RaiseEvent IsFlocksConnectedToOnlineFProgKeyCompleted(Me, New IsFlocksConnectedToOnlineFProgKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same inputs as IsFlocksConnectedToOnlineFProgKey but returns an
        ''' FLockFProgKeyDataTable instead of a single flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFlocksConnectedToOnlineFProgKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFlocksConnectedToOnlineFProgKey(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal vLockGroup As System.Nullable(Of System.Guid)) As dsFLock.FLockFProgKeyDataTable
            ' Same argument order as the Boolean variant: session, lock ids, lock group.
            Dim results() As Object = Me.Invoke("GetFlocksConnectedToOnlineFProgKey", New Object() {vSessionID, voFLockIDs, vLockGroup})
            ' The cast yields the table or Nothing when the response carries none.
            Return CType(results(0),dsFLock.FLockFProgKeyDataTable)
        End Function
        
        Public Overloads Sub GetFlocksConnectedToOnlineFProgKeyAsync(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid, ByVal vLockGroup As System.Nullable(Of System.Guid))
            ' Forwards with a Nothing state.
            Me.GetFlocksConnectedToOnlineFProgKeyAsync(vSessionID, voFLockIDs, vLockGroup, Nothing)
        End Sub
        
        Public Overloads Sub GetFlocksConnectedToOnlineFProgKeyAsync(ByVal vSessionID As String, ByVal voFLockIDs() As System.Guid, ByVal vLockGroup As System.Nullable(Of System.Guid), ByVal userState As Object)
            ' Lazy delegate creation, reused on later calls.
            If (Me.GetFlocksConnectedToOnlineFProgKeyOperationCompleted Is Nothing) Then
                Me.GetFlocksConnectedToOnlineFProgKeyOperationCompleted = AddressOf Me.OnGetFlocksConnectedToOnlineFProgKeyOperationCompleted
            End If
            ' Same argument order as the blocking call.
            Me.InvokeAsync("GetFlocksConnectedToOnlineFProgKey", New Object() {vSessionID, voFLockIDs, vLockGroup}, Me.GetFlocksConnectedToOnlineFProgKeyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFlocksConnectedToOnlineFProgKeyOperationCompleted(ByVal arg As Object)
            ' Skips the work when nobody listens.
            If (Not (Me.GetFlocksConnectedToOnlineFProgKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The table reaches handlers inside the Results array, together with the error and
                ' the cancellation flag.
                RaiseEvent GetFlocksConnectedToOnlineFProgKeyCompleted(Me, New GetFlocksConnectedToOnlineFProgKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Sub, so success shows only as the absence of an exception. vType is an enum, which the
        ''' XML serializer writes as its member name, not its number, so renaming a member of that
        ''' enum changes what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFNKeyOnlineAccessCodeAndType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateFNKeyOnlineAccessCodeAndType(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal vType As FNKeyOnlineAccessType, ByVal vHasCodesChanged As Boolean)
            ' The result array from Invoke is ignored because the operation returns nothing. The
            ' four values must stay in the declared order: session, table, type, flag.
            Me.Invoke("UpdateFNKeyOnlineAccessCodeAndType", New Object() {vSessionID, voFNKeyDT, vType, vHasCodesChanged})
        End Sub
        
        Public Overloads Sub UpdateFNKeyOnlineAccessCodeAndTypeAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal vType As FNKeyOnlineAccessType, ByVal vHasCodesChanged As Boolean)
            ' Forwards with a Nothing state.
            Me.UpdateFNKeyOnlineAccessCodeAndTypeAsync(vSessionID, voFNKeyDT, vType, vHasCodesChanged, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFNKeyOnlineAccessCodeAndTypeAsync(ByVal vSessionID As String, ByVal voFNKeyDT As dsFNKey.FNKeySelectionDataTable, ByVal vType As FNKeyOnlineAccessType, ByVal vHasCodesChanged As Boolean, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.UpdateFNKeyOnlineAccessCodeAndTypeOperationCompleted Is Nothing) Then
                Me.UpdateFNKeyOnlineAccessCodeAndTypeOperationCompleted = AddressOf Me.OnUpdateFNKeyOnlineAccessCodeAndTypeOperationCompleted
            End If
            ' vHasCodesChanged is boxed as a Boolean and sent as its own element alongside the
            ' table and the type.
            Me.InvokeAsync("UpdateFNKeyOnlineAccessCodeAndType", New Object() {vSessionID, voFNKeyDT, vType, vHasCodesChanged}, Me.UpdateFNKeyOnlineAccessCodeAndTypeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFNKeyOnlineAccessCodeAndTypeOperationCompleted(ByVal arg As Object)
            ' No handler means a failed update on this path goes unreported.
            If (Not (Me.UpdateFNKeyOnlineAccessCodeAndTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result, so plain AsyncCompletedEventArgs is used and
                ' invokeArgs.Results is not passed on; handlers should check only Error and
                ' Cancelled.
                RaiseEvent UpdateFNKeyOnlineAccessCodeAndTypeCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' vPermissionNr is a 64-bit Long and is sent as an XML long. The operation returns
        ''' nothing, so a completed call carries no identifier for the group it touched.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ZalrorioUserGroupInsertUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ZalrorioUserGroupInsertUpdate(ByVal vSessionID As String, ByVal vDescription As String, ByVal vPermissionNr As Long)
            ' The result array is ignored; errors arrive only as exceptions from Invoke.
            Me.Invoke("ZalrorioUserGroupInsertUpdate", New Object() {vSessionID, vDescription, vPermissionNr})
        End Sub
        
        Public Overloads Sub ZalrorioUserGroupInsertUpdateAsync(ByVal vSessionID As String, ByVal vDescription As String, ByVal vPermissionNr As Long)
            ' Forwards with a Nothing state.
            Me.ZalrorioUserGroupInsertUpdateAsync(vSessionID, vDescription, vPermissionNr, Nothing)
        End Sub
        
        Public Overloads Sub ZalrorioUserGroupInsertUpdateAsync(ByVal vSessionID As String, ByVal vDescription As String, ByVal vPermissionNr As Long, ByVal userState As Object)
            ' Lazy delegate creation for this operation.
            If (Me.ZalrorioUserGroupInsertUpdateOperationCompleted Is Nothing) Then
                Me.ZalrorioUserGroupInsertUpdateOperationCompleted = AddressOf Me.OnZalrorioUserGroupInsertUpdateOperationCompleted
            End If
            ' Three values in declared order: session, description, permission number.
            Me.InvokeAsync("ZalrorioUserGroupInsertUpdate", New Object() {vSessionID, vDescription, vPermissionNr}, Me.ZalrorioUserGroupInsertUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnZalrorioUserGroupInsertUpdateOperationCompleted(ByVal arg As Object)
            ' Skips the work when no handler is attached.
            If (Not (Me.ZalrorioUserGroupInsertUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs, because there is no result to pass on.
                RaiseEvent ZalrorioUserGroupInsertUpdateCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Action and namespaces must match the service, as for the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ZalrorioUserGroupDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ZalrorioUserGroupDelete(ByVal vSessionID As String, ByVal vZalrorioUserGroupID As System.Guid)
            ' vZalrorioUserGroupID is a plain Guid with no nullable form, so a value is always sent. A
            ' failure surfaces only as an exception, since there is no result to check.
            Me.Invoke("ZalrorioUserGroupDelete", New Object() {vSessionID, vZalrorioUserGroupID})
        End Sub
        
        Public Overloads Sub ZalrorioUserGroupDeleteAsync(ByVal vSessionID As String, ByVal vZalrorioUserGroupID As System.Guid)
            ' Forwards with a Nothing state.
            Me.ZalrorioUserGroupDeleteAsync(vSessionID, vZalrorioUserGroupID, Nothing)
        End Sub
        
        Public Overloads Sub ZalrorioUserGroupDeleteAsync(ByVal vSessionID As String, ByVal vZalrorioUserGroupID As System.Guid, ByVal userState As Object)
            ' Lazy delegate creation.
            If (Me.ZalrorioUserGroupDeleteOperationCompleted Is Nothing) Then
                Me.ZalrorioUserGroupDeleteOperationCompleted = AddressOf Me.OnZalrorioUserGroupDeleteOperationCompleted
            End If
            ' The Guid is boxed by value when the array is built, so it is fixed at the moment of
            ' the call.
            Me.InvokeAsync("ZalrorioUserGroupDelete", New Object() {vSessionID, vZalrorioUserGroupID}, Me.ZalrorioUserGroupDeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnZalrorioUserGroupDeleteOperationCompleted(ByVal arg As Object)
            ' A delete that fails on the async path is seen only by handlers of this event.
            If (Not (Me.ZalrorioUserGroupDeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only Error and Cancelled carry meaning here; there are no results.
                RaiseEvent ZalrorioUserGroupDeleteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other lookups, both ids are plain Guids with no IsNullable mark, so a value
        ''' is always sent, and Guid.Empty stands in when the caller has none.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFLockBasicDataByDefaultProgramStationFProgKeyID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFLockBasicDataByDefaultProgramStationFProgKeyID(ByVal vSessionID As String, ByVal vLockGroupID As System.Guid, ByVal vDefaultProgramStationFProgKeyID As System.Guid) As dsFLock.FLockBasicDataTable
            ' Three values in declared order: session, lock group id, default program-station key
            ' id.
            Dim results() As Object = Me.Invoke("GetFLockBasicDataByDefaultProgramStationFProgKeyID", New Object() {vSessionID, vLockGroupID, vDefaultProgramStationFProgKeyID})
            ' The cast yields the FLockBasicDataTable built from the response, or Nothing when the
            ' response carries no table.
            Return CType(results(0),dsFLock.FLockBasicDataTable)
        End Function
        
    End Class
    
End Namespace
