Imports System.Drawing
Imports System.IO
Imports talnotec.Common.Bus
Imports Xunit

''' <summary>
''' SBConvert is exercised here for GZip bytes and files, hex text and images, and SBGraphics for
''' thumbnails; every file is written under the shared WorkDir.
''' </summary>
Public Class ConvertTests
    <Fact>
    Public Sub GZipBytesAndFilesRoundTrip()
        ' 500 copies of a nine-character word make 4500 bytes of highly repetitive data, so the
        ' packed form has to come in under a tenth of that (450 bytes); ReturnValue carries each
        ' call's result.
        Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(String.Concat(Enumerable.Repeat("talnotec ", 500)))
        Dim packed As Byte() = SBConvert.CompressByteArray(data).ReturnValue
        Assert.True(packed.Length < data.Length / 10)
        Assert.Equal(data, SBConvert.UncompressByteArray(packed).ReturnValue)
        Dim source As String = Path.Combine(WorkDir, "data.txt")
        File.WriteAllBytes(source, data)
        ' The file round trip writes data.txt.gz and data.txt.out next to the source, then
        ' compares the final bytes with the original data.
        Assert.True(SBConvert.CompressFile(source, source & ".gz").ReturnValue)
        Assert.True(SBConvert.UncomporessFile(source & ".gz", source & ".out").ReturnValue)
        Assert.Equal(data, File.ReadAllBytes(source & ".out"))
    End Sub

    <Fact>
    Public Sub DamagedOrMissingInputIsAnError()
        ' Six bytes that are not a GZip stream must come back as a result with an error, not as a
        ' thrown exception.
        Assert.True(SBConvert.UncompressByteArray({1, 2, 3, 4, 5, 6}).HasError())
        Assert.False(SBConvert.CompressFile(Path.Combine(WorkDir, "missing"), Path.Combine(WorkDir, "x.gz")).ReturnValue)
        ' With 0 as the second argument the hex of "Hi" comes back as is. With 4 the encoded form
        ' must decode again with the same argument, and the hand-made "48690555" must decode to
        ' Nothing.
        Assert.Equal("4869", SBConvert.ConvertStringToAscHex("Hi", 0))
        Assert.Equal("Hi", SBConvert.ConvertAscHexToString(SBConvert.ConvertStringToAscHex("Hi", 4), 4))
        Assert.Null(SBConvert.ConvertAscHexToString("48690555", 4))
    End Sub

    <Fact>
    Public Sub ImagesConvertAndShrink()
        Dim file As String = Path.Combine(WorkDir, "image.png")
        Using bmp As New Bitmap(80, 60)
            Dim png As Byte() = SBConvert.ConvertBitmapToBytearray(bmp, Imaging.ImageFormat.Png)
            Assert.Equal(New Size(80, 60), SBConvert.ConvertByteArrayToImage(png).Size)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Dim graphics As New SBGraphics
        ' With 20 and 0 passed, the 80x60 bitmap must shrink to 20x15, which keeps its 4:3 ratio
        ' (60 * 20 / 80 = 15).
        Assert.True(graphics.CreateThumbnailImage(file, Path.Combine(WorkDir, "thumb.png"), True, 20, 0))
        Using thumb As Image = Image.FromFile(Path.Combine(WorkDir, "thumb.png"))
            Assert.Equal(New Size(20, 15), thumb.Size)
        End Using
        ' A missing source returns False and leaves a non-zero error number in the instance's own
        ' SBErr.
        Assert.False(graphics.CreateThumbnailImage(Path.Combine(WorkDir, "missing.png"), Path.Combine(WorkDir, "t.png"), True, 20, 0))
        Assert.NotEqual(0, graphics.SBErr.ErrorNumber)
    End Sub
End Class
