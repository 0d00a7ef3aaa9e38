Namespace raldanexUrlServer

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub GetUrlAddressByServiceCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetUrlAddressByServiceCodeCompletedEventArgs)
    Public Delegate Sub GetUrlAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetUrlAddressCompletedEventArgs)
End Namespace
