Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports talnotec.report8.Bus
Imports talnotec.report8.win
Imports Xunit
Imports ValueType = talnotec.report8.Bus.SBReportPrintParameter.enuPrintReportParameterValueType

''' <summary>004 and 009: an .rpx report with parameters and a language file, run with the paper check.</summary>
Public Class ReportFileTests
    ''' <summary>
    ''' Orders.rpx and its language files are read from the test assembly's folder.
    ''' </summary>
    Private ReadOnly Rpx As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Orders.rpx")

    <Fact>
    Public Sub AnRpxRunsWithItsParametersAndLanguage()
        Dim print As New SBReportPrint
        ' Succeeds only when the file exists (see the missing-file test below); afterwards
        ' Parameters holds the report's parameters under their names, in the order asserted on the
        ' next line.
        Assert.True(print.InitializeReport(Rpx, True, False, Nothing))
        Assert.Equal({"Customer", "Since"}, print.Parameters.Keys)
        ' A string parameter without a value is passed on as it is.
        print.Parameters("Customer").Value(ValueType.eniString) = Nothing
        ' Each PrintReport passes the current parameter values to print.Report.Parameters, so a
        ' value changed later shows up only after the next run, as the two asserts show.
        print.PrintReport()
        Assert.Null(print.Report.Parameters("Customer").Value)
        print.Parameters("Customer").Value(ValueType.eniString) = "Kaisa Korhonen"
        print.PrintReport()
        Assert.Equal("Kaisa Korhonen", print.Report.Parameters("Customer").Value)

        ' A language without its own file falls back to the neutral file name.
        Assert.Equal(Path.ChangeExtension(Rpx, "resx"), SBReportCommon.ReturnReportResourceResxFileName(Rpx, "sv", "en", True))
        Dim resx = SBReportCommon.ReturnReportResourceResxFileName(Rpx, "fi", "en", True)
        Assert.Equal(Path.ChangeExtension(Rpx, "fi.resx"), resx)
        ' The language is set before DataSource and the run, so the page texts below come out of
        ' the fi file.
        Assert.True(SBReportCommon.SetReportLanguage(print.Report, resx))

        print.Report.DataSource = Orders()
        ' Runs the report after checking that the printer supports the report's paper.
        Assert.True(SBReportUICommon.ARRunWithCheckPaperSize(print.Report))
        Dim texts = PageTexts(print.Report)
        Assert.Equal({"Tilaukset", "Asiakas", "Kaisa Korhonen"}, texts.Take(3))
        Assert.Contains("Lahti Steel", texts)
        ' The last page item is the footer from the language file, showing page 1 of 1 total.
        Assert.Equal("Sivu 1 / 1", texts.Last())
    End Sub

    <Fact>
    Public Sub AMissingReportFileGivesFileNotExist()
        Dim print As New SBReportPrint
        Dim missing = Path.Combine(Path.GetTempPath(), "NoSuchReport.rpx")
        ' A missing file makes InitializeReport return False. The reason is kept in SBErr (number
        ' and text naming the path), and no report object is made.
        Assert.False(print.InitializeReport(missing, True, False, Nothing))
        Assert.Equal(talnotec.Common.Bus.SBErr.TalnotecErrors.enuFileNotExist, CType(print.SBErr.ErrorNumber, talnotec.Common.Bus.SBErr.TalnotecErrors))
        Assert.Contains(missing, print.SBErr.ErrorText)
        Assert.Null(print.Report)
    End Sub

    ''' <summary>A paper the printer doesn't list gives way to the printer's default, once, with a message.</summary>
    <Fact>
    Public Sub APaperThePrinterLacksFallsBackToItsDefault()
        Dim report As New SectionReport
        report.Sections.Add(New SectionReportModel.Detail)
        Dim printer = report.Document.Printer
        Assert.True(SBReportCommon.IsSupportedPaperKind(printer.PrinterSettings, PaperKind.Letter))
        ' Letter is on the printer's list, so nothing is changed and False comes back.
        Assert.False(SBReportCommon.SetDefaultPaperSizeIFSelectedNotSupported(report))

        report.PageSettings.PaperKind = PaperKind.JapanesePostcard
        Assert.False(SBReportCommon.IsSupportedPaperKind(printer.PrinterSettings, PaperKind.JapanesePostcard))
        ' Counts the message windows; each one is closed by pressing its first button, so the run
        ' can go on.
        Dim messages = 0
        Using WhenShown(Of Form)(Sub(f)
                                     messages += 1
                                     f.Controls.OfType(Of Button)().First().PerformClick()
                                 End Sub)
            ' The run still succeeds after the paper falls back to the default.
            Assert.True(SBReportUICommon.ARRunWithCheckPaperSize(report))
        End Using
        Assert.Equal(1, messages)
        Assert.True(report.PageSettings.DefaultPaperSize)
        ' The fallback sets DefaultPaperSize and takes the printer's default paper kind; the
        ' report then renders on one page.
        Assert.Equal(printer.DefaultPageSettings.PaperSize.Kind, report.PageSettings.PaperKind)
        Assert.Equal(1, report.Document.Pages.Count)
        ' Already on the default paper: no message again.
        Assert.False(SBReportCommon.SetDefaultPaperSizeIFSelectedNotSupported(report))
    End Sub
End Class
