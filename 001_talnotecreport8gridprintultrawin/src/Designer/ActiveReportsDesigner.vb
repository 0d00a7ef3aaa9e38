' Wraps the ActiveReports section-report designer in a user control with a report explorer,
' toolbox, property grid and two toolbars, and keeps them in step with the designer's selection.
' Each selection change from Designer1 feeds SetPropertyGridObjects, UpdateToolBarText and
' UpdateToolBarLayout, which inspect the selected objects and enable, push or fill the toolbar
' controls to match. Toolbar clicks go through the two ButtonClick handlers to actions that edit
' the selected objects, mostly through clsBUltraWinGridPrintTools, and each click then rebuilds
' its toolbar's state. The prLaunchEvents flag keeps the font combos from writing to the report
' while UpdateToolBarText fills them. The prAlignChooserOpen flag ties the floating alignment
' chooser to the parent form's Activated event.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports GrapeCity.ActiveReports.Design
Imports GrapeCity.ActiveReports.Design.ReportExplorer
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Document.Section
Imports talnotec.win.UI
Namespace Designer
Public Class ActiveReportsDesigner
    ''' <summary>
    ''' ZoomIn adds this step with no check of its own; ZOOM_IN_MAX only disables the zoom-in button
    ''' in UpdateZoom, so from 1.0 about forty clicks reach 5.0.
    ''' </summary>
    Const ZOOM_IN_AMOUNT As Single = 0.1!
    Const ZOOM_OUT_AMOUNT As Single = 0.1!
    Const ZOOM_ACTUAL As Single = 1.0!
    Const ZOOM_IN_MAX As Single = 5.0!
    Const ZOOM_OUT_MAX As Single = 1.0!
    Const TEXTBOX_WIDTH As Integer = 50
    Const TEXTBOX_HEIGHT As Integer = 20
    Const PICTURE_WIDTH As Integer = 50
    Const PICTURE_HEIGHT As Integer = 50
    ''' <summary>
    ''' True from ShowAlignChooser until CloseAlignChooser clears it, so Form_Activated closes the
    ''' chooser only once per opening.
    ''' </summary>
    Private prAlignChooserOpen As Boolean = False
    ''' <summary>
    ''' The chooser last opened; CloseAlignChooser reads its chosen alignments from it before
    ''' closing it.
    ''' </summary>
    Private proAlignChooser As FrmAlignmentChooser = Nothing
    ''' <summary>
    ''' False while UpdateToolBarText sets combo selections, so the SelectedIndexChanged handlers do
    ''' not apply those programmatic selections to the report as font changes.
    ''' </summary>
    Private prLaunchEvents As Boolean = True
    Public NamedItems As New Dictionary(Of String, Object)
    Public ScriptReferense As New List(Of String)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DesignerFileToolbar1.ActiveReportsDesigner = Me
        ' The explorer and toolbox are bound to Designer1, so both act on the report it is
        ' editing.
        ReportExplorer1.ReportDesigner = Designer1
        ReportExplorer1.ReportSettingsVisible = True
        Designer1.Toolbox = ToolBox1

        'Toolbar buttons
        LoadToolbarButtonit()

        'Toolbar text
        clsBUltraWinGridPrintTools.PopulateComboBoxWithFontFamilies(cmbFonts)
        ' The combos are filled before UpdateToolBarText, which selects entries in them. With an
        ' empty selection that call only disables the alignment chooser.
        clsBUltraWinGridPrintTools.PopulateComboBoxWithFontSizes(cmbFontSize)

        'Toolbar Layout
        UpdateToolBarLayout()

        'Toolbar Text
        UpdateToolBarText()
    End Sub

    ''' <summary>
    ''' ParentForm is Nothing in the constructor, before the control is placed on a form. At Load it
    ''' is set, and its Activated event is used to close the alignment chooser when focus returns to
    ''' the form.
    ''' </summary>
    Private Sub ActiveReportsDesigner_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler Me.ParentForm.Activated, New EventHandler(AddressOf Form_Activated)
    End Sub


    ''' <summary>
    ''' The setter gives the same report to the designer and to the explorer so both show it; the
    ''' getter reads the designer's.
    ''' </summary>
    Public Property ActiveReport() As GrapeCity.ActiveReports.SectionReport
        Get
            Return Designer1.Report
        End Get
        Set(value As GrapeCity.ActiveReports.SectionReport)
            Designer1.Report = value
            ReportExplorer1.Report = value
        End Set
    End Property

    Public Property FileToolBarVisible() As Boolean
        Get
            Return DesignerFileToolbar1.Visible
        End Get
        Set(ByVal value As Boolean)
            DesignerFileToolbar1.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Wraps the type in a System.Drawing.Design ToolboxItem under the given category of ToolBox1,
    ''' which Designer1 uses as its toolbox.
    ''' </summary>
    Public Sub AddControlToToolBox(ByVal vType As Type, ByVal vCategory As String)
        Me.ToolBox1.AddToolboxItem(New ToolboxItem(vType), vCategory)
    End Sub

    ''' <summary>
    ''' The chooser is a separate modeless form; when the parent form becomes active again, the
    ''' chooser is closed and its choice is applied to the selection.
    ''' </summary>
    Private Sub Form_Activated(sender As Object, e As EventArgs)
        If prAlignChooserOpen Then
            CloseAlignChooser()
        End If
    End Sub

    ''' <summary>
    ''' The property grid is updated first, then the text toolbar, then the layout toolbar; each
    ''' reads Designer1.Selection on its own.
    ''' </summary>
    Private Sub Designer1_SelectionChanged() Handles Designer1.SelectionChanged
        SetPropertyGridObjects()
        UpdateToolBarText()
        UpdateToolBarLayout()
    End Sub
    Private Sub LoadToolbarButtonit()
        ' Action ids 15 and 19 are the ones ViewGrid and SnapToGrid execute, so these toggle
        ' buttons start out matching the designer's grid settings.
        tbbShowGrid.Pushed = Designer1.QueryActionChecked(15)
        tbbSnapToGrid.Pushed = Designer1.QueryActionChecked(19)
    End Sub

    Public Sub RefreshDesignerAndProperties()
        SetPropertyGridObjects()
        Designer1.Refresh()
    End Sub


    ''' <summary>
    ''' A single selected object goes to SelectedObject, and several are copied into an array for
    ''' SelectedObjects, where the grid shows the properties they share. With nothing selected, the
    ''' grid keeps what it showed before.
    ''' </summary>
    Private Sub SetPropertyGridObjects()
        Dim vCount As Integer, vProperties() As Object = Nothing

        vCount = Me.Designer1.Selection.Count
        If vCount = 1 Then
            Me.PropertyGrid1.SelectedObject = Me.Designer1.Selection.Item(CShort(0))
        ElseIf vCount > 1 Then
            ReDim vProperties(vCount - 1)
            For i As Integer = 0 To vCount - 1
                vProperties(i) = Me.Designer1.Selection.Item(CShort(i))
            Next
            Me.PropertyGrid1.SelectedObjects = vProperties
        End If

    End Sub

#Region "toolbar Layout event"

    'Toolbar Layout
    Private Sub UpdateToolBarLayout()
        ' Called after each selection change, each designer status change and each layout button
        ' click.
        UpdateZoom()
        UpdateUndoRedo()
        UpdateSummaryFunction()
        UpdateDivs()
        UpdateSubreport()
    End Sub
    Private Sub UpdateZoom()
        ' At ZOOM_OUT_MAX and below there is no zooming out (ZoomOut steps only above it). Each
        ' branch enables the buttons it doesn't disable, as the last zoom may have disabled them.
        If Designer1.Zoom <= ZOOM_OUT_MAX Then
            tbbZoomActual.Enabled = False
            tbbZoomIn.Enabled = True
            tbbZoomOut.Enabled = False
        ElseIf Designer1.Zoom >= ZOOM_IN_MAX Then
            tbbZoomActual.Enabled = True
            tbbZoomIn.Enabled = False
            tbbZoomOut.Enabled = True
        Else
            tbbZoomActual.Enabled = True
            tbbZoomIn.Enabled = True
            tbbZoomOut.Enabled = True
        End If
    End Sub
    Private Sub UpdateUndoRedo()
        ' Ids 7 and 6 are the ones Redo and Undo execute, so these buttons follow whether the
        ' designer can redo or undo.
        tbbRedo.Enabled = Designer1.QueryActionEnabled(7)
        tbbUndo.Enabled = Designer1.QueryActionEnabled(6)
    End Sub

    Private Sub UpdateSummaryFunction()
        ' SummaryFunction casts Selection(0) to TextBox, so the button is enabled only for exactly
        ' one text box.
        If Designer1.Selection.Count <> 1 OrElse Not clsBUltraWinGridPrintTools.IsTextBox(Designer1.Selection.Item(0)) Then
            tbbSummaryFunction.Enabled = False
        Else
            tbbSummaryFunction.Enabled = True
        End If
    End Sub

    Private Sub UpdateDivs()
        ChangeDivStatus(Designer1.Selection.Count > 0)
        ' An empty selection, or one selected object that is not an ARControl, disables every Div
        ' button. The Div subs read Selection(0) and loop over the selection typed as ARControl.
        For Each vControl As Object In Designer1.Selection
            If Not GetType(ARControl).IsAssignableFrom(vControl.GetType) Then
                ChangeDivStatus(False)
            End If
        Next
    End Sub
    Private Sub ChangeDivStatus(vNewStatus As Boolean)
        tbbDivBottom.Enabled = vNewStatus
        tbbDivCenter.Enabled = vNewStatus
        tbbDivLeft.Enabled = vNewStatus
        tbbDivMiddle.Enabled = vNewStatus
        tbbDivRight.Enabled = vNewStatus
        tbbDivTop.Enabled = vNewStatus
    End Sub

    Private Sub UpdateSubreport()
        ' EditSubreport casts Selection(0) to SubReport. The Is comparison needs the exact type,
        ' so a type derived from SubReport leaves the button disabled.
        If Designer1.Selection.Count <> 1 Then
            Me.tbbEditSubreport.Enabled = False
            Return
        End If
        If Designer1.Selection.Item(CShort(0)).GetType Is GetType(SubReport) Then
            Me.tbbEditSubreport.Enabled = True
        Else
            Me.tbbEditSubreport.Enabled = False
        End If
    End Sub

#End Region

#Region "toolbar Text"

    Private Sub UpdateToolBarText()

        ' Each flag starts True and FindCommonProperties can only clear it, so a flag ends True
        ' only when every selected object has that property.
        Dim vSelection As Selection, vFontFound As Boolean = True, vTextAlignmentFound As Boolean = True, vCheckAlignmentFound As Boolean = True, vPictureAlignmentFound As Boolean = True
        Dim vTextFound As Boolean = True, vImageFound As Boolean = True, vSameTextFound As Boolean = True, vLineColorFound As Boolean = True

        vSelection = Designer1.Selection
        ' On an empty selection the toolbar keeps its previous state, except the alignment chooser,
        ' which opens on Selection(0), and prLaunchEvents stays True.
        If Designer1.Selection.Count <= 0 Then
            ChangeAlignmentEnabled(False)
            Return
        End If
        ' Until this is set back to True at the end, combo changes made by ResetFonts and
        ' SetFontButtons are not applied to the report.
        prLaunchEvents = False
        FindCommonProperties(vSelection, vFontFound, vTextAlignmentFound, vCheckAlignmentFound, vPictureAlignmentFound, vImageFound, vTextFound, vSameTextFound, vLineColorFound)

        ' All text-toolbar groups are reset and disabled first, and then only the groups whose
        ' property the whole selection shares are enabled again, so nothing stays enabled from the
        ' previous selection.
        ResetFonts()
        ResetTextAndBrowseButton()
        ChangeTextAlignmentEnabled(False)
        ChangeAlignmentEnabled(False)

        If vFontFound Then
            ChangeFontEnabled(True)
            SetFontButtons(vSelection)
        End If
        ' A shared LineColor enables only the color button, even when the selection has no common
        ' Font.
        If vLineColorFound Then
            ChangeForeColorEnabled(True)
        End If
        If vTextAlignmentFound Then
            ChangeTextAlignmentEnabled(True)
            SetTextAlignmentButtons(vSelection)
        End If
        ' The chooser is enabled when all objects have CheckAlignment or all have
        ' PictureAlignment; a mix of the two kinds leaves it disabled.
        If vCheckAlignmentFound OrElse vPictureAlignmentFound Then
            ChangeAlignmentEnabled(True)
        End If
        ' Image takes precedence. When every selected object has Image, the browse button is shown
        ' and the text box stays read-only, even if the objects also have Text.
        If vImageFound Then
            ChangeBrowseButtonEnabled(True)
        ElseIf vTextFound Then
            ChangeTextEnabled(True)
            ' The box shows the shared text only when all texts match and is blank otherwise; in
            ' both cases OK writes the typed text to every selected object.
            If vSameTextFound Then
                txtText.Text = clsBUltraWinGridPrintTools.GetText(vSelection(0))
            Else
                txtText.Text = ""
            End If
        End If
        prLaunchEvents = True
    End Sub

    ''' <summary>
    ''' Reads each selected object's public properties by reflection and folds the per-object
    ''' results into the ByRef flags. For example, if only the first of two objects has Font,
    ''' vrFontFound ends False. vText carries the text recorded so far from object to object, so
    ''' SameText can compare later objects with it.
    ''' </summary>
    Private Sub FindCommonProperties(ByVal voSelection As Selection, ByRef vrFontFound As Boolean, ByRef vrTextAlignmentFound As Boolean, ByRef vrCheckAlignmentFound As Boolean,
                                     ByRef vrPictureAlignmentFound As Boolean, ByRef vrImageFound As Boolean, ByRef vrTextFound As Boolean, ByRef vrSameTextFound As Boolean,
                                     ByRef vrLineColorFound As Boolean)

        Dim vText As String = ""
        For Each vControl As Object In voSelection
            Dim vProperties() As System.Reflection.PropertyInfo = vControl.GetType().GetProperties()
            Dim vFontExists As Boolean = False
            Dim vTextAlignmentExists As Boolean = False
            Dim vCheckAlignmentExists As Boolean = False
            Dim vPictureAlignmentExists As Boolean = False
            Dim vTextExists As Boolean = False
            Dim vImageExists As Boolean = False
            Dim vSameTextExists As Boolean = False
            Dim vLineColorExists As Boolean = False

            For Each vProperty As System.Reflection.PropertyInfo In vProperties
                PropertyExists(vProperty, "Font", vFontExists)
                ' The property named Alignment stands for text alignment here;
                ' SetTextAlignmentButtons reads that same value through GetAlignment.
                PropertyExists(vProperty, "Alignment", vTextAlignmentExists)
                PropertyExists(vProperty, "CheckAlignment", vCheckAlignmentExists)
                PropertyExists(vProperty, "PictureAlignment", vPictureAlignmentExists)
                PropertyExists(vProperty, "Image", vImageExists)
                PropertyExists(vProperty, "Text", vTextExists)
                PropertyExists(vProperty, "LineColor", vLineColorExists)
                SameText(vProperty, vControl, vText, vSameTextExists)
            Next
            ' IIf keeps the running flag only when this object has the property, which amounts to
            ' a logical And across the selection.
            vrFontFound = IIf(vFontExists, vrFontFound, False)
            vrTextAlignmentFound = IIf(vTextAlignmentExists, vrTextAlignmentFound, False)
            vrCheckAlignmentFound = IIf(vCheckAlignmentExists, vrCheckAlignmentFound, False)
            vrPictureAlignmentFound = IIf(vPictureAlignmentExists, vrPictureAlignmentFound, False)
            vrTextFound = IIf(vTextExists, vrTextFound, False)
            vrImageFound = IIf(vImageExists, vrImageFound, False)
            vrLineColorFound = IIf(vLineColorExists, vrLineColorFound, False)
            vrSameTextFound = IIf(vSameTextExists, vrSameTextFound, False)
        Next

    End Sub

    ''' <summary>
    ''' The name match is exact and case-sensitive. It only ever sets the flag to True, so one
    ''' matching property in the list is enough.
    ''' </summary>
    Private Sub PropertyExists(ByVal vProperty As Reflection.PropertyInfo, ByVal vPropertyName As String, ByRef vrFound As Boolean)

        If vProperty.Name = vPropertyName Then
            vrFound = True
        End If

    End Sub

    ''' <summary>
    ''' Compares this object's Text with vrText, the text recorded so far for the whole selection.
    ''' While vrText is empty, any value matches and becomes the recorded text. Texts "A" and "A"
    ''' both match; for "A" then "B", the second object does not match, which clears
    ''' vrSameTextFound. A Nothing value counts as an empty string, and an exception from the getter
    ''' is swallowed, leaving the object as not matching.
    ''' </summary>
    Private Sub SameText(ByVal vProperty As Reflection.PropertyInfo, ByVal vObject As Object, ByRef vrText As String, ByRef vrFound As Boolean)
        Dim vValue As Object = Nothing, vString As String = String.Empty
        If vProperty.Name = "Text" Then
            Try
                vValue = vProperty.GetValue(vObject, Nothing)
                If vValue IsNot Nothing Then
                    vString = vValue.ToString()
                End If

                If String.IsNullOrEmpty(vrText) Or vrText = vString Then
                    vrFound = True
                    vrText = vString
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Pushes an alignment button only when every selected object has that same text alignment.
    ''' </summary>
    Private Sub SetTextAlignmentButtons(ByVal vSelection As Selection)

        Dim vValue As Integer = 0, vCount As Integer = vSelection.Count, vAlignment As TextAlignment

        ResetTextAlignments()

        For Each vContainer As Object In vSelection

            vAlignment = clsBUltraWinGridPrintTools.GetAlignment(vContainer)

            ' A value outside the four alignments ends the sub after ResetTextAlignments, so no
            ' alignment button stays pushed.
            If [Enum].IsDefined(GetType(TextAlignment), vAlignment) Then
                ' Adds a digit weight for each object: 1 for left, 10 for center, 100 for right,
                ' 1000 for justify. These are the codes 0 to 3 that SetTextAlign writes. Three
                ' centered objects sum to 30.
                Select Case vAlignment
                    Case 0
                        vValue += 1
                    Case 1
                        vValue += 10
                    Case 2
                        vValue += 100
                    Case 3
                        vValue += 1000
                End Select
            Else
                Return
            End If

        Next

        ' A button is pushed only when the sum equals the count times one weight. 30 with three
        ' objects pushes center, while two left and one center give 12, which matches no case.
        Select Case vValue
            Case vCount * 1
                Me.tbbAlignLeft.Pushed = True
            Case vCount * 10
                Me.tbbAlignCenter.Pushed = True
            Case vCount * 100
                Me.tbbAlignRight.Pushed = True
            Case vCount * 1000
                Me.tbbAlignJustify.Pushed = True
        End Select

    End Sub

    ''' <summary>
    ''' Fills the combos and style buttons from the selection's fonts. A name or size is selected
    ''' only if all fonts share it, and a style button is pushed only if every font has that style.
    ''' An object without a font ends the sub before anything is set, leaving the state ResetFonts
    ''' left.
    ''' </summary>
    Private Sub SetFontButtons(ByVal vSelection As Selection)

        Dim vFontName As String = "", vFontNameSame As Boolean = True, vFontSize As Single = 0, vFontSizeSame As Boolean = True
        Dim vBoldCount As Integer = 0, vItalicCount As Integer = 0, vUnderlineCount As Integer = 0, vStrikeCount As Integer = 0
        Dim vCount As Integer = vSelection.Count

        For Each oSection As Object In vSelection
            Dim vFont As Font = clsBUltraWinGridPrintTools.GetFont(oSection)
            If vFont IsNot Nothing Then
                ' An empty vFontName or a size of zero means nothing has been recorded yet, so the
                ' first font fills them and later fonts are compared with it.
                If String.IsNullOrEmpty(vFontName) OrElse vFontName = vFont.FontFamily.Name Then
                    vFontName = vFont.FontFamily.Name
                Else
                    vFontNameSame = False
                End If
                If vFontSize = 0 OrElse vFontSize = vFont.Size Then
                    vFontSize = vFont.Size
                Else
                    vFontSizeSame = False
                End If
                If vFont.Bold Then vBoldCount += 1
                If vFont.Italic Then vItalicCount += 1
                If vFont.Strikeout Then vStrikeCount += 1
                If vFont.Underline Then vUnderlineCount += 1
            Else
                Return
            End If

        Next

        If vFontNameSame Then
            ' A family missing from the list is added so that it can be selected.
            If cmbFonts.Items.Contains(vFontName) Then
                cmbFonts.SelectedItem = vFontName
            Else
                cmbFonts.Items.Add(vFontName)
                cmbFonts.SelectedItem = vFontName
            End If
        End If

        If vFontSizeSame Then
            If cmbFontSize.Items.Contains(vFontSize) Then
                ' Contains checks for the Single item, but the index is found by text through
                ' FindString, which returns the first item whose text starts with the given text.
                Dim vIndex As Integer = cmbFontSize.FindString(vFontSize.ToString())
                cmbFontSize.SelectedIndex = vIndex
            Else
                cmbFontSize.Items.Add(vFontSize)
                cmbFontSize.SelectedItem = vFontSize
            End If
        End If

        ' The counts are compared with the full selection count; any object without a font has
        ' already ended the sub, so each counted font belongs to one selected object.
        If vBoldCount = vCount Then tbbBold.Pushed = True
        If vItalicCount = vCount Then tbbItalic.Pushed = True
        If vUnderlineCount = vCount Then tbbUnderline.Pushed = True
        If vStrikeCount = vCount Then tbbStrike.Pushed = True

    End Sub

    Private Sub ResetFonts()

        Me.tbbBold.Pushed = False
        Me.tbbItalic.Pushed = False
        Me.tbbUnderline.Pushed = False
        Me.tbbStrike.Pushed = False
        Me.cmbFontSize.SelectedIndex = -1
        Me.cmbFonts.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Leaves the text box read-only and hides both buttons; UpdateToolBarText brings them back
    ''' when the selection supports text or an image.
    ''' </summary>
    Private Sub ResetTextAndBrowseButton()

        Me.txtText.ReadOnly = True
        Me.txtText.Clear()
        Me.btnBrowseImage.Visible = False
        Me.btnTextOk.Visible = False

    End Sub

    Private Sub ResetTextAlignments()

        Me.tbbAlignCenter.Pushed = False
        Me.tbbAlignJustify.Pushed = False
        Me.tbbAlignLeft.Pushed = False
        Me.tbbAlignRight.Pushed = False

    End Sub

    Private Sub ChangeTextEnabled(ByVal vNewStatus As Boolean)

        Me.txtText.ReadOnly = Not vNewStatus
        Me.btnTextOk.Visible = vNewStatus

    End Sub

    Private Sub ChangeBrowseButtonEnabled(ByVal vNewStatus As Boolean)

        Me.btnBrowseImage.Visible = True

    End Sub
    Private Sub ChangeAlignmentEnabled(ByVal vNewStatus As Boolean)

        Me.tbbAlignChooser.Enabled = vNewStatus

    End Sub
    ''' <summary>
    ''' The font group includes the fore color button, so a common Font also enables color.
    ''' </summary>
    Private Sub ChangeFontEnabled(ByVal vNewStatus As Boolean)

        Me.cmbFontSize.Enabled = vNewStatus
        Me.cmbFonts.Enabled = vNewStatus
        Me.tbbFont.Enabled = vNewStatus
        ChangeForeColorEnabled(vNewStatus)
        Me.tbbBold.Enabled = vNewStatus
        Me.tbbItalic.Enabled = vNewStatus
        Me.tbbUnderline.Enabled = vNewStatus
        Me.tbbStrike.Enabled = vNewStatus

    End Sub

    Private Sub ChangeForeColorEnabled(ByVal vNewStatus As Boolean)

        Me.tbbFontColor.Enabled = vNewStatus

    End Sub

    Private Sub ChangeTextAlignmentEnabled(ByVal vNewStatus As Boolean)
        Me.tbbAlignLeft.Enabled = vNewStatus
        Me.tbbAlignRight.Enabled = vNewStatus
        Me.tbbAlignCenter.Enabled = vNewStatus
        Me.tbbAlignJustify.Enabled = vNewStatus

    End Sub

#End Region

#Region "toolbar text events"

    ''' <summary>
    ''' Runs the action for the clicked button, then UpdateToolBarText rebuilds every text button
    ''' from the selection, replacing whatever Pushed state the click left.
    ''' </summary>
    Private Sub ToolBarText_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolbarText.ButtonClick

        Select Case e.Button.Name

            Case "tbbBold", "tbbItalic", "tbbUnderline", "tbbStrike"
                ChangeFontStyle()
            Case "tbbFont"
                ShowFontDialog()
            Case "tbbBackColor"
                ShowColorDialog(ColorDialogOptions.BackColor)
            Case "tbbFontColor"
                ShowColorDialog(ColorDialogOptions.Font)
            Case "tbbAlignLeft", "tbbAlignRight", "tbbAlignCenter", "tbbAlignJustify"
                SetTextAlign(e.Button)
            Case "tbbAlignChooser"
                ShowAlignChooser()
        End Select
        UpdateToolBarText()

    End Sub

    ''' <summary>
    ''' Rebuilds each selected object's font from its current font with the style reset to Regular,
    ''' then adds each style whose button is pushed. The font keeps its family and size and gets
    ''' exactly the pushed styles: with only Bold pushed, a bold italic font becomes bold. An object
    ''' without a font stops the loop, so earlier objects keep their new font and the refresh is
    ''' skipped.
    ''' </summary>
    Private Sub ChangeFontStyle()

        Dim vItalic As Boolean, vUnderline As Boolean, vBold As Boolean, vStrike As Boolean, vNewStyle As Font
        ' The buttons are read once before the loop, so every selected object gets the same set of
        ' styles.
        vBold = Me.tbbBold.Pushed : vItalic = Me.tbbItalic.Pushed : vUnderline = Me.tbbUnderline.Pushed : vStrike = Me.tbbStrike.Pushed

        For Each oSection As Object In Designer1.Selection

            vNewStyle = clsBUltraWinGridPrintTools.GetFont(oSection)
            If vNewStyle Is Nothing Then Return
            vNewStyle = New Font(vNewStyle, FontStyle.Regular)
            If vBold Then vNewStyle = New Font(vNewStyle, vNewStyle.Style Or FontStyle.Bold)
            If vItalic Then vNewStyle = New Font(vNewStyle, vNewStyle.Style Or FontStyle.Italic)
            If vUnderline Then vNewStyle = New Font(vNewStyle, vNewStyle.Style Or FontStyle.Underline)
            If vStrike Then vNewStyle = New Font(vNewStyle, vNewStyle.Style Or FontStyle.Strikeout)

            clsBUltraWinGridPrintTools.SetFont(oSection, vNewStyle)

        Next

        RefreshDesignerAndProperties()
    End Sub

    Private Sub ShowFontDialog()

        If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not Me.cmbFonts.Items.Contains(Me.FontDialog1.Font.FontFamily.Name) Then
                Me.cmbFonts.Items.Add(Me.FontDialog1.Font.FontFamily.Name)
            End If
            ' prLaunchEvents is True here, so setting the combo selections already fires
            ' ChangeFontNameAndSize through the SelectedIndexChanged handlers.
            Me.cmbFonts.SelectedItem = Me.FontDialog1.Font.FontFamily.Name

            If Not Me.cmbFontSize.Items.Contains(Me.FontDialog1.Font.Size) Then
                Me.cmbFontSize.Items.Add(Me.FontDialog1.Font.Size)
            End If
            Me.cmbFontSize.SelectedItem = Me.FontDialog1.Font.Size

            Me.tbbBold.Pushed = Me.FontDialog1.Font.Bold
            Me.tbbItalic.Pushed = Me.FontDialog1.Font.Italic
            Me.tbbUnderline.Pushed = Me.FontDialog1.Font.Underline
            Me.tbbStrike.Pushed = Me.FontDialog1.Font.Strikeout

            ' Styles are applied first because ChangeFontNameAndSize keeps each font's existing
            ' style; in this order the objects end with the dialog's family, size and styles
            ' together.
            ChangeFontStyle()
            ChangeFontNameAndSize()
        End If

    End Sub


    ''' <summary>
    ''' For BackColor, lines get LineColor, other ARControls get a back color through the helper,
    ''' and sections get BackColor. The fore color goes to every selected object through
    ''' SetForeColor. An exception on one object is swallowed so the rest are still colored.
    ''' </summary>
    Private Sub ShowColorDialog(ByVal voOption As ColorDialogOptions)

        If Me.ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each vControl As Object In Designer1.Selection
                Try
                    If voOption = ColorDialogOptions.BackColor Then
                        If clsBUltraWinGridPrintTools.IsLine(vControl) Then
                            CType(vControl, Line).LineColor = Me.ColorDialog1.Color
                        ElseIf GetType(ARControl).IsAssignableFrom(vControl.GetType) Then
                            clsBUltraWinGridPrintTools.SetBackColor(vControl, Me.ColorDialog1.Color)
                        ElseIf GetType(Section).IsAssignableFrom(vControl.GetType) Then
                            CType(vControl, Section).BackColor = Me.ColorDialog1.Color
                            ' ZoomIn adds 0.1 and ZoomOut subtracts 0.1 only above ZOOM_OUT_MAX.
                            ' Starting at 1.0, the zoom goes to 1.1 and back to about 1.0.
                            ' Starting at 0.5, it ends at 0.6, because ZoomOut does not step at or
                            ' below 1.0.
                            Me.ZoomIn()
                            Me.ZoomOut()
                        End If
                    Else
                        clsBUltraWinGridPrintTools.SetForeColor(vControl, Me.ColorDialog1.Color)
                    End If
                Catch ex As Exception
                    'do nothing
                End Try
            Next
        End If
        RefreshDesignerAndProperties()
    End Sub

    ''' <summary>
    ''' The Pushed value is taken as the state the click left. An unpushed button applies nothing
    ''' and only refreshes.
    ''' </summary>
    Private Sub SetTextAlign(ByVal vBtn As ToolBarButton)

        Dim vPressed As Boolean = vBtn.Pushed

        ' UpdateToolBarText, called by ToolBarText_ButtonClick after this sub, enables these
        ' buttons again when the selection shares Alignment.
        ChangeTextAlignmentEnabled(False)

        If Not vPressed Then
            RefreshDesignerAndProperties()
            Return
        End If

        ' Writes 1 for center, 3 for justify, 0 for left and 2 for right, the codes that
        ' SetTextAlignmentButtons decodes.
        For Each vContainer As Object In Designer1.Selection
            If vBtn Is tbbAlignCenter Then
                clsBUltraWinGridPrintTools.SetAlignment(vContainer, CType(1, TextAlignment))
            ElseIf vBtn Is tbbAlignJustify Then
                clsBUltraWinGridPrintTools.SetAlignment(vContainer, CType(3, TextAlignment))
            ElseIf vBtn Is tbbAlignLeft Then
                clsBUltraWinGridPrintTools.SetAlignment(vContainer, CType(0, TextAlignment))
            ElseIf vBtn Is tbbAlignRight Then
                clsBUltraWinGridPrintTools.SetAlignment(vContainer, CType(2, TextAlignment))
            End If
        Next

        vBtn.Pushed = True
        RefreshDesignerAndProperties()
    End Sub

    ''' <summary>
    ''' Builds the chooser for the first selected object cast to ARControl; on an empty selection
    ''' UpdateToolBarText keeps the button disabled.
    ''' </summary>
    Private Sub ShowAlignChooser()

        proAlignChooser = New FrmAlignmentChooser(CType(Designer1.Selection.Item(0), ARControl))

        ' Adds the button's rectangle within the toolbar, the toolbar's location in this control
        ' and the parent form's Left and Top. The chooser is then placed the button's width plus
        ' 15 pixels to the right.
        Dim vX As Integer = Me.tbbAlignChooser.Rectangle.Location.X + Me.ToolbarText.Location.X
        Dim vY As Integer = Me.tbbAlignChooser.Rectangle.Location.Y + Me.ToolbarText.Location.Y
        Dim vWidth As Integer = Me.tbbAlignChooser.Rectangle.Width + 15

        proAlignChooser.Show()
        proAlignChooser.Location = New Point(Me.ParentForm.Left + vX + vWidth, Me.ParentForm.Top + vY)
        prAlignChooserOpen = True

    End Sub

    ''' <summary>
    ''' Reached through Form_Activated. Pictures get proPictureAlignment and CheckBoxes get
    ''' proContentAlignment, each matched by exact type. Errors from closing the chooser are
    ''' swallowed.
    ''' </summary>
    Private Sub CloseAlignChooser()

        prAlignChooserOpen = False
        ' The chosen alignment is applied only when the chooser has both proImage and prImageTag
        ' set; otherwise the chooser just closes.
        If Me.proAlignChooser.proImage IsNot Nothing And Me.proAlignChooser.prImageTag IsNot Nothing Then
            For Each vControl As Object In Designer1.Selection
                If vControl.GetType() Is GetType(Picture) Then
                    CType(vControl, Picture).PictureAlignment = Me.proAlignChooser.proPictureAlignment
                ElseIf vControl.GetType Is GetType(CheckBox) Then
                    CType(vControl, CheckBox).CheckAlignment = Me.proAlignChooser.proContentAlignment
                End If
            Next
        End If

        Try
            Me.proAlignChooser.Close()
        Catch ex As Exception
        End Try
        RefreshDesignerAndProperties()

    End Sub

    ''' <summary>
    ''' Needs a selection in both combos. Each font is rebuilt with the combo's family name and size
    ''' and the object's own style, so a bold font with Arial and 12 selected becomes bold 12-point
    ''' Arial. An object without a font ends the loop and the refresh is skipped.
    ''' </summary>
    Private Sub ChangeFontNameAndSize()
        If (Me.cmbFontSize.SelectedItem IsNot Nothing And Me.cmbFonts.SelectedItem IsNot Nothing) AndAlso (Me.cmbFontSize.SelectedItem.ToString.Length >= 0 And Me.cmbFonts.SelectedItem.ToString.Length >= 0) Then
            For Each oSection As Object In Designer1.Selection
                Dim vFont As Font = clsBUltraWinGridPrintTools.GetFont(oSection)
                If vFont Is Nothing Then Return
                ' The size is parsed from the item's text with Single.Parse, using the current
                ' culture's number format.
                vFont = New Font(Me.cmbFonts.SelectedItem.ToString, Single.Parse(Me.cmbFontSize.SelectedItem.ToString), vFont.Style)
                clsBUltraWinGridPrintTools.SetFont(oSection, vFont)
            Next
            RefreshDesignerAndProperties()
        End If
    End Sub

    ''' <summary>
    ''' Handles cmbFonts; both combo handlers apply name and size together, and both are silenced
    ''' while prLaunchEvents is False.
    ''' </summary>
    Private Sub ComboFontSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFonts.SelectedIndexChanged
        If prLaunchEvents Then
            ChangeFontNameAndSize()
        End If
    End Sub

    Private Sub ComboFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFontSize.SelectedIndexChanged
        If prLaunchEvents Then
            ChangeFontNameAndSize()
        End If
    End Sub
#End Region

#Region "toolbar layout events"

    ''' <summary>
    ''' After the action, UpdateToolBarLayout re-checks the zoom, undo/redo, summary, Div and
    ''' subreport buttons.
    ''' </summary>
    Private Sub ToolBarLayout_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarLayout.ButtonClick
        Select Case e.Button.Name
            Case "tbbCut"
                Cut()
            Case "tbbCopy"
                Copy()
            Case "tbbPaste"
                Paste()
            Case "tbbDelete"
                Delete()
            Case "tbbRedo"
                Redo()
            Case "tbbUndo"
                Undo()
            Case "tbbRefresh"
                ToolBarRefresh()
            Case "tbbZoomIn"
                ZoomIn()
            Case "tbbZoomOut"
                ZoomOut()
            Case "tbbZoomActual"
                ZoomActual()
            Case "tbbFitToSize"
                FitToSize()
            Case "tbbShowGrid"
                ViewGrid()
            Case "tbbSnapToGrid"
                SnapToGrid()
            Case "tbbCondition"
                ConditionalFormatting()
            Case "tbbSummaryFunction"
                SummaryFunction()
            Case "tbbDivLeft"
                DivLeft()
            Case "tbbDivRight"
                DivRight()
            Case "tbbDivMiddle"
                DivMiddle()
            Case "tbbDivTop"
                DivTop()
            Case "tbbDivCenter"
                DivCenter()
            Case "tbbDivBottom"
                DivBottom()
            Case "tbbEditSubreport"
                EditSubreport()
        End Select
        UpdateToolBarLayout()
    End Sub
    Private Sub Cut()
        ' Only the first selected object is checked for being an ARControl before the cut runs.
        If Designer1.Selection.Count > 0 AndAlso GetType(ARControl).IsAssignableFrom(Designer1.Selection.Item(0).GetType) Then
            Designer1.ExecuteAction(3)
        End If
    End Sub


    Private Sub Copy()
        ' Copy, paste and delete run only when the designer reports the action as enabled.
        If Designer1.QueryActionEnabled(5) Then
            Designer1.ExecuteAction(5)
        End If
    End Sub

    Private Sub Paste()
        If Designer1.QueryActionEnabled(4) Then
            Designer1.ExecuteAction(4)
        End If
    End Sub
    Private Sub Delete()
        If Me.Designer1.QueryActionEnabled(8) Then
            Me.Designer1.ExecuteAction(8)
        End If
    End Sub
    Private Sub Undo()
        ' Undo and Redo run without a check; UpdateUndoRedo keeps their buttons enabled only while
        ' the designer reports the action as enabled.
        Designer1.ExecuteAction(6)
    End Sub

    Private Sub Redo()
        Designer1.ExecuteAction(7)
    End Sub

    ''' <summary>
    ''' Refreshes the property grid and designer, then both toolbars.
    ''' </summary>
    Private Sub ToolBarRefresh()
        RefreshDesignerAndProperties()
        UpdateToolBarLayout()
        UpdateToolBarText()
    End Sub

    Private Sub ZoomIn()

        Designer1.Zoom += ZOOM_IN_AMOUNT

    End Sub

    Private Sub ZoomOut()

        ' Steps down only while above ZOOM_OUT_MAX: from 1.3 the zoom goes to about 1.2, 1.1 and
        ' 1.0, and then stops.
        If Designer1.Zoom > ZOOM_OUT_MAX Then
            Designer1.Zoom -= ZOOM_OUT_AMOUNT
        End If

    End Sub

    Private Sub ZoomActual()

        Me.Designer1.Zoom = ZOOM_ACTUAL

    End Sub

    Private Sub ViewGrid()

        ' Toggles the grid action id 15, the same one LoadToolbarButtonit reads.
        Designer1.ExecuteAction(15)

    End Sub

    Private Sub SnapToGrid()

        Designer1.ExecuteAction(19)

    End Sub

    ''' <summary>
    ''' Text boxes and labels are sized to their measured text, and pictures to their image; check
    ''' boxes are left as they are. Measurements are in pixels from this control's Graphics, and
    ''' dividing by HaeDpiX or HaeDpiY gives the report size; text 192 pixels wide with HaeDpiX
    ''' returning 96 gives a width of 2. Zero measurements fall back to 50 by 20 pixels, and a
    ''' picture without an image to 50 by 50.
    ''' </summary>
    Private Sub FitToSize()
        Dim vWidth As SizeF
        For Each voControl As Object In Designer1.Selection
            If clsBUltraWinGridPrintTools.IsTextBox(voControl) Then
                Dim ovTextBox As TextBox = DirectCast(voControl, TextBox)
                vWidth = GetStringWidth(ovTextBox.Text, ovTextBox.Font)
                ovTextBox.Width = IIf(vWidth.Width = 0, 50 / talnotec.report8.Bus.SBReportCommon.HaeDpiX(), vWidth.Width / talnotec.report8.Bus.SBReportCommon.HaeDpiX())
                ovTextBox.Height = IIf(vWidth.Height = 0, 20 / talnotec.report8.Bus.SBReportCommon.HaeDpiY(), vWidth.Height / talnotec.report8.Bus.SBReportCommon.HaeDpiY())
            ElseIf clsBUltraWinGridPrintTools.IsLabel(voControl) Then
                Dim ovLabelBox As Label = DirectCast(voControl, Label)
                vWidth = GetStringWidth(ovLabelBox.Text, ovLabelBox.Font)
                ovLabelBox.Width = IIf(vWidth.Width = 0, 50 / talnotec.report8.Bus.SBReportCommon.HaeDpiX(), vWidth.Width / talnotec.report8.Bus.SBReportCommon.HaeDpiX())
                ovLabelBox.Height = IIf(vWidth.Height = 0, 20 / talnotec.report8.Bus.SBReportCommon.HaeDpiY(), vWidth.Height / talnotec.report8.Bus.SBReportCommon.HaeDpiY())
            ElseIf clsBUltraWinGridPrintTools.IsCheckBox(voControl) Then
            ElseIf clsBUltraWinGridPrintTools.IsPicture(voControl) Then
                Dim ovPicture As Picture = DirectCast(voControl, Picture)
                ovPicture.Width = If(ovPicture.Image Is Nothing, 50 / talnotec.report8.Bus.SBReportCommon.HaeDpiX(), ovPicture.Image.Width / talnotec.report8.Bus.SBReportCommon.HaeDpiX())
                ovPicture.Height = If(ovPicture.Image Is Nothing, 50 / talnotec.report8.Bus.SBReportCommon.HaeDpiY(), ovPicture.Image.Height / talnotec.report8.Bus.SBReportCommon.HaeDpiY())
            End If
        Next

        RefreshDesignerAndProperties()

    End Sub

    ''' <summary>
    ''' Returns both width and height of the text in this control's Graphics; FitToSize uses both.
    ''' </summary>
    Private Function GetStringWidth(ByVal vString As String, ByVal vFont As Font) As SizeF
        Return Me.CreateGraphics.MeasureString(vString, vFont)
    End Function

    ''' <summary>
    ''' On OK, the report's whole Script is replaced by the dialog's Condition text.
    ''' </summary>
    Private Sub ConditionalFormatting()

        Using vForm As New FrmConditionalFormatting(Designer1.Report)
            If vForm.ShowDialog = DialogResult.OK Then
                Designer1.Report.Script = vForm.Condition
            End If
        End Using

    End Sub

    Private Sub SummaryFunction()

        ' Relies on UpdateSummaryFunction enabling the button only for a single text box.
        Dim vControl As TextBox = DirectCast(Designer1.Selection(0), TextBox)

        Using vForm As New FrmSummaryFunctions(Designer1.Report, vControl)
            If vForm.ShowDialog = DialogResult.OK Then
                ' The combo texts are parsed case-insensitively as enum member names and stored as
                ' Integer values; a text that is not a member name makes Enum.Parse throw.
                vControl.SummaryFunc = CInt([Enum].Parse(GetType(SummaryFunc), vForm.ComboFunctionValue, True))
                vControl.SummaryRunning = CInt([Enum].Parse(GetType(SummaryRunning), vForm.ComboRunningValue, True))
                vControl.SummaryType = CInt([Enum].Parse(GetType(SummaryType), vForm.ComboTypeValue, True))
                vControl.SummaryGroup = vForm.ComboGroupValue
                vControl.DataField = vForm.ComboDataFieldValue
                vControl.DistinctField = vForm.ComboDistinctValue
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Each Div sub lines up every selected control against the first selected one. Here the left
    ''' edges take the first control's X.
    ''' </summary>
    Private Sub DivLeft()
        Dim vLeft As Single = DirectCast(Designer1.Selection(0), ARControl).Location.X
        For Each vControl As ARControl In Designer1.Selection
            vControl.Location = New System.Drawing.PointF(vLeft, vControl.Location.Y)
        Next
        RefreshDesignerAndProperties()
    End Sub

    Private Sub DivRight()
        ' Right edges line up with the first control's right edge: if it sits at X 1 with width 2,
        ' the edge is 3, so a control of width 0.5 moves to X 2.5.
        Dim vLeft As Single = DirectCast(Designer1.Selection(0), ARControl).Location.X
        Dim vWidth As Single = DirectCast(Designer1.Selection(0), ARControl).Width

        For Each vControl As ARControl In Designer1.Selection
            vControl.Location = New System.Drawing.PointF(vLeft + vWidth - vControl.Width, vControl.Location.Y)
        Next
        RefreshDesignerAndProperties()
    End Sub

    Private Sub DivMiddle()

        ' Horizontal centers line up on the first control's center: X 1 and width 2 give a center
        ' of 2, so a control of width 0.5 moves to X 1.75.
        Dim vLeft As Single = DirectCast(Designer1.Selection(0), ARControl).Location.X
        Dim vWidth As Single = DirectCast(Designer1.Selection(0), ARControl).Width / 2
        For Each vControl As ARControl In Designer1.Selection
            Dim vControlWidth As Single = vControl.Width / 2
            vControl.Location = New System.Drawing.PointF(vLeft + vWidth - vControlWidth, vControl.Location.Y)
        Next
        RefreshDesignerAndProperties()
    End Sub

    Private Sub DivTop()
        ' Top edges take the first control's Y.
        Dim vTop As Single = DirectCast(Designer1.Selection(0), ARControl).Location.Y

        For Each vControl As ARControl In Designer1.Selection
            vControl.Location = New System.Drawing.PointF(vControl.Location.X, vTop)
        Next
        RefreshDesignerAndProperties()
    End Sub

    Private Sub DivCenter()
        ' Vertical centers line up: Y 1 and height 1 give a center of 1.5, so a control of height
        ' 0.4 moves to Y 1.3.
        Dim vTop As Single = DirectCast(Designer1.Selection(0), ARControl).Location.Y
        Dim vHeight As Single = DirectCast(Designer1.Selection(0), ARControl).Height / 2

        For Each vControl As ARControl In Designer1.Selection
            Dim vControlHeight As Single = vControl.Height / 2
            vControl.Location = New System.Drawing.PointF(vControl.Location.X, vTop + vHeight - vControlHeight)
        Next
        RefreshDesignerAndProperties()
    End Sub

    Private Sub DivBottom()
        ' Bottom edges line up: Y 1 and height 1 give a bottom of 2, so a control of height 0.4
        ' moves to Y 1.6.
        Dim vTop As Single = DirectCast(Designer1.Selection(0), ARControl).Location.Y
        Dim vHeight As Single = DirectCast(Designer1.Selection(0), ARControl).Height

        For Each vControl As ARControl In Designer1.Selection
            Dim vControlHeight As Single = vControl.Height
            vControl.Location = New System.Drawing.PointF(vControl.Location.X, vTop + vHeight - vControlHeight)
        Next
        RefreshDesignerAndProperties()
    End Sub

    ''' <summary>
    ''' A subreport without a report gets a new empty SectionReport, which the modal FrmDesigner
    ''' then edits through its ActiveReportsDesigner1.
    ''' </summary>
    Private Sub EditSubreport()
        Dim vSub As SubReport = DirectCast(Designer1.Selection.Item(CShort(0)), SubReport)
        If vSub.Report Is Nothing Then
            vSub.Report = New GrapeCity.ActiveReports.SectionReport
        End If
        Using vFrm As New FrmDesigner
            vFrm.ActiveReportsDesigner1.ActiveReport = vSub.Report
            vFrm.ShowDialog()
        End Using
    End Sub

#End Region

    ''' <summary>
    ''' Selects which color ShowColorDialog sets: Font for the fore color, BackColor for the back or
    ''' line color.
    ''' </summary>
    Private Enum ColorDialogOptions
        Font = 1
        BackColor = 2
    End Enum

    ''' <summary>
    ''' Loads the file once and gives the same image object to every selected Picture, and shows the
    ''' path in txtText. A load error is reported through ZalrorioShowError and no picture changes.
    ''' The refresh also runs when the dialog is cancelled.
    ''' </summary>
    Private Sub btnBrowseImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseImage.Click

        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try
                Dim vName As String = Me.OpenFileDialog1.FileName
                Me.txtText.Text = Me.OpenFileDialog1.FileName
                Dim vImage As System.Drawing.Bitmap = Image.FromFile(vName)
                For Each vControl As Object In Designer1.Selection
                    If clsBUltraWinGridPrintTools.IsPicture(vControl) Then
                        CType(vControl, Picture).Image = vImage
                    End If
                Next
            Catch ex As Exception
                SBWinFormUIZalrorio.ZalrorioShowError(ex, Application.ProductName, SBWinFormUIZalrorio.pnuMessageFormStyle.cnsMessageFormStyleFailure)
            End Try
        End If
        RefreshDesignerAndProperties()
    End Sub

    Private Sub Designer1_StatusChanged(sender As Object, e As EventArgs) Handles Designer1.StatusChanged
        ' Keeps the layout buttons, including undo and redo, in step with the designer's status
        ' changes.
        UpdateToolBarLayout()
    End Sub

    Private Sub btnTextOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextOk.Click

        ' Writes the text box's text to every selected object through SetText.
        For Each vControl As Object In Designer1.Selection
            clsBUltraWinGridPrintTools.SetText(vControl, Me.txtText.Text)
        Next
        RefreshDesignerAndProperties()
    End Sub

    Private Sub txtText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtText.KeyPress
        ' Enter, character 13, applies the text as the OK button does; Handled stops the text box
        ' from processing the key any further.
        If e.KeyChar = ChrW(13) Then
            btnTextOk_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    Private Sub Designer1_Load(sender As Object, e As EventArgs) Handles Designer1.Load

    End Sub

    Private Sub DesignerFileToolbar1_DoubleClick(sender As Object, e As EventArgs) Handles DesignerFileToolbar1.DoubleClick

    End Sub

    Private Sub DesignerFileToolbar1_Load(sender As Object, e As EventArgs) Handles DesignerFileToolbar1.Load
    End Sub

End Class
End Namespace
