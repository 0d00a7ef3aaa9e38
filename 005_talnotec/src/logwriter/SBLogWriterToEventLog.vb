Imports talnotec.Common.Bus
Namespace logwriter

    ''' <summary>
    ''' Writes the log as one event automatically to System event log on termination (WriteEventLogIf).
    ''' Entry type is raised to Warning or Error if such entries were logged.
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SBLogWriterToEventLog
        Inherits SBLogWriterToLimitedMemory

#Region "Simple propertys (Get Set) "

        ''' <summary>
        ''' Shared across all event log writer instances, and separate from the field in
        ''' SBLogWriterToLimitedMemory.
        ''' </summary>
        Private Shared _LastWritten As Date

        Public Overrides Property LastWritten As Date
            Get
                Return _LastWritten
            End Get
            Set(Value As Date)
                _LastWritten = Value
            End Set
        End Property

        Private _EventLogSettings As ISBLogWriterToEventLogSettings

        Public Property EventLogSettings As ISBLogWriterToEventLogSettings
            Get
                Return _EventLogSettings
            End Get
            Set(Value As ISBLogWriterToEventLogSettings)
                _EventLogSettings = Value
            End Set
        End Property

#End Region

#Region " SBLogWriterBase Implementation"
        ''' <summary>
        ''' Returns enter text if write destination wants to use enter
        ''' </summary>
        ''' <returns>Returns Environment.NewLine</returns>
        ''' <remarks></remarks>
        Public Overrides Function EnterMark() As String
            Return Environment.NewLine
        End Function

        ''' <summary>
        ''' The whole buffered text goes out here as a single event. Nothing reaches the event log
        ''' before termination. The buffer is not cleared, because the base TerminateLogWriter is
        ''' not called.
        ''' </summary>
        Public Overrides Sub TerminateLogWriter()
            WriteEventLogIf()
        End Sub

        Public Overrides Sub AppendToCurrentWriter(vText As String, vValue As String, vLevel As SBLogWriterBase.LogTextLevel)
            MyBase.AppendToCurrentWriter(vText, vValue, vLevel)
            ' Severity only rises. Warning is ignored once Error is set, and nothing lowers it.
            ' Cases match the exact level, so a combined flag such as Error Or Heading1 matches
            ' neither case.
            Select Case vLevel
                Case LogTextLevel.Warning
                    ' This changes the settings object itself, so anyone else holding the same
                    ' settings instance sees the raised type.
                    If EventLogSettings.EventLogType <> EventLogEntryType.Error Then EventLogSettings.EventLogType = EventLogEntryType.Warning
                Case LogTextLevel.Error
                    EventLogSettings.EventLogType = EventLogEntryType.Error
            End Select
        End Sub

#End Region
#Region "Public methods"
        ''' <summary>
        ''' Writes event log defined in settings with current log
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overridable Function WriteEventLogIf() As Boolean
            Dim vMyText As String = ReadLog()
            ' An empty log writes nothing and returns False. A SecurityException also returns
            ' False. Any other exception reaches the caller.
            If vMyText.Length > 0 Then
                Try
                    talnotec.Common.Bus.SBEventLog.WriteToEventLog(vMyText, EventLogSettings.AppName, EventLogSettings.EventLogType)
                    LastWritten = Now()
                    Return True
                Catch ex As Security.SecurityException
                    Return False
                End Try
            End If
        End Function

#End Region

#Region "Constructors (New)"
        Public Sub New(settings As ISBLogWriterToEventLogSettings)
            EventLogSettings = settings
            ' Once the buffer exceeds 32767, the first CInt(32767 / 2) = 16384 characters are
            ' dropped. CInt rounds 16383.5 to the even 16384.
            MaxLength = 32767
        End Sub

        Public Sub New()
            ' The default settings give AppName "Talnotec" and type Information.
            Me.New(New SBLogWriterToEventLogSettings)
        End Sub

#End Region

    End Class
End Namespace
