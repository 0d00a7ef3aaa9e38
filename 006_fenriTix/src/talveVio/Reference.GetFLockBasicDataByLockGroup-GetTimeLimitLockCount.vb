' Carries the outcome of each asynchronous web-service operation to its completion handler, with
' one AsyncCompletedEventArgs subclass per operation. Each class receives the untyped reply as an
' Object array through its Friend constructor and passes the error, the cancellation flag and the
' caller's user state to the base class. Its typed properties read that array by fixed position.
' Slot 0 feeds Result and any higher slots hold extra returned values. Before reading, every
' getter calls RaiseExceptionIfNecessary, so a failed or cancelled call throws instead of
' producing a value. Whoever builds these objects must supply an array whose order and element
' types match the indexes the properties use, or reads fail with a cast or index error.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockBasicDataByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply values in the order the operation produced them, and slot 0 feeds
        ''' Result. Nothing here resizes, checks or copies the array, so its length and element
        ''' types are decided entirely by the code that constructs the object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' This constructor is Friend, so only code in the same assembly can create these
        ''' arguments. On a failed call the array is never indexed, because the getter throws before
        ''' touching it, so Nothing is tolerable for results in that case.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps these three values and exposes them as Error, Cancelled and
            ' UserState. RaiseExceptionIfNecessary in the getters relies on the first two being
            ' set here, before any property is read.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference itself rather than a copy. If the creator changes the
            ' array after construction, later reads of Result see those changes.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                ' Throws before any slot is touched. When Error is set it throws a
                ' TargetInvocationException that wraps Error, and when the call was cancelled it
                ' throws an InvalidOperationException. A handler that wants to avoid the throw
                ' should test Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to the lock table type. A slot holding some other reference type
                ' raises InvalidCastException, while a Nothing slot comes back as Nothing rather
                ' than as an empty table.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFLockSpaceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Uses the same positional layout as the other classes, with a single slot that holds the
        ''' update's Boolean outcome.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Option Strict Off lets an Object-typed value be passed for the exception parameter
        ''' without a cast. A call with misordered arguments therefore still compiles and only fails
        ''' at run time, when the value turns out not to be an Exception.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A cancelled or failed update throws here, so it is never reported to the handler
                ' as a plain False.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 using VB conversion rules. A boxed Boolean passes straight
                ' through, and a convertible value such as the string "True" is converted rather
                ' than rejected.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanMakeCopiesFromKeysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The single slot holds a key-description table, even though the operation's name reads
        ''' like a yes/no check. Handlers must treat the value as a table, not as a flag.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFNKey.FNKeyDescriptionDataTable
            Get
                ' The check runs on every read. After an error, reading Result twice throws twice,
                ' so handlers should not keep retrying reads of a failed call.
                Me.RaiseExceptionIfNecessary
                ' Returns the same table instance on every read. Rows a handler adds or removes
                ' are therefore visible to any later reader of this Result.
                Return CType(Me.results(0),dsFNKey.FNKeyDescriptionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanLockProgramCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries the same lock table type as the lock-group lookup above. Keeping a
        ''' separate class gives each operation's completion handler its own argument type.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' This cast must match the table type the reply actually contains. If the
                ' operation's return type changes, this cast and the property type have to change
                ' together.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonBasicDataByCustomerAndIsUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single-slot store for a person lookup that filters by customer and by a user flag.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsPerson.BasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Yields a person table. This class and the next two share the same table type, so
                ' code that handles any of these three lookups can treat their Result alike.
                Return CType(Me.results(0),dsPerson.BasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonBasicDataByCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built the same way as every other class here. Only the contents of the array differ
        ''' between the customer-only lookup and the customer-plus-user lookup.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsPerson.BasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsPerson.BasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonBasicDataByRoleListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: slot 0 holds the person table and slot 1 holds the outside-user-space count,
        ''' in that order.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsPerson.BasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' For example, with results = {table, 4}, Result returns the table and
                ' outsideUserSpacePersonCount returns 4. With a one-element array, reading the
                ' count throws IndexOutOfRangeException, while Result still works.
                Return CType(Me.results(0),dsPerson.BasicDataTable)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property outsideUserSpacePersonCount() As Integer
            Get
                ' Checked again even though Result already checks, because each property can be
                ' read on its own and in any order.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 1 using VB rules, so a boxed Long or a numeric string also
                ' converts. A value outside the Integer range raises OverflowException.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdatePersonSecurityRoleByRoleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the Boolean outcome of the role-based security update.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading this value is the only way the handler learns whether the service
                ' reported success. Error and Cancelled only describe the transport and the
                ' cancellation state.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanSecurityAccessSpaceUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a security-access table. The name reads like a yes/no check, but the value
        ''' is a table and must be cast as one.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsSecurityAccess.SecurityAccessDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot yields Nothing here, so handlers that go on to enumerate rows
                ' should guard against it.
                Return CType(Me.results(0),dsSecurityAccess.SecurityAccessDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the report as raw bytes.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array itself. A handler that writes into it changes the bytes
                ' that every later reader sees, so copy the array before modifying it.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockBasicDataBySecurityRoleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: the lock table at index 0 and the vrOutsideUserSpaceFLockCount value at index
        ''' 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads only slot 0, so a reply that carries the table but no count still serves
                ' Result.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The count sits at index 1 because it follows the main result in the reply.
                ' Reordering the reply array would silently swap which value each property reads.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDefaultSecurityAccessAttributeByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: the security-access attribute table at index 0 and the
        ''' vrOutsideUserSpaceAccessCount value at index 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast target is the attribute table type, not the security-access table used
                ' two classes earlier. The two types are not interchangeable.
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrOutsideUserSpaceAccessCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Same Integer conversion as the other count properties. A boxed Short or Long is
                ' widened or narrowed, and an overflow raises OverflowException.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPacketHeaderDataByProgramStationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The first of four classes whose Result shares the PacketHeaderDataWithL_IDDataTable
        ''' type. The four differ only in which operation raises them.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsAdapter.PacketHeaderDataWithL_IDDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the table reference from slot 0 unchanged. The same instance is handed
                ' to every reader of this event argument.
                Return CType(Me.results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPacketHeaderDataByCanSetProgramStationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the program-station variant. Only the raising operation differs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsAdapter.PacketHeaderDataWithL_IDDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPacketHeaderDataByCanSetProgramStationV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' A separate class for the V2 operation, so handlers for the V2 call and the older call
        ''' cannot be wired to each other's event by type.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsAdapter.PacketHeaderDataWithL_IDDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAdapterFlashPacketHeaderDataByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The fourth class with the packet-header table result, raised for the adapter flash
        ''' lookup by lock group.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsAdapter.PacketHeaderDataWithL_IDDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsAdapter.PacketHeaderDataWithL_IDDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveKeyProgrammingPacketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot reporting whether the save succeeded on the service side.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Evaluated only after RaiseExceptionIfNecessary passes, so a cancelled save never
                ' reaches this conversion.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OrderKeyWithPacketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three slots: index 0 holds the Boolean result, index 1 the vrNewDataPacket string and
        ''' index 2 the vrLNKeyID value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads only slot 0. The string and the Guid are fetched only when their own
                ' properties are read.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrNewDataPacket() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' String conversion does not fail on Nothing, so an empty slot 1 comes back as
                ' Nothing. A non-string value, such as a boxed number, is converted to its text
                ' form.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrLNKeyID() As System.Guid
            Get
                Me.RaiseExceptionIfNecessary
                ' Copies slot 2 into a local so the slot is indexed only once before the Nothing
                ' test.
                Dim Temp0 As Object = Me.results(2)
                ' Guid is a structure, so an empty slot is handled explicitly. It is answered with
                ' New System.Guid() instead of being passed to the cast.
                If (Temp0 Is Nothing) Then
                    Return New System.Guid()
                Else
                    ' This is an unboxing cast, not a parse. A slot holding anything other than a
                    ' boxed Guid, including the Guid's string form, raises InvalidCastException.
                    Return CType(Temp0,System.Guid)
                End If
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TakeKeyJobCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the key programming packet table returned for the job.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsProgrammingPacket.KeyProgrammingPacketDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot yields Nothing rather than an empty table, so handlers should
                ' check before iterating rows.
                Return CType(Me.results(0),dsProgrammingPacket.KeyProgrammingPacketDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ManageKeyAckPacketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot reporting how the service handled the acknowledgement packet.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetKeyTransferredToProgrammingKeyIFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot for the transfer-flag update.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Like every Boolean getter here, this throws on error or cancellation before
                ' converting, so the returned value always comes from a completed call.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRequiredAdapterVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the required adapter version as a Short.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Short
            Get
                Me.RaiseExceptionIfNecessary
                ' For example, a boxed Short 12 returns 12. A boxed Integer 40000 exceeds Short's
                ' range of -32768 to 32767 and raises OverflowException.
                Return CType(Me.results(0),Short)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateAdapterVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot reporting the outcome of the adapter version update.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockHasNotSerialnumberByFLockListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the lock table for the serial-number filter by lock list.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MakeLockSocketRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two slots: the lock table at index 0 and the vrenuSocketRequestErrorCode value at index
        ''' 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The table can be read on its own even when a handler ignores the error code in
                ' slot 1.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrenuSocketRequestErrorCode() As Short
            Get
                Me.RaiseExceptionIfNecessary
                ' Converted to Short using the same range check as the version property. Nothing
                ' in this class maps the code to a meaning.
                Return CType(Me.results(1),Short)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetObsoleteProgrammingPacketsBySourceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the adapter packet header table for the by-source lookup.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsAdapter.AdapterPacketHeaderDataDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast target is AdapterPacketHeaderDataDataTable, not the L_ID variant used
                ' by the packet-header classes above.
                Return CType(Me.results(0),dsAdapter.AdapterPacketHeaderDataDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLocksSelectionByFLockListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the lock selection table for the given lock list.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockSelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockSelectionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockDataByFLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the full lock data table for one lock.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' This cast uses FLockDataTable, which differs from the FLockBasicDataTable used
                ' by most lock lookups. Mixing the two fails at run time with
                ' InvalidCastException.
                Return CType(Me.results(0),dsFLock.FLockDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFlockDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot reporting the outcome of the lock data update.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsOnlineUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single Boolean slot answering the online-user check.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A cancelled check throws here instead of answering, so a handler cannot mistake
                ' cancellation for an offline user.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOnlineLockUserIDListByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the user ID table for the online lock users of a lock group.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsZalrorioUser.ZalrorioUserIDDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsZalrorioUser.ZalrorioUserIDDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProgramStartHTMLFileIFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Four slots: index 0 holds the Boolean result, index 1 the vorHTMLFile bytes, index 2 the
        ''' vrenuProgramStartHTMLFileMode value and index 3 the vrServerUtcTime value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads only slot 0, so the other three slots are converted only when their own
                ' properties are read.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vorHTMLFile() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the byte array stored in slot 1 itself, not a copy. A Nothing slot comes
                ' back as Nothing.
                Return CType(Me.results(1),Byte())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrenuProgramStartHTMLFileMode() As Short
            Get
                Me.RaiseExceptionIfNecessary
                ' Uses the same Short conversion and range check as the other Short properties.
                ' The meaning of each value is left to the caller.
                Return CType(Me.results(2),Short)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrServerUtcTime() As Date
            Get
                Me.RaiseExceptionIfNecessary
                ' A boxed Date passes through unchanged, and VB conversion would also parse a date
                ' string. Nothing here sets or checks the value's Kind, so the UTC reading rests
                ' on the service.
                Return CType(Me.results(3),Date)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKeyTimeLimitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the key time-limit table.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsLNKey.LNKeyTimeLimitBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsLNKey.LNKeyTimeLimitBasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLockTimeLimitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding the lock time-limit table.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsLLock.LLockTimeLimitDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The LLock table type here differs from the LNKey table in the previous class,
                ' even though both carry time limits.
                Return CType(Me.results(0),dsLLock.LLockTimeLimitDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanLockSetTimeLimitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single slot holding a lock table, despite the yes/no style name of the operation.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTimeLimitLockCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Three slots: index 0 holds the Boolean result, index 1 vrLockProgrammedCount and index 2
        ''' vrLockPlannedCount.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' For example, with results = {True, 5, 8}, Result returns True,
                ' vrLockProgrammedCount returns 5 and vrLockPlannedCount returns 8.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrLockProgrammedCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Both counts use VB Integer conversion, so a boxed Long within range converts and
                ' a larger one raises OverflowException.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrLockPlannedCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 2 must hold the planned count. An array of length 2 makes this read throw
                ' IndexOutOfRangeException, while the other two properties still work.
                Return CType(Me.results(2),Integer)
            End Get
        End Property
    End Class
End Namespace
