Option Strict On
Option Explicit On

Namespace Common.Bus

''' <summary>
''' Class for writing to the system event log
''' </summary>
Public NotInheritable Class SBEventLog

    ''' <summary>
    ''' Writes a new info event log
    ''' </summary>
    ''' <param name="vEntry">entry content</param>
    ''' <param name="vAppName">application name (info will be written to the entry)</param>
    ''' <returns>True or False</returns>
    Public Shared Function WriteToEventLog(ByVal vEntry As String, ByVal vAppName As String) As Boolean
        Return WriteToEventLog_pr(vEntry, vAppName, EventLogEntryType.Information, "Application")
    End Function

    ''' <summary>
    ''' Writes a new error event log
    ''' </summary>
    ''' <param name="vAppName">application name (info will be written to the entry)</param>
    ''' <returns>True or False</returns>
    Public Shared Function WriteToEventLog(ByVal voSBErr As SBErr, ByVal vAppName As String, ByVal vEventType As EventLogEntryType, ByVal vErrorSpecifier As String) As Boolean
        ' The error is written as SBErr.ToString() to the Application log.
        Return WriteToEventLog_pr(voSBErr.ToString(), vAppName, vEventType, "Application")
    End Function

    ''' <summary>
    ''' Writes a new event log
    ''' </summary>
    ''' <param name="vEntry">entry content</param>
    ''' <param name="vAppName">application name (info will be written to the entry)</param>
    ''' <param name="vEventType">information type for the event log</param>
    ''' <returns>True or False</returns>
    Public Shared Function WriteToEventLog(ByVal vEntry As String, ByVal vAppName As String, ByVal vEventType As EventLogEntryType) As Boolean
        Return WriteToEventLog_pr(vEntry, vAppName, vEventType, "Application")
    End Function

    Public Shared Function WriteToEventLog(ByVal vEntry As String, ByVal vAppName As String, ByVal vEventType As EventLogEntryType, ByVal vLogName As String) As Boolean
        Return WriteToEventLog_pr(vEntry, vAppName, vEventType, vLogName)
    End Function

    Private Shared Function WriteToEventLog_pr(ByVal vEntry As String, ByVal vAppName As String, ByVal vEventType As EventLogEntryType, ByVal vLogName As String) As Boolean
        Dim loLogObj As New EventLog
        Try

            ' Create the source, if it does not exist.
            If Not EventLog.SourceExists(vAppName) Then
                ' A source already registered to another log keeps writing to that log, not to
                ' vLogName.
                EventLog.CreateEventSource(vAppName, vLogName)
            End If

            ' Create an EventLog instance and assign its source.
            loLogObj.Source = vAppName

            ' Write an informational entry to the event log.    
            loLogObj.WriteEntry(vEntry, vEventType)

        Finally
            loLogObj.Dispose()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The private constructor prevents instances; only shared members are used.
    ''' </summary>
    Private Sub New()

    End Sub

End Class

End Namespace
