' Opens the standard Windows Forms print and page-setup dialogs for an ActiveReports section
' report and writes the user's choices back into it. The page-setup path converts the report's
' inch-based margins into the converter's region unit and its paper size into hundredths of an
' inch. It then shows the dialog with the report printer's settings. On OK it converts the values
' back to inches and passes the report to SBReportUICommon.ARRunWithCheckPaperSize for a paper
' check and a fresh run. Both methods show any exception through ZalrorioShowError instead of
' throwing.
Imports GrapeCity.ActiveReports
Imports System.Drawing.Printing

Public Class SBReportPageSetupDialog

    ''' <summary>
    ''' Only on OK is the chosen printer name written back explicitly; Cancel leaves the report
    ''' alone.
    ''' </summary>
    Public Shared Function ShowPrinterSettingsForAR(ByVal voActiveReport As SectionReport) As Windows.Forms.DialogResult
        Try
            Using l_Dialog As New System.Windows.Forms.PrintDialog()
                l_Dialog.PrinterSettings = voActiveReport.Document.Printer.PrinterSettings
                ShowPrinterSettingsForAR = l_Dialog.ShowDialog()
                If ShowPrinterSettingsForAR = Windows.Forms.DialogResult.OK Then
                    voActiveReport.Document.Printer.PrinterName = l_Dialog.PrinterSettings.PrinterName
                End If
            End Using
        Catch ex As Exception
            ' After an error the function returns whatever was last assigned to it,
            ' DialogResult.None if ShowDialog never returned.
            talnotec.win.UI.SBWinFormUIZalrorio.ZalrorioShowError(ex, "", talnotec.win.UI.SBWinFormUIZalrorio.pnuMessageFormStyle.Standard)
        End Try
    End Function

    Public Shared Function ShowDocumentSettingsForAR(ByVal voActiveReport As SectionReport) As Windows.Forms.DialogResult
        Try
            Using l_Dialog As New System.Windows.Forms.PageSetupDialog()
                Using l_Converter As New clsBUnitConverter_PrinterInch
                    Dim l_PageSettings As New PageSettings()
                    Dim l_strUnit As String
                    ' Margin units follow the region: tenths of a millimetre if metric, else
                    ' hundredths of an inch. With the converter's factors (inc 254, 100ofinc 2.54,
                    ' 10ofmm 1), a 0.5-inch margin becomes 127 or 50.
                    If System.Globalization.RegionInfo.CurrentRegion.IsMetric Then
                        l_strUnit = "10ofmm"
                    Else
                        l_strUnit = "100ofinc"
                    End If

                    l_PageSettings.Margins = New Margins(l_Converter.CalculateValue(voActiveReport.PageSettings.Margins.Left, "inc", l_strUnit), _
                                                         l_Converter.CalculateValue(voActiveReport.PageSettings.Margins.Right, "inc", l_strUnit), _
                                                         l_Converter.CalculateValue(voActiveReport.PageSettings.Margins.Top, "inc", l_strUnit), _
                                                         l_Converter.CalculateValue(voActiveReport.PageSettings.Margins.Bottom, "inc", l_strUnit))
                    l_PageSettings.PaperSource = voActiveReport.Document.Printer.DefaultPageSettings.PaperSource
                    ' A report orientation of Default takes the printer's default landscape flag;
                    ' the explicit values map directly.
                    Select Case voActiveReport.PageSettings.Orientation
                        Case GrapeCity.ActiveReports.Document.Section.PageOrientation.Default
                            If voActiveReport.Document.Printer.DefaultPageSettings.Landscape Then
                                l_PageSettings.Landscape = True
                            Else
                                l_PageSettings.Landscape = False
                            End If
                        Case GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
                            l_PageSettings.Landscape = True
                        Case GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
                            l_PageSettings.Landscape = False
                    End Select
                    ' Report paper dimensions are inches and PaperSize takes hundredths, so 8.5 x
                    ' 11 becomes 850 x 1100.
                    If l_PageSettings.Landscape Then
                        l_PageSettings.PaperSize = New System.Drawing.Printing.PaperSize((voActiveReport.PageSettings.PaperKind), _
                                                                                         (voActiveReport.PageSettings.PaperWidth * 100), _
                                                                                         (voActiveReport.PageSettings.PaperHeight * 100))
                    Else
                        l_PageSettings.PaperSize = New System.Drawing.Printing.PaperSize((voActiveReport.PageSettings.PaperKind), _
                                                                                         (voActiveReport.PageSettings.PaperWidth * 100), _
                                                                                         (voActiveReport.PageSettings.PaperHeight * 100))
                    End If
                    l_PageSettings.PaperSize.RawKind = voActiveReport.PageSettings.PaperKind
                    ' A custom kind is replaced with Letter before the dialog sees it.
                    If l_PageSettings.PaperSize.Kind = PaperKind.Custom Then l_PageSettings.PaperSize.RawKind = System.Drawing.Printing.PaperKind.Letter
                    l_Dialog.PageSettings = l_PageSettings
                    l_Dialog.PrinterSettings = voActiveReport.Document.Printer.PrinterSettings
                    ' Lets the user also change printer settings, which are copied back to the
                    ' report on OK.
                    l_Dialog.AllowPrinter = True
                    ShowDocumentSettingsForAR = l_Dialog.ShowDialog
                    If ShowDocumentSettingsForAR = Windows.Forms.DialogResult.OK Then
                        voActiveReport.Document.Printer.PrinterSettings = l_Dialog.PrinterSettings
                        ' Dialog margins are divided by 100 as hundredths of an inch, so 100
                        ' becomes a 1-inch report margin.
                        voActiveReport.PageSettings.Margins.Top = l_Dialog.PageSettings.Margins.Top / 100
                        voActiveReport.PageSettings.Margins.Bottom = l_Dialog.PageSettings.Margins.Bottom / 100
                        voActiveReport.PageSettings.Margins.Left = l_Dialog.PageSettings.Margins.Left / 100
                        voActiveReport.PageSettings.Margins.Right = l_Dialog.PageSettings.Margins.Right / 100

                        '----[ Paper
                        Dim page As System.Drawing.Printing.PaperSize = l_Dialog.PageSettings.PaperSize
                        voActiveReport.PageSettings.PaperName = page.PaperName
                        voActiveReport.PageSettings.PaperKind = page.Kind
                        ' Orientation is written back as explicit Landscape or Portrait, so a
                        ' report that was on Default stops following the printer default.
                        If l_Dialog.PageSettings.Landscape Then
                            voActiveReport.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
                            voActiveReport.PageSettings.PaperHeight = page.Height / 100
                            voActiveReport.PageSettings.PaperWidth = page.Width / 100
                        Else
                            voActiveReport.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
                            voActiveReport.PageSettings.PaperHeight = page.Height / 100
                            voActiveReport.PageSettings.PaperWidth = page.Width / 100
                        End If
                        ' Runs the report with the new settings; its Boolean result is ignored
                        ' because it shows its own errors.
                        SBReportUICommon.ARRunWithCheckPaperSize(voActiveReport)
                    End If
                End Using
            End Using
        Catch ex As Exception
            talnotec.win.UI.SBWinFormUIZalrorio.ZalrorioShowError(ex, "", talnotec.win.UI.SBWinFormUIZalrorio.pnuMessageFormStyle.Standard)
        End Try
    End Function

End Class
