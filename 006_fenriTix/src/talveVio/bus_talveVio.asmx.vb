' Wraps the outcomes of asynchronous service calls so that a completion handler can read typed
' values once a call has ended. Each class derives from AsyncCompletedEventArgs. Its constructor
' takes an object array of results plus the error, the cancellation flag and the user state, and
' the class exposes typed read-only properties over fixed slots of that array. Slot 0 always backs
' the property named Result, and classes with more properties read slots 1 and 2 in the order
' their properties are declared. Every getter first calls RaiseExceptionIfNecessary, so a value
' can only be read after a call that finished without error or cancellation.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Diagnostics
Imports fenriTix.talveVio
Imports TalnotecCommonLib.CommonLib.net

Namespace talveVio

  '<summary>
  '<para>
  ' Defines the <see cref="ReturnKeyCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class ReturnKeyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the raw values of the finished call. Result reads slot 0 as a Boolean and
    ''' rFlockReturnedPreviousLLock reads slot 1 as an FLockBasicDataTable, so on success the array
    ''' must hold at least two items.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' The constructor is Friend, so only code in this assembly can build these arguments. The
    ''' exception, the cancelled flag and the user state go to the base class, which reports them
    ''' through Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      ' Keeps the caller's array reference rather than a copy, so any later write to that array by
      ' its owner shows up in every property read.
      Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
      Get
        ' Throws when Error is set or Cancelled is True, before the array is indexed. A failed or
        ' cancelled call therefore surfaces as an exception instead of as an ordinary-looking
        ' value.
        Me.RaiseExceptionIfNecessary
        ' CType on a Nothing slot yields False rather than throwing, so a missing value reads as
        ' False. A value that cannot convert to Boolean raises InvalidCastException.
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

    Public ReadOnly Property rFlockReturnedPreviousLLock() As dsFLock.FLockBasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        ' Slot 1 is cast to the table type. A Nothing slot comes back as Nothing, so callers
        ' should test the table before using its rows.
        Return CType(Me.results(1),dsFLock.FLockBasicDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetSecurityAccessListByLockGroupCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetSecurityAccessListByLockGroupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Only slot 0 is read here, as a SecurityAccessDataTable. Any further items in the array are
    ''' ignored.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Returns the table from slot 0 after the error and cancellation check. A Nothing slot comes
    ''' back as Nothing, not as an empty table.
    ''' </summary>
    Public ReadOnly Property Result() As dsSecurityAccess.SecurityAccessDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsSecurityAccess.SecurityAccessDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanSecurityAccessDeleteCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanSecurityAccessDeleteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' The status values go to the base class, while this class keeps only the array. The
    ''' constructor does no checks on length or types.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    Public ReadOnly Property Result() As dsSecurityAccess.SecurityAccessDataTable
      Get
        Me.RaiseExceptionIfNecessary
        ' Because nothing is validated at construction, a slot holding something other than a
        ' SecurityAccessDataTable raises InvalidCastException here, at read time.
        Return CType(Me.results(0),dsSecurityAccess.SecurityAccessDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanSecurityAccessInsertCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanSecurityAccessInsertCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Reading this on a cancelled call throws InvalidOperationException from the base check
    ''' instead of returning False.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        ' For example, a slot holding True reads True, while a Nothing slot reads False. False
        ' alone therefore cannot tell a refusal apart from a missing value.
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanKeyDeleteCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanKeyDeleteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Only slot 0 is used, read as an FNKeySelectionDataTable.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Hands out the same table instance stored in the array on every read, so changes a caller
    ''' makes to its rows are seen by later reads.
    ''' </summary>
    Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanFProgKeyAddCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanFProgKeyAddCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Stores the result array for the Boolean Result property below.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        ' Index 0 must exist whenever no error was reported. An empty array would raise
        ' IndexOutOfRangeException here.
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFNKeyCanProgramCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFNKeyCanProgramCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the values whose slot 0 is exposed as an FNKeySelectionDataTable.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' The exception check runs on every access, not once, so each read of Result on a failed call
    ''' throws again.
    ''' </summary>
    Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFNKeySelectionCanSetToBlackListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFNKeySelectionCanSetToBlackListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Backing array for the single FNKeySelectionDataTable result.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Same slot and cast as the other key-selection results. A Nothing slot reads as Nothing.
    ''' </summary>
    Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="SaveSecurityAccessListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class SaveSecurityAccessListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Stores the values of the save call. Only slot 0 is read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Boolean outcome in slot 0. A Nothing slot converts to False, so a missing value and a
    ''' reported False look the same to the caller.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="SavePersonRoleListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class SavePersonRoleListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Backing array whose first item carries the Boolean outcome.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' After the base check, slot 0 is converted with CType. A string such as "True" would convert
    ''' as well, through the runtime conversion rules for Object.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanPersonRoleAddCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanPersonRoleAddCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Result array with a Boolean in slot 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Throws through the base class when the call failed. Otherwise it returns slot 0 as a
    ''' Boolean.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="SpaceUsageCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class SpaceUsageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds a SpaceUsageDataTable in slot 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Returns slot 0 cast to SpaceUsageDataTable. A value of another table type raises
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Result() As dsSpace.SpaceUsageDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsSpace.SpaceUsageDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanSpaceAddCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanSpaceAddCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Stores the result array for the Boolean Result below.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Like the other Boolean results, a Nothing slot reads as False rather than throwing.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="SaveSpaceListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class SaveSpaceListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Backing array for the Boolean outcome of the save call.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Only slot 0 matters here. Extra items in the array are never read.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetBlackListSelectionCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetBlackListSelectionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds a BlackListDataTable in slot 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Each read repeats the error check and the cast and returns the same stored table.
    ''' </summary>
    Public ReadOnly Property Result() As dsBlackList.BlackListDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsBlackList.BlackListDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanBlackListDeleteCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanBlackListDeleteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Backing array whose slot 0 is read as a BlackListDataTable.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' A Nothing slot yields Nothing, so callers need a null check before counting rows.
    ''' </summary>
    Public ReadOnly Property Result() As dsBlackList.BlackListDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsBlackList.BlackListDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanPersonDeleteCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanPersonDeleteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds two values: slot 0 converts to the pniPersonCanDeleteErrorType enum and slot 1 is cast
    ''' to a BasicDataTable, so the array needs at least two items on success.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' CType from Object converts slot 0 to the enum. A Nothing slot becomes the enum's zero value,
    ''' and an integer outside the defined members still converts without error.
    ''' </summary>
    Public ReadOnly Property Result() As Global.fenriTix.pniPersonCanDeleteErrorType
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Global.fenriTix.pniPersonCanDeleteErrorType)
      End Get
    End Property

    ''' <summary>
    ''' vorDT reads slot 1, the second value of the call. Index 1 must exist, or the read raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property vorDT() As dsPerson.BasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),dsPerson.BasicDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanUserDeleteCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanUserDeleteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Stores the result array. Slot 0 holds a PersonDataTable.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Returns slot 0 as a PersonDataTable once the base check has passed.
    ''' </summary>
    Public ReadOnly Property Result() As dsPerson.PersonDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsPerson.PersonDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanLockDeleteCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanLockDeleteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Backing array whose slot 0 is read as an FLockSelectionDataTable.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' A cancelled call throws InvalidOperationException here instead of returning Nothing.
    ''' </summary>
    Public ReadOnly Property Result() As dsFLock.FLockSelectionDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFLock.FLockSelectionDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetBlackListSelectionbyFLockCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetBlackListSelectionbyFLockCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds a BlackListDataTable in slot 0 and an Integer count in slot 1, so the array needs at
    ''' least two items on success.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Table part of the result, read from slot 0.
    ''' </summary>
    Public ReadOnly Property Result() As dsBlackList.BlackListDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsBlackList.BlackListDataTable)
      End Get
    End Property

    ''' <summary>
    ''' Count read from slot 1. A Nothing slot converts to 0, so zero cannot tell a missing value
    ''' apart from an empty count.
    ''' </summary>
    Public ReadOnly Property outsideUserSpaceCount() As Integer
      Get
        Me.RaiseExceptionIfNecessary
        ' CType converts wider numbers, so a Long 5 in slot 1 reads as 5. A Long beyond the
        ' Integer range raises OverflowException.
        Return CType(Me.results(1),Integer)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFLockBlackListCountCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFLockBlackListCountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds a single Integer in slot 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Returns slot 0 converted to Integer. For example, Nothing gives 0 and a Short 3 gives 3.
    ''' </summary>
    Public ReadOnly Property Result() As Integer
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Integer)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="InsertToBlackListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class InsertToBlackListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the Boolean outcome and slot 1 an FLockBasicDataTable, read by Result and
    ''' vorFLockBasicDT.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' The Boolean outcome is read independently of slot 1. A True result does not guarantee that
    ''' slot 1 holds a table.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

    ''' <summary>
    ''' Reads slot 1 as an FLockBasicDataTable. A Nothing slot comes back as Nothing.
    ''' </summary>
    Public ReadOnly Property vorFLockBasicDT() As dsFLock.FLockBasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),dsFLock.FLockBasicDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="DeleteItemFromBlackListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class DeleteItemFromBlackListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two slots are used: the Boolean in slot 0 and an FLockBasicDataTable in slot 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Converts slot 0 to Boolean after the base check, with Nothing reading as False.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

    ''' <summary>
    ''' vorFLockBasicDT reads slot 1. The array must have at least two items when no error was
    ''' reported.
    ''' </summary>
    Public ReadOnly Property vorFLockBasicDT() As dsFLock.FLockBasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),dsFLock.FLockBasicDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanBlackListAddCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanBlackListAddCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Backing array with a BlackListDataTable in slot 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Returns the stored table itself, not a copy, on each read.
    ''' </summary>
    Public ReadOnly Property Result() As dsBlackList.BlackListDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsBlackList.BlackListDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetSecurityAccessAttributeByCanSetToBlackListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetSecurityAccessAttributeByCanSetToBlackListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds a SecurityAccessAttributeDataTable in slot 0 and an Integer count in slot 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Table part of the result, cast from slot 0.
    ''' </summary>
    Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
      End Get
    End Property

    ''' <summary>
    ''' Reads slot 1 as an Integer. A Nothing slot gives 0, and a value outside the Integer range
    ''' raises OverflowException.
    ''' </summary>
    Public ReadOnly Property vrOutsideUserSpaceAccessCount() As Integer
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),Integer)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFLockBasicDataByBlackListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFLockBasicDataByBlackListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds an FLockBasicDataTable and slot 1 an Integer count.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Returns slot 0 as an FLockBasicDataTable after the error and cancellation check.
    ''' </summary>
    Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
      End Get
    End Property

    ''' <summary>
    ''' Count from slot 1, converted with CType. Nothing reads as 0.
    ''' </summary>
    Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),Integer)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFLockBasicDataAndClearingLocksDataByBlackListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFLockBasicDataAndClearingLocksDataByBlackListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Uses three slots: an FLockBasicDataTable in 0, an Integer in 1 and a second
    ''' FLockBasicDataTable in 2. The array must hold at least three items on success.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Main table of the call, from slot 0.
    ''' </summary>
    Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
      End Get
    End Property

    ''' <summary>
    ''' Integer from slot 1. It is read by position, so reordering the array would silently pair the
    ''' count with the wrong value.
    ''' </summary>
    Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),Integer)
      End Get
    End Property

    ''' <summary>
    ''' vorClearingLockDT reads slot 2 with the same table type as Result. A swap of slots 0 and 2
    ''' would therefore cast cleanly and go unnoticed.
    ''' </summary>
    Public ReadOnly Property vorClearingLockDT() As dsFLock.FLockBasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(2),dsFLock.FLockBasicDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFLockBasicDataByFNKeyAndSettingSecurityAccessToBlackListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Three-slot layout, the same as the previous class: table, Integer count, then a second
    ''' table.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Reads slot 0 as the main FLockBasicDataTable.
    ''' </summary>
    Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
      End Get
    End Property

    ''' <summary>
    ''' Slot 1 converted to Integer, with Nothing reading as 0.
    ''' </summary>
    Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),Integer)
      End Get
    End Property

    ''' <summary>
    ''' Second table from slot 2. Index 2 must exist when the call succeeded, or the read raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public ReadOnly Property vorClearingLockDT() As dsFLock.FLockBasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(2),dsFLock.FLockBasicDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="HandOverKeyCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class HandOverKeyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Stores the result array. Only slot 0, a Boolean, is read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' A failed call throws TargetInvocationException wrapping the original error, rather than
    ''' returning False.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="CanKeyHandOverCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class CanKeyHandOverCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Backing array whose slot 0 is read as an FNKeySelectionDataTable.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Returns slot 0 cast to FNKeySelectionDataTable once the base check passes.
    ''' </summary>
    Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFNKeyCanHandOverSelectionByLockGroupCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFNKeyCanHandOverSelectionByLockGroupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds an FNKeySelectionDataTable in slot 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' A Nothing slot comes back as Nothing rather than as an empty selection.
    ''' </summary>
    Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetPersonBasicDataByFNKeyCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetPersonBasicDataByFNKeyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds a BasicDataTable and slot 1 an Integer count, so two items are needed on
    ''' success.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Table part of the result, read from slot 0.
    ''' </summary>
    Public ReadOnly Property Result() As dsPerson.BasicDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsPerson.BasicDataTable)
      End Get
    End Property

    ''' <summary>
    ''' outsideUserSpacePersonCount converts slot 1 to Integer. Nothing gives 0, and an out-of-range
    ''' Long raises OverflowException.
    ''' </summary>
    Public ReadOnly Property outsideUserSpacePersonCount() As Integer
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),Integer)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="UpdateFNKeyPersonCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class UpdateFNKeyPersonCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Backing array holding the Boolean outcome in slot 0.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Converts slot 0 to Boolean after the base check. A Nothing slot reads as False.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),Boolean)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFNKeyCanLinkToPersonByLockGroupCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFNKeyCanLinkToPersonByLockGroupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Stores the array whose slot 0 is an FNKeySelectionDataTable.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Each read repeats the error check and returns the same stored table instance.
    ''' </summary>
    Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
      End Get
    End Property

  End Class

  '<summary>
  '<para>
  ' Defines the <see cref="GetFNKeyBySecurityAccessCompletedEventArgs" /> class
  '</para>
  '</summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"), _
   System.Diagnostics.DebuggerStepThroughAttribute(), _
   System.ComponentModel.DesignerCategoryAttribute("code")> _
  Public Class GetFNKeyBySecurityAccessCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds an FNKeySelectionDataTable and slot 1 an Integer count. The array must hold at
    ''' least two items when the call succeeded.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
      MyBase.New(exception, cancelled, userState)
      Me.results = results
    End Sub

    ''' <summary>
    ''' Key table read from slot 0.
    ''' </summary>
    Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
      End Get
    End Property

    ''' <summary>
    ''' Count from slot 1. It reads as 0 for a Nothing slot, and an empty table in slot 0 does not
    ''' force this value to 0.
    ''' </summary>
    Public ReadOnly Property outsideUserSpaceKeyCount() As Integer
      Get
        Me.RaiseExceptionIfNecessary
        Return CType(Me.results(1),Integer)
      End Get
    End Property

  End Class

End Namespace
