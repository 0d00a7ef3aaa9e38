' Hosts a report viewer whose toolbar gains three extra buttons: Excel export, PDF export and
' document settings. A section report passed to PrintToControl is attached to the viewer and then
' run. Once the viewer raises LoadCompleted, all three buttons become enabled. Each export asks
' for a target file, writes the viewer's current document and then offers to open the file. The
' settings button works on the report stored by the last PrintToControl call.
Imports talnotec.Common.Bus
Imports talnotec.win.UI
Imports GrapeCity.ActiveReports.Export
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Excel.Section
Imports GrapeCity.ActiveReports.Export.Pdf.Section


''' <summary>
''' Report Viewer Control 
''' </summary>

Public Class SBReportViewer

    ''' <summary>
    ''' Passed to every question and error message this control shows, so callers can set it before
    ''' any export happens.
    ''' </summary>
    Public MessageFormStyle As SBWinFormUIZalrorio.pnuMessageFormStyle = SBWinFormUIZalrorio.pnuMessageFormStyle.Default

    ''' <summary>
    ''' Set only by PrintToControl, so it stays Nothing until a report has been printed to the
    ''' control.
    ''' </summary>
    Private proActiveReport As SectionReport
    Private WithEvents ExportExcelButton As New ToolStripButton
    Private WithEvents ExportPDFButton As New ToolStripButton
    Private WithEvents DocumentSettingsButton As New ToolStripButton

#Region " Local vars "

#End Region

#Region " Private procedures "

  ''' <summary>
  ''' Runs from the Disposed handler and drops the report and button references held by this
  ''' control.
  ''' </summary>
  Private Sub TerminateControl()

    proActiveReport = Nothing
    ExportExcelButton = Nothing
    ExportPDFButton = Nothing
    DocumentSettingsButton = Nothing

  End Sub

  ''' <summary>
  ''' The viewer's Document is set before the report runs, so the viewer is bound to the document
  ''' that the run fills. The result is whatever ARRunWithCheckPaperSize returns.
  ''' </summary>
  Private Function PrintToControl(ByVal voReport As SectionReport) As Boolean

    proActiveReport = voReport
    Viewer1.Document = proActiveReport.Document
    Return SBReportUICommon.ARRunWithCheckPaperSize(proActiveReport)

  End Function

  Public Sub EnableExportTools(ByVal vEnabled As Boolean)

    ExportExcelButton.Enabled = vEnabled
    ExportPDFButton.Enabled = vEnabled

  End Sub

  Public Sub EnablePageSettings(ByVal vEnabled As Boolean)

    DocumentSettingsButton.Enabled = vEnabled

  End Sub

  ''' <summary>
  ''' Each button is inserted at index 1, which pushes the earlier ones right. The final order after
  ''' the first toolbar item is settings, PDF, Excel. All three start disabled.
  ''' </summary>
  Private Sub CreateExportTools()

    ' Export Excel button
    ExportExcelButton.Text = My.Resources.UIString.WString11
    ExportExcelButton.ToolTipText = My.Resources.UIString.WString2
    ExportExcelButton.Enabled = False
    Viewer1.Toolbar.ToolStrip.Items.Insert(1, ExportExcelButton)

    ' Export PDF button
    ExportPDFButton.Text = My.Resources.UIString.WString12
    ExportPDFButton.ToolTipText = My.Resources.UIString.WString3
    ExportPDFButton.Enabled = False
    Viewer1.Toolbar.ToolStrip.Items.Insert(1, ExportPDFButton)

    ' Document setup button
    DocumentSettingsButton.Text = My.Resources.UIString.String1
    DocumentSettingsButton.ToolTipText = My.Resources.UIString.String2
    DocumentSettingsButton.Enabled = False
    Viewer1.Toolbar.ToolStrip.Items.Insert(1, DocumentSettingsButton)

  End Sub

#End Region

#Region " Public procedures/Functions "

  Public Sub New()

    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Must follow InitializeComponent, because Viewer1 and its toolbar are created there.
    CreateExportTools()

  End Sub

#Region " Print "
  ''' <summary>
  ''' CType throws InvalidCastException when the argument is not a SectionReport. The cast also
  ''' makes the call bind to the private typed overload rather than recurse into this one.
  ''' </summary>
  Public Function PrintToControl(ByVal voReport As Object) As Boolean

    Return PrintToControl(CType(voReport, SectionReport))

  End Function

  ''' <summary>
  ''' Enables all three buttons; nothing in this control disables them again.
  ''' </summary>
  Private Sub Viewer1_LoadCompleted(sender As Object, e As EventArgs) Handles Viewer1.LoadCompleted
    EnableExportTools(True)
    EnablePageSettings(True)
  End Sub
#End Region

#Region " Export "

  ''' <summary>
  ''' The file is opened only when the user answers Yes. If RunFile reports failure, its error is
  ''' shown instead.
  ''' </summary>
  Private Sub RunFileIF(ByVal vFileName As String)

    Dim loResult As SBFunctionResult(Of Boolean)

    ' Show message for user
    If SBWinFormUIZalrorio.ZalrorioAskQuestion(My.Resources.UIString.WString4,
                                     MsgBoxStyle.YesNo, "", MessageFormStyle) = MsgBoxResult.Yes Then

      loResult = SBFile.RunFile(vFileName)

      If Not loResult.ReturnValue Then

        ' Report error when running file
        SBWinFormUIZalrorio.ZalrorioShowError(loResult.SBErr, "", MessageFormStyle)

      End If

    End If

  End Sub

  ''' <summary>
  ''' Returns True whenever Load returns. Exceptions from Load reach the caller unhandled.
  ''' </summary>
  Public Function LoadRDF(ByVal vRDFName As String) As Boolean

    Viewer1.Document.Load(vRDFName)
    Return True

  End Function

  ''' <summary>
  ''' Returns the written path, or an empty string when the dialog is cancelled or the export
  ''' throws. In the throwing case, the error has already been shown.
  ''' </summary>
  Public Function ExportExcel() As String

    Dim lsTargetFileName As String
    Dim lsReturn As String = ""
    Try

      lsTargetFileName = GetFileName("*.xls", My.Resources.UIString.WString5)
      If lsTargetFileName.Length > 0 Then
        ' Using disposes the exporter even if Export throws.
        Using loExport As XlsExport = New XlsExport
          loExport.Export(Viewer1.Document, lsTargetFileName)
        End Using
        lsReturn = lsTargetFileName
      End If

    Catch ex As Exception
      SBWinFormUIZalrorio.ZalrorioShowError(ex, "", MessageFormStyle)
    End Try
    Return lsReturn

  End Function

  Public Function ExportPDF() As String

    Dim lsTargetFileName As String
    Dim lsReturn As String = ""

    Try
      lsTargetFileName = GetFileName("*.pdf", My.Resources.UIString.WString6)
      If lsTargetFileName.Length > 0 Then
        Using loExport As PdfExport = New PdfExport
          loExport.Export(Viewer1.Document, lsTargetFileName)
        End Using
        lsReturn = lsTargetFileName
      End If
    Catch ex As Exception
      SBWinFormUIZalrorio.ZalrorioShowError(ex, "", MessageFormStyle)
    End Try
    Return lsReturn

  End Function

  ''' <summary>
  ''' The default name is the wildcard pattern passed in, for example "*.xls". The dialog's settings
  ''' are reassigned on each call because Excel and PDF share the same dialog.
  ''' </summary>
  Private Function GetFileName(ByVal vDefaultFileName As String,
                               ByVal vFilter As String) As String

    SaveFileDialog1.CheckPathExists = True
    SaveFileDialog1.OverwritePrompt = True
    SaveFileDialog1.AddExtension = True
    SaveFileDialog1.FileName = vDefaultFileName
    SaveFileDialog1.Filter = vFilter

    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
      GetFileName = SaveFileDialog1.FileName
    Else
      GetFileName = ""
    End If

  End Function

#End Region

#End Region

  Private Sub SBReportViewer_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    TerminateControl()

  End Sub

  ''' <summary>
  ''' An empty name means cancel or failure, so no open prompt appears.
  ''' </summary>
  Private Sub ExportPDFButton_Click(sender As Object, e As EventArgs) Handles ExportPDFButton.Click

    Dim lsFileName As String

    lsFileName = ExportPDF()

    ' Open file
    If lsFileName.Length > 0 Then
      RunFileIF(lsFileName)
    End If

  End Sub

  Private Sub ExportExcelButton_Click(sender As Object, e As EventArgs) Handles ExportExcelButton.Click

    Dim lsFileName As String

    lsFileName = ExportExcel()

    ' Open file
    If lsFileName.Length > 0 Then
      RunFileIF(lsFileName)
    End If

  End Sub

  ''' <summary>
  ''' Passes the last printed report, or Nothing if none has been printed.
  ''' </summary>
  Private Sub DocumentSettingsButton_Click(sender As Object, e As EventArgs) Handles DocumentSettingsButton.Click

    SBReportPageSetupDialog.ShowDocumentSettingsForAR(proActiveReport)

  End Sub

End Class
