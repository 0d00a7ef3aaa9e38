' Carries the outcome of finished asynchronous calls to the network-module service from the code
' that completes them to the completion-event handlers. Code in the same assembly builds one of
' these from a finished call's results array, error, cancellation flag and caller state, and a
' handler reads Result to get the typed reply. All seven classes have the same shape: the base
' class keeps error, cancellation and user state, and the subclass adds only the results array and
' a typed accessor. A change to how one class reads its result usually belongs in all of them.
Option Strict Off
Option Explicit On


Namespace NetWorkModuleService

    ''' <summary>
    ''' Completion data for the device, relay and relay-lock query. Only the raw results array is
    ''' stored here, because the base constructor already holds the exception, the cancelled flag
    ''' and the user state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModuleDeviceAndRelayAndRelayLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw reply values as handed over by the caller. Slot 0 holds the operation's return
        ''' value, and no other slot is read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can create it. The array reference is kept as
        ''' given and is not validated here, so a Nothing or empty array fails only when Result is
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As GetNetworkModuleDeviceAndRelayAndRelayLockResult
            Get
                ' Must run before the cast. The base method throws InvalidOperationException for a
                ' cancelled call and TargetInvocationException wrapping Error for a failed one, so
                ' handlers should check Error and Cancelled or catch before touching Result.
                Me.RaiseExceptionIfNecessary
                ' Casting Nothing yields Nothing, so an empty reply slot gives a null result
                ' rather than an error. An element of another type throws InvalidCastException.
                Return CType(Me.results(0),GetNetworkModuleDeviceAndRelayAndRelayLockResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the device relay-log query. The guard-then-cast pattern is the same as
    ''' in the class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModuleDeviceRelayLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As GetNetworkModuleDeviceRelayLogsResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetNetworkModuleDeviceRelayLogsResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the relay calendar-connection count query. The count comes back wrapped
    ''' in its result object, not as a bare number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModuleRelayCalendarConnectionsCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As GetNetworkModuleRelayCalendarConnectionsCountResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetNetworkModuleRelayCalendarConnectionsCountResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the request-type query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModuleRequestTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As GetNetworkModuleRequestTypeResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetNetworkModuleRequestTypeResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the device-equipment query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModuleDeviceEquipmentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As GetNetworkModuleDeviceEquipmentsResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetNetworkModuleDeviceEquipmentsResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the latest-logs-by-relay-ids query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetLatestLogsByRelayIdsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As GetLatestLogsByRelayIdsResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetLatestLogsByRelayIdsResult)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for the error-code query. Reading Result on a failed call throws rather than
    ''' returning an error code object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNetworkModuleErrorCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As GetNetworkModuleErrorCodeResult
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetNetworkModuleErrorCodeResult)
            End Get
        End Property
    End Class
End Namespace
