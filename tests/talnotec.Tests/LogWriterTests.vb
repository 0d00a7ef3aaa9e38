Imports System.IO
Imports talnotec.logwriter
Imports Xunit

Public Class LogWriterTests
    <Fact>
    Public Sub MemoryWritersKeepTheLog()
        Using memory As New SBLogWriterToMemory
            ' Append joins text and value with a space; MemoryItem_Sum keeps a running total per
            ' key, so "rows" ends at 2 + 3 = 5.
            memory.Append("a", "1")
            memory.MemoryItem_Sum("rows", 2)
            memory.MemoryItem_Sum("rows", 3)
            memory.WriteLogRowWithItemValueIFItemKeyExists(Of Integer)(" Rows {0}", "rows")
            memory.WriteLogRowWithItemValueIFItemKeyExists(Of Integer)(" Lines", "rows")
            memory.WriteLogRowWithItemValueIFItemKeyExists(Of Integer)(" Missing {0}", "none")
            Assert.Equal("a 1 Rows 5 Lines 5", memory.ReadLog())
        End Using
        ' A 12-character append against MaxLength 10 leaves the last 7 characters, "56789AB"; the
        ' test pins this exact trim.
        Using limited As New SBLogWriterToLimitedMemory With {.MaxLength = 10}
            limited.Append("0123456789AB")
            Assert.Equal("56789AB", limited.ReadLog())
        End Using
    End Sub

    <Fact>
    Public Sub FileWriterWritesEachLineOnceWithOneTimeStamp()
        Dim file As String = Path.Combine(WorkDir, "run.log")
        Using writer As New SBLogWriterToFile(New SBLogWriterToFileSettings With {.FileName = file})
            ' With AddTimeStamp on, each line gets one hh:mm:ss prefix, lines are joined by CRLF
            ' and the last line has no newline after it; after disposal the file holds the same
            ' text.
            writer.AddTimeStamp = True
            writer.AppendLine("first")
            writer.Append("value", "42", SBLogWriterBase.LogTextLevel.Info)
            Assert.Matches("^\d\d:\d\d:\d\d first\r\n\d\d:\d\d:\d\d value 42$", writer.ReadLog())
        End Using
        Assert.Matches("^\d\d:\d\d:\d\d first\r\n\d\d:\d\d:\d\d value 42$", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub LevelMaskFiltersEntries()
        ' The mask Error Or Warning drops the Info entry, so the dataset's XML keeps only the
        ' Error row with its Text and Value.
        Using dataset As New SBLogWriterToDataset With {.LogLevelMask = SBLogWriterBase.LogTextLevel.Error Or SBLogWriterBase.LogTextLevel.Warning}
            dataset.Append("info", "1", SBLogWriterBase.LogTextLevel.Info)
            dataset.Append("failed", "2", SBLogWriterBase.LogTextLevel.Error)
            Assert.Equal("<dsLog><Log><Text>failed</Text><Value>2</Value></Log></dsLog>", dataset.GetXMLDocument().OuterXml)
        End Using
    End Sub

    <Fact>
    Public Sub WrapperWritesToEveryTarget()
        Dim file As String = Path.Combine(WorkDir, "wrapper.log")
        Dim console As New StringWriter
        ' Console.Out is swapped for a StringWriter to capture the output, then set back to an
        ' auto-flushing stdout writer so later output still appears.
        System.Console.SetOut(console)
        ' Only Console and File are in the mask and only file settings are given; both targets
        ' must get the same line.
        Using wrapper As New SBLogWriterWrapper(New SBLogWriterWrapperSettings With {.LogWriterTargetMask = SBLogWriterWrapper.EventLogTargets.Console Or SBLogWriterWrapper.EventLogTargets.File},
                                                Nothing, Nothing, New SBLogWriterToFileSettings With {.FileName = file})
            wrapper.AppendLine("job done")
        End Using
        System.Console.SetOut(New StreamWriter(System.Console.OpenStandardOutput()) With {.AutoFlush = True})
        Assert.Equal("job done" & Environment.NewLine, console.ToString())
        Assert.Equal("job done" & Environment.NewLine, IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub MissingLogFolderThrows()
        ' A path in a missing folder throws DirectoryNotFoundException already in the constructor,
        ' before anything is written.
        Assert.Throws(Of DirectoryNotFoundException)(Function() New SBLogWriterToFile(Path.Combine(WorkDir, "no-folder", "run.log")))
    End Sub
End Class
