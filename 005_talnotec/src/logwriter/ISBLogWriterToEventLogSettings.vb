' Declares the application name and entry type used when writing to the event log.
Namespace logwriter
    Public Interface ISBLogWriterToEventLogSettings
        Property AppName() As String
        Property EventLogType() As EventLogEntryType
    End Interface
End Namespace
