Imports System.Data
Imports System.Drawing.Printing
Imports System.IO
Imports GrapeCity.ActiveReports
Imports Infragistics.Win.UltraWinGrid
Imports talnotec.report8.gridprint.ultrawingrid
Imports talnotec.report8.win

''' <summary>What the tests and the example share: an order grid printed through 001/007, page texts, and the
''' texts of a PDF file (poppler's pdftotext) or of a job CUPS-PDF printed to ~/PDF.</summary>
Public Module Reports
    ''' <summary>
    ''' The grid tests rely on these three rows: two in Espoo and one in Lahti, giving two City
    ''' groups. The column order gives the first four page texts.
    ''' </summary>
    Public Function Orders() As DataTable
        Dim table As New DataTable("Orders")
        table.Columns.Add("Customer", GetType(String))
        table.Columns.Add("City", GetType(String))
        table.Columns.Add("Amount", GetType(Decimal))
        table.Columns.Add("Note", GetType(String))
        table.Rows.Add("Aalto Oy", "Espoo", 1250.5D, "note 1")
        table.Rows.Add("Kaisa Korhonen", "Espoo", 89.9D, "note 2")
        table.Rows.Add("Lahti Steel", "Lahti", 4300D, "note 3")
        Return table
    End Function

    Public Function OrdersGrid() As UltraGrid
        Dim grid As New UltraGrid
        ' An empty data member binds the table itself.
        grid.SetDataBinding(Orders(), "")
        Return grid
    End Function

    ''' <summary>The grid's report (Letter), built and run as 001 and 009 do it.</summary>
    Public Function GridReport(grid As UltraGrid, Optional print As clsBUltraWinGridPrint = Nothing) As SectionReport
        If print Is Nothing Then print = New clsBUltraWinGridPrint(grid, clsBUltraWinGridPrint.enuColumnCreateMode.eniScaleToPaper)
        ' The paper is set before CreateReportAndDataTable, which builds the report from it.
        print.PaperKind = PaperKind.Letter
        print.CreateReportAndDataTable(False)
        ' DirectCast throws if the built report is not a SectionReport.
        Dim report = DirectCast(print.ActiveReportObject, SectionReport)
        ' The True/False result of the paper check is not used; callers look at the run document
        ' instead.
        SBReportUICommon.ARRunWithCheckPaperSize(report)
        Return report
    End Function

    Public Function PageTexts(report As SectionReport) As List(Of String)
        ' Returns the items of every page in page order and drops empty texts, so indexes and Take
        ' count only visible text.
        Return report.Document.Pages.SelectMany(Function(p) p.Items).Select(Function(i) i.Text).Where(Function(t) t <> "").ToList()
    End Function

    Public Function PdfText(file As String) As String
        ' -layout keeps the page's columns, and "-" sends the text to standard output. The path is
        ' quoted so spaces in it survive.
        Using pdftotext = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Reading all output before WaitForExit keeps a full pipe from stalling pdftotext.
            Dim text = pdftotext.StandardOutput.ReadToEnd()
            pdftotext.WaitForExit()
            Return text
        End Using
    End Function

    Public ReadOnly PrintedFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Public Function PrintedFiles() As String()
        ' An empty array when the folder does not exist, so Except in NextPrintedFile still works
        ' before the first job.
        Return If(Directory.Exists(PrintedFolder), Directory.GetFiles(PrintedFolder, "*.pdf"), {})
    End Function

    ''' <summary>The PDF that CUPS-PDF writes for the next job, once written (Nothing after 30 s).</summary>
    Public Function NextPrintedFile(before As String()) As String
        ' Polls every 300 ms for up to 30 s, watching the first new PDF that is not in before. It
        ' returns that file once two polls in a row see the same size above zero. For example, it
        ' sees 0 bytes, then 1200, then 1200 again, and returns on the third poll. A file that is
        ' still growing or empty keeps it waiting.
        Dim until = Date.Now.AddSeconds(30)
        Dim size As Long = -1
        Do
            Threading.Thread.Sleep(300)
            Dim added = PrintedFiles().Except(before).FirstOrDefault()
            If added IsNot Nothing AndAlso size > 0 AndAlso New FileInfo(added).Length = size Then Return added
            size = If(added Is Nothing, -1, New FileInfo(added).Length)
        Loop While Date.Now < until
        Return Nothing
    End Function
End Module
