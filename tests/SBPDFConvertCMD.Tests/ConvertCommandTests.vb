Imports System.Drawing
Imports System.IO
Imports Xunit

' Runs the built SBPDFConvertCMD.exe under Mono the way a calling program does: file names
' relative to the working directory (a switch value cannot hold "/"), status file out.
' TwoPages.pdf: two US-letter pages (612 x 792 pt), "Page one" and "Page two".
Public Class ConvertCommandTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random temp directory,
    ''' and no test sees another's in.pdf, outputs or status.txt.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Run is what creates the directory, so every test must call Run before disposal.
        Directory.Delete(dir, True)
    End Sub

    Private Function Run(args As String) As String
        Directory.CreateDirectory(dir)
        ' The fixture is copied with overwrite, so a second Run in the same test starts from the
        ' same input again.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TwoPages.pdf"), Path.Combine(dir, "in.pdf"), True)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SBPDFConvertCMD.exe")
        ' The exe path is quoted in case the build folder has spaces. The working directory makes
        ' the relative names in.pdf, out.* and status.txt resolve inside dir.
        Dim info As New ProcessStartInfo("mono", """" & exe & """ " & args) With {.WorkingDirectory = dir, .UseShellExecute = False}
        Using p As Process = Process.Start(info)
            p.WaitForExit()
        End Using
        ' Success is judged only by the status file, never by the exit code. If the program writes
        ' no status file, ReadAllText throws and the test fails.
        Return File.ReadAllText(Path.Combine(dir, "status.txt"))
    End Function

    Private Function PixelSize(name As String) As Size
        Using img As Image = Image.FromFile(Path.Combine(dir, name))
            Return img.Size
        End Using
    End Function

    <Fact>
    Public Sub SecondPageToPngFollowsRes()
        Assert.Equal("1", Run("/PDF in.pdf /JPG out.png /RES 36 /PAGE 1 /FORMAT PNG /RET status.txt"))
        Dim s As Size = PixelSize("out.png")
        ' Worked through: 612 pt / 72 × 36 = 306 px and 792 / 72 × 36 = 396 px. One pixel less is
        ' allowed in case of rounding down.
        Assert.InRange(s.Width, 305, 306)   ' 612 pt at 36 dpi
        Assert.InRange(s.Height, 395, 396)  ' 792 pt at 36 dpi
    End Sub

    <Fact>
    Public Sub NoPageNoResGivesFirstPageJpgAt300Dpi()
        Assert.Equal("1", Run("/PDF in.pdf /JPG out.jpg /RET status.txt"))
        ' With no /RES, 300 dpi is expected: 612 / 72 × 300 = 2550 px wide.
        Assert.InRange(PixelSize("out.jpg").Width, 2549, 2550)
    End Sub

    <Fact>
    Public Sub MissingPdfGivesStatusZeroAndNoImage()
        Assert.Equal("0", Run("/PDF missing.pdf /JPG out.jpg /RES 72 /RET status.txt"))
        Assert.False(File.Exists(Path.Combine(dir, "out.jpg")))
    End Sub

    <Fact>
    Public Sub PageOutOfRangeOrNoPdfGivesStatusZeroAndNoImage()
        ' /PAGE counts from zero, since /PAGE 1 gave the second page above. So 2 lies past the
        ' last of the two pages.
        Assert.Equal("0", Run("/PDF in.pdf /JPG out.png /PAGE 2 /FORMAT PNG /RET status.txt"))
        Assert.False(File.Exists(Path.Combine(dir, "out.png")))
        File.WriteAllText(Path.Combine(dir, "text.pdf"), "not a PDF")
        Assert.Equal("0", Run("/PDF text.pdf /JPG out.jpg /RET status.txt"))
        Assert.False(File.Exists(Path.Combine(dir, "out.jpg")))
    End Sub

    <Fact>
    Public Sub NonNumericResGivesStatusZero()
        Assert.Equal("0", Run("/PDF in.pdf /JPG out.png /RES high /FORMAT PNG /RET status.txt"))
        Assert.False(File.Exists(Path.Combine(dir, "out.png")))
    End Sub

End Class
