<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SBReportViewer
  Inherits System.Windows.Forms.UserControl

    Friend WithEvents Viewer1 As GrapeCity.ActiveReports.Viewer.Win.Viewer
    Friend WithEvents SaveFileDialog1 As SaveFileDialog

    ' UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SBReportViewer))
        Me.Viewer1 = New GrapeCity.ActiveReports.Viewer.Win.Viewer()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'Viewer1
        '
        Me.Viewer1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Viewer1, "Viewer1")
        Me.Viewer1.Document = New GrapeCity.ActiveReports.Document.SectionDocument("ARNet Document")
        Me.Viewer1.Name = "Viewer1"
        Me.Viewer1.ReportViewer.BackColor = System.Drawing.SystemColors.Control
        Me.Viewer1.ReportViewer.CurrentPage = 0
        Me.Viewer1.ReportViewer.MultiplePageCols = 2
        Me.Viewer1.ReportViewer.MultiplePageRows = 3
        Me.Viewer1.ReportViewer.ViewType = CType(2, GrapeCity.Viewer.Common.Model.ViewType)
        Me.Viewer1.TableOfContents.Text = "Sisältö"
        Me.Viewer1.TableOfContents.Width = 200
        Me.Viewer1.TabTitleLength = 35
        Me.Viewer1.Toolbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'SBReportViewer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Viewer1)
        Me.Name = "SBReportViewer"
        Me.ResumeLayout(False)

    End Sub

End Class
