Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports talnotec.win.Controls
Imports talnotec.win.UI

''' <summary>
''' The wizard, the combo helpers, styles, scaling and screen placement of talnotec.win, driven the way
''' a program of its users would drive them (the buttons are clicked in code, so it runs unattended).
''' </summary>
Module ExamplePart2

    ''' <summary>
    ''' Assigned in Run before InitializeWizard, so the Handles clauses below are attached to that
    ''' instance when the wizard raises its first event.
    ''' </summary>
    Private WithEvents Wizard As SBWizard
    Private NameBox As TextBox

    ''' <summary>
    ''' Only logs which tab is being filled; vAction is left as the wizard passed it.
    ''' </summary>
    Private Sub Wizard_FillPage(voInfraTab As UltraTab, vFirstTime As Boolean, vForward As Boolean, ByRef vAction As SBWizard.SBWizardPageFillAction) Handles Wizard.FillPage
        Console.WriteLine("  wizard shows page {0} (first time: {1})", voInfraTab.Index, vFirstTime)
    End Sub

    ''' <summary>
    ''' At route point 0 the Next flag is OR-ed in, so any flags the wizard already chose stay set
    ''' and Next is added to them.
    ''' </summary>
    Private Sub Wizard_PageSelected(vRoutePoint As Integer, ByRef vButtonSelection As Integer) Handles Wizard.PageSelected
        If vRoutePoint = 0 Then vButtonSelection = vButtonSelection Or SBWizard.WIZBTN_NEXT
    End Sub

    ''' <summary>
    ''' A Finish or Next press is held back only on tab 1 (the Name page) while NameBox is empty. In
    ''' Run the first Finish press comes with the box empty and is cancelled; the second comes after
    ''' it holds "Example" and goes through.
    ''' </summary>
    Private Sub Wizard_PageInputCheck(voInfratab As UltraTab, ByRef vCancel As Boolean) Handles Wizard.PageInputCheck
        vCancel = voInfratab.Index = 1 AndAlso NameBox.Text = ""
        If vCancel Then Console.WriteLine("  page 1 needs a name: the wizard stays")
    End Sub

    Private Sub Wizard_FinishClick() Handles Wizard.FinishClick
        Console.WriteLine("  finished with the name '{0}'", NameBox.Text)
    End Sub

    ''' <summary>
    ''' Looks the button up by its control name in the wizard's own Controls. An unknown name gives
    ''' Nothing, and PerformClick then fails; a control that isn't a Button fails the cast.
    ''' </summary>
    Private Sub Press(button As String)
        CType(Wizard.Controls(button), Button).PerformClick()
    End Sub

    Public Sub Run()
        Using form As New Form With {.Text = "Wizard", .Size = New Size(500, 300)}
            Dim tabs As New UltraTabControl With {.Dock = DockStyle.Fill}
            ' Five tabs with indexes 0 to 4; index 1 is the Name page that PageInputCheck tests.
            For Each page In {"Welcome", "Name", "Summary", "Working", "Done"}
                tabs.TabPages.Add(page)
            Next
            NameBox = New TextBox
            tabs.TabPages(1).Controls.Add(NameBox)
            ' The wizard is docked below the tabs, so its buttons take the bottom strip of the
            ' form.
            Wizard = New SBWizard With {.Dock = DockStyle.Bottom}
            form.Controls.AddRange({tabs, Wizard})
            ' Show is not modal, so Run carries on and drives the wizard from code while the form
            ' stays open.
            form.Show()

            Console.WriteLine("Job 2, wizard over the route 0, 1, 3, 4 (page 2 left out):")
            ' The route lists tab indexes in the order they are visited; 2 (Summary) is absent, so
            ' Next and Back pass over it.
            Wizard.InitializeWizard(tabs, New List(Of Integer) From {0, 1, 3, 4}, Nothing)
            Press("cmdNext")
            Press("cmdFinish")
            NameBox.Text = "Example"
            Press("cmdFinish")
            Wizard.JobCompleted()
            ' Lists the texts of the wizard's controls that are still visible after JobCompleted,
            ' which shows which buttons it leaves on screen.
            Console.WriteLine("  on page {0}, visible: {1}", Wizard.SelectedPage,
                              String.Join(", ", From c As Control In Wizard.Controls Where c.Visible Select c.Text))

            Console.WriteLine("Job 4, combo editor from a DataTable:")
            Dim cities As New DataTable
            cities.Columns.Add("Id", GetType(Integer))
            cities.Columns.Add("Name", GetType(String))
            cities.Rows.Add(1, "Oulu")
            cities.Rows.Add(2, "Espoo")
            Dim combo As New UltraComboEditor
            form.Controls.Add(combo)
            SBInfragisticsComboEdit.FillInfragisticsSingleSelectCombo(combo, cities, "Name", "Id", Nothing, True, 0, 1)
            Console.WriteLine("  items: {0}; selected: {1} = {2}", String.Join(", ", combo.Items.Select(Function(i) i.DisplayText)), combo.Value, combo.Text)
            ' Arguments are evaluated left to right, so the selection call runs before combo.Text
            ' is read. Value 2 is Espoo's Id, and the printed text is the one after selecting it.
            Console.WriteLine("  select Espoo by its value: {0} -> {1}", SBInfragisticsComboEdit.SelectValueIfExistFromInfraCombo(combo, 2), combo.Text)

            Console.WriteLine("Job 6, style set, scaling and screens:")
            Using other As New Form
                Dim manager As New Infragistics.Win.UltraWinForm.UltraFormManager(New System.ComponentModel.Container)
                Dim styles As New FormStyleManager("Office2013")
                styles.InitializeStyles(form, manager)
                ' Reads back the style set names after InitializeStyles, to show that the wizard's
                ' button and the form manager picked up the named set.
                Console.WriteLine("  style set of the wizard's buttons and the form manager: {0}, {1}", Wizard.StyleSetNameNextButton, manager.StyleSetName)
                ' The scaled size is printed next to the bounds of the screen showing the form, so
                ' it can be read against that screen.
                Console.WriteLine("  scaled to {0} on a screen of {1}", FormScaler.ScaleForm(form, New FormScaleSettings With {.Height768 = 400, .HeightLessThan768 = 300, .Width1366 = 800, .WidthLessThan1366 = 600}), Screen.FromControl(form).Bounds.Size)
                Dim screens As New SBScreen
                ' other is never shown; only its placement is asked for, relative to form.
                Console.WriteLine("  monitors: {0}; second form placed on another one: {1}", screens.VideoScreenList.Length, screens.TwoScreenMode(form, other))
                Console.WriteLine("  beside it instead: {0}", screens.OneScreenMode(form, other.Bounds, ContentAlignment.MiddleRight, 0.5))
            End Using
        End Using
    End Sub

End Module
