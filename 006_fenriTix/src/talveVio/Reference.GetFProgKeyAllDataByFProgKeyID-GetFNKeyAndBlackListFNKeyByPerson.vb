' Carries the outcome of asynchronous web service operations back to event handlers, with one
' AsyncCompletedEventArgs subclass per operation. Each instance keeps the raw Object array of
' return values, and passes the error, the cancellation flag and the caller's token to the base
' class. Read-only properties turn that array into typed values: slot 0 feeds Result, and where an
' operation has a second output, slot 1 feeds an extra property. Every property first calls
' RaiseExceptionIfNecessary, so a handler must check Error and Cancelled, or catch the exception,
' before reading the results of a failed or cancelled call. The constructors are Friend, so only
' code in this assembly can create these objects.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    ''' <summary>
    ''' Result reads slot 0 as an FProgKeyAllDataTable. The attributes make debuggers step over
    ''' these members and make designers open the class as plain code rather than as a design
    ''' surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFProgKeyAllDataByFProgKeyIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array given to the constructor by reference, not a copy, so changes its owner
        ''' makes later show through Result. Its length is never checked, and Result assumes at
        ''' least one element.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend scope keeps construction inside this assembly. exception, cancelled and userState
        ''' go straight to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor has to run first in a VB constructor. It records the error and
            ' cancellation state that RaiseExceptionIfNecessary later inspects.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read repeats the error check and the cast, and nothing is cached. Reading Result
        ''' twice on a failed call therefore throws twice.
        ''' </summary>
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyAllDataTable
            Get
                ' If Error is set, this throws a TargetInvocationException that wraps it. If
                ' Cancelled is true, it throws InvalidOperationException. The cast below runs only
                ' when neither applies.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot converts to Nothing here rather than failing. An object of
                ' another type makes CType throw InvalidCastException, and an empty array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),dsFProgKey.FProgKeyAllDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same single-slot pattern as the class above, but slot 0 is cast to the FProgKeyDataTable
    ''' type rather than the AllData variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFProgKeyDataByFProgKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Separate from every other class's array. No instance here shares state with another, so
        ''' handlers for different operations cannot see each other's results.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                ' Because this check throws first, a cancelled or failed call never reaches the
                ' index below, even when the array given to the constructor was Nothing. Without
                ' the check, such a call would fail with a NullReferenceException instead of the
                ' real error.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result has the same type as in GetFProgKeyDataByFProgKey and GetFProgKeyByLockGroupAndType,
    ''' so handlers for any of the three operations can share code that consumes an
    ''' FProgKeyDataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFProgKeyByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A successful call whose slot 0 holds Nothing returns Nothing, so callers that
                ' iterate the rows should test for Nothing first.
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two outputs: slot 0 becomes the FLockDataTable in Result, and slot 1 becomes the
    ''' LLockDataTable in voNewLLockTable. Reading Result needs only one element, but
    ''' voNewLLockTable needs at least two.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertNewLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads the second element. Each property casts on its own, so this one does not depend on
        ''' Result having been read first, and both rethrow the same stored error.
        ''' </summary>
        Public ReadOnly Property voNewLLockTable() As dsLLock.LLockDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' With results = {flockTable, Nothing}, Result returns flockTable and this line
                ' returns Nothing. With a one-element array, this line throws
                ' IndexOutOfRangeException while Result still works.
                Return CType(Me.results(1),dsLLock.LLockDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike InsertNewLock, this has a single output. Its slot 0 is an FLockBasicDataTable, a
    ''' different table type from InsertNewLock's FLockDataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertNewLockExtCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                ' The check comes before the cast so that a handler sees the operation's original
                ' failure, wrapped, instead of a cast or index error caused by an incomplete
                ' results array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Slot 0 is returned as a SecurityAccessDataTable. GetSecurityAccess and
    ''' GetSecurityAccessByLockGroupAndType use the same cast, so all three hand back one table
    ''' shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertSecurityAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as given. Result reads only its first element, and any further
            ' elements are held but never exposed.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsSecurityAccess.SecurityAccessDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityAccess.SecurityAccessDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Single output in slot 0, typed as FLockBasicDataTable, the same as InsertNewLockExt and
    ''' UpdateLockSecurityAccesses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSecurityAccessesLocksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                ' A handler that reads Result without first testing Error must be ready for a
                ' TargetInvocationException; its InnerException carries the original failure.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Slot 0 is a SecurityAccessDataTable, the same shape as in InsertSecurityAccess, so code
    ''' written against one of the two results can take the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSecurityAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsSecurityAccess.SecurityAccessDataTable
            Get
                ' Cancellation takes priority over reading: once Cancelled is true this throws
                ' InvalidOperationException, whatever the array holds.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityAccess.SecurityAccessDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Single-slot wrapper whose Result is again a SecurityAccessDataTable. The operation name is
    ''' the only thing that tells it apart from GetSecurityAccess at the type level.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSecurityAccessByLockGroupAndTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsSecurityAccess.SecurityAccessDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityAccess.SecurityAccessDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Slot 0 is a SecurityAccessAttributeDataTable. GetSecurityAccessesByRole and
    ''' GetFLockSecurityAccessAttribute return the same table type but also carry an Integer in slot
    ''' 1, which this class does not expose.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSecurityAccessAttributeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Any slot 1 value in the array is ignored here. Only the first element is ever
                ' read.
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The result is a table, FNKeySelectionDataTable, rather than a Boolean. Handlers read rows
    ''' back from Result instead of testing a flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFNKeySecurityAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' GetFNKeyAndBlackListFNKeyByPerson casts slot 0 to this same
                ' FNKeySelectionDataTable type, so both results can feed the same consumer.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Another single-slot FLockBasicDataTable result. It sits alongside
    ''' UpdateFNKeySecurityAccesses, which returns an FNKey table instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateLockSecurityAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A mismatch between the type the array actually holds and FLockBasicDataTable
                ' surfaces here as InvalidCastException, not when the object is built.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two outputs: slot 0 is the FLockBasicDataTable for Result, and slot 1 is an Integer for
    ''' vrOutsideUserSpaceFLockCount. The constructor does not check that the array has two
    ''' elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockBySecurityAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 1 is converted with CType to Integer. A boxed Integer unboxes directly, and Nothing
        ''' becomes 0, so a missing count cannot be told apart from a real zero. A numeric string
        ''' such as "5" would convert to 5 through VB's runtime conversion.
        ''' </summary>
        Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' With results = {table, 3}, this returns 3. With results = {table}, it throws
                ' IndexOutOfRangeException even though Result succeeds.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same two-slot layout as GetFLockBySecurityAccess, with the same count property name, but
    ''' slot 0 is the FLockBasicWithAccessModeDataTable type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockByFNKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicWithAccessModeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicWithAccessModeDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Independent of Result: this performs its own error check, so a failed call throws here
        ''' as well, not only on the table.
        ''' </summary>
        Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean result. CType turns a boxed Boolean into its value and Nothing into False, so a
    ''' missing slot 0 reads as False instead of throwing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveLockProgrammingPacketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' An object that VB cannot convert to Boolean, such as a table, throws
                ' InvalidCastException here. A string such as "True" would convert to True through
                ' the runtime conversion.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two outputs: slot 0 is a SecurityAccessAttributeDataTable for Result, and slot 1 is an
    ''' Integer for vrOutsideUserSpaceAccessCount.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSecurityAccessesByRoleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            End Get
        End Property
        
        Public ReadOnly Property vrOutsideUserSpaceAccessCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 1 yields 0 rather than an error, the same rule as for the other
                ' Integer counts in this namespace.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Slot 0 is cast to LockGroupVer2DataTable. This is the only class here that returns a lock
    ''' group table.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLockGroupByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsLockGroup.LockGroupVer2DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' An object of any other table type in slot 0 throws InvalidCastException here,
                ' since CType does not convert between different DataTable classes.
                Return CType(Me.results(0),dsLockGroup.LockGroupVer2DataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean result read from slot 0, following the same conversion rules as
    ''' SaveLockProgrammingPacket: Nothing reads as False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ManageAckPacketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Because Nothing becomes False, a handler cannot tell an explicit False from an
                ' absent value through Result alone.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Another Boolean outcome in slot 0. It sits alongside ManageAckPacket and PollAckPackets,
    ''' which also work on ack packets.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveAckPacketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The error check runs first, so a failed save throws from here rather than
                ' quietly reporting False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Slot 0 is a PacketHeaderDataWithPacketDataTable, so the result is packet data rather than a
    ''' success flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OrderLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsAdapter.PacketHeaderDataWithPacketDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot returns Nothing, which a handler should treat separately from a
                ' table with no rows.
                Return CType(Me.results(0),dsAdapter.PacketHeaderDataWithPacketDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean result in slot 0, converted by CType in the same way as the other flag-returning
    ''' operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetLockToClearingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Cancelled calls throw InvalidOperationException before this conversion, so
                ' Result never reports False for a cancelled request.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Slot 0 is an spLockAckPacketDataTable, so polling hands back the ack rows themselves instead
    ''' of a count or a flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PollAckPacketsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsProgrammingPacket.spLockAckPacketDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result repeatedly returns the same table object from the stored array
                ' each time, because the cast does not copy it.
                Return CType(Me.results(0),dsProgrammingPacket.spLockAckPacketDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Slot 0 is an FLockSelectionDataTable; SaveFLockSelection, by contrast, reports only a
    ''' Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLocksSelectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockSelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' An InvalidCastException here means slot 0 held some other type. The earlier
                ' error check has already passed at that point.
                Return CType(Me.results(0),dsFLock.FLockSelectionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean outcome in slot 0; Nothing converts to False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveFLockSelectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A failed save throws from the check above instead of returning False, so a
                ' handler that only tests Result can miss the reason for a failure unless it
                ' catches the exception.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean outcome in slot 0, with the same conversion rules as SaveCustomerUserList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveCustomerPersonListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Same rule as the other flags: Error or Cancelled throws before the conversion,
                ' and Nothing becomes False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean outcome in slot 0, converted by CType like the other save operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveCustomerUserListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading this property on a failed or cancelled call throws, so handlers should
                ' test Error and Cancelled first.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two outputs: slot 0 is a PersonDataTable for Result, and slot 1 is an Integer for
    ''' outsideUserSpacePersonCount, the same property name that GetPersonBasicDataByFLock uses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserListByCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsPerson.PersonDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsPerson.PersonDataTable)
            End Get
        End Property
        
        Public ReadOnly Property outsideUserSpacePersonCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing becomes 0 here. A one-element array throws IndexOutOfRangeException,
                ' while Result on the same instance still succeeds.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result has the same PersonDataTable type as GetUserListByCustomer, but this class has no
    ''' second slot and no count property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserListByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsPerson.PersonDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Elements of the array beyond the first are never read here.
                Return CType(Me.results(0),dsPerson.PersonDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for GetZalrorioUserGroupList. Slot 0 holds the ZalrorioUserGroup table.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetZalrorioUserGroupListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Error and cancellation are checked on every read, as in the other classes, before slot 0
        ''' is cast.
        ''' </summary>
        Public ReadOnly Property Result() As dsZalrorioUserGroup.ZalrorioUserGroupDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsZalrorioUserGroup.ZalrorioUserGroupDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for InsertUser. Slot 0 holds an ZalrorioUser table rather than a success
    ''' flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsZalrorioUser.ZalrorioUserDataTable
            Get
                ' A mismatched type in slot 0 throws InvalidCastException here, and Nothing
                ' returns Nothing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsZalrorioUser.ZalrorioUserDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The third class whose Result is an FProgKeyDataTable, after GetFProgKeyDataByFProgKey and
    ''' GetFProgKeyByLockGroup.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFProgKeyByLockGroupAndTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Each call re-reads slot 0, so replacing that element of the shared array after
                ' construction changes what this returns.
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean result in slot 0. Nothing converts to False, so a missing answer reads the same as a
    ''' negative one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanAddUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' An error or cancellation throws before this conversion, so False here never
                ' stands for a failed call.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for GetZalrorioUserByLockGroupAndZalrorioUserID. It returns the same table
    ''' type as InsertUser.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetZalrorioUserByLockGroupAndZalrorioUserIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsZalrorioUser.ZalrorioUserDataTable
            Get
                ' The cast runs only after the error check, and each read repeats both steps
                ' without caching the cast value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsZalrorioUser.ZalrorioUserDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two outputs: slot 0 is an FNKeySelectionWithAccessModeDataTable for Result, and slot 1 is an
    ''' Integer for outsideUserSpaceKeyCount.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFNKeyBasicDataByFLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionWithAccessModeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFNKey.FNKeySelectionWithAccessModeDataTable)
            End Get
        End Property
        
        Public ReadOnly Property outsideUserSpaceKeyCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' With results = {table, 0}, this returns 0, which is the same value it returns
                ' when slot 1 holds Nothing.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two outputs: slot 0 is a SecurityAccessAttributeDataTable, and slot 1 is an Integer exposed
    ''' under the same name as in GetSecurityAccessesByRole.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockSecurityAccessAttributeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            End Get
        End Property
        
        Public ReadOnly Property vrOutsideUserSpaceAccessCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' This throws IndexOutOfRangeException if the array holds only slot 0, even though
                ' Result works for that instance.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two outputs: slot 0 is a BasicWithAccessModeDataTable from dsPerson, and slot 1 is an
    ''' Integer for outsideUserSpacePersonCount.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonBasicDataByFLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsPerson.BasicWithAccessModeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsPerson.BasicWithAccessModeDataTable)
            End Get
        End Property
        
        Public ReadOnly Property outsideUserSpacePersonCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType turns Nothing into 0 and unboxes a boxed Integer directly. Other numeric
                ' types convert through VB's runtime rules, and values beyond Integer's range
                ' throw OverflowException.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two outputs: slot 0 is an FNKeySelectionDataTable, the same type UpdateFNKeySecurityAccesses
    ''' returns, and slot 1 is an Integer for outsideUserSpaceKeyCount.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFNKeyAndBlackListFNKeyByPersonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot returns Nothing, so consumers that share code with
                ' UpdateFNKeySecurityAccesses must handle that case too.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
        
        Public ReadOnly Property outsideUserSpaceKeyCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' With results = {table, 7}, this returns 7. A failed call throws from the check
                ' above before slot 1 is read.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
End Namespace
