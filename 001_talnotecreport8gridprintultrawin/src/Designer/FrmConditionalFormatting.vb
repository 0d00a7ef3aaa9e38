' Builds the source text of a Visual Basic routine for one report section's Format event, and
' shows it in RichTextBox1, which Condition returns. The user picks a section, a control and
' property to test, an operator and a value, and then, for the true and the false branch, a target
' (the section or one of its controls) and a property value to assign. The SelectedIndexChanged
' handlers cascade: the section fills the control lists, each control fills its property lists,
' and each property fills the operators and the editor panels. Each panel holds one editor created
' at run time, and generation reads it back as the panel's Controls(0). CreateCondition runs from
' Show and from Add, and Add then closes the form.
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports
Namespace Designer
Friend Class FrmConditionalFormatting
#Region "Attributes"
	''' <summary>
	''' Report whose Sections fill the section combo; it is set once in the constructor.
	''' </summary>
	Private proAR As SectionReport

	''' <summary>
	''' Pairs a display name with a PropertyType. The combos bind DisplayMember "Name" and
	''' ValueMember "Type" by string, so renaming these properties breaks the binding.
	''' </summary>
	Private Class MyProperty
		Private vName As String
		Private vType As PropertyType

		Public Sub New(ByVal vName As String, ByVal vType As PropertyType)
			Me.vName = vName
			Me.vType = vType
		End Sub

		Public ReadOnly Property Name As String
			Get
				Return vName
			End Get
		End Property

		Public ReadOnly Property Type As PropertyType
			Get
				Return vType
			End Get
		End Property
	End Class

	''' <summary>
	''' Binds a section to comboSection by its name, with ValueMember "Section".
	''' </summary>
	Private Class MySection
		Private vName As String
		Private vSection As Section

		Public Sub New(ByVal vName As String, ByVal vSection As Section)
			Me.vName = vName
			Me.vSection = vSection
		End Sub

		Public ReadOnly Property Name As String
			Get
				Return vName
			End Get
		End Property

		Public ReadOnly Property Section As Section
			Get
				Return vSection
			End Get
		End Property
	End Class

	''' <summary>
	''' Control is Nothing for the entry that stands for the section itself in the result lists.
	''' GetControlString and GetCastedString turn that case into the generated vSection variable.
	''' </summary>
	Private Class MyControl
		Private vName As String
		Private vControl As ARControl

		Public Sub New(ByVal vName As String, ByVal vControl As ARControl)
			Me.vName = vName
			Me.vControl = vControl
		End Sub

		Public ReadOnly Property Name As String
			Get
				Return vName
			End Get
		End Property

		Public ReadOnly Property Control As ARControl
			Get
				Return vControl
			End Get
		End Property
	End Class

	''' <summary>
	''' Each Fill routine creates a new list and assigns it as the DataSource of its combo.
	''' </summary>
	Private proListSections As List(Of MySection)
	Private proListControls As List(Of MyControl)
	Private proListResultControlsTrue As List(Of MyControl)
	Private proListResultControlsFalse As List(Of MyControl)
	Private proListProperties As List(Of MyProperty)
	Private proListResultPropertiesTrue As List(Of MyProperty)
	Private proListResultPropertiesFalse As List(Of MyProperty)
	Private proListOperators As List(Of String)

	''' <summary>
	''' These strings are pasted unchanged into the generated If, so each must be a valid VB
	''' comparison operator.
	''' </summary>
	Private Const OP_EQUALS As String = "="
	Private Const OP_SMALLER As String = "<"
	Private Const OP_GREATER As String = ">"

	Private Const OP_SMALLER_OR_EQUAL As String = "<="
	Private Const OP_GREATER_OR_EQUAL As String = ">="
	Private Const OP_NOT_EQUAL As String = "<>"

	''' <summary>
	''' Chooses the editor control placed in a panel and the assignment that CreateIfStatement
	''' emits.
	''' </summary>
	Private Enum PropertyType
		Checked = 1
		Text = 2
		BackColor = 3
		Visible = 4
	End Enum

#End Region


	''' <summary>
	''' Returns whatever RichTextBox1 holds, which CreateCondition overwrites on each Show or Add.
	''' </summary>
	Public ReadOnly Property Condition As String
		Get
			Return RichTextBox1.Text
		End Get
	End Property

#Region "Constructor"
	''' <summary>
	''' InitializeComponent must run before FillSections because the fill binds the designer's
	''' combos. That binding raises the selection handlers, which fill all the dependent lists.
	''' </summary>
	Public Sub New(ByVal voAR As SectionReport)
		InitializeComponent()
		proAR = voAR
		FillSections()
	End Sub
#End Region

#Region "Fillers"
	Private Sub FillSections()
		proListSections = New List(Of MySection)

		For Each vSection As Section In proAR.Sections
			proListSections.Add(New MySection(vSection.Name, vSection))
		Next

		comboSection.DataSource = proListSections
		comboSection.DisplayMember = "Name"
		comboSection.ValueMember = "Section"

		' select detail section 
		For Each vSection As MySection In proListSections
			' The loop does not stop at a match, so with several Detail sections the last one is
			' selected. With none, the combo keeps the binding's first item.
			If vSection.Section.Type = Document.Section.SectionType.Detail Then
				comboSection.SelectedItem = vSection
			End If
		Next

	End Sub

	''' <summary>
	''' An empty section gives an empty list and no selection, so the comboControl handler passes
	''' Nothing to FillProperties.
	''' </summary>
	Private Sub FillControls(ByVal voSection As Section)
		proListControls = New List(Of MyControl)

		For Each vControl As ARControl In voSection.Controls
			proListControls.Add(New MyControl(vControl.Name, vControl))
		Next

		comboControl.DataSource = proListControls
		comboControl.DisplayMember = "Name"
		comboControl.ValueMember = "Control"

		If comboControl.Items.Count > 0 Then
			comboControl.SelectedItem = proListControls(0)
		End If
	End Sub

	''' <summary>
	''' Entry 0 holds the section name with a Nothing control, so either branch can target the
	''' section itself. It is also the default selection.
	''' </summary>
	Private Sub FillResultControls(ByVal voSection As Section)
		proListResultControlsTrue = New List(Of MyControl)
		proListResultControlsTrue.Add(New MyControl(voSection.Name, Nothing))

		For Each vControl As ARControl In voSection.Controls
			proListResultControlsTrue.Add(New MyControl(vControl.Name, vControl))
		Next

		comboResultControlTrue.DataSource = proListResultControlsTrue
		comboResultControlTrue.DisplayMember = "Name"
		comboResultControlTrue.ValueMember = "Control"

		If comboResultControlTrue.Items.Count > 0 Then
			comboResultControlTrue.SelectedItem = proListResultControlsTrue(0)
		End If


		' A separate list instance gives this combo its own position. Binding both combos to one
		' list would tie their selections together through the form's shared BindingContext.
		proListResultControlsFalse = New List(Of MyControl)

		For Each vresultControl As MyControl In proListResultControlsTrue
			proListResultControlsFalse.Add(vresultControl)
		Next

		comboResultControlFalse.DataSource = proListResultControlsFalse
		comboResultControlFalse.DisplayMember = "Name"
		comboResultControlFalse.ValueMember = "Control"

		If comboResultControlFalse.Items.Count > 0 Then
			comboResultControlFalse.SelectedItem = proListResultControlsFalse(0)
		End If
	End Sub

	''' <summary>
	''' Lists what can be tested: Checked for check boxes, Text for labels and text boxes. Pictures
	''' and other controls get an empty list, which leaves the operator list and the condition panel
	''' empty.
	''' </summary>
	Private Sub FillProperties(ByVal voControl As ARControl)
		proListProperties = New List(Of MyProperty)

		If clsBUltraWinGridPrintTools.IsCheckBox(voControl) Then
			proListProperties.Add(New MyProperty("Checked", PropertyType.Checked))
		ElseIf clsBUltraWinGridPrintTools.IsLabel(voControl) Or clsBUltraWinGridPrintTools.IsTextBox(voControl) Then
			proListProperties.Add(New MyProperty("Text", PropertyType.Text))
		ElseIf clsBUltraWinGridPrintTools.IsPicture(voControl) Then

		End If

		comboProperty.DataSource = proListProperties
		comboProperty.DisplayMember = "Name"
		comboProperty.ValueMember = "Type"

		If comboProperty.Items.Count > 0 Then
			comboProperty.SelectedItem = proListProperties(0)
		End If
	End Sub

	''' <summary>
	''' Fills the property list of the true branch's target. FillResultPropertiesFalse does the same
	''' for the false branch.
	''' </summary>
	Private Sub FillResultPropertiesTrue(ByVal voControl As ARControl)
		proListResultPropertiesTrue = New List(Of MyProperty)

		AddProperty(voControl, proListResultPropertiesTrue)

		comboResultPropertyTrue.DataSource = proListResultPropertiesTrue
		comboResultPropertyTrue.DisplayMember = "Name"
		comboResultPropertyTrue.ValueMember = "Type"

		If comboResultPropertyTrue.Items.Count > 0 Then
			comboResultPropertyTrue.SelectedItem = proListResultPropertiesTrue(0)
		End If
	End Sub

	Private Sub FillResultPropertiesFalse(ByVal voControl As ARControl)
		proListResultPropertiesFalse = New List(Of MyProperty)

		AddProperty(voControl, proListResultPropertiesFalse)

		comboResultPropertyFalse.DataSource = proListResultPropertiesFalse
		comboResultPropertyFalse.DisplayMember = "Name"
		comboResultPropertyFalse.ValueMember = "Type"

		If comboResultPropertyFalse.Items.Count > 0 Then
			comboResultPropertyFalse.SelectedItem = proListResultPropertiesFalse(0)
		End If
	End Sub

	''' <summary>
	''' Every target gets BackColor and Visible first, so BackColor is the default selection. Text
	''' is added for labels, check boxes and text boxes, and Checked is added only for check boxes.
	''' Any other target gets only the first two entries.
	''' </summary>
	Private Sub AddProperty(ByVal voControl As ARControl, ByRef voList As List(Of MyProperty))
		voList.Add(New MyProperty("BackColor", PropertyType.BackColor))
		voList.Add(New MyProperty("Visible", PropertyType.Visible))

		If clsBUltraWinGridPrintTools.IsLabel(voControl) Or clsBUltraWinGridPrintTools.IsCheckBox(voControl) Or clsBUltraWinGridPrintTools.IsTextBox(voControl) Then
			voList.Add(New MyProperty("Text", PropertyType.Text))
		End If
		If clsBUltraWinGridPrintTools.IsCheckBox(voControl) Then
			voList.Add(New MyProperty("Checked", PropertyType.Checked))
		End If
	End Sub

	''' <summary>
	''' Text offers all six operators, Checked offers equality only, and SelectedIndex 0 makes "="
	''' the default.
	''' </summary>
	Private Sub FillOperators(ByVal voProperty As MyProperty)
		proListOperators = New List(Of String)

		If voProperty Is Nothing Then
			' No property is selected, so no operators are offered.
		ElseIf voProperty.Type = PropertyType.BackColor Then
			proListOperators.Add(OP_EQUALS)
		ElseIf voProperty.Type = PropertyType.Checked Then
			proListOperators.Add(OP_EQUALS)
			proListOperators.Add(OP_NOT_EQUAL)
		ElseIf voProperty.Type = PropertyType.Text Then
			proListOperators.Add(OP_EQUALS)
			proListOperators.Add(OP_NOT_EQUAL)
			proListOperators.Add(OP_GREATER)
			proListOperators.Add(OP_SMALLER)
			proListOperators.Add(OP_GREATER_OR_EQUAL)
			proListOperators.Add(OP_SMALLER_OR_EQUAL)
		End If

		comboOperator.DataSource = proListOperators

		If comboOperator.Items.Count > 0 Then
			comboOperator.SelectedIndex = 0
		End If
	End Sub
#End Region

	''' <summary>
	''' Reads the single editor that FillPanelCondition placed. The exact-type test means a subclass
	''' would not match. A check box yields "True" or "False", and an empty panel yields "".
	''' </summary>
	Private Function GetConditionValue() As String
		Dim vValue As String = ""

		If PanelCondition.Controls.Count > 0 Then
			If PanelCondition.Controls(0).GetType Is GetType(System.Windows.Forms.CheckBox) Then
				vValue = CType(PanelCondition.Controls(0), System.Windows.Forms.CheckBox).Checked.ToString()
			ElseIf PanelCondition.Controls(0).GetType Is GetType(System.Windows.Forms.TextBox) Then
				vValue = CType(PanelCondition.Controls(0), System.Windows.Forms.TextBox).Text
			End If
		End If

		Return vValue
	End Function

	' this function creates the Format Sub of the chosen section with the condition 
	Private Sub CreateCondition()
		' The section type's enum name, e.g. "Detail", is used as the class name in the generated
		' CType.
		Dim vSectionString As String = CType(comboSection.SelectedItem, MySection).Section.Type.ToString()
		' The displayed text is the section's Name. It becomes both the routine's name and the key
		' for the Sections lookup.
		Dim vSectionName As String = comboSection.Text

		Dim vControlString As String = comboControl.Text
		Dim vCastString As String = ""

		' here determine the Datatype for decision checking for ( = , <>, > ,<...)
		Dim vCompareDatatype As String = ""

		' Each of these is Nothing when its list is empty.
		Dim vChosenControlProperty As MyProperty = CType(comboProperty.SelectedItem, MyProperty)
		Dim vResultPropertyTrue As MyProperty = CType(comboResultPropertyTrue.SelectedItem, MyProperty)
		Dim vResultPropertyFalse As MyProperty = CType(comboResultPropertyFalse.SelectedItem, MyProperty)

		Dim vOperator As String = comboOperator.Text

		Dim vConditionValue As String = GetConditionValue() 'value for condition 

		' type is needed for comparition
		If vChosenControlProperty Is Nothing Then
			' No condition property is selected, so no datatype is chosen.
		ElseIf vChosenControlProperty.Type = PropertyType.Text Then
			' Equals and not-equal compare as decimal only when the value parses. For example,
			' "12.5" becomes a decimal test, while "abc" becomes a quoted string test. Ordering
			' operators do the same.
			If vOperator = OP_EQUALS Or vOperator = OP_NOT_EQUAL Then
				Dim vDecimalDEC As Decimal = 0
				' TryParse uses the current culture, the same culture as the Decimal.Parse that
				' builds the If line later.
				If Decimal.TryParse(vConditionValue, vDecimalDEC) Then


					vCompareDatatype = "decimal"
				Else
					vCompareDatatype = "string"
				End If
			Else
				' For ordering operators the generated script runs Decimal.Parse on the control's
				' Text when the typed value is numeric, and compares as string otherwise.
				Dim vOrderDEC As Decimal = 0
				If Decimal.TryParse(vConditionValue, vOrderDEC) Then
					vCompareDatatype = "decimal"
				Else
					vCompareDatatype = "string"
				End If
			End If
		ElseIf vChosenControlProperty.Type = PropertyType.Checked Then
			' The check box value "True" or "False" is lowercased when the If line is written.
			vCompareDatatype = "bool"
		End If

		Dim vCondition As String = ""
		' For a section named Detail1 this gives "Public Sub Detail1_Format()".
		vCondition &= "Public Sub " & vSectionName & "_Format()" & Environment.NewLine

		' For that example this gives "Dim vSection As DataDynamics.ActiveReports.Detail =
		' CType(rpt.Sections("Detail1"), DataDynamics.ActiveReports.Detail)". The generated code
		' expects an identifier named rpt.
		vCondition &= "  Dim vSection As DataDynamics.ActiveReports." & vSectionString & " = CType(rpt.Sections(""" & vSectionName & """), DataDynamics.ActiveReports." & vSectionString & ")" & Environment.NewLine

		If vCompareDatatype = "" OrElse comboControl.SelectedItem Is Nothing Then
			' Without a condition control or property there is nothing to compare, so the routine gets
			' no If block.
			RichTextBox1.Text = vCondition & "End Sub" & Environment.NewLine
			Return
		End If

		' For a text box named Field1 this gives CType(vSection.Controls("Field1"),
		' DataDynamics.ActiveReports.TextBox).
		vCastString = GetCastedString(comboControl)

		vCondition &= "  Dim vVar as "
		If vCompareDatatype = "string" Then
			vCondition &= "String = " & vCastString & ".Text" & Environment.NewLine
		ElseIf vCompareDatatype = "bool" Then
			vCondition &= "Boolean = " & vCastString & ".Checked" & Environment.NewLine
		ElseIf vCompareDatatype = "decimal" Then
			' The control's Text is parsed when the report runs, not now.
			vCondition &= "Decimal = Decimal.Parse(" & vCastString & ".Text)" & Environment.NewLine
		End If


		If vCompareDatatype = "string" Then
			' Embedded quotes are doubled, so the value say "hi" becomes "say ""hi""". With "<>"
			' and abc the line is "If (vVar <> "abc") Then".
			vCondition &= "  If (vVar " & vOperator & " " & """" & vConditionValue.Replace("""", """""") & """)" & " Then" & Environment.NewLine
		ElseIf vCompareDatatype = "bool" Then
			vCondition &= "  If (vVar " & vOperator & " " & vConditionValue.ToLower() & ")" & " Then" & Environment.NewLine
		ElseIf vCompareDatatype = "decimal" Then
			' This parse succeeds because TryParse accepted the same text under the same culture.
			' The invariant output keeps a period as separator, e.g. "12,5" typed under a German
			' culture is written as 12.5.
			vCondition &= "  If (vVar " & vOperator & " " & Decimal.Parse(vConditionValue).ToString(System.Globalization.CultureInfo.InvariantCulture) & ")" & " Then" & Environment.NewLine
		End If

		' Both branches are always emitted. The true branch comes first, then Else, then the false
		' branch, each appended through the ByRef string.
		CreateIfStatement(vCondition, PanelResultTrue, comboResultPropertyTrue, comboResultControlTrue)

		vCondition &= "  Else" & Environment.NewLine
		CreateIfStatement(vCondition, PanelResultFalse, comboResultPropertyFalse, comboResultControlFalse)

		vCondition &= "  End If" & Environment.NewLine

		vCondition &= "End Sub" & Environment.NewLine

		RichTextBox1.Text = vCondition
	End Sub

	''' <summary>
	''' Reads the panel's Controls(0), which FillPanelResult created for the selected type: a button
	''' for BackColor, a check box for Visible or Checked, and a text box for Text. The four-space
	''' indent nests the line inside the If.
	''' </summary>
	Private Sub CreateIfStatement(ByRef vCondition As String, ByVal voResultPanel As Panel, ByVal voComboProperty As ComboBox, ByVal voComboControl As ComboBox)
		Dim vResultProperty As MyProperty = CType(voComboProperty.SelectedItem, MyProperty)

		Dim vCastString As String = GetCastedString(voComboControl)

		vCondition &= "    " & vCastString

		If vResultProperty.Type = PropertyType.BackColor Then
			' ToArgb returns a signed 32-bit value, so opaque red (FF FF 00 00) is written as
			' FromArgb(-65536). If no color was chosen, the button's default BackColor is used.
			Dim vColor As Integer = voResultPanel.Controls(0).BackColor.ToArgb
			vCondition &= ".BackColor = System.Drawing.Color.FromArgb(" & vColor & ")" & Environment.NewLine
		ElseIf vResultProperty.Type = PropertyType.Visible Then
			Dim vVisibile As Boolean = CType(voResultPanel.Controls(0), System.Windows.Forms.CheckBox).Checked
			vCondition &= ".Visible = " & vVisibile.ToString().ToLower() & Environment.NewLine
		ElseIf vResultProperty.Type = PropertyType.Text Then
			Dim vText As String = CType(voResultPanel.Controls(0), System.Windows.Forms.TextBox).Text
			' Quotes are doubled as in the condition, so the text stays a valid VB string literal.
			vCondition &= ".Text = """ & vText.Replace("""", """""") & """" & Environment.NewLine
		ElseIf vResultProperty.Type = PropertyType.Checked Then
			Dim vChecked As Boolean = CType(voResultPanel.Controls(0), System.Windows.Forms.CheckBox).Checked
			vCondition &= ".Checked = " & vChecked.ToString().ToLower() & Environment.NewLine
		End If
	End Sub

	''' <summary>
	''' Wraps the control expression in a CType to the ActiveReports class that matches the control
	''' kind. The section entry, whose Control is Nothing, is cast to Section.
	''' </summary>
	Private Function GetCastedString(ByVal voComboControl As ComboBox) As String
		Dim vString As String = ""
		Dim vControl As MyControl = CType(voComboControl.SelectedItem, MyControl)

		vString &= "CType(" & GetControlString(voComboControl) & ", DataDynamics.ActiveReports."
		' Entscheidung fuer verschiedene ARElemente 
		If clsBUltraWinGridPrintTools.IsCheckBox(vControl.Control) Then
			vString &= "CheckBox)"
		ElseIf clsBUltraWinGridPrintTools.IsLabel(vControl.Control) Then
			vString &= "Label)"
		ElseIf clsBUltraWinGridPrintTools.IsTextBox(vControl.Control) Then
			vString &= "TextBox)"
		ElseIf clsBUltraWinGridPrintTools.IsPicture(vControl.Control) Then
			vString &= "Picture)"
		ElseIf clsBUltraWinGridPrintTools.IsShape(vControl.Control) Then
			vString &= "Shape)"
		ElseIf clsBUltraWinGridPrintTools.IsLine(vControl.Control) Then
			vString &= "Line)"
		ElseIf vControl.Control Is Nothing Then
			vString &= "Section)"
		End If

		Return vString
	End Function

	''' <summary>
	''' The section entry maps to the vSection variable declared in the generated routine. Other
	''' entries are looked up by the combo's displayed text, which is the control's Name.
	''' </summary>
	Private Function GetControlString(ByVal vCombo As ComboBox) As String
		Dim vString As String = ""
		Dim vMyControl As MyControl = CType(vCombo.SelectedItem, MyControl)

		If vMyControl.Control Is Nothing Then
			vString &= "vSection"
		Else
			vString &= "vSection.Controls(" & """"
			vString &= vCombo.Text
			vString &= """)"
		End If

		Return vString
	End Function


#Region "Form"
	''' <summary>
	''' Generates a preview without closing the form.
	''' </summary>
	Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        CreateCondition()
	End Sub

	''' <summary>
	''' Generates the routine into RichTextBox1, then closes the form.
	''' </summary>
	Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        CreateCondition()
		Close()
	End Sub

	''' <summary>
	''' Closes without generating, so RichTextBox1 keeps any earlier preview.
	''' </summary>
	Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
		Close()
	End Sub

	''' <summary>
	''' Rebuilds the condition control list and both result control lists. Each DataSource
	''' assignment cascades into the property, operator and panel fills.
	''' </summary>
	Private Sub comboSection_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboSection.SelectedIndexChanged
		FillControls(CType(comboSection.SelectedItem, MySection).Section)
		FillResultControls(CType(comboSection.SelectedItem, MySection).Section)
	End Sub

	Private Sub comboControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboControl.SelectedIndexChanged
		Dim vMyControl As MyControl = CType(comboControl.SelectedItem, MyControl)
		' SelectedItem is Nothing when the section has no controls.
		FillProperties(If(vMyControl Is Nothing, Nothing, vMyControl.Control))
	End Sub

	''' <summary>
	''' Operators and the condition editor are rebuilt together, so the editor always matches the
	''' chosen property.
	''' </summary>
	Private Sub comboProperty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProperty.SelectedIndexChanged
		FillOperators(CType(comboProperty.SelectedItem, MyProperty))
		FillPanelCondition(CType(comboProperty.SelectedItem, MyProperty))
	End Sub

	''' <summary>
	''' The operator is read from comboOperator.Text only when the routine is generated.
	''' </summary>
	Private Sub comboOperator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboOperator.SelectedIndexChanged

	End Sub

	Private Sub comboResultPropertyTrue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboResultPropertyTrue.SelectedIndexChanged
		FillPanelResult(comboResultPropertyTrue, PanelResultTrue)
	End Sub

	Private Sub comboResultPropertyFalse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboResultPropertyFalse.SelectedIndexChanged
		FillPanelResult(comboResultPropertyFalse, PanelResultFalse)
	End Sub

#Region "Panels"
	''' <summary>
	''' Disposing a child control removes it from the panel's Controls, so the loop on index 0 ends.
	''' The new editor is sized to fill the panel.
	''' </summary>
	Private Sub FillPanelCondition(ByVal voProperty As MyProperty)
		While PanelCondition.Controls.Count > 0
			PanelCondition.Controls(0).Dispose()
		End While
		PanelCondition.Controls.Clear()

		If voProperty Is Nothing Then
			' No property is selected, so the panel stays empty.
		ElseIf voProperty.Type = PropertyType.Checked Then
			Dim vCheckbox As New System.Windows.Forms.CheckBox
			vCheckbox.Width = PanelCondition.Width
			vCheckbox.Height = PanelCondition.Height

			PanelCondition.Controls.Add(vCheckbox)
		ElseIf voProperty.Type = PropertyType.Text Then
			Dim vTextbox As New System.Windows.Forms.TextBox
			vTextbox.Width = PanelCondition.Width
			vTextbox.Height = PanelCondition.Height

			PanelCondition.Controls.Add(vTextbox)
		End If
	End Sub

	''' <summary>
	''' Same teardown as FillPanelCondition. AddProperty gives every result list at least two
	''' entries, so a selection exists once the list is bound.
	''' </summary>
	Private Sub FillPanelResult(ByVal voComboProperty As ComboBox, ByVal voPanelResult As Panel)
		While voPanelResult.Controls.Count > 0
			voPanelResult.Controls(0).Dispose()
		End While
		voPanelResult.Controls.Clear()

		Dim vProperty As MyProperty = CType(voComboProperty.SelectedItem, MyProperty)

		If vProperty.Type = PropertyType.BackColor Then
			' Backcolor
			Dim vResultBackColor As New Button
			' Each new button gets the handler, and the button is disposed on the next refill.
			AddHandler vResultBackColor.Click, AddressOf btnColorDialog_Click
			vResultBackColor.Text = "Color..."
			vResultBackColor.Width = voPanelResult.Width
			vResultBackColor.Height = voPanelResult.Height

			voPanelResult.Controls.Add(vResultBackColor)
		ElseIf vProperty.Type = PropertyType.Checked Or vProperty.Type = PropertyType.Visible Then
			' Checked or Visible
			Dim vResultVisible As New System.Windows.Forms.CheckBox
			vResultVisible.Width = voPanelResult.Width
			vResultVisible.Height = voPanelResult.Height

			voPanelResult.Controls.Add(vResultVisible)
		ElseIf vProperty.Type = PropertyType.Text Then
			' Text 
			Dim vResultText As New System.Windows.Forms.TextBox
			vResultText.Width = voPanelResult.Width
			vResultText.Height = voPanelResult.Height

			voPanelResult.Controls.Add(vResultText)
		End If
	End Sub

	''' <summary>
	''' One handler serves both branches. The sender is the clicked button, so the color lands on
	''' the right branch, and CreateIfStatement reads it back from BackColor. A cancelled dialog
	''' leaves the color unchanged.
	''' </summary>
	Private Sub btnColorDialog_Click(sender As Object, e As EventArgs)
		If ColorDialog1.ShowDialog() = DialogResult.OK Then
			CType(sender, Button).BackColor = ColorDialog1.Color
		End If
	End Sub
#End Region
#End Region

	''' <summary>
	''' Refreshes the true branch's property list for the new target. The property combo's handler
	''' then rebuilds PanelResultTrue.
	''' </summary>
	Private Sub comboResultControlTrue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboResultControlTrue.SelectedIndexChanged
		FillResultPropertiesTrue(CType(comboResultControlTrue.SelectedItem, MyControl).Control)
	End Sub

	''' <summary>
	''' Same for the false branch, and its property handler rebuilds PanelResultFalse.
	''' </summary>
	Private Sub comboResultControlFalse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboResultControlFalse.SelectedIndexChanged
		FillResultPropertiesFalse(CType(comboResultControlFalse.SelectedItem, MyControl).Control)
	End Sub
End Class
End Namespace
