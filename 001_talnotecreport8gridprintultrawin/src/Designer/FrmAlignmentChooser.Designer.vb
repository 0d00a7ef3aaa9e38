Namespace Designer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAlignmentChooser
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
	    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlignmentChooser))
	    Me.BtnTopLeft = New System.Windows.Forms.Button
	    Me.BtnBottomRight = New System.Windows.Forms.Button
	    Me.BtnMiddleRight = New System.Windows.Forms.Button
	    Me.BtnTopRight = New System.Windows.Forms.Button
	    Me.BtnBottomCenter = New System.Windows.Forms.Button
	    Me.BtnTopCenter = New System.Windows.Forms.Button
	    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
	    Me.BtnMiddleCenter = New System.Windows.Forms.Button
	    Me.BtnMiddleLeft = New System.Windows.Forms.Button
	    Me.BtnBottomLeft = New System.Windows.Forms.Button
	    Me.TableLayoutPanel1.SuspendLayout()
	    Me.SuspendLayout()
	    '
	    'BtnTopLeft
	    '
	    Me.BtnTopLeft.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnTopLeft.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnTopLeft, "BtnTopLeft")
	    Me.BtnTopLeft.Image = My.Resources.Resources.layout_northwest_32x32_shadow
	    Me.BtnTopLeft.Name = "BtnTopLeft"
	    Me.BtnTopLeft.UseVisualStyleBackColor = True
	    '
	    'BtnBottomRight
	    '
	    Me.BtnBottomRight.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnBottomRight.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnBottomRight, "BtnBottomRight")
	    Me.BtnBottomRight.Image = My.Resources.Resources.layout_southeast_32x32_shadow
	    Me.BtnBottomRight.Name = "BtnBottomRight"
	    Me.BtnBottomRight.UseVisualStyleBackColor = True
	    '
	    'BtnMiddleRight
	    '
	    Me.BtnMiddleRight.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnMiddleRight.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnMiddleRight, "BtnMiddleRight")
	    Me.BtnMiddleRight.Image = My.Resources.Resources.layout_east_32x32_shadow
	    Me.BtnMiddleRight.Name = "BtnMiddleRight"
	    Me.BtnMiddleRight.UseVisualStyleBackColor = True
	    '
	    'BtnTopRight
	    '
	    Me.BtnTopRight.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnTopRight.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnTopRight, "BtnTopRight")
	    Me.BtnTopRight.Image = My.Resources.Resources.layout_northeast_32x32_shadow
	    Me.BtnTopRight.Name = "BtnTopRight"
	    Me.BtnTopRight.UseVisualStyleBackColor = True
	    '
	    'BtnBottomCenter
	    '
	    Me.BtnBottomCenter.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnBottomCenter.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnBottomCenter, "BtnBottomCenter")
	    Me.BtnBottomCenter.Image = My.Resources.Resources.layout_south_32x32_shadow
	    Me.BtnBottomCenter.Name = "BtnBottomCenter"
	    Me.BtnBottomCenter.UseVisualStyleBackColor = True
	    '
	    'BtnTopCenter
	    '
	    Me.BtnTopCenter.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnTopCenter.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnTopCenter, "BtnTopCenter")
	    Me.BtnTopCenter.Image = My.Resources.Resources.layout_north_32x32_shadow
	    Me.BtnTopCenter.Name = "BtnTopCenter"
	    Me.BtnTopCenter.UseVisualStyleBackColor = True
	    '
	    'TableLayoutPanel1
	    '
	    resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnTopLeft, 0, 0)
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnBottomRight, 2, 2)
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnMiddleRight, 2, 1)
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnTopRight, 2, 0)
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnMiddleCenter, 1, 1)
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnBottomCenter, 1, 2)
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnTopCenter, 1, 0)
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnMiddleLeft, 0, 1)
	    Me.TableLayoutPanel1.Controls.Add(Me.BtnBottomLeft, 0, 2)
	    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
	    '
	    'BtnMiddleCenter
	    '
	    Me.BtnMiddleCenter.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnMiddleCenter.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnMiddleCenter, "BtnMiddleCenter")
	    Me.BtnMiddleCenter.Image = My.Resources.Resources.layout_center_32x32_shadow
	    Me.BtnMiddleCenter.Name = "BtnMiddleCenter"
	    Me.BtnMiddleCenter.UseVisualStyleBackColor = True
	    '
	    'BtnMiddleLeft
	    '
	    Me.BtnMiddleLeft.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnMiddleLeft.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnMiddleLeft, "BtnMiddleLeft")
	    Me.BtnMiddleLeft.Image = My.Resources.Resources.layout_west_32x32_shadow
	    Me.BtnMiddleLeft.Name = "BtnMiddleLeft"
	    Me.BtnMiddleLeft.UseVisualStyleBackColor = True
	    '
	    'BtnBottomLeft
	    '
	    Me.BtnBottomLeft.DialogResult = System.Windows.Forms.DialogResult.OK
	    Me.BtnBottomLeft.FlatAppearance.BorderSize = 0
	    resources.ApplyResources(Me.BtnBottomLeft, "BtnBottomLeft")
	    Me.BtnBottomLeft.Image = My.Resources.Resources.layout_southwest_32x32_shadow
	    Me.BtnBottomLeft.Name = "BtnBottomLeft"
	    Me.BtnBottomLeft.UseVisualStyleBackColor = True
	    '
	    'FrmAlignmentChooser
	    '
	    resources.ApplyResources(Me, "$this")
	    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
	    Me.Controls.Add(Me.TableLayoutPanel1)
	    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
	    Me.Name = "FrmAlignmentChooser"
	    Me.TableLayoutPanel1.ResumeLayout(False)
	    Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnTopLeft As System.Windows.Forms.Button
    Friend WithEvents BtnBottomRight As System.Windows.Forms.Button
    Friend WithEvents BtnMiddleRight As System.Windows.Forms.Button
    Friend WithEvents BtnTopRight As System.Windows.Forms.Button
    Friend WithEvents BtnBottomCenter As System.Windows.Forms.Button
    Friend WithEvents BtnTopCenter As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnMiddleCenter As System.Windows.Forms.Button
    Friend WithEvents BtnMiddleLeft As System.Windows.Forms.Button
    Friend WithEvents BtnBottomLeft As System.Windows.Forms.Button
End Class
End Namespace
