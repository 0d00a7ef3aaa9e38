Imports talnotec.Common.Bus
Namespace logwriter

    ''' <summary>
    ''' Sends SMTP mail through network with current log on termination of LogWriter
    ''' (WriteEventLogIf is automatically called from TerminateLogWriter())
    ''' Logwriter raises the log type if an error or warning is found.
    '''
    '''NOTE: LogWriter library does not send the mail itself. It just translates settings and content to Mail component
    '''   created to send that domain
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SBLogWriterToSmtp
        Inherits SBLogWriterToLimitedMemory
        ''' <summary>
        ''' LogLevelMask is read from these settings at construction. Server, addresses and header
        ''' are read only when the mail is built.
        ''' </summary>
        Private _smtpSettings As ISBLogWriterToSmtpSettings

#Region "Simple propertys (Get Set) "
        Private _EventLogType As EventLogEntryType

        ''' <summary>
        ''' Returns EventLogEntryType: Error or Warning if such entries were logged, otherwise Information
        ''' </summary>
        ''' <remarks></remarks>
        Public Property EventLogType As EventLogEntryType
            Get
                Return _EventLogType
            End Get
            Set(value As EventLogEntryType)
                _EventLogType = value
            End Set
        End Property

        ''' <summary>
        ''' Shared across all SMTP writer instances.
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
        ''' Mail is sent only here. Nothing is sent while logging. The buffer stays, because the
        ''' base TerminateLogWriter is not called.
        ''' </summary>
        Public Overrides Sub TerminateLogWriter()
            WriteEventLogIf()
        End Sub

        Public Overrides Sub AppendToCurrentWriter(vText As String, vValue As String, vLevel As SBLogWriterBase.LogTextLevel)
            MyBase.AppendToCurrentWriter(vText, vValue, vLevel)
            ' Severity only rises, and cases match the exact level. A combined flag such as
            ' Warning Or Info leaves EventLogType unchanged.
            Select Case vLevel
                Case LogTextLevel.Warning
                    If EventLogType <> EventLogEntryType.Error Then EventLogType = EventLogEntryType.Warning
                Case LogTextLevel.Error
                    EventLogType = EventLogEntryType.Error
            End Select
        End Sub

#End Region

#Region "Private methods"
        Private Sub WriteEventLogIf()
            Dim vMyText As String = ReadLog()
            ' An empty log sends nothing. Any send failure is swallowed, and then LastWritten
            ' stays unchanged.
            If vMyText.Length > 0 Then
                Dim vSmtp As New talnotec.smtp.SmtpClient
                vSmtp.Host = _smtpSettings.SMTPServer
                vSmtp.To = _smtpSettings.SendTo
                vSmtp.From = _smtpSettings.SendFrom
                ' Header must not be Nothing here; this line is outside the Try. {logtype} becomes
                ' Information, Warning or Error, e.g. "Run {logtype}" becomes "Run Error".
                vSmtp.Title = _smtpSettings.Header.Replace("{logtype}", EventLogType.ToString)
                vSmtp.Body = vMyText
                Try
                    vSmtp.SendMessage()
                    LastWritten = Now()
                Catch ex As Exception
                End Try
            End If
        End Sub
#End Region

#Region "Constructors (New)"
        Public Sub New(vSmtpSettings As ISBLogWriterToSmtpSettings)
            ' Starts as Information so the title shows Information when no warning or error was
            ' logged.
            EventLogType = EventLogEntryType.Information
            _smtpSettings = vSmtpSettings
            ' Same cap as the event log writer: past 32767 characters, the first 16384 are
            ' dropped.
            MaxLength = 32767
            ' Copied once. Later changes to the settings object do not change this writer's
            ' filtering.
            LogLevelMask = _smtpSettings.LogLevelMask
        End Sub

        Public Sub New()
            ' Default settings leave server, addresses and header unset. They must be filled
            ' before termination.
            Me.New(New SBLogWriterToSmtpSettings())
        End Sub

#End Region
    End Class
End Namespace
