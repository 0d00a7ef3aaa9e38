' Plain stand-in for the report engine: exports of a document's pages, a plain PDF written here and
' an .xls written through the NuGet package NPOI.

Imports System.Globalization
Imports System.IO
Imports System.Text
Imports GrapeCity.ActiveReports.Document
Imports NPOI.HSSF.UserModel

Namespace GrapeCity.ActiveReports.Export.Pdf.Section
    ''' <summary>
    ''' Writes each page as a PDF page of its size: texts in Helvetica (bold fonts in Helvetica-Bold,
    ''' Windows-1252 text, one line of text a line of the item), lines and box frames as strokes,
    ''' backgrounds as fills. Images are left out.
    ''' </summary>
    Public Class PdfExport
        Implements IDisposable

        Public Sub Export(document As SectionDocument, filePath As String)
            Dim body As New MemoryStream
            Dim offsets As New List(Of Long)
            Dim add = Sub(text As String)
                          offsets.Add(body.Length)
                          Dim bytes = Encoding.GetEncoding(1252).GetBytes(offsets.Count & " 0 obj" & vbLf & text & vbLf & "endobj" & vbLf)
                          body.Write(bytes, 0, bytes.Length)
                      End Sub
            Dim pageCount = document.Pages.Count
            add("<< /Type /Catalog /Pages 2 0 R >>")
            add("<< /Type /Pages /Count " & pageCount & " /Kids [" & String.Join(" ", Enumerable.Range(0, pageCount).Select(Function(i) (5 + 2 * i) & " 0 R")) & "] >>")
            add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
            add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>")
            For Each page In document.Pages
                Dim content = Contents(page)
                add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & N(page.Width * 72) & " " & N(page.Height * 72) & "] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> /Contents " & (offsets.Count + 2) & " 0 R >>")
                add("<< /Length " & Encoding.GetEncoding(1252).GetByteCount(content) & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream")
            Next
            Using file As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                Dim header = Encoding.ASCII.GetBytes("%PDF-1.4" & vbLf)
                file.Write(header, 0, header.Length)
                body.WriteTo(file)
                Dim xref As New StringBuilder("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each offset In offsets
                    xref.Append((offset + header.Length).ToString("0000000000") & " 00000 n " & vbLf)
                Next
                xref.Append("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & (header.Length + body.Length) & vbLf & "%%EOF" & vbLf)
                Dim tail = Encoding.ASCII.GetBytes(xref.ToString())
                file.Write(tail, 0, tail.Length)
            End Using
        End Sub

        ''' <summary>The page's drawing operators; PDF measures in points up from the bottom left.</summary>
        Private Shared Function Contents(page As Page) As String
            Dim text As New StringBuilder
            Dim y = Function(top As Single) N((page.Height - top) * 72)
            For Each item In page.Items
                Dim x = N(item.Left * 72)
                If item.BackColor.A > 0 AndAlso item.Kind <> PageItemKind.Line Then
                    text.AppendLine(Rgb(item.BackColor) & " rg " & x & " " & y(item.Top + item.Height) & " " & N(item.Width * 72) & " " & N(item.Height * 72) & " re f")
                End If
                Select Case item.Kind
                    Case PageItemKind.Text
                        Dim size = If(item.Font Is Nothing, 10, item.Font.SizeInPoints)
                        Dim lines = item.Text.Replace(vbCr, "").Split(ChrW(10))
                        For i = 0 To lines.Length - 1
                            ' The width of each line is estimated at half the font size per
                            ' character instead of being measured from the font, as the real
                            ' report engine does, so right and centre alignment come out only
                            ' roughly. For example, the 5-character "Total" at 10 points in a
                            ' 1-inch item gives 72 − 5 × 10 × 0.5 = 47 points, so a right-aligned
                            ' line starts 47 points in from the item's left edge.
                            Dim shift = item.Width * 72 - lines(i).Length * size * 0.5F
                            ' Justify is drawn here from the item's left edge, like Left, whereas
                            ' the real engine spreads the words of a justified line across the
                            ' item's width.
                            Dim lineX = item.Left * 72 + If(item.Alignment = Document.Section.TextAlignment.Right, shift, If(item.Alignment = Document.Section.TextAlignment.Center, shift / 2, 0))
                            text.AppendLine("BT /F" & If(item.Font IsNot Nothing AndAlso item.Font.Bold, 2, 1) & " " & N(size) & " Tf " & Rgb(item.ForeColor) & " rg " &
                                            N(lineX) & " " & N((page.Height - item.Top) * 72 - size * (0.9F + i * 1.15F)) & " Td (" & Escaped(lines(i)) & ") Tj ET")
                        Next
                    Case PageItemKind.Line
                        text.AppendLine(Rgb(item.ForeColor) & " RG 0.5 w " & x & " " & y(item.Top) & " m " & N((item.Left + item.Width) * 72) & " " & y(item.Top + item.Height) & " l S")
                    Case PageItemKind.Box
                        If item.ForeColor.A > 0 Then text.AppendLine(Rgb(item.ForeColor) & " RG 0.5 w " & x & " " & y(item.Top + item.Height) & " " & N(item.Width * 72) & " " & N(item.Height * 72) & " re S")
                End Select
            Next
            Return text.ToString()
        End Function

        Private Shared Function N(value As Single) As String
            Return value.ToString("0.##", CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Rgb(color As Color) As String
            Return N(color.R / 255.0F) & " " & N(color.G / 255.0F) & " " & N(color.B / 255.0F)
        End Function

        Private Shared Function Escaped(text As String) As String
            Return text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Export.Excel.Section
    ''' <summary>
    ''' Writes the pages' texts to one .xls sheet (through NPOI): a row for each line of texts (the
    ''' texts that share a top on a page), a column for each left edge that texts start at.
    ''' </summary>
    Public Class XlsExport
        Implements IDisposable

        Public Sub Export(document As SectionDocument, filePath As String)
            Dim texts = document.Pages.SelectMany(Function(page, index) page.Items.Where(Function(item) item.Kind = PageItemKind.Text AndAlso item.Text <> "").
                                                                            Select(Function(item) New With {.Page = index, .Top = Math.Round(item.Top, 2), .Left = Math.Round(item.Left, 2), item.Text})).ToList()
            Dim lefts = texts.Select(Function(t) t.Left).Distinct().OrderBy(Function(left) left).ToList()
            Dim book As New HSSFWorkbook
            Dim sheet = book.CreateSheet(NPOI.SS.Util.WorkbookUtil.CreateSafeSheetName(If(String.IsNullOrEmpty(document.Name), "Report", document.Name)))
            Dim rowIndex = 0
            For Each line In texts.GroupBy(Function(t) New With {Key t.Page, Key t.Top}).OrderBy(Function(g) g.Key.Page).ThenBy(Function(g) g.Key.Top)
                Dim row = sheet.CreateRow(rowIndex)
                For Each t In line
                    row.CreateCell(lefts.IndexOf(t.Left)).SetCellValue(t.Text)
                Next
                rowIndex += 1
            Next
            Using file As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                book.Write(file, True)
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
