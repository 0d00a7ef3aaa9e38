Namespace UI
Partial Class SBInfragisticsProgressDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton

    'Hinweis: die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents SBInfragisticsProgressDialog_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraActivityIndicator1 As Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SBInfragisticsProgressDialog))
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.SBInfragisticsProgressDialog_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraActivityIndicator1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SBInfragisticsProgressDialog_Fill_Panel.ClientArea.SuspendLayout()
        Me.SBInfragisticsProgressDialog_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        '
        'SBInfragisticsProgressDialog_Fill_Panel
        '
        '
        'SBInfragisticsProgressDialog_Fill_Panel.ClientArea
        '
        Me.SBInfragisticsProgressDialog_Fill_Panel.ClientArea.Controls.Add(Me.cmdCancel)
        Me.SBInfragisticsProgressDialog_Fill_Panel.ClientArea.Controls.Add(Me.UltraActivityIndicator1)
        Me.SBInfragisticsProgressDialog_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.SBInfragisticsProgressDialog_Fill_Panel, "SBInfragisticsProgressDialog_Fill_Panel")
        Me.SBInfragisticsProgressDialog_Fill_Panel.Name = "SBInfragisticsProgressDialog_Fill_Panel"
        '
        '_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left
        '
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left, "_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left")
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left.Name = "_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left"
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right
        '
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right, "_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right")
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right.Name = "_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right"
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top
        '
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top, "_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top")
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top.Name = "_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top"
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom
        '
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom, "_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom")
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom.Name = "_SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom"
        Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraActivityIndicator1
        '
        Me.UltraActivityIndicator1.CausesValidation = True
        resources.ApplyResources(Me.UltraActivityIndicator1, "UltraActivityIndicator1")
        Me.UltraActivityIndicator1.Name = "UltraActivityIndicator1"
        Me.UltraActivityIndicator1.TabStop = True
        '
        'cmdCancel
        '
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        '
        'SBInfragisticsProgressDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.SBInfragisticsProgressDialog_Fill_Panel)
        Me.Controls.Add(Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._SBInfragisticsProgressDialog_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SBInfragisticsProgressDialog"
        Me.Opacity = 0.92R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SBInfragisticsProgressDialog_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.SBInfragisticsProgressDialog_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager

End Class
End Namespace
