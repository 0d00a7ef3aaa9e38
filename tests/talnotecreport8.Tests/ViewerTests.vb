Imports System.IO
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.Viewer.Win
Imports NPOI.HSSF.UserModel
Imports talnotec.report8.win
Imports Xunit

''' <summary>009: a report shown in SBReportViewer, exported to PDF and Excel, a document file loaded.</summary>
Public Class ViewerTests
    <Fact>
    Public Sub TheViewerShowsExportsAndLoadsAReport()
        ' The form is shown so the viewer and its inner Viewer have window handles while they load
        ' the document.
        Using form As New Form, viewer As New SBReportViewer With {.Dock = DockStyle.Fill}, grid = OrdersGrid()
            form.Controls.Add(viewer)
            form.Show()
            Dim report = GridReport(grid)
            Assert.True(viewer.PrintToControl(report))
            ' PrintToControl puts the run document into a single inner Viewer, whose toolbar items
            ' must all be enabled afterwards.
            Dim shown = viewer.Controls.OfType(Of Viewer)().Single()
            Assert.Same(report.Document, shown.Document)
            Assert.True(shown.Toolbar.ToolStrip.Items.Cast(Of ToolStripItem)().All(Function(i) i.Enabled))

            ' A folder with a random name keeps the three output files from meeting earlier runs.
            Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
            Dim pdf = Path.Combine(folder, "orders.pdf"), xls = Path.Combine(folder, "orders.xls"), rdf = Path.Combine(folder, "orders.rdf")
            ' Each export blocks on a save dialog, so its answer is set up first. The export
            ' returns the path chosen there.
            WhenDialogShown(Of SaveFileDialog)(Sub(d) SaveAs(d, pdf))
            Assert.Equal(pdf, viewer.ExportPDF())
            Assert.Contains("Lahti Steel", PdfText(pdf))
            WhenDialogShown(Of SaveFileDialog)(Sub(d) SaveAs(d, xls))
            Assert.Equal(xls, viewer.ExportExcel())
            Using file = IO.File.OpenRead(xls)
                Dim sheet = New HSSFWorkbook(file).GetSheetAt(0)
                ' Reads column 0 of every sheet row; ?. turns a missing cell into Nothing instead
                ' of failing.
                Assert.Contains("Lahti Steel", Enumerable.Range(0, sheet.LastRowNum + 1).Select(Function(r) sheet.GetRow(r).GetCell(0)?.StringCellValue))
            End Using

            report.Document.Save(rdf)
            Using other As New SBReportViewer
                ' The saved document is loaded into a second viewer that is never shown; its first
                ' page must hold the same texts as the original.
                Assert.True(other.LoadRDF(rdf))
                Assert.Equal(PageTexts(report), other.Controls.OfType(Of Viewer)().Single().Document.Pages(0).Items.Select(Function(i) i.Text).Where(Function(t) t <> ""))
            End Using
        End Using
    End Sub

    ''' <summary>A report that fails to run shows its error, and PrintToControl says it failed.</summary>
    <Fact>
    Public Sub AReportThatFailsToRunIsNotReportedAsShown()
        Dim report As New GrapeCity.ActiveReports.SectionReport
        Dim detail As New GrapeCity.ActiveReports.SectionReportModel.Detail
        ' Format throws on the first detail, so the run fails.
        AddHandler detail.Format, Sub(sender, e) Throw New InvalidOperationException("no data")
        report.Sections.Add(detail)
        Dim errors = 0
        Using form As New Form, viewer As New SBReportViewer With {.Dock = DockStyle.Fill}
            form.Controls.Add(viewer)
            form.Show()
            ' The which filter skips the host form, so only the error window is counted and
            ' closed.
            Using WhenShown(Of Form)(Sub(f)
                                         errors += 1
                                         f.Close()
                                     End Sub, which:=Function(f) f IsNot form)
                Assert.False(viewer.PrintToControl(report))
            End Using
        End Using
        ' Exactly one error window was shown for the failed run.
        Assert.Equal(1, errors)
    End Sub
End Class
