Imports System.IO
Imports talnotec.Common.Bus
Imports Xunit

''' <summary>
''' SBFile and SBFileAccessCheck are run against a real folder under WorkDir, on both existing and
''' missing paths.
''' </summary>
Public Class FileTests
    <Fact>
    Public Sub FileHelpersWriteReadListAndDelete()
        Dim folder As String = Path.Combine(WorkDir, "files")
        ' CreateDirectoryIfNeeded reports success through ReturnValue being True.
        Assert.True(SBFile.CreateDirectoryIfNeeded(folder).ReturnValue)
        Dim file As String = Path.Combine(folder, "notes.txt")
        Assert.False(SBFile.WriteStringToFile("line 1", file).HasError())
        Assert.Equal("line 1", SBFile.ReadFileToString(file).ReturnValue)
        ' GetFileList returns full paths; here the folder holds only the one file.
        Assert.Equal({file}, SBFile.GetFileList(folder).ReturnValue)
        Assert.Equal(Path.Combine(folder, "notes.csv"), SBFile.ChangeFileExtension(file, "csv"))
        ' 1536 bytes with one decimal gives "1.5 KB" (1536 / 1024 = 1.5).
        Assert.Equal("1.5 KB", SBFile.ConvertBytesToUIFriendlyText(1536, 1))
        ' For the Win application type, the ${ApplicationData} tag expands to that special
        ' folder's path and the rest of the path is kept unchanged.
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/x", SBFile.GetPhysicalPathFromTaggedPath("${ApplicationData}/x", SBConst.SBApplicationType.enuSBApplicationTypeWin))
        Dim err As New SBErr
        ' All the checks share one SBErr, and ErrorNumber still being 0 afterwards shows that none
        ' of them set an error.
        Assert.True(SBFileAccessCheck.CanReadFile(file, err))
        Assert.True(SBFileAccessCheck.CanWriteFile(file, err))
        Assert.True(SBFileAccessCheck.CanDeleteFile(file, err))
        Assert.True(SBFileAccessCheck.CanCreateFile(Path.Combine(folder, "new.txt"), err))
        Assert.True(SBFileAccessCheck.CanDeleteDirectory(folder, err))
        Assert.Equal(0, err.ErrorNumber)
        Dim helper As New SBFile
        ' ForceDelete returns True when it removes the file; the test further down expects True
        ' for a file that is already missing too.
        Assert.True(helper.ForceDelete(file))
        Assert.False(IO.File.Exists(file))
    End Sub

    <Fact>
    Public Sub TaggedPathSkipsEmptySpecialFolders()
        ' GetTaggedPath is the reverse of GetPhysicalPathFromTaggedPath: a path under
        ' ApplicationData must come back with the ${ApplicationData} tag in front.
        Assert.Equal("${ApplicationData}/x", SBFile.GetTaggedPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/x", SBConst.SBApplicationType.enuSBApplicationTypeWin))
    End Sub

    <Fact>
    Public Sub NextFreeFileNameCountsUp()
        ' The folder is passed with a trailing backslash, and every expected name is that string
        ' plus a file name.
        Dim folder As String = Path.Combine(WorkDir, "names") & "\"
        Directory.CreateDirectory(folder)
        ' A free name comes back without a number; once report.pdf and report1.pdf exist, the
        ' "{0}{1}{2}" pattern gives report2.pdf.
        Assert.Equal(folder & "report.pdf", SBFile.ReturnNextPossibleFileName("report.pdf", folder, "{0}{1}{2}"))
        IO.File.WriteAllText(folder & "report.pdf", "")
        IO.File.WriteAllText(folder & "report1.pdf", "")
        Assert.Equal(folder & "report2.pdf", SBFile.ReturnNextPossibleFileName("report.pdf", folder, "{0}{1}{2}"))
    End Sub

    <Fact>
    Public Sub MissingOrInvalidPathsAreReported()
        Dim missing As String = Path.Combine(WorkDir, "missing.txt")
        Dim err As New SBErr
        ' CanReadFile on a missing file fails with enuFileNotExist and a message that names the
        ' full path.
        Assert.False(SBFileAccessCheck.CanReadFile(missing, err))
        Assert.Equal(SBErr.TalnotecErrors.enuFileNotExist, CType(err.ErrorNumber, SBErr.TalnotecErrors))
        Assert.Equal("The file " & missing & " does not exist.", err.ErrorText)
        ' The same SBErr is reused; a missing directory also leaves enuFileNotExist.
        Assert.False(SBFileAccessCheck.CanDeleteDirectory(Path.Combine(WorkDir, "no-folder"), err))
        Assert.Equal(SBErr.TalnotecErrors.enuFileNotExist, CType(err.ErrorNumber, SBErr.TalnotecErrors))
        Assert.Equal(SBErr.TalnotecErrors.enuFileNotExist, CType(SBFile.GetFileList(missing).SBErr.ErrorNumber, SBErr.TalnotecErrors))
        Assert.True(SBFile.ReadFileToString(missing).HasError())
        Dim helper As New SBFile
        Assert.True(helper.ForceDelete(missing))
        ' An empty name is invalid and sets enuGeneralError on the helper's SBErr; a path that
        ' ends in a separator is also invalid.
        Assert.False(helper.IsValidFileName("", True))
        Assert.Equal(SBErr.TalnotecErrors.enuGeneralError, CType(helper.SBErr.ErrorNumber, SBErr.TalnotecErrors))
        Assert.False(helper.IsValidFileName(WorkDir & "/", True))
    End Sub
End Class
