' Wraps the outcome of asynchronous service calls so completion handlers can read typed values
' from one shared object array. Each class hands the error, cancellation flag and caller state to
' AsyncCompletedEventArgs and keeps the array that holds the call's returned values. Every
' property first calls RaiseExceptionIfNecessary, which throws when an error was recorded or the
' call was cancelled. Only after that does it index the array. Slot 0 always backs Result, and
' slot 1, where a class has it, backs the one extra property. The code that builds the array must
' keep that order.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    ''' <summary>
    ''' Carries a key selection table in slot 0 and an Integer count in slot 1. For example, results
    ''' {table, 4} gives Result = table and outsideUserSpaceKeyCount = 4. DebuggerStepThrough makes
    ''' the debugger step over these members, and DesignerCategory("code") opens the class in the
    ''' code view.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFNKeyByFNKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array exactly as the constructor received it. It is never replaced afterwards,
        ''' so every property reads the same instance the creator passed in.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Being Friend, it can only be called from this assembly. The base class keeps exception,
        ''' cancelled and userState, and RaiseExceptionIfNecessary later reads them back from there.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Must run first because VB requires the base constructor call at the top. It records
            ' the error and cancellation state that guards every getter below.
            MyBase.New(exception, cancelled, userState)
            ' Stores a reference, not a copy. If the caller changes the array's elements later,
            ' those changes show through these properties.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the table found in slot 0. If the slot holds Nothing, the result is Nothing. If
        ''' it holds an object of another type, CType throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                ' Throws a TargetInvocationException that wraps the recorded error, or an
                ' InvalidOperationException if the call was cancelled. On either path the array is
                ' never touched, so a failed call with a Nothing array fails here rather than with
                ' a NullReferenceException.
                Me.RaiseExceptionIfNecessary
                ' Indexes slot 0 without a length check. An empty array raises
                ' IndexOutOfRangeException here, after the error check has passed.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads slot 1 as a count. The array therefore needs at least two elements; a one-element
        ''' array throws IndexOutOfRangeException.
        ''' </summary>
        Public ReadOnly Property outsideUserSpaceKeyCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType goes through VB's runtime conversion, so Nothing in slot 1 becomes 0. A
                ' boxed numeric string such as "7" also converts, to 7.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes only a Boolean in slot 0 as the outcome of the update call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdatePersonSecurityRoleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType to Boolean turns Nothing into False. A boxed nonzero number such as 1 becomes
        ''' True.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Without this check, a cancelled call would still read slot 0 and could report
                ' False as if it were a real answer.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a security role table read from slot 0. This class defines no second slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSecurityRoleByPersonListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing in slot 0 comes back as Nothing, so handlers must test for it before they
        ''' enumerate rows.
        ''' </summary>
        Public ReadOnly Property Result() As dsSecurityRole.SecurityRoleDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityRole.SecurityRoleDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports the outcome of an access update as a single Boolean in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSecurityRoleAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Error and cancellation are checked before the value is read, so False only comes back
        ''' from a call that completed. Nothing in the slot also reads as False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs an access attribute table in slot 0 with an Integer count in slot 1. Both getters
    ''' repeat the error check, so reading either one alone is enough to surface a failure.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonRoleSecurityAccessAttributeByRoleDTCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Casts slot 0 to the attribute table type. A table of any other type fails with
        ''' InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads slot 1 as a number. With results {table, Nothing}, the value is 0, not an
        ''' exception.
        ''' </summary>
        Public ReadOnly Property vrOutsideUserSpaceAccessCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a single lock table taken from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockBySpaceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The error check runs before the cast. A failed call with a Nothing results array
        ''' therefore throws TargetInvocationException, not NullReferenceException.
        ''' </summary>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns a Guid array in slot 0 and an Integer count in slot 1. The count is read separately
    ''' from the array, so it need not equal the array's length.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockListByCanChangeAndActiveMaintenanceCallCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType here is a reference conversion. An array of another element type, such as
        ''' String(), throws InvalidCastException. Nothing stays Nothing, and an empty Guid array is
        ''' returned as is.
        ''' </summary>
        Public ReadOnly Property Result() As System.Guid()
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned array is the same object that sits in slot 0, so changing its
                ' elements also changes what later reads of Result return.
                Return CType(Me.results(0),System.Guid())
            End Get
        End Property
        
        ''' <summary>
        ''' Reads slot 1. For example, results {guids, 2} gives 2, whatever the length of guids.
        ''' </summary>
        Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same layout as the lock-count classes: a lock table in slot 0 and an Integer count in slot
    ''' 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockCanRemoveFromUseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reads slot 0 after the error and cancellation check has passed.
        ''' </summary>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Needs the array to have at least two elements. A boxed Long such as 3L in slot 1
        ''' converts to 3, and a value beyond Integer's range throws OverflowException.
        ''' </summary>
        Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a Long held in slot 0 as the call's answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUserRightsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' VB's CType widens a boxed Integer to Long, so slot 0 may hold either type. Nothing
        ''' becomes 0.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports the outcome of the rights update as a Boolean in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUserRightsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A boxed string "True" in slot 0 also converts to True, because VB's CType parses
        ''' strings.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes one program key table from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFProgKeyByLockGroupUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns Nothing if slot 0 is Nothing. A wrong table type fails with InvalidCastException
        ''' only when this getter is read, not when the object is built.
        ''' </summary>
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a lock selection table from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLocksSelectionByFLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reads nothing from the array until the base check confirms the call neither failed nor
        ''' was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As dsFLock.FLockSelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockSelectionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the key table produced by the copy call in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CopyFNKeyExtCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Slot 0 must hold a basic key table. A key selection table, as used by other classes
        ''' here, would fail the cast.
        ''' </summary>
        Public ReadOnly Property Result() As dsFNKey.FNKeyBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFNKey.FNKeyBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a single Boolean in slot 0 as the answer to whether a key can be added.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanAddNewKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Nothing in slot 0 reads as False, which looks the same as a real negative answer.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Combines an error-type enum in slot 0 with a key selection table in slot 1. Both values are
    ''' read from the same array, so they always come from one call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanEditKeySecurityAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Converting Object to an enum with CType does not check that the number matches a named
        ''' member. An unlisted value passes through unchanged.
        ''' </summary>
        Public ReadOnly Property Result() As enuKeySecurityAccessEditErrorType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),enuKeySecurityAccessEditErrorType)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads slot 1. A results array of length 1 throws IndexOutOfRangeException here, while
        ''' Result would still succeed.
        ''' </summary>
        Public ReadOnly Property vorKeyDT() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a lock table with access mode in slot 0 and an Integer count in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFLockBasicDataByPersonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast accepts only the table type that includes access mode. A plain basic lock table
        ''' in slot 0 throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As dsFLock.FLockBasicWithAccessModeDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicWithAccessModeDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' With results {table, 0}, this returns 0. Nothing in the slot also gives 0, so the two
        ''' cases cannot be told apart.
        ''' </summary>
        Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike most classes here, this one returns a whole dataset rather than a single table from
    ''' slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFProgKeyAndUserByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The dataset is returned by reference. Handlers that edit its tables change the object
        ''' every later read of Result will see.
        ''' </summary>
        Public ReadOnly Property Result() As dsFProgKey
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFProgKey)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Combines an error-type enum in slot 0 with a basic lock table in slot 1. The layout mirrors
    ''' the key-edit class above, but for locks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanLockSecurityAccessEditCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Casts slot 0 to the lock error enum. As with any enum CType, an undefined number is not
        ''' rejected.
        ''' </summary>
        Public ReadOnly Property Result() As pniLockSecurityAccessEditErrorType
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),pniLockSecurityAccessEditErrorType)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads slot 1 only after the error check. A cancelled call therefore throws
        ''' InvalidOperationException here, not a cast error.
        ''' </summary>
        Public ReadOnly Property voLockDT() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a basic lock table from slot 0 as the only value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanLockRemoveFromUseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns slot 0 cast to the basic lock table, or Nothing if the slot is Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a key selection table from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanKeyReturnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Shares its result type with the link-to-person class below. Both cast slot 0 the same
        ''' way.
        ''' </summary>
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a key selection table from slot 0 as the call's answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanKeyLinkToPersonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A slot holding a different key table type, such as the basic key table, fails this cast.
        ''' </summary>
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a String from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType to String turns Nothing into Nothing and converts other values through VB's string
        ''' conversion. A boxed 5 becomes "5".
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a CreateSessionResult object from slot 0, in place of the plain String its sibling
    ''' class returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateSession2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A reference cast: Nothing stays Nothing, and a String in slot 0 throws
        ''' InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As CreateSessionResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CreateSessionResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Reports the outcome of ending a session as a Boolean in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KillSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Once the error check passes, Nothing in slot 0 reads as False, so a missing value looks
        ''' the same as a real False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a single String from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the text in slot 0. An empty array throws IndexOutOfRangeException even when the
        ''' call succeeded.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a person table from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerPersonListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Several classes here share this person table type. Each reads it only from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As dsPerson.PersonDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsPerson.PersonDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a basic person table in slot 0 with an Integer count in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonBasicDataBySpaceLinkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast expects the basic person table, not the full person table used by the other
        ''' person classes.
        ''' </summary>
        Public ReadOnly Property Result() As dsPerson.BasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsPerson.BasicDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' With results {table, 12}, this returns 12. Reading it throws IndexOutOfRangeException if
        ''' the array holds only the table.
        ''' </summary>
        Public ReadOnly Property outsideUserSpacePersonCount() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a person table from slot 0, with no count slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerPersonListWithoutUsersByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reads slot 0 after the base check. A cancelled call throws InvalidOperationException
        ''' before the cast.
        ''' </summary>
        Public ReadOnly Property Result() As dsPerson.PersonDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsPerson.PersonDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes one person table from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns Nothing when slot 0 is Nothing. A handler should not assume a table exists just
        ''' because no error was raised.
        ''' </summary>
        Public ReadOnly Property Result() As dsPerson.PersonDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsPerson.PersonDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the person table returned by the insert call in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertPersonExtCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The table is returned by reference, so edits to its rows are visible through later
        ''' reads.
        ''' </summary>
        Public ReadOnly Property Result() As dsPerson.PersonDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsPerson.PersonDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes an Integer from slot 0 as the outcome of the delete call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeletePersonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Nothing in slot 0 converts to 0. A boxed Long outside Integer's range throws
        ''' OverflowException.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a security role table from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSecurityRoleByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same cast as the role-by-person class. Only the slot 0 contents differ between the two.
        ''' </summary>
        Public ReadOnly Property Result() As dsSecurityRole.SecurityRoleDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityRole.SecurityRoleDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the role table returned by the insert call in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertSecurityRoleExtCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Error and cancellation surface here as exceptions, never as a Nothing result.
        ''' </summary>
        Public ReadOnly Property Result() As dsSecurityRole.SecurityRoleDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSecurityRole.SecurityRoleDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes the full key table from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFNKeyByRomIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Expects the full key table. The basic and selection key tables used elsewhere in this
        ''' namespace fail this cast.
        ''' </summary>
        Public ReadOnly Property Result() As dsFNKey.FNKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFNKey.FNKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a basic key table in slot 0 as the insert call's output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertNewNKeyExtCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reads slot 0 only when the call completed without error or cancellation.
        ''' </summary>
        Public ReadOnly Property Result() As dsFNKey.FNKeyBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsFNKey.FNKeyBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes a space table from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSpaceByCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing in slot 0 comes back as Nothing rather than an empty table.
        ''' </summary>
        Public ReadOnly Property Result() As dsSpace.SpaceDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSpace.SpaceDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the space table returned by the insert call in slot 0, with the same type as the
    ''' customer lookup above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertSpaceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Both space classes cast slot 0 identically, so a handler can treat their Result values
        ''' the same way.
        ''' </summary>
        Public ReadOnly Property Result() As dsSpace.SpaceDataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),dsSpace.SpaceDataTable)
            End Get
        End Property
    End Class
    
End Namespace
