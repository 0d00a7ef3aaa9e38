Namespace dalsaTro

    ' The handlers of the proxy's Completed events.
    Public Delegate Sub CreateSessionCompletedEventHandler(ByVal sender As Object, ByVal e As CreateSessionCompletedEventArgs)
    ''' <summary>
    ''' The long name is kept exactly as written, because the handler, the args class and the event
    ''' must agree on it.
    ''' </summary>
    Public Delegate Sub GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTCompletedEventHandler(ByVal sender As Object, ByVal e As GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTCompletedEventArgs)
    Public Delegate Sub GetCompanyReportingLogoCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompanyReportingLogoCompletedEventArgs)
    Public Delegate Sub GetExpireKeySelectionCompletedEventHandler(ByVal sender As Object, ByVal e As GetExpireKeySelectionCompletedEventArgs)
    Public Delegate Sub GetKeySelectionCompletedEventHandler(ByVal sender As Object, ByVal e As GetKeySelectionCompletedEventArgs)
    ''' <summary>
    ''' Its args carry an untyped System.Data.DataSet, so the handler must look up tables and
    ''' columns by name at run time.
    ''' </summary>
    Public Delegate Sub GetLockKeyMapByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockKeyMapByLockGroupCompletedEventArgs)
    Public Delegate Sub GetLockSelectionCompletedEventHandler(ByVal sender As Object, ByVal e As GetLockSelectionCompletedEventArgs)
    Public Delegate Sub GetPersonAndKeysWithAccessesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersonAndKeysWithAccessesCompletedEventArgs)
    Public Delegate Sub GetProgramStationJobListCompletedEventHandler(ByVal sender As Object, ByVal e As GetProgramStationJobListCompletedEventArgs)
    Public Delegate Sub GetReportTextByReportCompletedEventHandler(ByVal sender As Object, ByVal e As GetReportTextByReportCompletedEventArgs)
    Public Delegate Sub GetStartPageDataByLockGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetStartPageDataByLockGroupCompletedEventArgs)
    ''' <summary>
    ''' KillSession's handler receives typed args whose result is a Boolean, unlike the session
    ''' creation above, which yields a String.
    ''' </summary>
    Public Delegate Sub KillSessionCompletedEventHandler(ByVal sender As Object, ByVal e As KillSessionCompletedEventArgs)

    ''' <summary>
    ''' The CreateSession result reaches the handler as a String through SoapCompletedEventArgs(Of
    ''' String).
    ''' </summary>
    Public Class CreateSessionCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of String)

        ''' <summary>
        ''' Friend keeps construction inside this assembly, and every argument is handed to the base
        ''' constructor unchanged, as in each args class of this file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' The result type is the nested table class dsAdapter.PacketHeaderDataWithL_IDDataTable, a
    ''' single table rather than a whole dataset.
    ''' </summary>
    Public Class GetAdapterFlashPacketHeaderDataByAdapterProgrammingPacketDTCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of dsAdapter.PacketHeaderDataWithL_IDDataTable)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' The result is a raw Byte() array, so turning the logo bytes into an image is left to the
    ''' handler.
    ''' </summary>
    Public Class GetCompanyReportingLogoCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of Byte())

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' GetExpireKeySelection and GetKeySelection both deliver a dsFNKey; their args classes differ
    ''' only in name.
    ''' </summary>
    Public Class GetExpireKeySelectionCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of dsFNKey)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetKeySelectionCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of dsFNKey)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' The type argument is the general System.Data.DataSet, with no typed tables.
    ''' </summary>
    Public Class GetLockKeyMapByLockGroupCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of System.Data.DataSet)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' The lock selection arrives as a dsFLock, just as the key selections above arrive as dsFNKey.
    ''' </summary>
    Public Class GetLockSelectionCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of dsFLock)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetPersonAndKeysWithAccessesCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of dsPersonKeys)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' A plain System.Data.DataTable is returned here, so its columns are not known until run time.
    ''' </summary>
    Public Class GetProgramStationJobListCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of System.Data.DataTable)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' As at the adapter call above, the result is one nested table class,
    ''' dsZalrorioReportText.ZalrorioReportTextDataTable.
    ''' </summary>
    Public Class GetReportTextByReportCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of dsZalrorioReportText.ZalrorioReportTextDataTable)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' The start page data arrives as a whole dsStartPage dataset rather than a single table.
    ''' </summary>
    Public Class GetStartPageDataByLockGroupCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of dsStartPage)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' KillSession's Boolean result sits in SoapCompletedEventArgs(Of Boolean), so a handler should
    ''' check e.Error and e.Cancelled before using it.
    ''' </summary>
    Public Class KillSessionCompletedEventArgs
        Inherits SoapCompletedEventArgs(Of Boolean)

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class
End Namespace
