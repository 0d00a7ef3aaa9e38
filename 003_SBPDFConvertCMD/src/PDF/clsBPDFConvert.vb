Imports System.IO
Imports PDFtoImage

Namespace Global.Talnotec.PDF

    ''' <summary>
    ''' Renders one page of a PDF file into a JPG or PNG image (PDFium through PDFtoImage).
    ''' The page number is 0-based: 0 (also an absent /PAGE) is the first page, 1 the second.
    ''' A resolution of 0 or less (an absent /RES) renders at the default of 300 dpi.
    ''' Returns the image file name on success; a missing or unreadable PDF or a page out of
    ''' range throws, and no image is written.
    ''' </summary>
    Public Class clsBPDFConvert

        Private Const DefaultResolution As Single = 300

        Public Function ConvertPDFPageToJPG(pdf As String, image As String, page As Integer, resolution As Single) As String
            Dim jpg As New MemoryStream()
            Conversion.SaveJpeg(jpg, File.ReadAllBytes(pdf), page, Nothing, Options(resolution))
            File.WriteAllBytes(image, jpg.ToArray())
            Return image
        End Function

        Public Function ConvertPDFPageToPNG(pdf As String, image As String, page As Integer, resolution As Single) As String
            Dim png As New MemoryStream()
            Conversion.SavePng(png, File.ReadAllBytes(pdf), page, Nothing, Options(resolution))
            File.WriteAllBytes(image, png.ToArray())
            Return image
        End Function

        Private Shared Function Options(resolution As Single) As RenderOptions
            If resolution <= 0 Then resolution = DefaultResolution
            Return New RenderOptions(Dpi:=CInt(resolution))
        End Function

    End Class

End Namespace
