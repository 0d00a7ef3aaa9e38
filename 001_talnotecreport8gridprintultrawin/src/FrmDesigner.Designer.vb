<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDesigner
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDesigner))
        Me.ActiveReportsDesigner1 = New talnotec.report8.gridprint.ultrawingrid.Designer.ActiveReportsDesigner()
        Me.ActiveReport31 = New GrapeCity.ActiveReports.SectionReport()
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.ActiveReport31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ActiveReport31
        '
        Me.ActiveReport31.PageSettings.PaperHeight = 11.69!
        Me.ActiveReport31.PageSettings.PaperWidth = 8.27!
        Me.ActiveReport31.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; ", "Normal"))
        Me.ActiveReport31.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.ActiveReport31.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
        Me.ActiveReport31.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        Me.ActiveReport31.Sections.Add(Me.PageHeader1)
        Me.ActiveReport31.Sections.Add(Me.Detail1)
        Me.ActiveReport31.Sections.Add(Me.PageFooter1)
        Me.PageHeader1.Name = "PageHeader1"
        Me.Detail1.Name = "Detail1"
        Me.PageFooter1.Name = "PageFooter1"
        '
        'ActiveReportsDesigner1
        '
        Me.ActiveReportsDesigner1.ActiveReport = Me.ActiveReport31
        resources.ApplyResources(Me.ActiveReportsDesigner1, "ActiveReportsDesigner1")
        Me.ActiveReportsDesigner1.FileToolBarVisible = True
        Me.ActiveReportsDesigner1.Name = "ActiveReportsDesigner1"
        '
        'FrmDesigner
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ActiveReportsDesigner1)
        Me.Name = "FrmDesigner"
        CType(Me.ActiveReport31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ActiveReportsDesigner1 As Designer.ActiveReportsDesigner
    Private WithEvents ActiveReport31 As GrapeCity.ActiveReports.SectionReport
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
End Class
