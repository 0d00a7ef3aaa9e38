Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Label = GrapeCity.ActiveReports.SectionReportModel.Label
Imports TextBox = System.Windows.Forms.TextBox
Imports talnotec.report8.win
Imports Xunit

''' <summary>009: the paper, orientation and margins chosen in the page setup dialogs show in the re-run report.</summary>
Public Class PageSetupTests
    ''' <summary>
    ''' Builds a Letter report with one Label in one Detail section, so the single page holds a
    ''' single item, and that item's Left and Top show the margins the report ran with.
    ''' </summary>
    Private Shared Function LetterReport() As SectionReport
        Dim report As New SectionReport
        report.PageSettings.PaperKind = PaperKind.Letter
        report.Sections.Add(New Detail)
        report.Sections(0).Controls.Add(New Label With {.Text = "Hello"})
        Return report
    End Function

    ''' <summary>
    ''' Checks that the paper settings keep Legal's portrait size (8.5 × 14 in) while the rendered
    ''' page is turned to 14 × 8.5 in. The one item's Left must match the left margin to two
    ''' decimals. Single throws if the report ran to more than one page or the page holds more than
    ''' one item.
    ''' </summary>
    Private Shared Sub AssertLandscapeLegal(report As SectionReport, leftMargin As Single)
        Assert.Equal(PaperKind.Legal, report.PageSettings.PaperKind)
        Assert.Equal({8.5F, 14.0F}, {report.PageSettings.PaperWidth, report.PageSettings.PaperHeight})
        Assert.Equal(PageOrientation.Landscape, report.PageSettings.Orientation)
        Dim page = report.Document.Pages.Single()
        Assert.Equal({14.0F, 8.5F}, {page.Width, page.Height})
        Assert.Equal(leftMargin, page.Items.Single().Left, 2)
    End Sub

    <Fact>
    Public Sub PageSetupAndPrinterDialogs()
        Dim report = LetterReport()
        ' Mono's dialog shows the margins in millimetres in a metric region, else in tenths of an inch.
        WhenDialogShown(Of PageSetupDialog)(Sub(d)
                                                ' The answer is set up before the modal call below,
                                                ' because that call does not return until the dialog
                                                ' is closed.
                                                Part(Of RadioButton)(d, "radio_landscape").Checked = True
                                                Part(Of ComboBox)(d, "combobox_size").SelectedItem = "US Legal"
                                                ' Both texts give the same margin: 38.1 mm = 1.5 ×
                                                ' 25.4, and 15 tenths of an inch = 1.5 in, which
                                                ' AssertLandscapeLegal then expects as the item's
                                                ' Left.
                                                Part(Of TextBox)(d, "textbox_left").Text = If(RegionInfo.CurrentRegion.IsMetric, "38.1", "15")
                                                Part(Of Button)(d, "button_ok").PerformClick()
                                            End Sub)
        ' Returns only after the timer's answer has pressed OK, so the report has already been
        ' re-run with the new settings when the asserts below look at it.
        Assert.Equal(DialogResult.OK, SBReportPageSetupDialog.ShowDocumentSettingsForAR(report))
        AssertLandscapeLegal(report, 1.5F)

        WhenDialogShown(Of PrintDialog)(Sub(d)
                                            ' SelectedItem only takes a name the combo lists, so
                                            ' the machine needs a printer named PDF for this step.
                                            Part(Of ComboBox)(d, "printer_combo").SelectedItem = "PDF"
                                            Part(Of Button)(d, "accept_button").PerformClick()
                                        End Sub)
        Assert.Equal(DialogResult.OK, SBReportPageSetupDialog.ShowPrinterSettingsForAR(report))
        Assert.Equal("PDF", report.Document.Printer.PrinterName)
    End Sub

    ''' <summary>Where the region isn't metric the dialog is given hundredths of an inch: OK keeps the 1 inch margins.</summary>
    <Fact>
    Public Sub PageSetupMarginsWhereTheRegionIsNotMetric()
        ' en-US is set so that RegionInfo.CurrentRegion is not metric. The old culture is kept so
        ' the Finally block can restore it even if an assert fails.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        ' Clears the cached region data so RegionInfo.CurrentRegion is worked out again from the
        ' culture just set.
        culture.ClearCachedData()
        Try
            Dim report = LetterReport()
            ' Pressing OK without changes must give back the margins the dialog was given.
            WhenDialogShown(Of PageSetupDialog)(Sub(d) Part(Of Button)(d, "button_ok").PerformClick())
            Assert.Equal(DialogResult.OK, SBReportPageSetupDialog.ShowDocumentSettingsForAR(report))
            Dim text = report.Document.Pages.Single().Items.Single()
            ' Expects 1 in margins: the item starts at 1.0 in from the left and 1.0 in from the
            ' top.
            Assert.Equal({1.0F, 1.0F}, {text.Left, text.Top})
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            ' Clearing the cache again keeps the restored culture's region from being shadowed by
            ' the en-US one.
            culture.ClearCachedData()
        End Try
    End Sub

    ''' <summary>frmDocumentSettings takes the margins in the region's unit (cm or inches) and the printer's papers.</summary>
    <Fact>
    Public Sub DocumentSettingsForm()
        Dim report = LetterReport()
        Using settings As New frmDocumentSettings
            ' frmDocumentSettings is answered as the form itself, unlike the common dialogs, which
            ' are reached through their owner.
            WhenShown(Of frmDocumentSettings)(Sub(f)
                                                  ' Expects the same 1.5 in margin in the region's
                                                  ' unit: 1.5 × 2.54 = 3.81 cm where the region is
                                                  ' metric, otherwise 1.5 in.
                                                  Find(Of TextBox)(f, "txtMarginLeft").Text = If(RegionInfo.CurrentRegion.IsMetric, 1.5 * 2.54, 1.5).ToString()
                                                  Find(Of RadioButton)(f, "optLandscape").Checked = True
                                                  Dim papers = Find(Of ComboBox)(f, "cboPaperSize")
                                                  ' The paper list holds PaperSize objects from the
                                                  ' printer; First throws if the printer lists no
                                                  ' Legal paper.
                                                  papers.SelectedItem = papers.Items.Cast(Of PaperSize)().First(Function(p) p.Kind = PaperKind.Legal)
                                                  Click(f, "cmdOk")
                                              End Sub)
            Assert.Equal(DialogResult.OK, settings.ShowDocumentSettings(report, Nothing))
        End Using
        AssertLandscapeLegal(report, 1.5F)
    End Sub
End Class
