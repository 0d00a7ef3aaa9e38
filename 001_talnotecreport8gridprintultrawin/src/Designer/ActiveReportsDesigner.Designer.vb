Namespace Designer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActiveReportsDesigner
    Inherits System.Windows.Forms.UserControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActiveReportsDesigner))
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblText = New System.Windows.Forms.Label()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.btnBrowseImage = New System.Windows.Forms.Button()
        Me.btnTextOk = New System.Windows.Forms.Button()
        Me.ToolbarText = New System.Windows.Forms.ToolBar()
        Me.tbSeparator1 = New System.Windows.Forms.ToolBarButton()
        Me.tbbFont = New System.Windows.Forms.ToolBarButton()
        Me.tbbBackColor = New System.Windows.Forms.ToolBarButton()
        Me.tbbFontColor = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparator4 = New System.Windows.Forms.ToolBarButton()
        Me.tbbBold = New System.Windows.Forms.ToolBarButton()
        Me.tbbItalic = New System.Windows.Forms.ToolBarButton()
        Me.tbbUnderline = New System.Windows.Forms.ToolBarButton()
        Me.tbbStrike = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparator = New System.Windows.Forms.ToolBarButton()
        Me.tbbAlignLeft = New System.Windows.Forms.ToolBarButton()
        Me.tbbAlignCenter = New System.Windows.Forms.ToolBarButton()
        Me.tbbAlignRight = New System.Windows.Forms.ToolBarButton()
        Me.tbbAlignJustify = New System.Windows.Forms.ToolBarButton()
        Me.tbbAlignChooser = New System.Windows.Forms.ToolBarButton()
        Me.imageListFont = New System.Windows.Forms.ImageList(Me.components)
        Me.cmbFontSize = New System.Windows.Forms.ComboBox()
        Me.cmbFonts = New System.Windows.Forms.ComboBox()
        Me.ToolBarLayout = New System.Windows.Forms.ToolBar()
        Me.tbbCut = New System.Windows.Forms.ToolBarButton()
        Me.tbbCopy = New System.Windows.Forms.ToolBarButton()
        Me.tbbPaste = New System.Windows.Forms.ToolBarButton()
        Me.tbbDelete = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparator3 = New System.Windows.Forms.ToolBarButton()
        Me.tbbUndo = New System.Windows.Forms.ToolBarButton()
        Me.tbbRedo = New System.Windows.Forms.ToolBarButton()
        Me.tbbRefresh = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparator6 = New System.Windows.Forms.ToolBarButton()
        Me.tbbZoomIn = New System.Windows.Forms.ToolBarButton()
        Me.tbbZoomOut = New System.Windows.Forms.ToolBarButton()
        Me.tbbZoomActual = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparator7 = New System.Windows.Forms.ToolBarButton()
        Me.tbbShowGrid = New System.Windows.Forms.ToolBarButton()
        Me.tbbSnapToGrid = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.tbbFitToSize = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.tbbCondition = New System.Windows.Forms.ToolBarButton()
        Me.tbbSummaryFunction = New System.Windows.Forms.ToolBarButton()
        Me.tbSeparator11 = New System.Windows.Forms.ToolBarButton()
        Me.tbbDivLeft = New System.Windows.Forms.ToolBarButton()
        Me.tbbDivMiddle = New System.Windows.Forms.ToolBarButton()
        Me.tbbDivRight = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.tbbDivTop = New System.Windows.Forms.ToolBarButton()
        Me.tbbDivCenter = New System.Windows.Forms.ToolBarButton()
        Me.tbbDivBottom = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.tbbEditSubreport = New System.Windows.Forms.ToolBarButton()
        Me.imageListLayout = New System.Windows.Forms.ImageList(Me.components)
        Me.DesignerFileToolbar1 = New talnotec.report8.gridprint.ultrawingrid.Designer.DesignerFileToolbar()
        Me.PanelLeft = New System.Windows.Forms.Panel()
        Me.ToolBox1 = New GrapeCity.ActiveReports.Design.Toolbox.Toolbox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Designer1 = New GrapeCity.ActiveReports.Design.Designer()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.PanelRightTop = New System.Windows.Forms.Panel()
        Me.ReportExplorer1 = New GrapeCity.ActiveReports.Design.ReportExplorer.ReportExplorer()
        Me.PanelRightBottom = New System.Windows.Forms.Panel()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelTop.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelLeft.SuspendLayout()
        CType(Me.ToolBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.PanelRightTop.SuspendLayout()
        Me.PanelRightBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.SystemColors.Control
        Me.PanelTop.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelTop.Controls.Add(Me.ToolbarText)
        Me.PanelTop.Controls.Add(Me.cmbFontSize)
        Me.PanelTop.Controls.Add(Me.cmbFonts)
        Me.PanelTop.Controls.Add(Me.ToolBarLayout)
        Me.PanelTop.Controls.Add(Me.DesignerFileToolbar1)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.lblText, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtText, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnBrowseImage, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnTextOk, 2, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'lblText
        '
        resources.ApplyResources(Me.lblText, "lblText")
        Me.lblText.Name = "lblText"
        '
        'txtText
        '
        resources.ApplyResources(Me.txtText, "txtText")
        Me.txtText.Name = "txtText"
        '
        'btnBrowseImage
        '
        resources.ApplyResources(Me.btnBrowseImage, "btnBrowseImage")
        Me.btnBrowseImage.Name = "btnBrowseImage"
        Me.btnBrowseImage.UseVisualStyleBackColor = True
        '
        'btnTextOk
        '
        resources.ApplyResources(Me.btnTextOk, "btnTextOk")
        Me.btnTextOk.Name = "btnTextOk"
        Me.btnTextOk.UseVisualStyleBackColor = True
        '
        'ToolbarText
        '
        resources.ApplyResources(Me.ToolbarText, "ToolbarText")
        Me.ToolbarText.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbSeparator1, Me.tbbFont, Me.tbbBackColor, Me.tbbFontColor, Me.tbSeparator4, Me.tbbBold, Me.tbbItalic, Me.tbbUnderline, Me.tbbStrike, Me.tbSeparator, Me.tbbAlignLeft, Me.tbbAlignCenter, Me.tbbAlignRight, Me.tbbAlignJustify, Me.tbbAlignChooser})
        Me.ToolbarText.ImageList = Me.imageListFont
        Me.ToolbarText.Name = "ToolbarText"
        '
        'tbSeparator1
        '
        Me.tbSeparator1.Name = "tbSeparator1"
        Me.tbSeparator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbFont
        '
        resources.ApplyResources(Me.tbbFont, "tbbFont")
        Me.tbbFont.Name = "tbbFont"
        Me.tbbFont.Tag = "Font"
        '
        'tbbBackColor
        '
        resources.ApplyResources(Me.tbbBackColor, "tbbBackColor")
        Me.tbbBackColor.Name = "tbbBackColor"
        '
        'tbbFontColor
        '
        resources.ApplyResources(Me.tbbFontColor, "tbbFontColor")
        Me.tbbFontColor.Name = "tbbFontColor"
        '
        'tbSeparator4
        '
        Me.tbSeparator4.Name = "tbSeparator4"
        Me.tbSeparator4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbBold
        '
        resources.ApplyResources(Me.tbbBold, "tbbBold")
        Me.tbbBold.Name = "tbbBold"
        Me.tbbBold.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbBold.Tag = "Bold"
        '
        'tbbItalic
        '
        resources.ApplyResources(Me.tbbItalic, "tbbItalic")
        Me.tbbItalic.Name = "tbbItalic"
        Me.tbbItalic.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbItalic.Tag = "Italic"
        '
        'tbbUnderline
        '
        resources.ApplyResources(Me.tbbUnderline, "tbbUnderline")
        Me.tbbUnderline.Name = "tbbUnderline"
        Me.tbbUnderline.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbUnderline.Tag = "Underline"
        '
        'tbbStrike
        '
        resources.ApplyResources(Me.tbbStrike, "tbbStrike")
        Me.tbbStrike.Name = "tbbStrike"
        Me.tbbStrike.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbStrike.Tag = "Strikeout"
        '
        'tbSeparator
        '
        Me.tbSeparator.Name = "tbSeparator"
        Me.tbSeparator.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbAlignLeft
        '
        resources.ApplyResources(Me.tbbAlignLeft, "tbbAlignLeft")
        Me.tbbAlignLeft.Name = "tbbAlignLeft"
        Me.tbbAlignLeft.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbAlignLeft.Tag = "AlignLeft"
        '
        'tbbAlignCenter
        '
        resources.ApplyResources(Me.tbbAlignCenter, "tbbAlignCenter")
        Me.tbbAlignCenter.Name = "tbbAlignCenter"
        Me.tbbAlignCenter.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbAlignCenter.Tag = "AlignCenter"
        '
        'tbbAlignRight
        '
        resources.ApplyResources(Me.tbbAlignRight, "tbbAlignRight")
        Me.tbbAlignRight.Name = "tbbAlignRight"
        Me.tbbAlignRight.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbAlignRight.Tag = "AlignRight"
        '
        'tbbAlignJustify
        '
        resources.ApplyResources(Me.tbbAlignJustify, "tbbAlignJustify")
        Me.tbbAlignJustify.Name = "tbbAlignJustify"
        Me.tbbAlignJustify.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbAlignJustify.Tag = "AlignJustify"
        '
        'tbbAlignChooser
        '
        resources.ApplyResources(Me.tbbAlignChooser, "tbbAlignChooser")
        Me.tbbAlignChooser.Name = "tbbAlignChooser"
        Me.tbbAlignChooser.Tag = "AlignChooser"
        '
        'imageListFont
        '
        Me.imageListFont.ImageStream = CType(resources.GetObject("imageListFont.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListFont.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListFont.Images.SetKeyName(0, "palette_text.16x16.plain.png")
        Me.imageListFont.Images.SetKeyName(1, "text_align_center.png16.png")
        Me.imageListFont.Images.SetKeyName(2, "text_align_justified.png16.png")
        Me.imageListFont.Images.SetKeyName(3, "text_align_left.png16.png")
        Me.imageListFont.Images.SetKeyName(4, "text_align_right.png16.png")
        Me.imageListFont.Images.SetKeyName(5, "text_bold.png16.png")
        Me.imageListFont.Images.SetKeyName(6, "text_italics.png16.png")
        Me.imageListFont.Images.SetKeyName(7, "text_strikethrough.png16.png")
        Me.imageListFont.Images.SetKeyName(8, "text_underlined.png16.png")
        Me.imageListFont.Images.SetKeyName(9, "palette.16x16.plain.png")
        Me.imageListFont.Images.SetKeyName(10, "font.16x16.plain.png")
        Me.imageListFont.Images.SetKeyName(11, "middle_16")
        Me.imageListFont.Images.SetKeyName(12, "left_16")
        Me.imageListFont.Images.SetKeyName(13, "top_16")
        Me.imageListFont.Images.SetKeyName(14, "top_left_16")
        Me.imageListFont.Images.SetKeyName(15, "top_right_16")
        Me.imageListFont.Images.SetKeyName(16, "bottom_16")
        Me.imageListFont.Images.SetKeyName(17, "bottom_left_16")
        Me.imageListFont.Images.SetKeyName(18, "bottom_right_16")
        Me.imageListFont.Images.SetKeyName(19, "right_16")
        '
        'cmbFontSize
        '
        resources.ApplyResources(Me.cmbFontSize, "cmbFontSize")
        Me.cmbFontSize.DropDownHeight = 156
        Me.cmbFontSize.FormattingEnabled = True
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Tag = "FontFamily"
        '
        'cmbFonts
        '
        resources.ApplyResources(Me.cmbFonts, "cmbFonts")
        Me.cmbFonts.DropDownHeight = 156
        Me.cmbFonts.FormattingEnabled = True
        Me.cmbFonts.Name = "cmbFonts"
        Me.cmbFonts.Tag = "Size"
        '
        'ToolBarLayout
        '
        resources.ApplyResources(Me.ToolBarLayout, "ToolBarLayout")
        Me.ToolBarLayout.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbCut, Me.tbbCopy, Me.tbbPaste, Me.tbbDelete, Me.tbSeparator3, Me.tbbUndo, Me.tbbRedo, Me.tbbRefresh, Me.tbSeparator6, Me.tbbZoomIn, Me.tbbZoomOut, Me.tbbZoomActual, Me.tbSeparator7, Me.tbbShowGrid, Me.tbbSnapToGrid, Me.ToolBarButton3, Me.tbbFitToSize, Me.ToolBarButton1, Me.tbbCondition, Me.tbbSummaryFunction, Me.tbSeparator11, Me.tbbDivLeft, Me.tbbDivMiddle, Me.tbbDivRight, Me.ToolBarButton2, Me.tbbDivTop, Me.tbbDivCenter, Me.tbbDivBottom, Me.ToolBarButton4, Me.tbbEditSubreport})
        Me.ToolBarLayout.ImageList = Me.imageListLayout
        Me.ToolBarLayout.Name = "ToolBarLayout"
        '
        'tbbCut
        '
        resources.ApplyResources(Me.tbbCut, "tbbCut")
        Me.tbbCut.Name = "tbbCut"
        '
        'tbbCopy
        '
        resources.ApplyResources(Me.tbbCopy, "tbbCopy")
        Me.tbbCopy.Name = "tbbCopy"
        '
        'tbbPaste
        '
        resources.ApplyResources(Me.tbbPaste, "tbbPaste")
        Me.tbbPaste.Name = "tbbPaste"
        '
        'tbbDelete
        '
        resources.ApplyResources(Me.tbbDelete, "tbbDelete")
        Me.tbbDelete.Name = "tbbDelete"
        '
        'tbSeparator3
        '
        Me.tbSeparator3.Name = "tbSeparator3"
        Me.tbSeparator3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbUndo
        '
        resources.ApplyResources(Me.tbbUndo, "tbbUndo")
        Me.tbbUndo.Name = "tbbUndo"
        '
        'tbbRedo
        '
        resources.ApplyResources(Me.tbbRedo, "tbbRedo")
        Me.tbbRedo.Name = "tbbRedo"
        '
        'tbbRefresh
        '
        resources.ApplyResources(Me.tbbRefresh, "tbbRefresh")
        Me.tbbRefresh.Name = "tbbRefresh"
        '
        'tbSeparator6
        '
        Me.tbSeparator6.Name = "tbSeparator6"
        Me.tbSeparator6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbZoomIn
        '
        resources.ApplyResources(Me.tbbZoomIn, "tbbZoomIn")
        Me.tbbZoomIn.Name = "tbbZoomIn"
        '
        'tbbZoomOut
        '
        resources.ApplyResources(Me.tbbZoomOut, "tbbZoomOut")
        Me.tbbZoomOut.Name = "tbbZoomOut"
        '
        'tbbZoomActual
        '
        resources.ApplyResources(Me.tbbZoomActual, "tbbZoomActual")
        Me.tbbZoomActual.Name = "tbbZoomActual"
        '
        'tbSeparator7
        '
        Me.tbSeparator7.Name = "tbSeparator7"
        Me.tbSeparator7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbShowGrid
        '
        resources.ApplyResources(Me.tbbShowGrid, "tbbShowGrid")
        Me.tbbShowGrid.Name = "tbbShowGrid"
        Me.tbbShowGrid.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        '
        'tbbSnapToGrid
        '
        resources.ApplyResources(Me.tbbSnapToGrid, "tbbSnapToGrid")
        Me.tbbSnapToGrid.Name = "tbbSnapToGrid"
        Me.tbbSnapToGrid.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Name = "ToolBarButton3"
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbFitToSize
        '
        resources.ApplyResources(Me.tbbFitToSize, "tbbFitToSize")
        Me.tbbFitToSize.Name = "tbbFitToSize"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbCondition
        '
        resources.ApplyResources(Me.tbbCondition, "tbbCondition")
        Me.tbbCondition.Name = "tbbCondition"
        '
        'tbbSummaryFunction
        '
        resources.ApplyResources(Me.tbbSummaryFunction, "tbbSummaryFunction")
        Me.tbbSummaryFunction.Name = "tbbSummaryFunction"
        '
        'tbSeparator11
        '
        Me.tbSeparator11.Name = "tbSeparator11"
        Me.tbSeparator11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbDivLeft
        '
        resources.ApplyResources(Me.tbbDivLeft, "tbbDivLeft")
        Me.tbbDivLeft.Name = "tbbDivLeft"
        '
        'tbbDivMiddle
        '
        resources.ApplyResources(Me.tbbDivMiddle, "tbbDivMiddle")
        Me.tbbDivMiddle.Name = "tbbDivMiddle"
        '
        'tbbDivRight
        '
        resources.ApplyResources(Me.tbbDivRight, "tbbDivRight")
        Me.tbbDivRight.Name = "tbbDivRight"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbDivTop
        '
        resources.ApplyResources(Me.tbbDivTop, "tbbDivTop")
        Me.tbbDivTop.Name = "tbbDivTop"
        '
        'tbbDivCenter
        '
        resources.ApplyResources(Me.tbbDivCenter, "tbbDivCenter")
        Me.tbbDivCenter.Name = "tbbDivCenter"
        '
        'tbbDivBottom
        '
        resources.ApplyResources(Me.tbbDivBottom, "tbbDivBottom")
        Me.tbbDivBottom.Name = "tbbDivBottom"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbEditSubreport
        '
        resources.ApplyResources(Me.tbbEditSubreport, "tbbEditSubreport")
        Me.tbbEditSubreport.Name = "tbbEditSubreport"
        '
        'imageListLayout
        '
        Me.imageListLayout.ImageStream = CType(resources.GetObject("imageListLayout.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListLayout.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListLayout.Images.SetKeyName(0, "table.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(1, "table_new.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(2, "undo.png16x16.16x16.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(3, "zoom_in.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(4, "zoom_out.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(5, "copy.png16.png")
        Me.imageListLayout.Images.SetKeyName(6, "cut.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(7, "delete2.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(8, "divBottom.png")
        Me.imageListLayout.Images.SetKeyName(9, "divCenter.png")
        Me.imageListLayout.Images.SetKeyName(10, "divLeft.png")
        Me.imageListLayout.Images.SetKeyName(11, "divMiddle.png")
        Me.imageListLayout.Images.SetKeyName(12, "divRight.png")
        Me.imageListLayout.Images.SetKeyName(13, "divTop.png")
        Me.imageListLayout.Images.SetKeyName(14, "fit_to_size.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(15, "paste.png16.png")
        Me.imageListLayout.Images.SetKeyName(16, "redo.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(17, "refresh.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(18, "text_formula.png16.png")
        Me.imageListLayout.Images.SetKeyName(19, "note_view.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(20, "notebook_edit.16x16.plain.png")
        Me.imageListLayout.Images.SetKeyName(21, "books.16x16.plain.png")
        '
        'DesignerFileToolbar1
        '
        Me.DesignerFileToolbar1.ActiveReportsDesigner = Nothing
        resources.ApplyResources(Me.DesignerFileToolbar1, "DesignerFileToolbar1")
        Me.DesignerFileToolbar1.Name = "DesignerFileToolbar1"
        '
        'PanelLeft
        '
        Me.PanelLeft.Controls.Add(Me.ToolBox1)
        resources.ApplyResources(Me.PanelLeft, "PanelLeft")
        Me.PanelLeft.Name = "PanelLeft"
        '
        'ToolBox1
        '
        Me.ToolBox1.DesignerHost = Nothing
        resources.ApplyResources(Me.ToolBox1, "ToolBox1")
        Me.ToolBox1.Name = "ToolBox1"
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Designer1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        '
        'Designer1
        '
        Me.Designer1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Designer1, "Designer1")
        Me.Designer1.IsDirty = True
        Me.Designer1.LockControls = False
        Me.Designer1.Name = "Designer1"
        Me.Designer1.PreviewPages = 10
        Me.Designer1.PromptUser = False
        Me.Designer1.PropertyGrid = Me.PropertyGrid1
        Me.Designer1.ReportTabsVisible = True
        Me.Designer1.ShowDataSourceIcon = False
        Me.Designer1.Toolbox = Nothing
        Me.Designer1.ToolBoxItem = Nothing
        '
        'PropertyGrid1
        '
        resources.ApplyResources(Me.PropertyGrid1, "PropertyGrid1")
        Me.PropertyGrid1.Name = "PropertyGrid1"
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.PanelRightTop)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.PanelRightBottom)
        '
        'PanelRightTop
        '
        Me.PanelRightTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRightTop.Controls.Add(Me.ReportExplorer1)
        resources.ApplyResources(Me.PanelRightTop, "PanelRightTop")
        Me.PanelRightTop.Name = "PanelRightTop"
        '
        'ReportExplorer1
        '
        resources.ApplyResources(Me.ReportExplorer1, "ReportExplorer1")
        Me.ReportExplorer1.Name = "ReportExplorer1"
        Me.ReportExplorer1.ReportDesigner = Me.Designer1
        '
        'PanelRightBottom
        '
        Me.PanelRightBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRightBottom.Controls.Add(Me.PropertyGrid1)
        resources.ApplyResources(Me.PanelRightBottom, "PanelRightBottom")
        Me.PanelRightBottom.Name = "PanelRightBottom"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'ActiveReportsDesigner
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PanelLeft)
        Me.Controls.Add(Me.PanelTop)
        Me.Name = "ActiveReportsDesigner"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PanelLeft.ResumeLayout(False)
        CType(Me.ToolBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.PanelRightTop.ResumeLayout(False)
        Me.PanelRightBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelTop As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblText As Label
    Friend WithEvents txtText As TextBox
    Friend WithEvents btnBrowseImage As Button
    Friend WithEvents btnTextOk As Button
    Friend WithEvents ToolbarText As ToolBar
    Friend WithEvents tbSeparator1 As ToolBarButton
    Friend WithEvents tbbFont As ToolBarButton
    Friend WithEvents tbbBackColor As ToolBarButton
    Friend WithEvents tbbFontColor As ToolBarButton
    Friend WithEvents tbSeparator4 As ToolBarButton
    Friend WithEvents tbbBold As ToolBarButton
    Friend WithEvents tbbItalic As ToolBarButton
    Friend WithEvents tbbUnderline As ToolBarButton
    Friend WithEvents tbbStrike As ToolBarButton
    Friend WithEvents tbSeparator As ToolBarButton
    Friend WithEvents tbbAlignLeft As ToolBarButton
    Friend WithEvents tbbAlignCenter As ToolBarButton
    Friend WithEvents tbbAlignRight As ToolBarButton
    Friend WithEvents tbbAlignJustify As ToolBarButton
    Friend WithEvents tbbAlignChooser As ToolBarButton
    Friend WithEvents cmbFontSize As ComboBox
    Friend WithEvents cmbFonts As ComboBox
    Friend WithEvents ToolBarLayout As ToolBar
    Friend WithEvents tbbCut As ToolBarButton
    Friend WithEvents tbbCopy As ToolBarButton
    Friend WithEvents tbbPaste As ToolBarButton
    Friend WithEvents tbbDelete As ToolBarButton
    Friend WithEvents tbSeparator3 As ToolBarButton
    Friend WithEvents tbbUndo As ToolBarButton
    Friend WithEvents tbbRedo As ToolBarButton
    Friend WithEvents tbbRefresh As ToolBarButton
    Friend WithEvents tbSeparator6 As ToolBarButton
    Friend WithEvents tbbZoomIn As ToolBarButton
    Friend WithEvents tbbZoomOut As ToolBarButton
    Friend WithEvents tbbZoomActual As ToolBarButton
    Friend WithEvents tbSeparator7 As ToolBarButton
    Friend WithEvents tbbShowGrid As ToolBarButton
    Friend WithEvents tbbSnapToGrid As ToolBarButton
    Friend WithEvents tbSeparator13 As ToolBarButton
    Friend WithEvents tbbFitToSize As ToolBarButton
    Friend WithEvents tbSeparator14 As ToolBarButton
    Friend WithEvents tbbCondition As ToolBarButton
    Friend WithEvents tbbSummaryFunction As ToolBarButton
    Friend WithEvents tbSeparator11 As ToolBarButton
    Friend WithEvents tbbDivLeft As ToolBarButton
    Friend WithEvents tbbDivMiddle As ToolBarButton
    Friend WithEvents tbbDivRight As ToolBarButton
    Friend WithEvents tbSeparator15 As ToolBarButton
    Friend WithEvents tbbDivTop As ToolBarButton
    Friend WithEvents tbbDivCenter As ToolBarButton
    Friend WithEvents tbbDivBottom As ToolBarButton
    Friend WithEvents imageListLayout As ImageList
    Friend WithEvents imageListFont As ImageList
    Friend WithEvents PanelLeft As Panel
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Designer1 As GrapeCity.ActiveReports.Design.Designer
    Friend WithEvents PropertyGrid1 As PropertyGrid
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents PanelRightTop As Panel
    Friend WithEvents ReportExplorer1 As GrapeCity.ActiveReports.Design.ReportExplorer.ReportExplorer
    Friend WithEvents PanelRightBottom As Panel
    Friend WithEvents DesignerFileToolbar1 As talnotec.report8.gridprint.ultrawingrid.Designer.DesignerFileToolbar
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ToolBarButton3 As ToolBarButton
    Friend WithEvents ToolBarButton1 As ToolBarButton
    Friend WithEvents ToolBarButton2 As ToolBarButton
    Friend WithEvents ToolBox1 As GrapeCity.ActiveReports.Design.Toolbox.Toolbox
    Friend WithEvents tbSeparator16 As ToolBarButton
    Friend WithEvents tbbEditSubreport As ToolBarButton
    Friend WithEvents ToolBarButton4 As ToolBarButton
End Class
End Namespace
