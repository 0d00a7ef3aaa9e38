Namespace LockGroupService

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub GenerateAccessTokenCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateAccessTokenCompletedEventArgs)
    ''' <summary>
    ''' Three handlers take operation-specific EventArgs that carry a result. UpdateOnlineSettings
    ''' uses plain AsyncCompletedEventArgs, so its handler sees no result value.
    ''' </summary>
    Public Delegate Sub GetConnectionSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetConnectionSettingsCompletedEventArgs)
    Public Delegate Sub GetOnlineSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetOnlineSettingsCompletedEventArgs)
    Public Delegate Sub IsFProgKeyRomIdInLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As IsFProgKeyRomIdInLockGroupCompletedEventArgs)
    ''' <summary>
    ''' Only e.Error, e.Cancelled and e.UserState tell this handler the outcome of the update.
    ''' </summary>
    Public Delegate Sub UpdateOnlineSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
End Namespace
