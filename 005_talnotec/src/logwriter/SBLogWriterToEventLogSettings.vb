' Holds the application name and entry type that SBLogWriterToEventLog uses when it writes its
' collected log to the event log.
Namespace logwriter

    Public Class SBLogWriterToEventLogSettings
        Implements ISBLogWriterToEventLogSettings

#Region "Simple propertys (Get Set) "
        Private _AppName As String = "Talnotec"
        ''' <summary>
        ''' Starts at Information. SBLogWriterToEventLog only raises it, to Warning or to Error, as
        ''' such entries are appended, so one settings instance keeps the highest level seen.
        ''' </summary>
        Private _EventLogDefaultType As EventLogEntryType = EventLogEntryType.Information

        Public Property AppName As String Implements ISBLogWriterToEventLogSettings.AppName
            Get
                Return _AppName
            End Get
            Set(value As String)
                _AppName = value
            End Set
        End Property

        ''' <summary>
        ''' Normally EventLogEntryType.Information but could be also given as Error or Warning
        ''' </summary>
        ''' <remarks></remarks>
        Public Property EventLogType As EventLogEntryType Implements ISBLogWriterToEventLogSettings.EventLogType
            Get
                Return _EventLogDefaultType
            End Get
            Set(value As EventLogEntryType)
                _EventLogDefaultType = value
            End Set
        End Property
#End Region


    End Class
End Namespace
