Namespace LockService

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub CanProgramNewLockCompletedEventHandler(ByVal sender As Object, ByVal e As CanProgramNewLockCompletedEventArgs)
    ''' <summary>
    ''' GetCalendarIds, like each Get handler here, receives an EventArgs class declared below that
    ''' fixes its result type.
    ''' </summary>
    Public Delegate Sub GetCalendarIdsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCalendarIdsCompletedEventArgs)
    Public Delegate Sub GetLockBasicByCalendarCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockBasicByCalendarCompletedEventArgs)
    Public Delegate Sub GetLockBasicByNetworkModuleCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockBasicByNetworkModuleCompletedEventArgs)
    Public Delegate Sub GetLockOptionTypeMaskCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockOptionTypeMaskCompletedEventArgs)
    Public Delegate Sub GetLocksAndRelaysCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocksAndRelaysCompletedEventArgs)
    Public Delegate Sub GetLocksByLockIdsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocksByLockIdsCompletedEventArgs)
    Public Delegate Sub GetLocksByNetworkModuleDeviceIdsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocksByNetworkModuleDeviceIdsCompletedEventArgs)
    ''' <summary>
    ''' GetLogicalValuesCompletedEventHandler and GetValuesCompletedEventHandler also exist in
    ''' KeyService. The namespace makes them, and their EventArgs, different types, so a handler
    ''' written for one cannot be attached to the other.
    ''' </summary>
    Public Delegate Sub GetLogicalValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetLogicalValuesCompletedEventArgs)
    Public Delegate Sub GetRelayLockBasicByLockCompletedEventHandler(ByVal sender As Object, ByVal e As GetRelayLockBasicByLockCompletedEventArgs)
    Public Delegate Sub GetRelayLockBasicCompletedEventHandler(ByVal sender As Object, ByVal e As GetRelayLockBasicCompletedEventArgs)
    Public Delegate Sub GetTimeLimitValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetTimeLimitValuesCompletedEventArgs)
    Public Delegate Sub GetValuesCompletedEventHandler(ByVal sender As Object, ByVal e As GetValuesCompletedEventArgs)
    ''' <summary>
    ''' SaveLockOptionType has no result, so its handler receives plain AsyncCompletedEventArgs.
    ''' </summary>
    Public Delegate Sub SaveLockOptionTypeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' All thirteen EventArgs classes here share one shape and differ only in the result type given
    ''' to SoapCompletedEventArgs(Of T).
    ''' </summary>
    Public Class CanProgramNewLockCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of CanProgramNewLockResult)

        ''' <summary>
        ''' Being Friend, the constructor can be called only by code in this assembly. It forwards
        ''' the four values to the base constructor unchanged and in the same order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Handed to GetCalendarIdsCompletedEventHandler; the result type is GetCalendarIdsResult.
    ''' </summary>
    Public Class GetCalendarIdsCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetCalendarIdsResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Pairs with GetLockBasicByCalendarCompletedEventHandler; the type argument is
    ''' GetLockBasicByCalendarResult.
    ''' </summary>
    Public Class GetLockBasicByCalendarCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetLockBasicByCalendarResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetLockBasicByNetworkModuleCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetLockBasicByNetworkModuleResult)

        ''' <summary>
        ''' This forwarding constructor matches CanProgramNewLockCompletedEventArgs; any change to
        ''' the base constructor's parameters has to be repeated in all thirteen classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Pairs with GetLockOptionTypeMaskCompletedEventHandler and is typed on
    ''' GetLockOptionTypeMaskResult.
    ''' </summary>
    Public Class GetLockOptionTypeMaskCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetLockOptionTypeMaskResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetLocksAndRelaysCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetLocksAndRelaysResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' GetLocksByLockIds and GetLocksByNetworkModuleDeviceIds are separate classes with separate
    ''' result types, so their args cannot be used in place of one another.
    ''' </summary>
    Public Class GetLocksByLockIdsCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetLocksByLockIdsResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetLocksByNetworkModuleDeviceIdsCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetLocksByNetworkModuleDeviceIdsResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This is LockService's own GetLogicalValuesCompletedEventArgs, typed on this namespace's
    ''' GetLogicalValuesResult, not the KeyService class of the same name.
    ''' </summary>
    Public Class GetLogicalValuesCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetLogicalValuesResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' GetRelayLockBasicByLock and GetRelayLockBasic are different operations with different result
    ''' types, so their args are not interchangeable.
    ''' </summary>
    Public Class GetRelayLockBasicByLockCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetRelayLockBasicByLockResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetRelayLockBasicCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetRelayLockBasicResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' The result type is GetTimeLimitValuesResult.
    ''' </summary>
    Public Class GetTimeLimitValuesCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetTimeLimitValuesResult)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Shares its name with KeyService's GetValuesCompletedEventArgs but is a distinct type because
    ''' of the namespace.
    ''' </summary>
    Public Class GetValuesCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of GetValuesResult)

        ''' <summary>
        ''' The last of the forwarding constructors; results, exception, cancelled and userState
        ''' pass through untouched.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class
End Namespace
