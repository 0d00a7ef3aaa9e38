Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SBOffice2007MessageBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SBOffice2007MessageBox))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkDoNotShow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdInfo = New System.Windows.Forms.Button()
        Me.cmdNo = New System.Windows.Forms.Button()
        Me.cmdYes = New System.Windows.Forms.Button()
        Me.cmdIgnore = New System.Windows.Forms.Button()
        Me.cmdRetry = New System.Windows.Forms.Button()
        Me.cmdAbort = New System.Windows.Forms.Button()
        Me._frmMessageBox_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmMessageBox_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMessageBox_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMessageBox_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkDoNotShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.ContentPadding.Left = 20
        Me.UltraGroupBox1.ContentPadding.Right = 20
        Me.UltraGroupBox1.ContentPadding.Top = 20
        Me.UltraGroupBox1.Controls.Add(Me.Panel1)
        Me.UltraGroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        resources.ApplyResources(Me.UltraGroupBox1, "UltraGroupBox1")
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.chkDoNotShow)
        Me.Panel1.Controls.Add(Me.UltraTextEditor1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'chkDoNotShow
        '
        resources.ApplyResources(Me.chkDoNotShow, "chkDoNotShow")
        Me.chkDoNotShow.Name = "chkDoNotShow"
        '
        'UltraTextEditor1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTextEditor1.Appearance = Appearance1
        Me.UltraTextEditor1.BackColor = System.Drawing.Color.Transparent
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTextEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        resources.ApplyResources(Me.UltraTextEditor1, "UltraTextEditor1")
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.ReadOnly = True
        '
        'FlowLayoutPanel1
        '
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdCancel)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdOk)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdInfo)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdNo)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdYes)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdIgnore)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdRetry)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdAbort)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'cmdCancel
        '
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        resources.ApplyResources(Me.cmdOk, "cmdOk")
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmdInfo
        '
        resources.ApplyResources(Me.cmdInfo, "cmdInfo")
        Me.cmdInfo.Name = "cmdInfo"
        Me.cmdInfo.UseVisualStyleBackColor = True
        '
        'cmdNo
        '
        resources.ApplyResources(Me.cmdNo, "cmdNo")
        Me.cmdNo.Name = "cmdNo"
        Me.cmdNo.UseVisualStyleBackColor = True
        '
        'cmdYes
        '
        resources.ApplyResources(Me.cmdYes, "cmdYes")
        Me.cmdYes.Name = "cmdYes"
        Me.cmdYes.UseVisualStyleBackColor = True
        '
        'cmdIgnore
        '
        resources.ApplyResources(Me.cmdIgnore, "cmdIgnore")
        Me.cmdIgnore.Name = "cmdIgnore"
        Me.cmdIgnore.UseVisualStyleBackColor = True
        '
        'cmdRetry
        '
        resources.ApplyResources(Me.cmdRetry, "cmdRetry")
        Me.cmdRetry.Name = "cmdRetry"
        Me.cmdRetry.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        resources.ApplyResources(Me.cmdAbort, "cmdAbort")
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        '_frmMessageBox_Toolbars_Dock_Area_Left
        '
        Me._frmMessageBox_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMessageBox_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMessageBox_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMessageBox_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMessageBox_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._frmMessageBox_Toolbars_Dock_Area_Left, "_frmMessageBox_Toolbars_Dock_Area_Left")
        Me._frmMessageBox_Toolbars_Dock_Area_Left.Name = "_frmMessageBox_Toolbars_Dock_Area_Left"
        Me._frmMessageBox_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Global.System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixed
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        '
        '_frmMessageBox_Toolbars_Dock_Area_Right
        '
        Me._frmMessageBox_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMessageBox_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMessageBox_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMessageBox_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMessageBox_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._frmMessageBox_Toolbars_Dock_Area_Right, "_frmMessageBox_Toolbars_Dock_Area_Right")
        Me._frmMessageBox_Toolbars_Dock_Area_Right.Name = "_frmMessageBox_Toolbars_Dock_Area_Right"
        Me._frmMessageBox_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMessageBox_Toolbars_Dock_Area_Top
        '
        Me._frmMessageBox_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMessageBox_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMessageBox_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMessageBox_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmMessageBox_Toolbars_Dock_Area_Top, "_frmMessageBox_Toolbars_Dock_Area_Top")
        Me._frmMessageBox_Toolbars_Dock_Area_Top.Name = "_frmMessageBox_Toolbars_Dock_Area_Top"
        Me._frmMessageBox_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMessageBox_Toolbars_Dock_Area_Bottom
        '
        Me._frmMessageBox_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMessageBox_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMessageBox_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMessageBox_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMessageBox_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._frmMessageBox_Toolbars_Dock_Area_Bottom, "_frmMessageBox_Toolbars_Dock_Area_Bottom")
        Me._frmMessageBox_Toolbars_Dock_Area_Bottom.Name = "_frmMessageBox_Toolbars_Dock_Area_Bottom"
        Me._frmMessageBox_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'SBOffice2007MessageBox
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me._frmMessageBox_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMessageBox_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMessageBox_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmMessageBox_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SBOffice2007MessageBox"
        Me.ShowIcon = False
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkDoNotShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmMessageBox_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMessageBox_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMessageBox_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMessageBox_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdInfo As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdNo As System.Windows.Forms.Button
    Friend WithEvents cmdYes As System.Windows.Forms.Button
    Friend WithEvents cmdIgnore As System.Windows.Forms.Button
    Friend WithEvents cmdRetry As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents chkDoNotShow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
End Namespace
