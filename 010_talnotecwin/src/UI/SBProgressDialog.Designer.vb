Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SBProgressDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SBProgressDialog))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.OsProgressBar1 = New talnotec.win.Controls.OSProgressBar()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'OsProgressBar1
        '
        Me.OsProgressBar1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.OsProgressBar1.IndicatorColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.OsProgressBar1, "OsProgressBar1")
        Me.OsProgressBar1.Name = "OsProgressBar1"
        Me.OsProgressBar1.Position = 0
        '
        'SBProgressDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ControlBox = False
        Me.Controls.Add(Me.OsProgressBar1)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SBProgressDialog"
        Me.Opacity = 0.92R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents OsProgressBar1 As talnotec.win.Controls.OSProgressBar
End Class
End Namespace
