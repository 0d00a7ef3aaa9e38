' Wraps the outcome of asynchronous web service calls in event-argument objects, one class per
' operation, each built on AsyncCompletedEventArgs. Each Friend constructor receives an object
' array holding the values the call produced. Slot 0 is the main answer, and four classes also
' read a second slot. Each reader property first calls RaiseExceptionIfNecessary, so a failed or
' cancelled call throws instead of handing back data. The CType conversions run only when a
' property is read, so a slot of the wrong type shows up as an exception at that point rather than
' when the object is built.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetSecurityAccessAttributeByKeysAndAttributesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values returned by the finished call, in the order the reader properties
        ''' expect; slot 0 feeds Result. The array reference is stored as passed in, so later writes
        ''' to that same array by its creator would show through here.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly. The base class keeps the error, the
        ''' cancel flag and the user token that lets a handler tell which of several pending calls
        ''' has completed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base must get the error and cancel flag first, because every reader property
            ' relies on RaiseExceptionIfNecessary checking exactly these two values.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeCountDataTable
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping the stored
                ' error if there is one. Otherwise it throws an InvalidOperationException if the
                ' call was cancelled. So the cast below only runs for a call that completed
                ' normally.
                Me.RaiseExceptionIfNecessary
                ' A cast to a reference type: if slot 0 holds Nothing, the property returns
                ' Nothing instead of failing, so a handler has to check for that before reading
                ' rows.
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeCountDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LockGroupHasMastersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other result holders; only slot 0 is ever read from this array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The results array may be Nothing when the call failed. That is harmless as long as
        ''' nobody reads Result, because the exception check runs before the array is indexed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If both an error and a cancel flag are present, the error wins, because
                ' RaiseExceptionIfNecessary checks the error first.
                Me.RaiseExceptionIfNecessary
                ' Converting Nothing to Boolean gives False, so an empty slot reads the same as a
                ' genuine False answer; the two cases cannot be told apart here.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RemoveLocationPicturePointCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Array of returned values for this operation; a single Boolean is expected in slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Storing the array is all the constructor does; nothing is checked or converted until
            ' a property is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result on a cancelled call throws even if slot 0 happens to contain a
                ' value, so handlers should test Cancelled before touching Result.
                Me.RaiseExceptionIfNecessary
                ' The conversion from Object happens at run time: a Boolean is unboxed, a string
                ' such as "True" is parsed, and a value that cannot be converted raises an
                ' InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetOnlineBasicListByNotFloorPlanCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to carry an FProgKeyOnlineSelectionDataTable from dsFProgKey.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference is kept, not a copy, so the returned table object is the same one
            ' every time Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyOnlineSelectionDataTable
            Get
                ' The check runs on every read, not once. A handler that reads Result twice after
                ' a failure gets the exception both times.
                Me.RaiseExceptionIfNecessary
                ' Four classes here return this same FProgKeyOnlineSelectionDataTable type, so one
                ' routine that takes that table can consume the Result of any of them.
                Return CType(Me.results(0),dsFProgKey.FProgKeyOnlineSelectionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetOnlineBasicListBySpaceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values of a call whose answer is an FProgKeyOnlineSelectionDataTable.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' No copy or validation happens here; a wrong element type in slot 0 is discovered
            ' only when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyOnlineSelectionDataTable
            Get
                ' This must stay the first statement of the getter. Moving the cast above it would
                ' index an array that may be Nothing after a failed call, and a
                ' NullReferenceException would hide the real error.
                Me.RaiseExceptionIfNecessary
                ' Returns the table itself, so rows the handler adds or deletes change the object
                ' other holders of this reference see.
                Return CType(Me.results(0),dsFProgKey.FProgKeyOnlineSelectionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetOnlineProgramStationsForUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an FProgKeyOnlineSelectionDataTable, the same table type as the two
        ''' classes above.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept for the life of this object, so the returned table stays reachable
            ' as long as the event-argument object is referenced.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyOnlineSelectionDataTable
            Get
                ' Throws for both failure and cancellation, so callers do not need separate null
                ' checks on the array itself.
                Me.RaiseExceptionIfNecessary
                ' A slot holding an object of another table type raises an InvalidCastException; a
                ' Nothing slot returns Nothing.
                Return CType(Me.results(0),dsFProgKey.FProgKeyOnlineSelectionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetRemoteStationsForUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Single-result array for an operation that also answers with an
        ''' FProgKeyOnlineSelectionDataTable.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The constructor trusts its caller to pass the values in the expected order; it has
            ' no knowledge of their meaning.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFProgKey.FProgKeyOnlineSelectionDataTable
            Get
                ' Exceptions thrown here happen on whatever thread reads the property, typically
                ' inside the completed-event handler.
                Me.RaiseExceptionIfNecessary
                ' Same conversion as the neighbouring FProgKeyOnlineSelectionDataTable holders;
                ' Nothing passes through unchanged.
                Return CType(Me.results(0),dsFProgKey.FProgKeyOnlineSelectionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetLocationPictureListByFLoorPlanCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to be a LocationPicturePointDataTable from dsLocationPicture.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The stored array is never resized or replaced after construction, so Result always
            ' reflects slot 0 as it was given.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsLocationPicture.LocationPicturePointDataTable
            Get
                ' Guards the read: a failed call throws a TargetInvocationException whose inner
                ' exception is the stored error.
                Me.RaiseExceptionIfNecessary
                ' Returns point rows as a typed table; an empty table and Nothing are different
                ' outcomes, and only the latter needs a null check.
                Return CType(Me.results(0),dsLocationPicture.LocationPicturePointDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class EditFloorPlanNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the Boolean answer of the rename call in slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The Friend constructor is the only place results is assigned, so the field is
            ' effectively fixed once the object exists.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Handlers should read Error or Cancelled before Result if they want to report
                ' failures without catching exceptions.
                Me.RaiseExceptionIfNecessary
                ' An empty slot converts to False here, so a missing answer is reported the same
                ' way as an unsuccessful rename.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class DeleteFloorPlanCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries the Boolean outcome of the delete call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Any extra slots beyond index 0 are kept but never read by this class.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Cancellation surfaces as an InvalidOperationException from this call, not as a
                ' False result.
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 becomes False, the same as an explicit negative answer.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetLockBasicDataHasNoFloorPlanByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold an FLockBasicDataTable from dsFLock.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept as given; the same table type is also returned by two other classes below, so
            ' the same row-handling code can serve all three.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                ' Must precede the cast so a failed call reports its real error instead of an
                ' index or cast exception.
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through unchanged; a table of another type raises an
                ' InvalidCastException.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Integer produced by the update call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Boxed numbers are stored as Object; unboxing happens only in the getter below.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Both failure paths throw before the conversion, so a zero returned below never
                ' stands for an error.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to 0, and a string such as "5" is parsed to 5; text that is not
                ' a number raises an InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetLockLimitByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Integer answer for the lock group query.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference is held as is; replacing elements of the original array later would
            ' change what Result returns.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' The check happens per read, so caching Result in a local variable avoids
                ' repeating it.
                Me.RaiseExceptionIfNecessary
                ' Converting a Long larger than Integer.MaxValue, for example 3000000000, raises
                ' an OverflowException instead of wrapping around.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetLockGroupsAndLimitsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to be a LockGroupAndLimitsDataTable from dsLockGroup.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Only the array reference is saved; nothing here checks the number of elements.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsLockGroup.LockGroupAndLimitsDataTable
            Get
                ' Reading Result after a cancelled call throws, even though the base class stores
                ' no result for it.
                Me.RaiseExceptionIfNecessary
                ' Returns the typed table as is, or Nothing if slot 0 is empty.
                Return CType(Me.results(0),dsLockGroup.LockGroupAndLimitsDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetLockLimitDataByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries a ZalrorioLockLimitDataTable from dsZalrorioLockLimit.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Construction cannot fail here; every problem with the values is deferred to the
            ' first read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsZalrorioLockLimit.ZalrorioLockLimitDataTable
            Get
                ' Ensures the cast below only ever sees values from a call that completed without
                ' error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' A value of another type raises an InvalidCastException at this point, inside the
                ' caller's handler.
                Return CType(Me.results(0),dsZalrorioLockLimit.ZalrorioLockLimitDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetKeyLimitDataByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries a ZalrorioKeyLimitDataTable from dsZalrorioKeyLimit.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is shared with its creator rather than duplicated.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsZalrorioKeyLimit.ZalrorioKeyLimitDataTable
            Get
                ' A handler catching exceptions here should unwrap the InnerException of
                ' TargetInvocationException to see the service error.
                Me.RaiseExceptionIfNecessary
                ' Returns the key-limit table, or Nothing if slot 0 is empty.
                Return CType(Me.results(0),dsZalrorioKeyLimit.ZalrorioKeyLimitDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AddKeyLimitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean outcome of adding a key limit.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The constructor stores the array without inspecting it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before any conversion when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' An empty slot reads as False, which is the same as an unsuccessful add.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AddLockLimitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean outcome of adding a lock limit.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results; the getter below relies on it being set here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Same guard as the key-limit variant above, so the two can be handled by similar
                ' code.
                Me.RaiseExceptionIfNecessary
                ' A numeric slot converts too: 0 becomes False and any other number becomes True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class HasUserIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean answer of the user ID check.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Nothing is validated at construction time, so a short array is only noticed when
            ' Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If Error is set, reading Result never reaches the array, so a Nothing array
                ' after a failure is not a problem.
                Me.RaiseExceptionIfNecessary
                ' With an empty slot this returns False, so "not found" and "no answer" look the
                ' same to the caller.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFLockLogSelectionByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an FLockLogSelectionDataTable from dsFLockLog.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, so the table handed back is the one the creator placed in the
            ' array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLockLog.FLockLogSelectionDataTable
            Get
                ' Guards the read so log rows are only returned from a completed call.
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through unchanged; another table type raises an
                ' InvalidCastException.
                Return CType(Me.results(0),dsFLockLog.FLockLogSelectionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFLockLogFNKeySelectionByFLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an FLockLogFNKeySelectionDataTable from dsFLockLog.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array length is not checked; an empty array makes Result throw an
            ' IndexOutOfRangeException after a successful call.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLockLog.FLockLogFNKeySelectionDataTable
            Get
                ' Must stay ahead of the indexing below so failures report their own exception.
                Me.RaiseExceptionIfNecessary
                ' Returns the selection table, or Nothing if slot 0 is empty.
                Return CType(Me.results(0),dsFLockLog.FLockLogFNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFLockBasicDataByFNKeyAndSecurityAccessCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array carries two values: an FLockBasicDataTable in slot 0 and an Integer in slot
        ''' 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Both properties read from this single array, so its order decides which value each
            ' one sees.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                ' Each property runs the check itself, so reading only the count still throws for
                ' a failed call.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 is cast to the typed table; Nothing passes through.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrOutsideUserSpaceFLockCount() As Integer
            Get
                ' Repeats the failure check so this property is guarded even when Result is never
                ' read.
                Me.RaiseExceptionIfNecessary
                ' Reads the second slot: an array of only one element raises an
                ' IndexOutOfRangeException, and Nothing converts to 0.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SaveFrontPageImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean outcome of saving the image.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept for later reads without copying.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws on failure or cancellation before the slot is touched.
                Me.RaiseExceptionIfNecessary
                ' Nothing becomes False, the same as a save that reported no success.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateLockAckPacketHandleNrCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean outcome of the update.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Only slot 0 matters to this class.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' The error check comes first, so a failed update reports its error rather than
                ' False.
                Me.RaiseExceptionIfNecessary
                ' A string slot such as "False" is parsed; other text raises an
                ' InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFLockBasicDataByFLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an FLockBasicDataTable, the same type as two other classes here.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as passed; the returned table is the caller's own object, not a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFLock.FLockBasicDataTable
            Get
                ' Prevents reading a stale or missing table after a failed call.
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through; a table of another type raises an InvalidCastException.
                Return CType(Me.results(0),dsFLock.FLockBasicDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class FNKeyHasBlackListAccessesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an FNKeyDescriptionDataTable from dsFNKey, although the class name might
        ''' suggest a Boolean.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' No check of the array happens here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFNKey.FNKeyDescriptionDataTable
            Get
                ' Throws for failed or cancelled calls before the slot is read.
                Me.RaiseExceptionIfNecessary
                ' Returns a description table rather than a yes-or-no value; an empty table and
                ' Nothing are both possible answers to check.
                Return CType(Me.results(0),dsFNKey.FNKeyDescriptionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetLocksAndKeysByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an untyped DataSet.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The DataSet reference is kept as is, so every read returns the same instance.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Guards the read in the same way as the typed results.
                Me.RaiseExceptionIfNecessary
                ' An untyped DataSet: table and column names are looked up at run time, so a
                ' misspelled name fails only when the handler runs.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetLocksAndPersonsByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an untyped DataSet, like the class above.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without inspection; the tables inside are not validated here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws before returning anything from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet or Nothing; the handler must know which tables it contains,
                ' since nothing here declares them.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetKeysAndAccessesByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an untyped DataSet as well.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Same guard as the other DataSet holders.
                Me.RaiseExceptionIfNecessary
                ' A value of any other type raises an InvalidCastException; Nothing passes
                ' through.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFNKeySecurityAccessAttributeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two values: a SecurityAccessAttributeDataTable in slot 0 and an Integer in slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Both readers depend on this order; swapping the slots would make each cast fail.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            Get
                ' Checked on each read, independently of the count property below.
                Me.RaiseExceptionIfNecessary
                ' Returns the attribute table, or Nothing if slot 0 is empty.
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrOutsideUserSpaceAccessCount() As Integer
            Get
                ' Guards the second reader so it cannot expose a value from a failed call.
                Me.RaiseExceptionIfNecessary
                ' Slot 1 must exist; with a Nothing slot this returns 0, so an absent count and a
                ' real zero look the same.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPersonRoleSecurityAccessAttributeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-slot layout as the class above: a table in slot 0 and an Integer count in slot
        ''' 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The constructor does not enforce the two-element length the properties assume.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            Get
                ' Throws for failure or cancellation before touching slot 0.
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through; another type raises an InvalidCastException.
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrOutsideUserSpaceAccessCount() As Integer
            Get
                ' Independent check, so reading the count alone is still guarded.
                Me.RaiseExceptionIfNecessary
                ' A Long above Integer.MaxValue in slot 1 would raise an OverflowException here.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPersonSecurityAccessAttributeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Two-slot layout again: a SecurityAccessAttributeDataTable in slot 0 and an Integer in
        ''' slot 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, shared with whoever built the array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsSecurityAccessAttribute.SecurityAccessAttributeDataTable
            Get
                ' Guards the table read.
                Me.RaiseExceptionIfNecessary
                ' Returns the table or Nothing.
                Return CType(Me.results(0),dsSecurityAccessAttribute.SecurityAccessAttributeDataTable)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property vrOutsideUserSpaceAccessCount() As Integer
            Get
                ' Guards the count read on its own.
                Me.RaiseExceptionIfNecessary
                ' Reads index 1; an array with a single element raises an IndexOutOfRangeException
                ' even after a successful call.
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SaveFNKeySelectionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean outcome of saving the selection.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Nothing is validated at construction.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before any conversion when the call did not complete normally.
                Me.RaiseExceptionIfNecessary
                ' An empty slot reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CanPersonRoleDeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries a SecurityRoleDataTable from dsSecurityRole, not a Boolean, despite the
        ''' Can prefix.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsSecurityRole.SecurityRoleDataTable
            Get
                ' Guards the read.
                Me.RaiseExceptionIfNecessary
                ' Returns the role table; callers must decide what an empty table or Nothing means
                ' for their check.
                Return CType(Me.results(0),dsSecurityRole.SecurityRoleDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateKeyAfterProgrammingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the Boolean outcome of the update.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' The error check runs before the cast.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFNKeyPlannedDataByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries an FNKeySelectionDataTable from dsFNKey, shared with the class below.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                ' Throws for a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Returns the selection table or Nothing.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFNKeyCanReturnSelectionByLockGroupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries the same FNKeySelectionDataTable type as the planned-data class above, so
        ''' one handler routine can process either result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Only this assignment sets the array the getter reads.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As dsFNKey.FNKeySelectionDataTable
            Get
                ' Must run before the indexing so a Nothing array after a failure is never
                ' touched.
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through unchanged; a table of another type raises an
                ' InvalidCastException.
                Return CType(Me.results(0),dsFNKey.FNKeySelectionDataTable)
            End Get
        End Property
    End Class
    
End Namespace
