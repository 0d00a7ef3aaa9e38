<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SBFormattedBasicSummary
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SbFormattedTextEditor1 = New SBFormattedTextEditor(Me.components)
        Me.SuspendLayout()
        '
        'SbFormattedTextEditor1
        '
        Me.SbFormattedTextEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.SbFormattedTextEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SbFormattedTextEditor1.Location = New System.Drawing.Point(10, 10)
        Me.SbFormattedTextEditor1.Name = "SbFormattedTextEditor1"
        Me.SbFormattedTextEditor1.ReadOnly = True
        Me.SbFormattedTextEditor1.Size = New System.Drawing.Size(594, 491)
        Me.SbFormattedTextEditor1.TabIndex = 0
        Me.SbFormattedTextEditor1.Value = ""
        '
        'SBFormattedBasicSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.SbFormattedTextEditor1)
        Me.Name = "SBFormattedBasicSummary"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(614, 511)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SbFormattedTextEditor1 As SBFormattedTextEditor

End Class
