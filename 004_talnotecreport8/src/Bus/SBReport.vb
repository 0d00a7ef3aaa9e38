Imports GrapeCity.ActiveReports

Namespace Bus
    Public Class SBReport

        ''' <summary>
        ''' The width a report can print on, in inches: the paper's width as the report lays it out
        ''' (its height when Landscape), less the left and right margins when vSubtractMargins is set.
        ''' For example, Letter (8.5) with 1 inch margins gives 6.5, and 11 less 2 when Landscape.
        ''' </summary>
        Public Shared Function GetPrintAreaMaxWidth(ByVal voReport As SectionReport, ByVal vSubtractMargins As Boolean) As Single
            Dim valWidth As Single = voReport.PageSettings.PaperWidth

            If voReport.PageSettings.Orientation = Document.Section.PageOrientation.Landscape Then
                valWidth = voReport.PageSettings.PaperHeight
            End If

            If vSubtractMargins Then
                valWidth -= voReport.PageSettings.Margins.Left + voReport.PageSettings.Margins.Right
            End If

            Return valWidth
        End Function

    End Class
End Namespace
