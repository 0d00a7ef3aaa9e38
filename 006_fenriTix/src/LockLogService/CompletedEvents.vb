Namespace LockLogService

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub DeleteByLockCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    ''' <summary>
    ''' Both delete completions use AsyncCompletedEventArgs and so deliver no result, only error,
    ''' cancellation and user state. Only GetLockLogs carries a typed result.
    ''' </summary>
    Public Delegate Sub DeleteByLockLogFNKeyIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub GetLockLogsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockLogsCompletedEventArgs)
End Namespace
