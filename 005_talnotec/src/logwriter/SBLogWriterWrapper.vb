Imports talnotec.Common.Bus

Namespace logwriter

    ''' <summary>
    ''' LogWriter wrapper which can be used for writing many different log targets at same time.
    ''' SBLogWriterToSmtp and SBLogWriterToEventLog report automatically if there are warnings or errors in log
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SBLogWriterWrapper
        Inherits SBLogWriterBase

        Public LogWriterToSmtpSettings As ISBLogWriterToSmtpSettings
        Public LogWriterToEventLogSettings As ISBLogWriterToEventLogSettings

        ''' <summary>
        '''When creating wrapper writer invoked with Mask defines where wrapper sends
        '''- Messages that are raised Warnigns and Errors and are sended to mail or Eventlog (or both)
        '''- Messages that are written to console or file
        ''' </summary>
        ''' <remarks></remarks>
        <Flags()> Public Enum EventLogTargets
            ''' <summary>
            ''' Flags combine, e.g. SMTP Or File = 9 creates a mail writer and a file writer.
            ''' </summary>
            None = 0
            SMTP = 1
            Console = 2
            EventLog = 4
            File = 8
        End Enum

#Region "Simple propertys (Get Set) "
        ''' <summary>
        ''' Writers are added in the order SMTP, EventLog, Console, File, whatever the flag values.
        ''' Each Append reaches them in that order. The list is set to Nothing by
        ''' TerminateLogWriter.
        ''' </summary>
        Public EventLogWriterList As New List(Of SBLogWriterBase)

        Public Overrides Property LastWritten As Date
            Get
                ' Assigning the property name sets the return value. The first writer's
                ' LastWritten is returned, or the default Date when the list is empty.
                For Each vItem In Me.EventLogWriterList
                    LastWritten = vItem.LastWritten
                    Exit For
                Next
            End Get
            Set(value As Date)
                For Each vItem In Me.EventLogWriterList
                    ' Each writer type keeps LastWritten in a Shared field, so this also changes
                    ' every other instance of those types.
                    vItem.LastWritten = value
                Next
            End Set
        End Property

#End Region

#Region "Constructors (New)"
        Public Sub New(LogWriterWrapperSettings As ISBLogWriterWrapperSettings, smtpSettings As ISBLogWriterToSmtpSettings, eventLogSettings As ISBLogWriterToEventLogSettings, fileSettings As ISBLogWriterToFileSettings)
            LogWriterToSmtpSettings = smtpSettings
            LogWriterToEventLogSettings = eventLogSettings
            ' A settings object is used only when its flag is set. With SMTP set, smtpSettings
            ' must not be Nothing because its constructor reads LogLevelMask.
            If (LogWriterWrapperSettings.LogWriterTargetMask And EventLogTargets.SMTP) > 0 Then
                Me.EventLogWriterList.Add(New SBLogWriterToSmtp(smtpSettings))
            End If
            If (LogWriterWrapperSettings.LogWriterTargetMask And EventLogTargets.EventLog) > 0 Then
                ' The same eventLogSettings instance is passed on, so its EventLogType is raised
                ' on the caller's object.
                Me.EventLogWriterList.Add(New SBLogWriterToEventLog(eventLogSettings))
            End If
            If (LogWriterWrapperSettings.LogWriterTargetMask And EventLogTargets.Console) > 0 Then
                Me.EventLogWriterList.Add(New SBLogWriterToConsole)
            End If
            If (LogWriterWrapperSettings.LogWriterTargetMask And EventLogTargets.File) > 0 Then
                Me.EventLogWriterList.Add(New SBLogWriterToFile(fileSettings))
            End If
        End Sub

#End Region
#Region " SBLogWriterBase Implementation"

        Public Overrides Function EnterMark() As String
            Return Environment.NewLine
        End Function

        Public Overrides Sub TerminateLogWriter()
            If Not IsNothing(Me.EventLogWriterList) Then
                For Each vLogWriterItem In Me.EventLogWriterList
                    ' Dispose runs each child's TerminateLogWriter, which is where the SMTP mail
                    ' and the event log entry are sent.
                    vLogWriterItem.Dispose()
                Next
            End If
            Me.EventLogWriterList = Nothing
        End Sub

        Public Overrides Sub AppendToCurrentWriter(vText As String, vValue As String, vLevel As SBLogWriterBase.LogTextLevel)
            ' Text here has already passed the wrapper's own mask and timestamp. Each child
            ' filters again with its own mask and may add its own timestamp.
            For Each vLogWriterItem In Me.EventLogWriterList
                vLogWriterItem.Append(vText, vValue, vLevel)
            Next
        End Sub

#End Region
    End Class
End Namespace
