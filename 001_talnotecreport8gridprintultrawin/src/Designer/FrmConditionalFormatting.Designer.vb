Namespace Designer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConditionalFormatting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConditionalFormatting))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comboResultPropertyFalse = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.PanelResultFalse = New System.Windows.Forms.Panel()
        Me.comboProperty = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.PanelResultTrue = New System.Windows.Forms.Panel()
        Me.comboResultControlFalse = New System.Windows.Forms.ComboBox()
        Me.PanelCondition = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.comboResultControlTrue = New System.Windows.Forms.ComboBox()
        Me.comboControl = New System.Windows.Forms.ComboBox()
        Me.comboOperator = New System.Windows.Forms.ComboBox()
        Me.comboResultPropertyTrue = New System.Windows.Forms.ComboBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.comboSection = New System.Windows.Forms.ComboBox()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'comboResultPropertyFalse
        '
        Me.comboResultPropertyFalse.FormattingEnabled = True
        resources.ApplyResources(Me.comboResultPropertyFalse, "comboResultPropertyFalse")
        Me.comboResultPropertyFalse.Name = "comboResultPropertyFalse"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnAdd
        '
        Me.btnAdd.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'PanelResultFalse
        '
        resources.ApplyResources(Me.PanelResultFalse, "PanelResultFalse")
        Me.PanelResultFalse.Name = "PanelResultFalse"
        '
        'comboProperty
        '
        Me.comboProperty.FormattingEnabled = True
        resources.ApplyResources(Me.comboProperty, "comboProperty")
        Me.comboProperty.Name = "comboProperty"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'PanelResultTrue
        '
        resources.ApplyResources(Me.PanelResultTrue, "PanelResultTrue")
        Me.PanelResultTrue.Name = "PanelResultTrue"
        '
        'comboResultControlFalse
        '
        Me.comboResultControlFalse.FormattingEnabled = True
        resources.ApplyResources(Me.comboResultControlFalse, "comboResultControlFalse")
        Me.comboResultControlFalse.Name = "comboResultControlFalse"
        '
        'PanelCondition
        '
        resources.ApplyResources(Me.PanelCondition, "PanelCondition")
        Me.PanelCondition.Name = "PanelCondition"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.comboResultControlTrue, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.comboResultControlFalse, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.comboResultPropertyFalse, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.comboControl, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.comboOperator, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.comboProperty, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.comboResultPropertyTrue, 1, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'comboResultControlTrue
        '
        Me.comboResultControlTrue.FormattingEnabled = True
        resources.ApplyResources(Me.comboResultControlTrue, "comboResultControlTrue")
        Me.comboResultControlTrue.Name = "comboResultControlTrue"
        '
        'comboControl
        '
        Me.comboControl.FormattingEnabled = True
        resources.ApplyResources(Me.comboControl, "comboControl")
        Me.comboControl.Name = "comboControl"
        '
        'comboOperator
        '
        Me.comboOperator.FormattingEnabled = True
        resources.ApplyResources(Me.comboOperator, "comboOperator")
        Me.comboOperator.Name = "comboOperator"
        '
        'comboResultPropertyTrue
        '
        Me.comboResultPropertyTrue.FormattingEnabled = True
        resources.ApplyResources(Me.comboResultPropertyTrue, "comboResultPropertyTrue")
        Me.comboResultPropertyTrue.Name = "comboResultPropertyTrue"
        '
        'RichTextBox1
        '
        resources.ApplyResources(Me.RichTextBox1, "RichTextBox1")
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        '
        'comboSection
        '
        Me.comboSection.FormattingEnabled = True
        resources.ApplyResources(Me.comboSection, "comboSection")
        Me.comboSection.Name = "comboSection"
        '
        'btnShow
        '
        resources.ApplyResources(Me.btnShow, "btnShow")
        Me.btnShow.Name = "btnShow"
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'FrmConditionalFormatting
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.PanelResultFalse)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.PanelResultTrue)
        Me.Controls.Add(Me.PanelCondition)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.comboSection)
        Me.Controls.Add(Me.btnShow)
        Me.Name = "FrmConditionalFormatting"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents comboResultPropertyFalse As System.Windows.Forms.ComboBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btnAdd As System.Windows.Forms.Button
	Friend WithEvents PanelResultFalse As System.Windows.Forms.Panel
	Friend WithEvents comboProperty As System.Windows.Forms.ComboBox
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents PanelResultTrue As System.Windows.Forms.Panel
	Friend WithEvents comboResultControlFalse As System.Windows.Forms.ComboBox
	Friend WithEvents PanelCondition As System.Windows.Forms.Panel
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents comboResultControlTrue As System.Windows.Forms.ComboBox
	Friend WithEvents comboControl As System.Windows.Forms.ComboBox
	Friend WithEvents comboOperator As System.Windows.Forms.ComboBox
	Friend WithEvents comboResultPropertyTrue As System.Windows.Forms.ComboBox
	Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
	Friend WithEvents comboSection As System.Windows.Forms.ComboBox
    Friend WithEvents btnShow As System.Windows.Forms.Button
End Class
End Namespace
