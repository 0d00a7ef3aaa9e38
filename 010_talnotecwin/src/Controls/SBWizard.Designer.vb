Namespace Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SBWizard
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SBWizard))
        Me.cmdAbort = New Infragistics.Win.Misc.UltraButton()
        Me.cmdFinish = New Infragistics.Win.Misc.UltraButton()
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton()
        Me.cmdPrev = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'cmdAbort
        '
        resources.ApplyResources(Me.cmdAbort, "cmdAbort")
        Me.cmdAbort.MinimumSize = New System.Drawing.Size(90, 23)
        Me.cmdAbort.Name = "cmdAbort"
        '
        'cmdFinish
        '
        resources.ApplyResources(Me.cmdFinish, "cmdFinish")
        Me.cmdFinish.MinimumSize = New System.Drawing.Size(90, 23)
        Me.cmdFinish.Name = "cmdFinish"
        '
        'cmdClose
        '
        resources.ApplyResources(Me.cmdClose, "cmdClose")
        Me.cmdClose.MinimumSize = New System.Drawing.Size(90, 23)
        Me.cmdClose.Name = "cmdClose"
        '
        'cmdCancel
        '
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.MinimumSize = New System.Drawing.Size(90, 23)
        Me.cmdCancel.Name = "cmdCancel"
        '
        'cmdNext
        '
        resources.ApplyResources(Me.cmdNext, "cmdNext")
        Me.cmdNext.MinimumSize = New System.Drawing.Size(90, 23)
        Me.cmdNext.Name = "cmdNext"
        '
        'cmdPrev
        '
        resources.ApplyResources(Me.cmdPrev, "cmdPrev")
        Me.cmdPrev.MinimumSize = New System.Drawing.Size(90, 23)
        Me.cmdPrev.Name = "cmdPrev"
        '
        'SBWizard
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.cmdFinish)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdPrev)
        Me.Name = "SBWizard"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAbort As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFinish As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPrev As Infragistics.Win.Misc.UltraButton
End Class
End Namespace
