Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.UltraWinTabControl
Imports talnotec.win.Controls
Imports talnotec.win.UI
Imports Xunit

''' <summary>talnotec.win's wizard, the combo helpers, styles, scaling and screens.</summary>
Public Class Part2Tests

    ''' <summary>A shown form with a tab control of five pages and an SBWizard bound to it.</summary>
    Private Class WizardHost
        Inherits Form
        ''' <summary>
        ''' Pages 0 to 4; the routes in the tests are lists of these indices.
        ''' </summary>
        Public ReadOnly Tabs As New UltraTabControl With {.Dock = DockStyle.Fill}
        ''' <summary>
        ''' WithEvents lets the Handles clauses below receive the wizard's events.
        ''' </summary>
        Public WithEvents Wizard As New SBWizard With {.Dock = DockStyle.Bottom}
        ''' <summary>
        ''' Input sits on page 2, and PageInputCheck reads it.
        ''' </summary>
        Public ReadOnly Input As New TextBox
        ''' <summary>
        ''' Set only by FinishClick and read by the tests.
        ''' </summary>
        Public Finished As Boolean

        Public Sub New()
            For i = 0 To 4
                Tabs.TabPages.Add("Page " & i)
            Next
            Tabs.TabPages(2).Controls.Add(Input)
            Controls.Add(Tabs)
            Controls.Add(Wizard)
            ' The form is shown at once, because PerformClick does nothing on a button that cannot
            ' be selected.
            Show()
        End Sub

        ' The host adds Next to the first page, which only shows Cancel by itself.
        Private Sub Wizard_PageSelected(vRoutePoint As Integer, ByRef vButtonSelection As Integer) Handles Wizard.PageSelected
            ' vButtonSelection holds button flags; Or adds Next and keeps the ones already set.
            If Wizard.SelectedRouteIndex = 0 Then vButtonSelection = vButtonSelection Or SBWizard.WIZBTN_NEXT
        End Sub

        ' Page 2 needs some input before the wizard goes on.
        Private Sub Wizard_PageInputCheck(voInfratab As UltraTab, ByRef vCancel As Boolean) Handles Wizard.PageInputCheck
            ' Only page 2 with an empty Input cancels, which blocks Finish there until text is
            ' entered.
            vCancel = voInfratab.Index = 2 AndAlso Input.Text = ""
        End Sub

        Private Sub Wizard_FinishClick() Handles Wizard.FinishClick
            Finished = True
        End Sub

        Public Function Btn(name As String) As Button
            ' Buttons are found by name among the wizard's child controls; an unknown name yields
            ' Nothing.
            Return CType(Wizard.Controls(name), Button)
        End Function

        Public Sub Press(name As String)
            Btn(name).PerformClick()
            ' DoEvents processes the messages the click posted before the caller asserts.
            Application.DoEvents()
        End Sub
    End Class

    ''' <summary>
    ''' The route {0, 2, 3, 4} leaves out page 1, so Next from page 0 lands on page 2.
    ''' </summary>
    <Fact>
    Public Sub WizardGoesThroughItsRouteWithNextBackAndFinish()
        Using host As New WizardHost
            Assert.True(host.Wizard.InitializeWizard(host.Tabs, New List(Of Integer) From {0, 2, 3, 4}, Nothing))
            Assert.Equal(0, host.Wizard.SelectedPage)
            Assert.Equal("&Next >", host.Btn("cmdNext").Text)

            host.Press("cmdNext")
            Assert.Equal(2, host.Wizard.SelectedPage)
            Assert.True(host.Btn("cmdFinish").Visible)

            host.Press("cmdFinish")
            ' Input is still empty, so PageInputCheck cancels and FinishClick is not raised.
            Assert.False(host.Finished)

            ' Back follows the route, going from page 2 to 0 and not to page 1.
            host.Press("cmdPrev")
            Assert.Equal(0, host.Wizard.SelectedPage)
            host.Press("cmdNext")
            host.Input.Text = "done"
            ' With text entered the check passes; FinishClick is raised and the wizard moves to
            ' page 3, where Abort is shown.
            host.Press("cmdFinish")
            Assert.True(host.Finished)
            Assert.Equal(3, host.Wizard.SelectedPage)
            Assert.True(host.Btn("cmdAbort").Visible)

            ' JobCompleted moves to the last page, and its Close button becomes the form's
            ' AcceptButton.
            host.Wizard.JobCompleted()
            Assert.Equal(4, host.Wizard.SelectedPage)
            Assert.True(host.Btn("cmdClose").Visible)
            Assert.Same(host.Btn("cmdClose"), host.AcceptButton)
        End Using
    End Sub

    <Fact>
    Public Sub WizardShowsBackAndNextInsideTheRouteAndTakesGivenButtonTexts()
        Using host As New WizardHost
            ' Without a route every page is in it, and the first page shows no Back button.
            Assert.True(host.Wizard.InitializeWizard(host.Tabs, Nothing))
            Assert.False(host.Btn("cmdPrev").Visible)
            host.Press("cmdNext")
            Assert.Equal(1, host.Wizard.SelectedPage)
            Assert.True(host.Btn("cmdPrev").Visible And host.Btn("cmdNext").Visible And host.Btn("cmdCancel").Visible)
            Assert.False(host.Btn("cmdFinish").Visible)
            ' The indexer takes a button name and sets that button's text; selecting page 1 again
            ' then shows the new text.
            host.Wizard("cmdNext") = "Onward"
            host.Wizard.SelectedPage = 1
            Assert.Equal("Onward", host.Btn("cmdNext").Text)
        End Using
    End Sub

    ''' <summary>Shows a five-page wizard on form, with no handlers of its own.</summary>
    Private Shared Function BareWizard(form As Form, Optional fill As SBWizard.FillPageEventHandler = Nothing) As SBWizard
        Dim tabs As New UltraTabControl, wizard As New SBWizard With {.Dock = DockStyle.Bottom}
        For i = 0 To 4
            tabs.TabPages.Add("Page " & i)
        Next
        form.Controls.AddRange({tabs, wizard})
        form.Show()
        ' The handler is added before InitializeWizard, so FillPage also runs for the first page.
        If fill IsNot Nothing Then AddHandler wizard.FillPage, fill
        Assert.True(wizard.InitializeWizard(tabs, Nothing))
        Return wizard
    End Function

    ''' <summary>
    ''' Without a PageInputCheck handler, nothing stops Next, and page 1 goes to page 2.
    ''' </summary>
    <Fact>
    Public Sub WizardNextMovesOnWithNoInputCheck()
        Using form As New Form
            Dim wizard = BareWizard(form)
            wizard.SelectedPage = 1
            CType(wizard.Controls("cmdNext"), Button).PerformClick()
            Assert.Equal(2, wizard.SelectedPage)
        End Using
    End Sub

    <Fact>
    Public Sub WizardBackToAnAlwaysSkippedFirstPageStaysOnTheSecond()
        Using form As New Form
            ' Page 0 is marked to be skipped always, so the wizard starts on page 1, and Back has
            ' no earlier page to go to.
            Dim wizard = BareWizard(form, Sub(tab As UltraTab, first As Boolean, forward As Boolean, ByRef action As SBWizard.SBWizardPageFillAction)
                                              If tab.Index = 0 Then action = SBWizard.SBWizardPageFillAction.enuSkipAlways
                                          End Sub)
            Assert.Equal(1, wizard.SelectedPage)
            CType(wizard.Controls("cmdPrev"), Button).PerformClick()
            Assert.Equal(1, wizard.SelectedPage)
        End Using
    End Sub

    <Fact>
    Public Sub WizardDoesNotStartOnAnEmptyRoute()
        Using host As New WizardHost
            ' An empty route makes InitializeWizard return False.
            Assert.False(host.Wizard.InitializeWizard(host.Tabs, New List(Of Integer), Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub WizardDisposeRunsTheDisposingPath()
        Dim wizard As New SBWizard
        Dim disposedRaised As Boolean
        AddHandler wizard.Disposed, Sub() disposedRaised = True
        wizard.Dispose()
        Assert.True(disposedRaised)
    End Sub

    ''' <summary>
    ''' The rows are out of order by both Id and Name, so sorting by name shows as Espoo, Oulu,
    ''' Turku.
    ''' </summary>
    Private Shared Function Cities() As DataTable
        Dim table As New DataTable
        table.Columns.Add("Id", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        table.Rows.Add(3, "Turku")
        table.Rows.Add(1, "Oulu")
        table.Rows.Add(2, "Espoo")
        Return table
    End Function

    ''' <summary>A combo editor on a form, filled by SBInfragisticsComboEdit and sorted by name.</summary>
    Private Shared Function FilledCombo(table As DataTable, addNotSelected As Boolean, selected As Object, canEdit As Boolean) As UltraComboEditor
        Dim combo As New UltraComboEditor
        Dim form As New Form
        form.Controls.Add(combo)
        ' Name is displayed and Id is the value; the "(not selected)" item, when added, takes the
        ' value 0.
        Assert.True(SBInfragisticsComboEdit.FillInfragisticsSingleSelectCombo(combo, table, "Name", "Id", Nothing, addNotSelected, 0, selected, canEdit, True).ReturnValue)
        Return combo
    End Function

    <Fact>
    Public Sub ComboEditorIsFilledFromADataTableAndSelectedByValue()
        Dim combo As UltraComboEditor = FilledCombo(Cities(), True, 2, True)
        Assert.Equal(2, combo.Value)
        ' Three rows plus the "(not selected)" item make 4.
        Assert.Equal(4, combo.Items.Count)
        Assert.Equal("(not selected)", combo.Items.First(Function(item) item.DataValue.Equals(0)).DisplayText)
        Assert.True(SBInfragisticsComboEdit.SelectValueIfExistFromInfraCombo(combo, 3))
        Assert.Equal(3, combo.Value)
        Assert.False(SBInfragisticsComboEdit.SelectValueIfExistFromInfraCombo(combo, 42))
        ' 1L is not found even though 1 is listed, because the stored Integer 1 does not equal a
        ' Long.
        Assert.False(SBInfragisticsComboEdit.SelectValueIfExistFromInfraCombo(combo, 1L))
    End Sub

    <Fact>
    Public Sub ComboEditorFallsBackToTheFirstItemAndIsAListWhenNotEditable()
        Dim table As DataTable = Cities()
        ' 42 is not in the list, so the first item after sorting, Espoo, is selected; the table
        ' keeps its 3 rows, and without editing the combo is a DropDownList.
        Dim combo As UltraComboEditor = FilledCombo(table, False, 42, False)
        Assert.Equal(3, table.Rows.Count)
        Assert.Equal("Espoo", combo.Text)
        Assert.Equal(Infragistics.Win.DropDownStyle.DropDownList, combo.DropDownStyle)
    End Sub

    <Fact>
    Public Sub ComboAndCheckedListHelpersFindItemsByTheirValue()
        Using combo As New ComboBox, list As New CheckedListBox
            ' Index -1 appends and index 0 inserts at the top, giving Turku, Oulu, Espoo.
            SBWinFormUIZalrorio.AddItemToDropdownList(combo, "Oulu", "OUL", -1)
            SBWinFormUIZalrorio.AddItemToDropdownList(combo, "Espoo", "ESP", -1)
            SBWinFormUIZalrorio.AddItemToDropdownList(combo, "Turku", "TKU", 0)
            Assert.Equal("Turku", combo.Items(0).ToString)
            Assert.Equal(2, SBWinFormUIZalrorio.FindComboIndexWithValue(combo, "ESP"))
            Assert.Equal(-1, SBWinFormUIZalrorio.FindComboIndexWithValue(combo, "HEL"))

            Dim first As Guid = Guid.NewGuid, second As Guid = Guid.NewGuid
            SBWinFormUIZalrorio.AddItemToCheckedListBox(list, "First", first, -1)
            SBWinFormUIZalrorio.AddItemToCheckedListBox(list, "Second", second, 0)
            ' Second was inserted at 0, which pushes First to index 1.
            Assert.Equal(1, SBWinFormUIZalrorio.FindCheckedListBoxIndexWithValue(list, first.ToString))
            ' The upper-case text of the GUID still finds the item.
            Assert.Equal(0, SBWinFormUIZalrorio.FindCheckedListBoxIndexWithValue(list, second.ToString("D").ToUpperInvariant))
            Assert.Equal(-1, SBWinFormUIZalrorio.FindCheckedListBoxIndexWithValue(list, Guid.Empty.ToString))
        End Using
    End Sub

    <Fact>
    Public Sub FormIsStyledScaledAndPlacedOnTheOtherScreen()
        Using form As New Form, other As New Form, container As New System.ComponentModel.Container
            ' own has its own style set, and nested sits in a panel to check that child controls
            ' are reached.
            Dim plain As New UltraButton, own As New UltraButton With {.StyleSetName = "Own"}, nested As New UltraButton
            Dim panel As New Panel
            panel.Controls.Add(nested)
            form.Controls.AddRange({plain, own, panel})
            Dim manager As New UltraFormManager(container)

            Dim styles As New FormStyleManager("Office2013")
            styles.InitializeStyles(form, manager)
            ' Every style set name that is not set becomes Office2013, including the form
            ' manager's and the nested button's; "Own" is kept.
            Assert.Equal({"Office2013", "Office2013", "Own", "Office2013"}, {manager.StyleSetName, plain.StyleSetName, own.StyleSetName, nested.StyleSetName})

            ' The returned size is 700 by 500, and it is also applied to the form.
            Dim size As Size = FormScaler.ScaleForm(form, New FormScaleSettings With {.HeightLessThan768 = 500, .WidthLessThan1366 = 700, .Width4096 = 4000})
            Assert.Equal(New Size(700, 500), size)
            Assert.Equal(size, form.Size)

            Dim screens As New SBScreen
            ' The primary screen is listed twice so that two monitors appear; TwoScreenMode then
            ' returns True and maximizes other.
            screens.VideoScreenList = {Screen.PrimaryScreen, Screen.PrimaryScreen}
            Assert.True(screens.TwoScreenMode(form, other))
            Assert.Equal(FormWindowState.Maximized, other.WindowState)
        End Using
    End Sub

    <Fact>
    Public Sub ScaleFormKeepsADimensionNoSettingNames()
        Using form As New Form With {.Size = New Size(640, 480)}
            ' With no width setting the width stays 640, and HeightLessThan768 gives the height of
            ' 300.
            Assert.Equal(New Size(640, 300), FormScaler.ScaleForm(form, New FormScaleSettings With {.HeightLessThan768 = 300, .Height2304 = 2000}))
            ' Nothing as settings returns Nothing.
            Assert.Null(FormScaler.GetClosestWidth(form, Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub ScreenPlacementFollowsThePrimaryFormAndTheMonitorCount()
        Using primary As New Form With {.StartPosition = FormStartPosition.Manual, .Bounds = New Rectangle(100, 100, 800, 600)}, other As New Form
            Dim screens As New SBScreen
            ' The form is 800 by 600 at (100, 100). Factor 0.5 gives 400 by 300 placed bottom
            ' right, at x = 100 + 800 - 400 = 500 and y = 100 + 600 - 300 = 400. With factor 0 the
            ' given 200 by 100 is centred, at 100 + 300 = 400 and 100 + 250 = 350.
            Assert.Equal(New Rectangle(500, 400, 400, 300), screens.OneScreenMode(primary, New Rectangle(0, 0, 10, 10), ContentAlignment.BottomRight, 0.5))
            Assert.Equal(New Rectangle(400, 350, 200, 100), screens.OneScreenMode(primary, New Rectangle(0, 0, 200, 100), ContentAlignment.MiddleCenter, 0))

            screens.VideoScreenList = {Screen.PrimaryScreen}
            ' With a single screen, TwoScreenMode returns False.
            Assert.False(screens.TwoScreenMode(primary, other))
            primary.Left = -5000
            ' A form moved to x = -5000 lies on no monitor, so GetMonitor returns -1.
            Assert.Equal(-1, screens.GetMonitor(primary))
        End Using
    End Sub

End Class
