' Example of the report parts (004, 007, 009, 001) on the ActiveReports stand-in: fills an
' UltraGrid, prints it as a report through 001/007 to the default printer (the CUPS-PDF queue),
' shows that report in 009's viewer and exports it to PDF and Excel, then loads an .rpx report with
' parameters and a language file through 004. The save dialogs are answered in code after a moment.
' It prints where each file went. Run it under xvfb-run with cupsd running (see the README).
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports Infragistics.Win.UltraWinGrid
Imports talnotec.report8.Bus
Imports talnotec.report8.gridprint.ultrawingrid
Imports talnotec.report8.win
Imports ValueType = talnotec.report8.Bus.SBReportPrintParameter.enuPrintReportParameterValueType

Module Program
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for the modal dialogs and for the designer's
    ''' copy and paste used below.
    ''' </summary>
    <STAThread>
    Sub Main(args As String())
        ' The first argument, if there is one, overrides the output folder. It is made absolute so
        ' the printed paths are full.
        Dim folder = Path.GetFullPath(If(args.Length > 0, args(0), Path.Combine("out", "talnotecreport8")))
        Directory.CreateDirectory(folder)
        Using form As New Form With {.Text = "Orders", .Size = New Size(800, 500)}, grid As New UltraGrid With {.Dock = DockStyle.Fill}
            form.Controls.Add(grid)
            form.Show()
            grid.SetDataBinding(Orders(), "")
            ' The one report built here is reused for printing, viewing, exporting and the
            ' designer, while RpxReport works on its own.
            Dim report = GridReport(grid)
            PrintToQueue(report)
            ViewAndExport(report, folder)
            RpxReport(folder)
            Designer(grid, report, folder)
        End Using
    End Sub

    Private Function GridReport(grid As UltraGrid) As SectionReport
        Console.WriteLine("== The grid as a report (001 clsBUltraWinGridPrint over 007 clsBGridPrintBase)")
        Dim band = grid.DisplayLayout.Bands(0)
        band.Columns("Note").Hidden = True
        band.Columns("City").IsGroupByColumn = True
        ' SortedColumns.Add with descending False and groupBy True sorts City ascending and groups
        ' on it.
        band.SortedColumns.Add("City", False, True)
        Dim print As New clsBUltraWinGridPrint(grid, clsBUltraWinGridPrint.enuColumnCreateMode.eniScaleToPaper) With {
            .PaperKind = PaperKind.Letter, .HeaderLabelBorderBottomStyle = BorderLineStyle.Solid, .HeaderLabelBorderBottomColor = Color.Gray}
        ' CreateReportAndDataTable builds both the report and the DataSet from the grid's layout.
        print.CreateReportAndDataTable(False)
        Dim report = DirectCast(print.ActiveReportObject, SectionReport)
        Console.WriteLine("  data table columns: {0}", String.Join(", ", print.DataSet.Tables(0).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        Console.WriteLine("  sections: {0}", String.Join(", ", report.Sections.Select(Function(s) s.Name)))
        ' The pages are read only after ARRunWithCheckPaperSize has run the report.
        SBReportUICommon.ARRunWithCheckPaperSize(report)
        Console.WriteLine("  run: {0} page(s) of {1} x {2} in; page 1: {3}", report.Document.Pages.Count, report.PageSettings.PaperWidth, report.PageSettings.PaperHeight, String.Join(" | ", PageTexts(report)))
        Return report
    End Function

    Private Sub PrintToQueue(report As SectionReport)
        Console.WriteLine("== Printed on the default printer")
        ' The file list taken before printing lets NextPrintedFile spot the new file. When it
        ' returns Nothing, the fallback text is printed instead.
        Dim before = PrintedFiles()
        report.Document.Printer.Print()
        Console.WriteLine("  sent to printer ""{0}""", report.Document.Printer.PrinterName)
        Console.WriteLine("  printed file: {0}", If(NextPrintedFile(before), "(none in " & PrintedFolder & " after 30 s)"))
    End Sub

    Private Sub ViewAndExport(report As SectionReport, folder As String)
        Console.WriteLine("== The report in the viewer (009 SBReportViewer), exported")
        Using form As New Form With {.Text = "Report", .Size = New Size(900, 700)}, viewer As New SBReportViewer With {.Dock = DockStyle.Fill}
            form.Controls.Add(viewer)
            form.Show()
            viewer.PrintToControl(report)
            ' DoEvents lets the viewer process pending messages before its inner Viewer is looked
            ' up, and Single throws unless there is exactly one.
            Application.DoEvents()
            Dim shown = viewer.Controls.OfType(Of GrapeCity.ActiveReports.Viewer.Win.Viewer)().Single()
            Console.WriteLine("  shown: {0} page(s); toolbar: {1}", shown.Document.Pages.Count, String.Join(", ", shown.Toolbar.ToolStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text & If(i.Enabled, "", " (off)"))))
            Dim pdf = Path.Combine(folder, "orders.pdf"), xls = Path.Combine(folder, "orders.xls"), rdf = Path.Combine(folder, "orders.rdf")
            ' Old exports are removed so that a file found later was written by this run.
            ' File.Delete does not throw for a missing file.
            File.Delete(pdf)
            File.Delete(xls)
            ' The handler is set up before ExportPDF is called, because the export call blocks
            ' while the save dialog is open.
            WhenDialogShown(Of SaveFileDialog)(Sub(d) SaveAs(d, pdf), 500)
            Console.WriteLine("  exported to PDF: {0}", viewer.ExportPDF())
            WhenDialogShown(Of SaveFileDialog)(Sub(d) SaveAs(d, xls), 500)
            Console.WriteLine("  exported to Excel: {0}", viewer.ExportExcel())
            report.Document.Save(rdf)
            ' The page count printed next comes from the inner viewer after the saved document is
            ' loaded back.
            viewer.LoadRDF(rdf)
            Console.WriteLine("  document saved to {0} and loaded back: {1} page(s)", rdf, shown.Document.Pages.Count)
        End Using
    End Sub

    Private Sub RpxReport(folder As String)
        Console.WriteLine("== An .rpx report with parameters and a language file (004 SBReportPrint, SBReportCommon)")
        Dim missing As New SBReportPrint
        ' InitializeReport on a missing file shows its return value and the error it leaves in
        ' SBErr.
        Console.WriteLine("  NoSuch.rpx: {0}, error {1}: {2}", missing.InitializeReport(Path.Combine(folder, "NoSuch.rpx"), True, False, Nothing), missing.SBErr.ErrorNumber, missing.SBErr.ErrorText)
        Dim rpx = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Orders.rpx")
        Dim print As New SBReportPrint
        print.InitializeReport(rpx, True, False, Nothing)
        Console.WriteLine("  {0}: parameters {1}", rpx, String.Join(", ", print.Parameters.Values.Select(Function(p) p.Key & " (" & p.Prompt & ")")))
        ' Each value is set through the indexer for its value type: string for Customer and date
        ' for Since.
        print.Parameters("Customer").Value(ValueType.eniString) = "Kaisa Korhonen"
        print.Parameters("Since").Value(ValueType.eniDate) = New Date(2024, 1, 31)
        print.PrintReport()
        ' The resx name is derived from the .rpx path with the language codes fi and en.
        Dim resx = SBReportCommon.ReturnReportResourceResxFileName(rpx, "fi", "en", True)
        Console.WriteLine("  language file: {0}, set: {1}", resx, SBReportCommon.SetReportLanguage(print.Report, resx))
        ' The report is given data and run here, so the page count and the PDF reflect the
        ' language set above.
        print.Report.DataSource = Orders()
        SBReportUICommon.ARRunWithCheckPaperSize(print.Report)
        Console.WriteLine("  run: {0} page(s); page 1: {1}", print.Report.Document.Pages.Count, String.Join(" | ", PageTexts(print.Report)))
        Dim pdf = Path.Combine(folder, "orders-fi.pdf")
        Using export As New PdfExport
            export.Export(print.Report.Document, pdf)
        End Using
        Console.WriteLine("  exported to PDF: {0}", pdf)
    End Sub

    ''' <summary>The report designer's part (001 FrmDesigner on the grid's report) comes here.</summary>
    Private Sub Designer(grid As UltraGrid, report As SectionReport, folder As String)
        ' The DirectCast requires the grid's report to have a DataSet as its data source. Its
        ' first table is the one built by CreateReportAndDataTable.
        ExampleDesigner.Run(report, DirectCast(report.DataSource, DataSet).Tables(0), folder)
    End Sub
End Module
