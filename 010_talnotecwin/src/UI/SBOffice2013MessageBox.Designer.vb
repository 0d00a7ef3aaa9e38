Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SBOffice2013MessageBox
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
        Dim lAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SBOffice2013MessageBox))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.SBOffice2013MessageBox_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.chkDoNotShow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOk = New Infragistics.Win.Misc.UltraButton()
        Me.cmdInfo = New Infragistics.Win.Misc.UltraButton()
        Me.cmdNo = New Infragistics.Win.Misc.UltraButton()
        Me.cmdYes = New Infragistics.Win.Misc.UltraButton()
        Me.cmdIgnore = New Infragistics.Win.Misc.UltraButton()
        Me.cmdRetry = New Infragistics.Win.Misc.UltraButton()
        Me.cmdAbort = New Infragistics.Win.Misc.UltraButton()
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SBOffice2013MessageBox_Fill_Panel.ClientArea.SuspendLayout()
        Me.SBOffice2013MessageBox_Fill_Panel.SuspendLayout()
        CType(Me.chkDoNotShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2013
        '
        'SBOffice2013MessageBox_Fill_Panel
        '
        '
        'SBOffice2013MessageBox_Fill_Panel.ClientArea
        '
        Me.SBOffice2013MessageBox_Fill_Panel.ClientArea.Controls.Add(Me.TableLayoutPanel1)
        Me.SBOffice2013MessageBox_Fill_Panel.ClientArea.Controls.Add(Me.FlowLayoutPanel1)
        Me.SBOffice2013MessageBox_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.SBOffice2013MessageBox_Fill_Panel, "SBOffice2013MessageBox_Fill_Panel")
        Me.SBOffice2013MessageBox_Fill_Panel.Name = "SBOffice2013MessageBox_Fill_Panel"
        '
        'chkDoNotShow
        '
        resources.ApplyResources(Me.chkDoNotShow, "chkDoNotShow")
        Me.chkDoNotShow.Name = "chkDoNotShow"
        '
        'UltraTextEditor1
        '
        lAppearance.BackColor = System.Drawing.Color.Transparent
        lAppearance.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTextEditor1.Appearance = lAppearance
        Me.UltraTextEditor1.BackColor = System.Drawing.Color.Transparent
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTextEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2013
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
        '
        'cmdOk
        '
        resources.ApplyResources(Me.cmdOk, "cmdOk")
        Me.cmdOk.Name = "cmdOk"
        '
        'cmdInfo
        '
        resources.ApplyResources(Me.cmdInfo, "cmdInfo")
        Me.cmdInfo.Name = "cmdInfo"
        '
        'cmdNo
        '
        resources.ApplyResources(Me.cmdNo, "cmdNo")
        Me.cmdNo.Name = "cmdNo"
        '
        'cmdYes
        '
        resources.ApplyResources(Me.cmdYes, "cmdYes")
        Me.cmdYes.Name = "cmdYes"
        '
        'cmdIgnore
        '
        resources.ApplyResources(Me.cmdIgnore, "cmdIgnore")
        Me.cmdIgnore.Name = "cmdIgnore"
        '
        'cmdRetry
        '
        resources.ApplyResources(Me.cmdRetry, "cmdRetry")
        Me.cmdRetry.Name = "cmdRetry"
        '
        'cmdAbort
        '
        resources.ApplyResources(Me.cmdAbort, "cmdAbort")
        Me.cmdAbort.Name = "cmdAbort"
        '
        '_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left
        '
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left, "_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left")
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left.Name = "_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left"
        '
        '_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right
        '
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right, "_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right")
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right.Name = "_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right"
        '
        '_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top
        '
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top, "_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top")
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top.Name = "_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top"
        '
        '_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom
        '
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
        resources.ApplyResources(Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom, "_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom")
        Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom.Name = "_SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.UltraTextEditor1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDoNotShow, 0, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'SBOffice2013MessageBox
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SBOffice2013MessageBox_Fill_Panel)
        Me.Controls.Add(Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SBOffice2013MessageBox"
        Me.ShowIcon = False
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SBOffice2013MessageBox_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.SBOffice2013MessageBox_Fill_Panel.ClientArea.PerformLayout()
        Me.SBOffice2013MessageBox_Fill_Panel.ResumeLayout(False)
        CType(Me.chkDoNotShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents SBOffice2013MessageBox_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents chkDoNotShow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdInfo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdNo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdYes As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdIgnore As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRetry As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAbort As Infragistics.Win.Misc.UltraButton
    Friend WithEvents _SBOffice2013MessageBox_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _SBOffice2013MessageBox_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _SBOffice2013MessageBox_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _SBOffice2013MessageBox_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
End Namespace
