Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members. DesignerCategory("code")
    ''' makes Visual Studio open the file as code instead of in a designer. The same three
    ''' attributes sit on every class here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanAddIndividualLockAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array is stored as passed, not copied. Whoever built this object still holds the
        ''' same array, and any later change to it shows up in Result. Slot 0 holds the call's
        ''' return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create one. The exception and cancelled flag
        ''' go to the base class and decide whether Result throws or returns.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Visual Basic requires the MyBase.New call to come first, so the base class stores
            ' the error, the cancel flag and the user state before the array is kept;
            ' RaiseExceptionIfNecessary later reads exactly those stored values.
            MyBase.New(exception, cancelled, userState)
            ' Neither the array's length nor Nothing is checked here. A short array only fails
            ' later, with IndexOutOfRangeException, and a missing one with NullReferenceException,
            ' and only when a successful call's property indexes it.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Hands back the FLockBasicDataTable in slot 0 by reference. Two reads return the same
        ''' table object as long as slot 0 is not replaced, so rows edited through one reader are
        ''' seen by every other reader of this event.
        ''' </summary>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                ' Throws before the array is touched if the call failed or was cancelled. An error
                ' comes out wrapped in a TargetInvocationException, and cancellation raises an
                ' InvalidOperationException. A failed call's array is therefore never indexed,
                ' whatever it holds.
                Me.RaiseExceptionIfNecessary
                ' A reference cast. Nothing comes back as Nothing, so callers must check for it. A
                ' slot holding another type throws InvalidCastException.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' One FLockBasicDataTable in slot 0, guarded by the base-class failure check. The notes on
    ''' CanAddIndividualLockAccessCompletedEventArgs about casting, Nothing and the shared array
    ''' hold here unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddIndividualLockAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 of this array is ever read, so extra entries passed in are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the result array as given. The arguments go unchecked, so a successful event with
        ''' an empty array throws only when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only for a call that finished without error or cancellation. The table
                ' may still be Nothing, and callers have to allow for that.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The event for a call with two values: a Boolean in slot 0 and a Guid in slot 1. The array
    ''' must hold at least two entries for vrLNKeyID to be read; a one-entry array makes that
    ''' property throw IndexOutOfRangeException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MakeKeyClearingPacketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds both returned values side by side, so Result and vrLNKeyID always read from the
        ''' same call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error and cancel state that both properties test before
            ' touching the array.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Slot 0 converted to Boolean. A missing value converts to False, so "no answer" and
        ''' "false" look the same to callers.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Under Option Strict this Object-to-Boolean CType uses the runtime's Boolean
                ' conversion rather than a plain unbox. A boxed integer 0 gives False and any
                ' other number gives True, while a boxed string "True" also converts.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        ''' <summary>
        ''' Second value of the call, taken from slot 1. The name vrLNKeyID is used as the service
        ''' defines it.
        ''' </summary>
        Public ReadOnly Property vrLNKeyID() As System.Guid
            Get
                ' Each property runs its own check, so the order of reads does not matter. Reading
                ' vrLNKeyID without ever touching Result still throws for a failed call.
                Me.RaiseExceptionIfNecessary
                ' A value-type cast from slot 1. Read it only when the call completed without
                ' error, since the check above throws otherwise.
                Return CType(Me.results(1),System.Guid)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' One LockGroupVer2DataTable in slot 0. The table type comes from the dsLockGroup dataset
    ''' class, and its columns are fixed there, not here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLockGroupByUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Read only at index 0, and only after the base class reports success.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsLockGroup.LockGroupVer2DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A slot holding some other DataTable type throws InvalidCastException rather than
                ' being converted.
                Return CType(Me.results(0),dsLockGroup.LockGroupVer2DataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a whole dsStartPage dataset rather than a single table, so callers reach several
    ''' related tables through one Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetStartPageDataByLockGroupAndUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference unchanged; the dataset inside it is the one the caller will
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A typed dataset, returned by reference from slot 0. It may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As dsStartPage
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast succeeds only for a dsStartPage or a class derived from it; a plain
                ' DataSet in slot 0 throws InvalidCastException.
                Return CType(Me.results(0),dsStartPage)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Two values from one call: a FLockBasicDataTable in slot 0 and a pniLockPublishErrorType in
    ''' slot 1. Both come from the same array, and each property checks for failure on its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanLockPublishCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Needs at least two entries for vrErrorType to be readable.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result tells nothing about slot 1. A caller that needs the error type as
                ' well must also read vrErrorType, which repeats the failure check.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' The second value of the call, in slot 1, read alongside the table in slot 0. Both come
        ''' from the same array, so both reflect the same completed call.
        ''' </summary>
        Public ReadOnly Property vrErrorType() As pniLockPublishErrorType
            Get
                Me.RaiseExceptionIfNecessary
                ' An enum cast of whatever value sits in slot 1. A number outside the named
                ' members passes through unchanged.
                Return CType(Me.results(1),pniLockPublishErrorType)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FNKeySelectionDataTable in slot 0 and a pniKeyPublishErrorType in slot 1. The second
    ''' property's name, vErrorType, differs from the vrErrorType used by the sibling classes and is
    ''' used as it stands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanKeyPublishCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept as passed, so slot 1 holds whatever the creator put there.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast from slot 0. Nothing is returned as Nothing.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Second value of the call, in slot 1. Same pattern as the table in slot 0: it throws for
        ''' a failed or cancelled call rather than returning a default.
        ''' </summary>
        Public ReadOnly Property vErrorType() As pniKeyPublishErrorType
            Get
                Me.RaiseExceptionIfNecessary
                ' Converts slot 1 to the enum. An integer value with no named member comes through
                ' as that bare number, so a Select Case on the result needs a Case Else.
                Return CType(Me.results(1),pniKeyPublishErrorType)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FNKeySelectionDataTable in slot 0 and a KeyProgramErrorType in slot 1. Unlike the
    ''' pni-prefixed enums in the other two-value classes, this one is KeyProgramErrorType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanKeyProgramCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array shared with the creator. Changes it makes to either slot after this
        ''' point show up through both properties.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException if slot 0 holds a table of another type, even a
                ' FLockBasicDataTable.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Second value of the call, in slot 1, typed KeyProgramErrorType. Read Result and this
        ''' together to judge whether programming can go ahead.
        ''' </summary>
        Public ReadOnly Property vrErrorType() As KeyProgramErrorType
            Get
                Me.RaiseExceptionIfNecessary
                ' An out-of-range number in slot 1 is returned as is, with no validation against
                ' the enum's members.
                Return CType(Me.results(1),KeyProgramErrorType)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single String in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRdlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept by reference, unchecked, and is read only through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The string comes straight from slot 0 and may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The Object-to-String CType uses the runtime's string conversion, so a value that
                ' is not a string is turned into text instead of throwing. For example, a boxed
                ' integer 5 comes back as "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single Boolean in slot 0. A failed or cancelled call throws when Result is read instead of
    ''' returning False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveRdlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the base-class state first, then keeps the array for Result to read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A value of Nothing in slot 0 becomes False here, so only the absence of an
                ' exception shows that the call went through.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single String in slot 0. The _CY part of the name is used as it stands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetUserRights_CYCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept as passed and read only at index 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The string comes straight from slot 0 and may be Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Conversion, not a cast. A non-string value in slot 0 is turned into text, and
                ' Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single Guid in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLockGroupByFProgKeyRomIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference without copying it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Guid from slot 0. It throws for a failed or cancelled call instead of returning an
        ''' empty Guid.
        ''' </summary>
        Public ReadOnly Property Result() As System.Guid
            Get
                Me.RaiseExceptionIfNecessary
                ' Guid is not a Visual Basic intrinsic type, so this CType unboxes. A slot holding
                ' a string form of a Guid throws InvalidCastException and is not parsed.
                Return CType(Me.results(0),System.Guid)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' An untyped DataSet in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLocksAndAccessesByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept as passed and never checked for length.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' An untyped DataSet. This class fixes neither the names nor the columns of its tables, so
        ''' callers must look them up by name and allow for them being absent.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Any DataSet subclass passes this cast, a typed dataset included, and comes back
                ' viewed as a plain DataSet.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A LocationPictureDataTable in slot 0, from the dsLocationPicture dataset class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUpdateFloorPlanCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the base-class state first, since Result's check depends on it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsLocationPicture.LocationPictureDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast. The returned table is the same object held in the shared
                ' array, not a copy.
                Return CType(Me.results(0),dsLocationPicture.LocationPictureDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single Boolean in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetFloorPlanLockPointerSizeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array unchecked; an empty one fails only when Result is read on a successful
        ''' call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 reads as False, the same as a real False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single Integer in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFloorPlanLockPointerSizeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept by reference; a later change to slot 0 changes what Result returns.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Slot 0 converted to Integer. A missing value converts to 0, which cannot be told apart
        ''' from a real size of 0.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The runtime's integer conversion is used, not an unbox. A boxed Double rounds to
                ' even: 2.5 gives 2 and 3.5 gives 4. A Long above Integer.MaxValue throws
                ' OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A Byte array in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFloorPlanImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array as passed; the image bytes inside it are shared with its creator.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The raw image bytes are returned as the same array held in slot 0, with no copy.
        ''' Changing the bytes changes what later reads see. The result may be Nothing or empty.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' An array cast. Slot 0 must hold a Byte array, and any other array type throws
                ' InvalidCastException.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A LocationPictureDataTable in slot 0, the same table type
    ''' InsertUpdateFloorPlanCompletedEventArgs returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFloorPlanByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array; only index 0 is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsLocationPicture.LocationPictureDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast that may yield Nothing, so check the table before reading its
                ' rows.
                Return CType(Me.results(0),dsLocationPicture.LocationPictureDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single Boolean in slot 0. The misspelt Picutre in the class name is used as it stands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveLocationPicutrePointCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The base class keeps the error and cancel state, and Result tests it before reading.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A missing value gives False, so only a thrown exception separates a failed call
                ' from a False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single Boolean in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsSessionValidCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Kept as passed, with no length check.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A missing value converts to False, which reads the same as an invalid session.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A failed or cancelled call throws here rather than reading as False, so a caller
                ' that catches the exception can tell a broken call from a False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A Byte array in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCompanyLogoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array and the byte array in its first slot are both shared with the creator.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The same array held in slot 0 is returned without copying. It may be Nothing or empty
        ''' when the service sends no logo.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned bytes are the very array in slot 0, so writing into it alters what
                ' every later read of Result sees.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A Byte array in slot 0, the same shape as GetCompanyLogoCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCompanyReportingLogoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference; nothing is copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The same array held in slot 0 is returned without copying. It may be Nothing or empty.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' An array cast with no length check. A zero-length array comes back as
                ' zero-length, not Nothing.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FProgKeyDataTable in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFProgKeyCanDeleteByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is stored unchecked and read only at index 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast; Nothing stays Nothing.
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A two-value event with the slots reversed: the pniFProgKeyCanDeleteErrorType enum in slot 0
    ''' is exposed as Result, and the FProgKeyDataTable in slot 1 as voDT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanFProgKeyDeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Needs at least two entries for voDT to be read; a one-entry array throws
        ''' IndexOutOfRangeException from voDT only.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unlike the other two-value classes, here slot 0 is the error type and the table comes
        ''' second. Do not assume the error is always in slot 1.
        ''' </summary>
        Public ReadOnly Property Result() As pniFProgKeyCanDeleteErrorType
            Get
                Me.RaiseExceptionIfNecessary
                ' An enum conversion of slot 0. A number with no named member is passed through
                ' unchanged.
                Return CType(Me.results(0),pniFProgKeyCanDeleteErrorType)
            End Get
        End Property
        
        ''' <summary>
        ''' The second value of the call, read from slot 1. It is checked again for failure, so
        ''' reading only this property still throws for a failed or cancelled call.
        ''' </summary>
        Public ReadOnly Property voDT() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reference cast: may be Nothing, and a mismatched type throws
                ' InvalidCastException.
                Return CType(Me.results(1),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FProgKeyDataTable in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanFProgKeyRemoveInitializationDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Kept by reference, with no checks on the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A cast from slot 0, reached only after the failure check passes.
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FProgKeyDataTable in slot 0, the same table type the RemoveInitializationData event
    ''' returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanFProgKeyAddInitializationDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is stored as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a FProgKeyDataTable or Nothing; anything else throws
                ' InvalidCastException.
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FProgKeyDataTable in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanFProgKeyAddFactorySettingsDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the base-class state and then the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the table object itself, so changes made to its rows are seen by other
                ' readers of this event.
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FProgKeyDataTable in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFProgKeyCanAddFactorySettingsDataByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Kept as passed; only index 0 is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast that may return Nothing.
                Return CType(Me.results(0),dsFProgKey.FProgKeyDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A SecurityAccessAttributeCountDataTable in slot 0, from the dsSecurityAccessAttribute
    ''' dataset class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSecurityAccessAttributeByLocksAndAttributesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is stored without checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeCountDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must be exactly this table type or a class derived from it; a plain
                ' DataTable throws InvalidCastException.
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeCountDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FLockBasicDataTable in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddLockSecurityAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast after the failure check; the table may be Nothing.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FLockBasicDataTable in slot 0, the same type the AddLockSecurityAccesses event returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveLockSecurityAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the shared table object, not a copy.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FLockBasicDataTable in slot 0 and an enuTooManyAccessesError in slot 1.
    ''' KeysHasSelectedTooManyAccessesCompletedEventArgs uses this same enum, paired with a key
    ''' table instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LocksHasSelectedTooManyAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Needs two entries for vrErrorType to be read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading this alone leaves slot 1 unread. Callers that need the error value must
                ' read vrErrorType as well.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Second value of the call, in slot 1. Each read re-checks failure, so it throws just as
        ''' Result does.
        ''' </summary>
        Public ReadOnly Property vrErrorType() As enuTooManyAccessesError
            Get
                Me.RaiseExceptionIfNecessary
                ' An out-of-range number in slot 1 comes through as a bare enum value.
                Return CType(Me.results(1),enuTooManyAccessesError)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single Boolean in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFProgKeyTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Kept by reference, unchecked.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 converts to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A single Boolean in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteFProgKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is stored as passed, read only at index 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A failed call throws here instead of returning False, so catch the exception to
                ' tell failure apart from a False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FNKeySelectionDataTable in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddFNKeySecurityAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array without copying.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast; the table may be Nothing.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FNKeySelectionDataTable in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveKeySecurityAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the base-class state first, then the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the shared table object held in slot 0.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A FNKeySelectionDataTable in slot 0 and an enuTooManyAccessesError in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KeysHasSelectedTooManyAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Needs at least two entries; with one, only Result can be read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast from slot 0 after the failure check.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
        
        ''' <summary>
        ''' Second value of the call, in slot 1, paired with the key table in slot 0.
        ''' </summary>
        Public ReadOnly Property vrErrorType() As enuTooManyAccessesError
            Get
                Me.RaiseExceptionIfNecessary
                ' The same enum conversion as in
                ' LocksHasSelectedTooManyAccessesCompletedEventArgs. A number with no named member
                ' passes through unchanged.
                Return CType(Me.results(1),enuTooManyAccessesError)
            End Get
        End Property
    End Class
    
End Namespace
