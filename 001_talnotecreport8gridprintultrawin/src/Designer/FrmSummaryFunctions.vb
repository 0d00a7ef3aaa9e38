' Offers a dialog for choosing how a summary is computed for a text box on a section report. The
' constructor stores the report and text box, reads which section type holds the text box, fills
' the option combo boxes from fixed enum values and from the report's bound fields and group
' headers, then fills a list of preset summaries. Picking a preset clears every combo and then
' selects fixed indices in the function, running and type combos, and the first group for group
' row counts. The caller reads the chosen options through the read-only properties, which return
' each combo's displayed text.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Document.Section

Namespace Designer
Friend Class FrmSummaryFunctions
    'Gridprint.
    Public Sub New(ByVal voAR As SectionReport,
                   ByVal voTextBox As GrapeCity.ActiveReports.SectionReportModel.TextBox)
        ' This call is required by the designer.
        InitializeComponent()
        ' Both fields must be set before the calls below, which read the report sections and the
        ' text box parent.
        proAR = voAR
        proTextBox = voTextBox

        'Get Informations about the position of the TextBox.
        GetControlPosition()
        ' FillCombos must run before FillListBox, which decides on the group presets from the
        ' group combo's item count; GetControlPosition must also run before it, since the group
        ' row presets depend on the section type.
        FillCombos()
        FillListBox()

    End Sub
#Region "Properties"
    Private proAR As SectionReport
    Private proTextBox As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Backs the group combo; each entry pairs a group header section with its name.
    ''' </summary>
    Private proListGroupHeaders As List(Of MyGroupHeader)
    Private proListDataFields As List(Of String)
    Private proListDistinct As List(Of String)
    ''' <summary>
    ''' Type of the section that holds the text box, set once in the constructor.
    ''' </summary>
    Private proControlPosition As SectionType
    ''' <summary>
    ''' The preset captions come from resources; the list shows these strings, and the selection
    ''' handler matches the chosen text against the same fields.
    ''' </summary>
    Private prTotalPageCount As String = My.Resources.UIString.FunctionTotalPageCount
    Private prRunningPageNumbering As String = My.Resources.UIString.FunctionRunningPageNumbering
    Private prTotalGroupCount As String = My.Resources.UIString.FunctionTotalGroupCount
    Private prRunningGroupNumbering As String = My.Resources.UIString.FunctionRunningGroupNumbering
    Private prTotalRowCount As String = My.Resources.UIString.FunctionTotalRowCount
    Private prRunningRowNumbering As String = My.Resources.UIString.FunctionRunningRowNumbering
    Private prTotalRowsInGroupFooter As String = My.Resources.UIString.FunctionTotalRowsInGroupFooter
    Private prTotalRowsInGroupHeader As String = My.Resources.UIString.FunctionTotalRowsInGroupHeader
#End Region
#Region "General Methods"
    Private Sub GetControlPosition()
        ' The text box's parent is cast to Section to read its type, so the text box must sit
        ' directly in a section.
        proControlPosition = CType(CType(proTextBox, ARControl).Parent, Section).Type
    End Sub

    Private Sub FillListBox()
        ' The handler matches presets by their text, not by their position in the list, so this
        ' order only affects what the user sees.
        lstSummaries.Items.Add(prTotalPageCount)

        lstSummaries.Items.Add(prTotalRowCount)

        ' The item count is treated as a Boolean, so any nonzero count passes. The group count and
        ' numbering are offered when the report has a group header; the rows in a group only when
        ' the text box also sits in a group header or footer.
        If ComboGroup.Items.Count Then
            lstSummaries.Items.Add(prTotalGroupCount)
            lstSummaries.Items.Add(prRunningGroupNumbering)
            If proControlPosition = SectionType.GroupFooter Then
                lstSummaries.Items.Add(prTotalRowsInGroupFooter)
            ElseIf proControlPosition = SectionType.GroupHeader Then
                lstSummaries.Items.Add(prTotalRowsInGroupHeader)
            End If
        End If

        lstSummaries.Items.Add(prRunningPageNumbering)

        lstSummaries.Items.Add(prRunningRowNumbering)
    End Sub
    'Properties
    Public ReadOnly Property ComboDataFieldValue() As String
        Get
            ' Each property returns the combo's visible text, so callers get the caption shown
            ' rather than an index or enum value; for the group combo this is the header name.
            Return ComboDataField.Text
        End Get
    End Property
    Public ReadOnly Property ComboDistinctValue() As String
        Get
            Return ComboDistinct.Text
        End Get
    End Property
    Public ReadOnly Property ComboGroupValue() As String
        Get
            Return ComboGroup.Text
        End Get
    End Property
    Public ReadOnly Property ComboFunctionValue() As String
        Get
            Return ComboFunction.Text
        End Get
    End Property
    Public ReadOnly Property ComboRunningValue() As String
        Get
            Return ComboRunning.Text
        End Get
    End Property
    Public ReadOnly Property ComboTypeValue() As String
        Get
            Return ComboType.Text
        End Get
    End Property
#End Region
#Region "Operator Methods"
    Private Sub FillCombos()
        FillComboDatafieldAndDistinct()
        FillComboFunction()
        FillComboGroup()
        FillComboRunning()
        FillComboType()
    End Sub
    Private Sub FillComboDatafieldAndDistinct()
        'Datafield and DatafieldDistinct
        proListDataFields = New List(Of String)
        proListDistinct = New List(Of String)
        For Each oSec As GrapeCity.ActiveReports.SectionReportModel.Section In proAR.Sections
            For Each oARC As GrapeCity.ActiveReports.SectionReportModel.ARControl In oSec.Controls
                If Not String.IsNullOrEmpty(oARC.DataField) Then
                    proListDataFields.Add(oARC.DataField)
                    proListDistinct.Add(oARC.DataField)
                End If
            Next
        Next

        ComboDataField.DataSource = proListDataFields
        ComboDistinct.DataSource = proListDistinct
        ' Both lists have the same length, so checking one combo covers both; with no bound fields
        ' both stay unselected.
        If ComboDataField.Items.Count > 0 Then
            ComboDataField.SelectedIndex = 0
            ComboDistinct.SelectedIndex = 0
        Else
            ComboDataField.SelectedIndex = -1
            ComboDistinct.SelectedIndex = -1
        End If
    End Sub
    ''' <summary>
    ''' The order of the items matters because the selection handler refers to them by index: index
    ''' 2 is Count and index 11 is DCount.
    ''' </summary>
    Private Sub FillComboFunction()
        'Functions
        ComboFunction.Items.Add(SummaryFunc.Sum)
        ComboFunction.Items.Add(SummaryFunc.Avg)
        ComboFunction.Items.Add(SummaryFunc.Count)
        ComboFunction.Items.Add(SummaryFunc.Min)
        ComboFunction.Items.Add(SummaryFunc.Max)
        ComboFunction.Items.Add(SummaryFunc.Var)
        ComboFunction.Items.Add(SummaryFunc.VarP)
        ComboFunction.Items.Add(SummaryFunc.StdDev)
        ComboFunction.Items.Add(SummaryFunc.StdDevP)
        ComboFunction.Items.Add(SummaryFunc.DSum)
        ComboFunction.Items.Add(SummaryFunc.DAvg)
        ComboFunction.Items.Add(SummaryFunc.DCount)
        ComboFunction.Items.Add(SummaryFunc.DMin)
        ComboFunction.Items.Add(SummaryFunc.DMax)
        ComboFunction.Items.Add(SummaryFunc.DVar)
        ComboFunction.Items.Add(SummaryFunc.DVarP)
    End Sub
    Private Sub FillComboGroup()
        'Group headers
        proListGroupHeaders = New List(Of MyGroupHeader)
        For Each oSec As GrapeCity.ActiveReports.SectionReportModel.Section In proAR.Sections
            If oSec.Type = Document.Section.SectionType.GroupHeader Then
                ' The section name is kept for display; the cast relies on the type check just
                ' above.
                proListGroupHeaders.Add(New MyGroupHeader(oSec.Name, CType(oSec, GroupHeader)))

            End If
        Next
        ComboGroup.DataSource = proListGroupHeaders
        ' These strings must match the MyGroupHeader property names, because the binding looks the
        ' properties up by name.
        ComboGroup.DisplayMember = "Name"
        ComboGroup.ValueMember = "Header"

        ' With no group headers the combo is disabled, and FillListBox then leaves out the group
        ' presets.
        If ComboGroup.Items.Count = 0 Then
            ComboGroup.Enabled = False
            ComboGroup.SelectedIndex = -1
        End If
    End Sub
    ''' <summary>
    ''' The handler assumes index 0 is None, 1 is Group and 2 is All.
    ''' </summary>
    Private Sub FillComboRunning()
        'Running
        ComboRunning.Items.Add(SummaryRunning.None)
        ComboRunning.Items.Add(SummaryRunning.Group)
        ComboRunning.Items.Add(SummaryRunning.All)
    End Sub
    ''' <summary>
    ''' Indices 0 to 4 follow this order; the handler selects 1 for GrandTotal, 3 for PageTotal and
    ''' 4 for PageCount.
    ''' </summary>
    Private Sub FillComboType()
        'Type
        ComboType.Items.Add(SummaryType.None)
        ComboType.Items.Add(SummaryType.GrandTotal)
        ComboType.Items.Add(SummaryType.SubTotal)
        ComboType.Items.Add(SummaryType.PageTotal)
        ComboType.Items.Add(SummaryType.PageCount)
    End Sub
    ''' <summary>
    ''' Clears every selection so that a preset starts from nothing; the data field, distinct and
    ''' group combos stay empty unless a case below sets them.
    ''' </summary>
    Private Sub ResetCombos()
        ComboDataField.SelectedIndex = -1
        ComboDistinct.SelectedIndex = -1
        ComboFunction.SelectedIndex = -1
        ComboGroup.SelectedIndex = -1
        ComboRunning.SelectedIndex = -1
        ComboType.SelectedIndex = -1
    End Sub
    Private Sub ResetError()
        ' Removes any error marks shown next to the form's controls.
        ErrorProvider1.Clear()
    End Sub
#End Region
#Region "Dialog Controls (Event handling)"
    'Change Params
    Private Sub pictureHelpFunction_Click(sender As System.Object,
                                          e As System.EventArgs) _
                                          Handles pictureHelpFunction.Click
        ' Opens a new modeless help window on each click.
        Dim oFrm As New FrmFunctionHelp
        oFrm.Show()
    End Sub
    Private Sub lstSummaries_SelectedIndexChanged(sender As Object,
                                                  e As EventArgs) _
                                                  Handles lstSummaries.SelectedIndexChanged
        Dim lsSummary As String = lstSummaries.SelectedItem.ToString

        ' The reset runs before the Select so that no option from an earlier preset lingers.
        ResetCombos()

        ResetError()


        ' Each case selects fixed indices; for example, the total page count preset picks function
        ' 2 (Count), running 0 (None) and type 4 (PageCount), while the running row numbering
        ' preset picks function 2, running 2 (All) and type 1 (GrandTotal).
        Select Case lsSummary
            Case prTotalPageCount
                ComboFunction.SelectedIndex = 2
                ComboRunning.SelectedIndex = 0
                ComboType.SelectedIndex = 4
            Case prTotalRowCount
                ComboFunction.SelectedIndex = 2
                ComboRunning.SelectedIndex = 0
                ComboType.SelectedIndex = 1
            Case prTotalGroupCount
                ' Index 11 is DCount, so the group presets count distinct values rather than rows.
                ComboFunction.SelectedIndex = 11
                ComboRunning.SelectedIndex = 0
                ComboType.SelectedIndex = 1
            Case prTotalRowsInGroupFooter
                ComboFunction.SelectedIndex = 2
                ComboRunning.SelectedIndex = 1
                ComboType.SelectedIndex = 3
                ' Index 0 exists here because this preset is listed only when the group combo has
                ' items.
                ComboGroup.SelectedIndex = 0
            Case prTotalRowsInGroupHeader
                ComboFunction.SelectedIndex = 2
                ComboRunning.SelectedIndex = 0
                ComboType.SelectedIndex = 3
                ComboGroup.SelectedIndex = 0
            Case prRunningPageNumbering
                ComboFunction.SelectedIndex = 2
                ComboRunning.SelectedIndex = 2
                ComboType.SelectedIndex = 4
            Case prRunningRowNumbering
                ComboFunction.SelectedIndex = 2
                ComboRunning.SelectedIndex = 2
                ComboType.SelectedIndex = 1
            Case prRunningGroupNumbering
                ComboFunction.SelectedIndex = 11
                ComboRunning.SelectedIndex = 2
                ComboType.SelectedIndex = 1

        End Select
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' OK and Cancel both just close the form; the chosen values stay readable through the
        ' properties.
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Wraps a group header with its name so the group combo can bind to Name for display and to
    ''' Header for its value.
    ''' </summary>
    Private Class MyGroupHeader
        Private prName As String
        Private proHeader As GroupHeader
        Public Sub New(ByVal vName As String, _
                       ByVal vHeader As GroupHeader)
            prName = vName
            proHeader = vHeader
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return prName
            End Get
        End Property
        Public ReadOnly Property Header As GroupHeader
            Get
                Return proHeader
            End Get
        End Property
    End Class
End Class
End Namespace
