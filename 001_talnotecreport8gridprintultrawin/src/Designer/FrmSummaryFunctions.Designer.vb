Namespace Designer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSummaryFunctions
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSummaryFunctions))
        Me.lblDistinctField = New System.Windows.Forms.Label()
        Me.GroupBoxCustom = New System.Windows.Forms.GroupBox()
        Me.ComboDistinct = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblGroupHeader = New System.Windows.Forms.Label()
        Me.lblRunning = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.pictureHelpFunction = New System.Windows.Forms.PictureBox()
        Me.lblFunction = New System.Windows.Forms.Label()
        Me.lblDatafield = New System.Windows.Forms.Label()
        Me.ComboType = New System.Windows.Forms.ComboBox()
        Me.ComboRunning = New System.Windows.Forms.ComboBox()
        Me.ComboGroup = New System.Windows.Forms.ComboBox()
        Me.ComboFunction = New System.Windows.Forms.ComboBox()
        Me.ComboDataField = New System.Windows.Forms.ComboBox()
        Me.lstSummaries = New System.Windows.Forms.ListBox()
        Me.GroupBoxDefault = New System.Windows.Forms.GroupBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBoxCustom.SuspendLayout()
        CType(Me.pictureHelpFunction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDefault.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDistinctField
        '
        resources.ApplyResources(Me.lblDistinctField, "lblDistinctField")
        Me.lblDistinctField.Name = "lblDistinctField"
        '
        'GroupBoxCustom
        '
        Me.GroupBoxCustom.Controls.Add(Me.lblDistinctField)
        Me.GroupBoxCustom.Controls.Add(Me.ComboDistinct)
        Me.GroupBoxCustom.Controls.Add(Me.btnCancel)
        Me.GroupBoxCustom.Controls.Add(Me.btnOK)
        Me.GroupBoxCustom.Controls.Add(Me.lblGroupHeader)
        Me.GroupBoxCustom.Controls.Add(Me.lblRunning)
        Me.GroupBoxCustom.Controls.Add(Me.lblType)
        Me.GroupBoxCustom.Controls.Add(Me.pictureHelpFunction)
        Me.GroupBoxCustom.Controls.Add(Me.lblFunction)
        Me.GroupBoxCustom.Controls.Add(Me.lblDatafield)
        Me.GroupBoxCustom.Controls.Add(Me.ComboType)
        Me.GroupBoxCustom.Controls.Add(Me.ComboRunning)
        Me.GroupBoxCustom.Controls.Add(Me.ComboGroup)
        Me.GroupBoxCustom.Controls.Add(Me.ComboFunction)
        Me.GroupBoxCustom.Controls.Add(Me.ComboDataField)
        resources.ApplyResources(Me.GroupBoxCustom, "GroupBoxCustom")
        Me.GroupBoxCustom.Name = "GroupBoxCustom"
        Me.GroupBoxCustom.TabStop = False
        '
        'ComboDistinct
        '
        Me.ComboDistinct.FormattingEnabled = True
        resources.ApplyResources(Me.ComboDistinct, "ComboDistinct")
        Me.ComboDistinct.Name = "ComboDistinct"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblGroupHeader
        '
        resources.ApplyResources(Me.lblGroupHeader, "lblGroupHeader")
        Me.lblGroupHeader.Name = "lblGroupHeader"
        '
        'lblRunning
        '
        resources.ApplyResources(Me.lblRunning, "lblRunning")
        Me.lblRunning.Name = "lblRunning"
        '
        'lblType
        '
        resources.ApplyResources(Me.lblType, "lblType")
        Me.lblType.Name = "lblType"
        '
        'pictureHelpFunction
        '
        resources.ApplyResources(Me.pictureHelpFunction, "pictureHelpFunction")
        Me.pictureHelpFunction.Name = "pictureHelpFunction"
        Me.pictureHelpFunction.TabStop = False
        '
        'lblFunction
        '
        resources.ApplyResources(Me.lblFunction, "lblFunction")
        Me.lblFunction.Name = "lblFunction"
        '
        'lblDatafield
        '
        resources.ApplyResources(Me.lblDatafield, "lblDatafield")
        Me.lblDatafield.Name = "lblDatafield"
        '
        'ComboType
        '
        Me.ComboType.FormattingEnabled = True
        resources.ApplyResources(Me.ComboType, "ComboType")
        Me.ComboType.Name = "ComboType"
        '
        'ComboRunning
        '
        Me.ComboRunning.FormattingEnabled = True
        resources.ApplyResources(Me.ComboRunning, "ComboRunning")
        Me.ComboRunning.Name = "ComboRunning"
        '
        'ComboGroup
        '
        Me.ComboGroup.FormattingEnabled = True
        resources.ApplyResources(Me.ComboGroup, "ComboGroup")
        Me.ComboGroup.Name = "ComboGroup"
        '
        'ComboFunction
        '
        Me.ComboFunction.FormattingEnabled = True
        resources.ApplyResources(Me.ComboFunction, "ComboFunction")
        Me.ComboFunction.Name = "ComboFunction"
        '
        'ComboDataField
        '
        Me.ComboDataField.FormattingEnabled = True
        resources.ApplyResources(Me.ComboDataField, "ComboDataField")
        Me.ComboDataField.Name = "ComboDataField"
        '
        'lstSummaries
        '
        Me.lstSummaries.FormattingEnabled = True
        resources.ApplyResources(Me.lstSummaries, "lstSummaries")
        Me.lstSummaries.Name = "lstSummaries"
        '
        'GroupBoxDefault
        '
        Me.GroupBoxDefault.Controls.Add(Me.lstSummaries)
        resources.ApplyResources(Me.GroupBoxDefault, "GroupBoxDefault")
        Me.GroupBoxDefault.Name = "GroupBoxDefault"
        Me.GroupBoxDefault.TabStop = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmSummaryFunctions
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxCustom)
        Me.Controls.Add(Me.GroupBoxDefault)
        Me.Name = "FrmSummaryFunctions"
        Me.GroupBoxCustom.ResumeLayout(False)
        Me.GroupBoxCustom.PerformLayout()
        CType(Me.pictureHelpFunction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDefault.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblDistinctField As Label
    Friend WithEvents GroupBoxCustom As GroupBox
    Friend WithEvents ComboDistinct As ComboBox
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOK As Button
    Friend WithEvents lblGroupHeader As Label
    Friend WithEvents lblRunning As Label
    Friend WithEvents lblType As Label
    Friend WithEvents pictureHelpFunction As PictureBox
    Friend WithEvents lblFunction As Label
    Friend WithEvents lblDatafield As Label
    Friend WithEvents ComboType As ComboBox
    Friend WithEvents ComboRunning As ComboBox
    Friend WithEvents ComboGroup As ComboBox
    Friend WithEvents ComboFunction As ComboBox
    Friend WithEvents ComboDataField As ComboBox
    Friend WithEvents lstSummaries As ListBox
    Friend WithEvents GroupBoxDefault As GroupBox
    Friend WithEvents ErrorProvider1 As ErrorProvider
End Class
End Namespace
