Imports talnotec.Common.Bus
Imports talnotec.logwriter
Imports Xunit

Public Class EventLogTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test sets MONO_EVENTLOG_TYPE to the
    ''' local log folder under WorkDir before writing.
    ''' </summary>
    Public Sub New()
        UseLocalEventLog()
    End Sub

    ''' <summary>
    ''' The newest entry is the last item of the Application log's Entries.
    ''' </summary>
    Private Shared Function LastEntry() As EventLogEntry
        Using log As New EventLog("Application")
            Return log.Entries(log.Entries.Count - 1)
        End Using
    End Function

    <Fact>
    Public Sub EntriesAreWrittenAndReadBack()
        Assert.True(SBEventLog.WriteToEventLog("backup finished", "TalnotecTests", EventLogEntryType.Warning))
        Dim entry As EventLogEntry = LastEntry()
        Assert.Equal("TalnotecTests", entry.Source)
        Assert.Equal(EventLogEntryType.Warning, entry.EntryType)
        Assert.Equal("backup finished", entry.Message)

        ' The writer's lines show up as one entry after disposal. The entry's type is Error, the
        ' most severe level given, even though Warning came last, and the message ends with a
        ' newline.
        Dim settings As New SBLogWriterToEventLogSettings With {.AppName = "TalnotecTests"}
        Using writer As New SBLogWriterToEventLog(settings)
            writer.AppendLine("step 1 ok")
            writer.AppendLine("step 2 failed", SBLogWriterBase.LogTextLevel.Error)
            writer.AppendLine("step 3 warned", SBLogWriterBase.LogTextLevel.Warning)
        End Using
        entry = LastEntry()
        Assert.Equal(EventLogEntryType.Error, entry.EntryType)
        Assert.Equal(String.Join(Environment.NewLine, {"step 1 ok", "step 2 failed", "step 3 warned", ""}), entry.Message)
    End Sub

    <Fact>
    Public Sub EmptyLogWritesNoEntry()
        Using writer As New SBLogWriterToEventLog(New SBLogWriterToEventLogSettings With {.AppName = "TalnotecTests"})
            ' With nothing appended, WriteEventLogIf returns False and writes no entry.
            Assert.False(writer.WriteEventLogIf())
        End Using
    End Sub
End Class
