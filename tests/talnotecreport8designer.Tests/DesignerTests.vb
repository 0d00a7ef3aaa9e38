Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Design
Imports Xunit
Imports AR = GrapeCity.ActiveReports.SectionReportModel

''' <summary>Designing a report in FrmDesigner (ActiveReportsDesigner, DesignerFileToolbar).</summary>
Public Class DesignerTests
    <Fact>
    Public Sub AnOpenedLayoutIsEditedFromTheToolbarsAndSavedToAFileThatLoadsBackTheSame()
        ' The first file gets the layout written from CityOrdersReport; the second is the Save As
        ' target.
        Dim rpx = TempFile(".rpx"), saved = TempFile(".rpx")
        Using writer = XmlWriter.Create(rpx)
            CityOrdersReport().SaveLayout(writer)
        End Using
        Using form = OpenDesigner()
            ' The designer starts with its own three sections. After the open, DataMember "Orders"
            ' shows that the chosen file replaced them.
            Assert.Equal({"PageHeader1", "Detail1", "PageFooter1"}, form.ActiveReport.Sections.Select(Function(s) s.Name))
            ' The file answer is set up before the button press that asks for a file.
            WhenFileChosen(rpx)
            Press(form, "tbbOpen")
            Dim report = form.ActiveReport
            Assert.Equal("Orders", report.DataMember)
            Pick(form, "txtName")
            ' Picking txtName shows its current left alignment on the toolbar.
            Assert.True(ToolButton(form, "tbbAlignLeft").Pushed)
            Dim fonts = Find(Of ComboBox)(form, "cmbFonts")
            ' The list's last family is taken so the test works with whatever fonts the machine
            ' lists.
            Dim family = fonts.Items(fonts.Items.Count - 1).ToString()
            fonts.SelectedItem = family
            Find(Of ComboBox)(form, "cmbFontSize").SelectedItem = "12"
            ' Each style press adds to the picked control's font, so all four styles end up
            ' combined. AlignCenter replaces the left alignment.
            For Each style In {"tbbBold", "tbbItalic", "tbbUnderline", "tbbStrike", "tbbAlignCenter"}
                Press(form, style)
            Next
            ' Each colour answer is prepared just before the button that opens the colour chooser.
            WhenColourChosen(Color.Red)
            Press(form, "tbbFontColor")
            WhenColourChosen(Color.Yellow)
            Press(form, "tbbBackColor")
            Find(Of TextBox)(form, "txtText").Text = "Customer"
            Click(form, "btnTextOk")

            Dim name = DirectCast(report.Sections("Detail1").Controls("txtName"), AR.TextBox)
            ' Expects, in order: text, font family, size, combined style, alignment, fore colour,
            ' back colour.
            Assert.Equal({"Customer", family, "12", "Bold, Italic, Underline, Strikeout", "Center", "Red", "Yellow"},
                         {name.Text, name.Font.Name, name.Font.Size.ToString(), name.Font.Style.ToString(), name.Alignment.ToString(), name.ForeColor.Name, name.BackColor.Name})
            Assert.True(ToolButton(form, "tbbAlignCenter").Pushed)
            WhenFileChosen(saved)
            Press(form, "tbbSaveAs")
            Dim loaded As New SectionReport
            Using reader = XmlReader.Create(saved)
                loaded.LoadLayout(reader)
            End Using
            ' Equal layouts show that Save As wrote every toolbar change into the file.
            Assert.Equal(LayoutOf(report), LayoutOf(loaded))
        End Using
    End Sub

    <Fact>
    Public Sub SavingAfterAFileFailedToOpenAsksForANameAndLeavesThatFile()
        Dim notLayout = TempFile(".rpx"), saved = TempFile(".rpx")
        File.WriteAllText(notLayout, "not a layout")
        Using form = OpenDesigner(CityOrdersReport())
            ' The collection gathers the message windows shown from here on; Single below expects
            ' exactly one for the unreadable file.
            Dim shown = WhenMessageShown()
            WhenFileChosen(notLayout)
            Press(form, "tbbOpen")
            Assert.Single(shown)
            WhenFileChosen(saved)
            Press(form, "tbbSave")
            ' Save asks for a new name instead of writing over the file that failed to open.
            Assert.Equal("not a layout", File.ReadAllText(notLayout))
            Assert.True(File.Exists(saved))
        End Using
    End Sub

    <Fact>
    Public Sub CutCopyPasteAndDeleteAreUndoneAndRedone()
        Using form = OpenDesigner(CityOrdersReport())
            Dim report = form.ActiveReport
            Dim names = Function(section As String) String.Join(" ", report.Sections(section).Controls.Select(Function(c) c.Name))
            ' A freshly opened layout has nothing to undo.
            Assert.False(ToolButton(form, "tbbUndo").Enabled)
            Pick(form, "txtAmount")
            Press(form, "tbbCopy")
            Press(form, "tbbPaste")
            ' The pasted copy is named txtAmount1, is added last to Detail1 and lands at 2.25 in
            ' from the left.
            Assert.Equal("txtName txtAmount chkPaid picLogo txtAmount1", names("Detail1"))
            Assert.Equal(2.25F, report.Sections("Detail1").Controls("txtAmount1").Left)
            Press(form, "tbbCut")
            Pick(form, "PageHeader1")
            ' Cut takes the copy out of Detail1; pasting with PageHeader1 picked puts it there.
            Press(form, "tbbPaste")
            Assert.Equal("lblTitle txtAmount1", names("PageHeader1"))
            Pick(form, "chkPaid")
            Press(form, "tbbDelete")
            Assert.Equal("txtName txtAmount picLogo", names("Detail1"))
            ' The first undo brings back the deleted chkPaid; the second removes the paste from
            ' PageHeader1, which leaves Redo enabled.
            Press(form, "tbbUndo")
            Assert.Equal("txtName txtAmount chkPaid picLogo", names("Detail1"))
            Press(form, "tbbUndo")
            Assert.Equal("lblTitle", names("PageHeader1"))
            Assert.True(ToolButton(form, "tbbRedo").Enabled)
            Press(form, "tbbRedo")
            Assert.Equal("lblTitle txtAmount1", names("PageHeader1"))
            ' A change the toolbar makes to a control is a step of its own.
            Pick(form, "lblTitle")
            Press(form, "tbbBold")
            Press(form, "tbbUndo")
            Assert.False(report.Sections("PageHeader1").Controls.OfType(Of AR.Label)().Single().Font.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub AnUndoAfterAColourWasSetLeavesRedo()
        Using form = OpenDesigner(CityOrdersReport())
            Pick(form, "txtName")
            ' Colour and Bold are separate steps, so one undo still leaves a step to redo.
            WhenColourChosen(Color.FromArgb(0, 100, 0))
            Press(form, "tbbFontColor")
            Press(form, "tbbBold")
            Press(form, "tbbUndo")
            Assert.True(ToolButton(form, "tbbRedo").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheExplorerShowsTheControlPickedOnTheSurface()
        Using form = OpenDesigner(CityOrdersReport())
            Dim tree = Descendants(Find(Of Control)(form, "ReportExplorer1")).OfType(Of TreeView)().Single()
            Pick(form, "txtName")
            ' y = 0.25 + 0.6 + 0.5 + 0.1 = 1.45 in. A zero-length drag at 2.1 in on that row picks
            ' txtAmount, and the explorer tree follows it.
            Dim y = 0.25F + 3 * 0.2F + 2 * 0.25F + 0.1F
            Drag(form, 2.1F, y, 2.1F, y)
            Assert.Equal("txtAmount", tree.SelectedNode.Text)
            Pick(form, "txtName")
            ' Picking txtName afterwards must move the surface selection to it.
            Assert.Equal("txtName", DirectCast(Surface(form).Selection(0), AR.ARControl).Name)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomStaysWithinItsLimitsAndDraggedControlsSnapToTheGridWhileSnapIsOn()
        Using form = OpenDesigner(CityOrdersReport())
            Dim designer = Surface(form)
            Press(form, "tbbZoomIn")
            Assert.True(ToolButton(form, "tbbZoomOut").Enabled AndAlso ToolButton(form, "tbbZoomActual").Enabled)
            Press(form, "tbbZoomActual")
            Assert.Equal(1.0F, designer.Zoom)
            ' At zoom 1.0 Zoom Out is disabled, so 1.0 is the lower limit.
            Assert.False(ToolButton(form, "tbbZoomOut").Enabled)
            Dim presses = 0
            ' The 100-press cap ends the loop even if Zoom In never disables.
            While ToolButton(form, "tbbZoomIn").Enabled AndAlso presses < 100
                Press(form, "tbbZoomIn")
                presses += 1
            End While
            ' Zoom In disables near 5, at a zoom between 5.0 and 5.2.
            Assert.InRange(designer.Zoom, 5.0F, 5.2F)
            Press(form, "tbbZoomActual")
            Assert.True(ToolButton(form, "tbbZoomIn").Enabled)

            ' The grid shows at the start; one press hides it.
            Press(form, "tbbShowGrid")
            Assert.False(designer.QueryActionChecked(DesignerAction.ViewGrid))
            Dim name = form.ActiveReport.Sections("Detail1").Controls("txtName")
            ' txtName (0.5 in from the left) stands in Detail1, below PageHeader1 and GroupHeader1.
            Dim y = 0.25F + 3 * 0.2F + 2 * 0.25F + 0.1F
            Press(form, "tbbSnapToGrid")
            ' A 0.3 in drag moves txtName from 0.5 to 0.8 in, checked to one decimal only.
            Drag(form, 0.6F, y, 0.9F, y)
            Assert.Equal(0.8F, name.Left, 1)
            Press(form, "tbbSnapToGrid")
            Drag(form, 0.9F, y, 1.0F, y)
            ' Moving 0.1 in from 0.8 in must land exactly on 1.0 in.
            Assert.Equal(1.0F, name.Left)
        End Using
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReportRunOverTheDataAndLeavesTheDesignAsItWas()
        Using form = OpenDesigner(CityOrdersReport())
            Dim texts = Preview(form)
            ' The preview texts come from the run over the data, while the design below keeps its
            ' field text "Name".
            Assert.Equal({"Orders", "Oulu", "Anna", "12.5", "[X] Paid"}, texts.Take(5))
            Assert.Contains("Cai", texts)
            Assert.Equal("Name", form.ActiveReport.Sections("Detail1").Controls.OfType(Of AR.TextBox)().First().Text)
        End Using
    End Sub

    <Fact>
    Public Sub SavingOverAFileThatCannotBeWrittenShowsWhyAndLeavesTheFile()
        Dim rpx = TempFile(".rpx")
        Using form = OpenDesigner(CityOrdersReport())
            WhenFileChosen(rpx)
            Press(form, "tbbSaveAs")
            Dim before = File.ReadAllText(rpx)
            ' The file written by Save As is made read-only, and a deletion gives the next Save
            ' something to write.
            File.SetAttributes(rpx, FileAttributes.ReadOnly)
            Pick(form, "chkPaid")
            Press(form, "tbbDelete")
            Dim shown = WhenMessageShown()
            Press(form, "tbbSave")
            Assert.Single(shown)
            ' The failed save shows one message and leaves the file's text as it was.
            Assert.Equal(before, File.ReadAllText(rpx))
        End Using
    End Sub

    <Fact>
    Public Sub TwoTextBoxesWithDifferentTextsShowNoText()
        Using form = OpenDesigner(CityOrdersReport())
            Dim detail = form.ActiveReport.Sections("Detail1")
            ' Selects both text boxes at once; their texts differ, so the shared text box shows
            ' nothing.
            Perform(Surface(form), "SetSelection", New List(Of Object) From {detail.Controls("txtName"), detail.Controls("txtAmount")})
            Assert.Equal("", Find(Of Windows.Forms.TextBox)(form, "txtText").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithNothingSelectedTheDivButtonsAreDisabled()
        Using form = OpenDesigner(CityOrdersReport())
            ' Nothing is selected right after opening, so the div buttons are disabled.
            Assert.False(ToolButton(form, "tbbDivLeft").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingTheSelectedPictureDisablesTheAlignmentChooser()
        Using form = OpenDesigner(CityOrdersReport())
            Pick(form, "picLogo")
            ' With the picture picked the alignment chooser is enabled; once the picture is
            ' deleted, nothing is picked and the chooser is disabled.
            Assert.True(ToolButton(form, "tbbAlignChooser").Enabled)
            Press(form, "tbbDelete")
            Assert.False(ToolButton(form, "tbbAlignChooser").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BoldOnAPictureAfterATextBoxChangesNothing()
        Using form = OpenDesigner(CityOrdersReport())
            Pick(form, "txtName")
            Pick(form, "picLogo")
            ' With the picture picked after the text box, Bold stays unpushed.
            Press(form, "tbbBold")
            Assert.False(ToolButton(form, "tbbBold").Pushed)
        End Using
    End Sub
End Class
