' Modal form for editing a section report's margins, orientation and paper size. Margins are shown
' in centimetres or inches according to the current region. ShowDocumentSettings stores the report
' and layout folder in fields, fills the controls, and shows the form. Pressing OK writes the
' values back to the report and reruns it before closing. The report reference is cleared once the
' dialog returns, so the fill and save steps work only while it is open. The nested converter
' lives as long as the form and is disposed from its Disposed handler.
Imports System.ComponentModel
Imports talnotec.Common.Bus
Imports talnotec.Common.Bus.SBFormat

Public Class frmDocumentSettings

    ''' <summary>
    ''' Converter with centimetres as its base, an inch being 2.54 of them. InputSymbol picks the
    ''' display unit, so a 1-inch margin appears as 2.54 in a metric region and 1 elsewhere.
    ''' </summary>
    Private Class clsBUnitConverter_Metric_BaseMM
        Inherits SBUnitConverter

        Public ReadOnly Property InputSymbol() As String
            Get
                If System.Globalization.RegionInfo.CurrentRegion.IsMetric Then
                    Return "cm"
                Else
                    Return "inc"
                End If
            End Get
        End Property

        Public Sub New()
            MyBase.New()
            Me.UnitList.Add("cm", 1)
            Me.UnitList.Add("inc", 2.54)
        End Sub
    End Class

    ''' <summary>
    ''' Set only for the duration of ShowDocumentSettings.
    ''' </summary>
    Private proActiveReport As GrapeCity.ActiveReports.SectionReport
    Private prLayoutFilepath As String
    Private proUnitConverter As New clsBUnitConverter_Metric_BaseMM

    ''' <summary>
    ''' The Nothing check makes a second call harmless.
    ''' </summary>
    Private Sub Terminate()
        If Not IsNothing(proUnitConverter) Then
            proUnitConverter.Dispose()
            proUnitConverter = Nothing
        End If
    End Sub

    Public Function ShowDocumentSettings(ByVal voActiveReport As GrapeCity.ActiveReports.SectionReport, ByVal vLayoutFilePath As String) As DialogResult
        proActiveReport = voActiveReport
        prLayoutFilepath = vLayoutFilePath
        ' Resetting to None keeps an earlier OK from leaking into this call when the form is
        ' reused. Only cmdOk sets OK.
        Me.DialogResult = Windows.Forms.DialogResult.None
        If FillForm() Then
            Me.ShowDialog()
        End If
        proActiveReport = Nothing
        Return Me.DialogResult
    End Function

    Private Function FillForm() As Boolean
        ' Report margins are in inches and are converted to the region's display unit.
        Me.txtMarginTop.Text = proUnitConverter.CalculateValue(proActiveReport.PageSettings.Margins.Top, "inc", proUnitConverter.InputSymbol)
        Me.txtMarginBottom.Text = proUnitConverter.CalculateValue(proActiveReport.PageSettings.Margins.Bottom, "inc", proUnitConverter.InputSymbol)
        Me.txtMarginLeft.Text = proUnitConverter.CalculateValue(proActiveReport.PageSettings.Margins.Left, "inc", proUnitConverter.InputSymbol)
        Me.txtMarginRight.Text = proUnitConverter.CalculateValue(proActiveReport.PageSettings.Margins.Right, "inc", proUnitConverter.InputSymbol)

        Select Case proActiveReport.PageSettings.Orientation
            Case GrapeCity.ActiveReports.Document.Section.PageOrientation.Default
                If proActiveReport.Document.Printer.DefaultPageSettings.Landscape Then
                    Me.optLandscape.Checked = True
                Else
                    Me.optPortrain.Checked = True
                End If
            Case GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
                Me.optLandscape.Checked = True
            Case GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
                Me.optPortrain.Checked = True
        End Select

        ' The combo holds PaperSize objects and shows their PaperName. The last size whose Kind
        ' equals the report's is selected. If none match, nothing is selected and SaveSettings
        ' leaves the paper unchanged.
        Me.cboPaperSize.DisplayMember = "PaperName"
        For Each ib_Size As System.Drawing.Printing.PaperSize In proActiveReport.Document.Printer.PaperSizes
            Me.cboPaperSize.Items.Add(ib_Size)
            If ib_Size.Kind = proActiveReport.PageSettings.PaperKind Then
                Me.cboPaperSize.SelectedItem = ib_Size
            End If
        Next

        '----[ Fill Layout
        If Not IsNothing(prLayoutFilepath) Then
            ' Lists full paths of the .reportStyle files in the folder. A missing folder throws
            ' here, and nothing in this method catches it.
            Dim lastFiles() As String = System.IO.Directory.GetFiles(prLayoutFilepath, "*.reportStyle")
            For Each item As String In lastFiles
                Me.cboLayout.Items.Add(item)
            Next
        End If
        Return True
    End Function

    Private Function CheckInput() As Boolean
        Return True
    End Function

    Private Function SaveSettings() As Boolean
        ' Text is parsed by RecoToBus_Dbl and converted from the display unit back to inches.
        proActiveReport.PageSettings.Margins.Top = proUnitConverter.CalculateValue(RecoToBus_Dbl(Me.txtMarginTop.Text), Me.proUnitConverter.InputSymbol, "inc")
        proActiveReport.PageSettings.Margins.Bottom = proUnitConverter.CalculateValue(RecoToBus_Dbl(Me.txtMarginBottom.Text), Me.proUnitConverter.InputSymbol, "inc")
        proActiveReport.PageSettings.Margins.Left = proUnitConverter.CalculateValue(RecoToBus_Dbl(Me.txtMarginLeft.Text), Me.proUnitConverter.InputSymbol, "inc")
        proActiveReport.PageSettings.Margins.Right = proUnitConverter.CalculateValue(RecoToBus_Dbl(Me.txtMarginRight.Text), Me.proUnitConverter.InputSymbol, "inc")
        ' Any state other than landscape becomes Portrait, so Default is never written back.
        proActiveReport.PageSettings.Orientation = IIf(Me.optLandscape.Checked, GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape, GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait)
        If Not IsNothing(Me.cboPaperSize.SelectedItem) Then
            Dim selectedPage As System.Drawing.Printing.PaperSize = CType(Me.cboPaperSize.SelectedItem, System.Drawing.Printing.PaperSize)
            proActiveReport.PageSettings.PaperKind = selectedPage.Kind
            ' PaperSize is in hundredths of an inch and the report in inches, so 850 becomes 8.5.
            proActiveReport.PageSettings.PaperHeight = selectedPage.Height / 100
            proActiveReport.PageSettings.PaperWidth = selectedPage.Width / 100
        End If
        ' Runs the report again so its layout reflects the new page settings.
        proActiveReport.Run()
        Return True
    End Function

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If CheckInput() Then
            ' The form closes with OK only after the settings were saved.
            If SaveSettings() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Nothing has been written to the report yet, so cancelling leaves it unchanged.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmDocumentSettings_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Releases the unit converter when the form is disposed.
        Terminate()
    End Sub

    Private Sub frmDocumentSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

End Class
