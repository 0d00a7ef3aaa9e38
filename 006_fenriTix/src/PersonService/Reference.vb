' Defines the event-argument classes that carry the outcome of asynchronous PersonService web
' calls to their completion handlers. Each class keeps the raw object array from the SOAP
' invocation and hands error, cancellation and user state to AsyncCompletedEventArgs. Each exposes
' a typed Result that reads only the first array element. Reading Result first calls
' RaiseExceptionIfNecessary, so a failed or cancelled call surfaces as an exception when the value
' is read, not as a wrong value. The constructors are Friend, so only code in the same assembly
' can create these objects.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PersonService
    
    ''' <summary>
    ''' Completion data for an asynchronous Insert call; Result yields the InsertResult held in the
    ''' first slot of the response array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw values returned by the SOAP invocation, in response order; it is stored as passed,
        ''' and only index 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Error, cancellation flag and user state go to the base class, which later decides
        ''' whether reading Result throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As InsertResult
            Get
                ' Throws a TargetInvocationException wrapping Error when one is set, or
                ' InvalidOperationException when the call was cancelled, before the array is
                ' touched; handlers should check Error and Cancelled first or be ready to catch.
                Me.RaiseExceptionIfNecessary
                ' CType raises InvalidCastException if slot 0 holds a different type; a Nothing in
                ' slot 0 comes back as Nothing.
                Return CType(Me.results(0),InsertResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a GetPersonRolesResult from a finished asynchronous GetPersonRoles call, following
    ''' the same pattern as InsertCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonRolesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetPersonRolesResult
            Get
                ' Same guard as the other classes: a faulted or cancelled call throws here instead
                ' of returning a value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetPersonRolesResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the GetPersonsByUserTypeResult of a finished asynchronous call; only the first
    ''' response value is exposed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPersonsByUserTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetPersonsByUserTypeResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetPersonsByUserTypeResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the GetZonesResult of a finished asynchronous GetZones call, read from the first
    ''' response slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetZonesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetZonesResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetZonesResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the CanModifyResult of a finished asynchronous CanModify call, read from the first
    ''' response slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CanModifyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CanModifyResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CanModifyResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the GetCompanyNamesResult of a finished asynchronous GetCompanyNames call, read from
    ''' the first response slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCompanyNamesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GetCompanyNamesResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetCompanyNamesResult)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Here Result is typed as GdprPersonReportData rather than a type ending in Result, but the
    ''' storage, guard and cast work the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetGdprReportDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GdprPersonReportData
            Get
                Me.RaiseExceptionIfNecessary
                ' If the service returns a different type in slot 0, this cast fails when the
                ' handler reads Result, not when the event is raised.
                Return CType(Me.results(0),GdprPersonReportData)
            End Get
        End Property
    End Class
    
End Namespace
