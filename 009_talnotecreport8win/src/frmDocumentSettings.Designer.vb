<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocumentSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocumentSettings))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMarginLeft = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMarginRight = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMarginTop = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMarginBottom = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmdOk = New Infragistics.Win.Misc.UltraButton
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        Me.optPortrain = New System.Windows.Forms.RadioButton
        Me.optLandscape = New System.Windows.Forms.RadioButton
        Me.cboPaperSize = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cboLayout = New System.Windows.Forms.ComboBox
        CType(Me.txtMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarginRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarginBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtMarginLeft
        '
        resources.ApplyResources(Me.txtMarginLeft, "txtMarginLeft")
        Me.txtMarginLeft.Name = "txtMarginLeft"
        '
        'txtMarginRight
        '
        resources.ApplyResources(Me.txtMarginRight, "txtMarginRight")
        Me.txtMarginRight.Name = "txtMarginRight"
        '
        'txtMarginTop
        '
        resources.ApplyResources(Me.txtMarginTop, "txtMarginTop")
        Me.txtMarginTop.Name = "txtMarginTop"
        '
        'txtMarginBottom
        '
        resources.ApplyResources(Me.txtMarginBottom, "txtMarginBottom")
        Me.txtMarginBottom.Name = "txtMarginBottom"
        '
        'cmdOk
        '
        resources.ApplyResources(Me.cmdOk, "cmdOk")
        Me.cmdOk.Name = "cmdOk"
        '
        'cmdCancel
        '
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        '
        'optPortrain
        '
        resources.ApplyResources(Me.optPortrain, "optPortrain")
        Me.optPortrain.Name = "optPortrain"
        Me.optPortrain.TabStop = True
        Me.optPortrain.UseVisualStyleBackColor = True
        '
        'optLandscape
        '
        resources.ApplyResources(Me.optLandscape, "optLandscape")
        Me.optLandscape.Name = "optLandscape"
        Me.optLandscape.TabStop = True
        Me.optLandscape.UseVisualStyleBackColor = True
        '
        'cboPaperSize
        '
        Me.cboPaperSize.FormattingEnabled = True
        resources.ApplyResources(Me.cboPaperSize, "cboPaperSize")
        Me.cboPaperSize.Name = "cboPaperSize"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cboLayout
        '
        Me.cboLayout.FormattingEnabled = True
        resources.ApplyResources(Me.cboLayout, "cboLayout")
        Me.cboLayout.Name = "cboLayout"
        '
        'frmDocumentSettings
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboLayout)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cboPaperSize)
        Me.Controls.Add(Me.optLandscape)
        Me.Controls.Add(Me.optPortrain)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.txtMarginBottom)
        Me.Controls.Add(Me.txtMarginTop)
        Me.Controls.Add(Me.txtMarginRight)
        Me.Controls.Add(Me.txtMarginLeft)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmDocumentSettings"
        CType(Me.txtMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarginRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarginBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMarginLeft As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMarginRight As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMarginTop As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMarginBottom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents optPortrain As System.Windows.Forms.RadioButton
    Friend WithEvents optLandscape As System.Windows.Forms.RadioButton
    Friend WithEvents cboPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cboLayout As System.Windows.Forms.ComboBox
End Class
