Imports System.Data
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports talnotec.win
Imports talnotec.win.Controls
Imports talnotec.win.UI
Imports Xunit

''' <summary>The selector, grid, layout, Excel and toolbar jobs of talnotec.win, with real mouse and
''' key input on the display (XInput.vb) and dialogs answered from a timer (Dialogs.vb).</summary>
Public Class GridTests

    ''' <summary>
    ''' AcceptChanges leaves every row Unchanged, so HasChanges and the added or deleted rows
    ''' reflect only what a test does. Because Id is the primary key, two rows with the same Id
    ''' would make Rows.Add throw.
    ''' </summary>
    Private Shared Function Products(ParamArray rows As Object()()) As DataTable
        Dim table As New DataTable("Products")
        table.Columns.Add("Id", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        table.PrimaryKey = {table.Columns("Id")}
        For Each row In rows
            table.Rows.Add(row)
        Next
        table.AcceptChanges()
        Return table
    End Function

    Private Shared Function Names(grid As UltraGrid) As String
        ' The Name texts are joined in the grid's display order; a grid without rows gives "".
        Return String.Join(",", grid.Rows.Select(Function(r) r.Cells("Name").Text))
    End Function

    Private Shared Function Host(control As Control) As Form
        ' The form is put at a fixed place and size on screen, because XInput sends real mouse
        ' input to display positions. Callers dispose the returned form, and the hosted control
        ' goes with it.
        Dim form As New Form With {.StartPosition = FormStartPosition.Manual, .Location = Point.Empty, .Size = New Size(640, 360)}
        control.Dock = DockStyle.Fill
        form.Controls.Add(control)
        form.Show()
        Return form
    End Function

    Private Shared Function GridOn(table As Object) As UltraGrid
        Dim grid As New UltraGrid
        Host(grid)
        ' DoEvents lets the grid build its rows and layout before the caller reads or clicks them.
        grid.SetDataBinding(table, "")
        Application.DoEvents()
        Return grid
    End Function

    Private Shared Sub Press(owner As Control, button As String)
        ' Find searches the nested controls too, and Single throws if the name is missing or found
        ' twice. The click goes through the real mouse, not PerformClick.
        XInput.MouseClick(owner.Controls.Find(button, True).Single())
    End Sub

    <Fact>
    Public Sub SelectorMovesRowsByButtonDoubleClickAndAddAll()
        Dim selector As New SBSelectorWithHeader With {.ValueListDataSource = Products({1, "Bolt"}, {2, "Nut"}, {3, "Washer"}), .SelectedListDataSource = Products({2, "Nut"})}
        Using Host(selector)
            selector.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.Office2007BlueColorSet)
            selector.RefreshData()
            ' The value list leaves out Nut, which is already in the selected list.
            Assert.Equal("Bolt,Washer", Names(selector.ugValueList))
            ' Row 1 of the value list is Washer, so Add appends it after Nut.
            XInput.MouseClick(selector.ugValueList, CellPoint(selector.ugValueList, 1))
            Press(selector, "cmdAdd")
            Assert.Equal("Nut,Washer", Names(selector.ugSelectedList))
            ' Double-clicking Nut in the selected list sends it back, leaving Washer.
            XInput.MouseClick(selector.ugSelectedList, CellPoint(selector.ugSelectedList, 0), 2)
            Assert.Equal("Washer", Names(selector.ugSelectedList))
            Assert.True(selector.HasChanges)
            Press(selector, "cmdAddAll")
            Assert.Equal("", Names(selector.ugValueList))
            ' An empty value list has no row to select: Add moves nothing.
            Press(selector, "cmdAdd")
            ' Three rows: Washer, plus Bolt and Nut from Add All.
            Assert.Equal(3, selector.ugSelectedList.Rows.Count)
        End Using
    End Sub

    ''' <summary>Presses Add All, then Remove All, with no active row in the source grid, as in the
    ''' real grid before a row is clicked; returns both lists after each press.</summary>
    Private Shared Function MoveAllWithNoActiveRow(selector As Control, values As UltraGrid, chosen As UltraGrid) As String
        ' The result is "values|chosen" before, after Add All and after Remove All, joined by "/".
        ' For Bolt and Nut this reads "Bolt|Nut/|Nut,Bolt/Nut,Bolt|": moved rows are appended
        ' after the rows already in the target list.
        Dim result As String = Names(values) & "|" & Names(chosen)
        ' With no active row, as before any click, the buttons must still move every row.
        values.ActiveRow = Nothing
        Press(selector, "cmdAddAll")
        result &= "/" & Names(values) & "|" & Names(chosen)
        chosen.ActiveRow = Nothing
        Press(selector, "cmdRemoveAll")
        Return result & "/" & Names(values) & "|" & Names(chosen)
    End Function

    <Fact>
    Public Sub AddAllAndRemoveAllMoveTheRowsWithNoActiveRow()
        Dim plain As New SBSelector With {.ValueListDataSource = Products({1, "Bolt"}), .SelectedListDataSource = Products({2, "Nut"})}
        Using Host(plain)
            plain.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.Office2007BlueColorSet)
            plain.RefreshData()
            Assert.Equal("Bolt|Nut/|Nut,Bolt/Nut,Bolt|", MoveAllWithNoActiveRow(plain, plain.ugValueList, plain.ugSelectedList))
        End Using
        Dim withHeader As New SBSelectorWithHeader With {.ValueListDataSource = Products({1, "Bolt"}), .SelectedListDataSource = Products({2, "Nut"})}
        Using Host(withHeader)
            withHeader.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.Office2007BlueColorSet)
            withHeader.RefreshData()
            Assert.Equal("Bolt|Nut/|Nut,Bolt/Nut,Bolt|", MoveAllWithNoActiveRow(withHeader, withHeader.ugValueList, withHeader.ugSelectedList))
        End Using
        ' The objects' selector uses a SelectorManager of City. Its grids show the Name property
        ' as the column that Names reads.
        Dim cities As New SBSelectorIEnumerable With {.SelectorManager = New SelectorManager(Of City) With {
            .ValueListDataSource = {New City With {.Name = "Oulu"}}, .SelectedListDataSource = {New City With {.Name = "Pori"}}}}
        Using Host(cities)
            cities.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet)
            cities.RefreshData()
            Assert.Equal("Oulu|Pori/|Pori,Oulu/Pori,Oulu|", MoveAllWithNoActiveRow(cities, cities.ugValueList, cities.ugSelectedList))
        End Using
    End Sub

    ''' <summary>
    ''' City has just Name, which becomes the Name column of the selector's grids.
    ''' </summary>
    Public Class City
        Public Property Name As String
    End Class

    <Fact>
    Public Sub SelectorOfObjectsTakesADragAndRemovesAllSelected()
        Dim manager As New SelectorManager(Of City) With {
            .ValueListDataSource = {New City With {.Name = "Oulu"}, New City With {.Name = "Kemi"}},
            .SelectedListDataSource = {New City With {.Name = "Turku"}, New City With {.Name = "Pori"}, New City With {.Name = "Salo"}}}
        Dim selector As New SBSelectorIEnumerable With {.SelectorManager = manager}
        Using Host(selector)
            selector.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet)
            selector.RefreshData()
            Application.DoEvents()
            ' Row 1 of the value list is Kemi. It is clicked first, then dragged to a point 40
            ' pixels in and 10 above the bottom of the selected grid.
            XInput.MouseClick(selector.ugValueList, CellPoint(selector.ugValueList, 1))
            XInput.MouseDrag(selector.ugValueList, CellPoint(selector.ugValueList, 1), selector.ugSelectedList, New Point(40, selector.ugSelectedList.Height - 10))
            Assert.Equal("Turku,Pori,Salo,Kemi", Names(selector.ugSelectedList))
            ' Kemi is the only added change, since the other three cities were selected from the
            ' start.
            Assert.Equal({"Kemi"}, manager.GetChangesAdded.Select(Function(c) c.Name))
            manager.RemoveAllSelected()
            Assert.Empty(manager.SelectedListDataSource)
            ' RemoveAllSelected sends the four selected cities back to Oulu, which stayed: 1 + 4 =
            ' 5.
            Assert.Equal(5, manager.ValueListDataSource.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DataRowSelectorManagerWorksOnADataViewAndADataTable()
        Dim selector As New SBSelectorIEnumerable
        Dim stock = Products({1, "Bolt"}, {2, "Nut"}), order = Products({3, "Washer"})
        Using Host(selector)
            selector.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet)
            ' The value list shows a view sorted by Name descending, so its rows read Nut, Bolt,
            ' and row 0 is Nut.
            selector.ugValueList.SetDataBinding(New DataView(stock, "", "Name DESC", DataViewRowState.CurrentRows), "")
            selector.ugSelectedList.SetDataBinding(order, "")
            Dim manager As New SBIDataRowSelectorManager
            selector.SelectorManager = manager
            selector.RefreshData()
            Application.DoEvents()
            ' Nothing has moved yet, so the new manager reports no changes.
            Assert.False(manager.HasChanges)
            XInput.MouseClick(selector.ugValueList, CellPoint(selector.ugValueList, 0))
            Press(selector, "cmdAdd")
            Assert.Equal("Washer,Nut", Names(selector.ugSelectedList))
            ' The added changes come back as a DataRowCollection, whose first row is Nut.
            Assert.Equal("Nut", CType(manager.GetChangesAdded, DataRowCollection)(0)("Name"))
            Assert.Null(manager.GetChangesDeleted)
            manager.RemoveAllSelected()
            ' Select() with no arguments returns only current rows, so this holds both for rows
            ' that are removed and for rows that are only marked deleted.
            Assert.Empty(order.Select())
            ' The view's sort puts the returned rows in descending name order: Washer, Nut, Bolt.
            Assert.Equal("Washer,Nut,Bolt", Names(selector.ugValueList))
            ' Only one row counts as deleted, though both Washer and Nut left the selected list.
            Assert.Equal(1, CType(manager.GetChangesDeleted, DataRowCollection).Count)
        End Using
    End Sub

    <Fact>
    Public Sub GridSetupAppliesItsSettingsOverTheSavedLayout()
        Dim layoutFile = Path.GetTempFileName()
        Dim saved = GridOn(Products())
        saved.DisplayLayout.Bands(0).Columns("Id").Hidden = True
        ' The saved layout has Id hidden; its form is then disposed, so the second grid gets the
        ' setting only from the file.
        Assert.True(New SBUltraGrid().SaveLayout(saved, layoutFile))
        saved.FindForm().Dispose()

        Dim grid As New UltraGrid
        Using Host(grid)
            ' The setup is made before the grid is bound; the assertions below show that both the
            ' file's hidden Id and the setup's own settings are in force.
            Dim setup As New SBUltraGridIns(grid, SBUltraGridIns.SBUltraGridBaseLayout.GridView, SBUltraGridIns.SBUltraGridColorSet.Office2007BlackColorSet,
                                            False, "Name", True, False, False, False, layoutFile, True)
            grid.SetDataBinding(Products({1, "Bolt"}, {2, "Nut"}), "")
            Dim o = grid.DisplayLayout.Override
            Assert.True(grid.DisplayLayout.Bands(0).Columns("Id").Hidden)
            Assert.Equal(FilterUIType.FilterRow, o.FilterUIType)
            Assert.True(grid.DisplayLayout.GroupByBox.Hidden)
            Assert.Equal(SupportDataErrorInfo.RowsAndCells, o.SupportDataErrorInfo)
            Assert.True(grid.ReadOnly)
            Assert.False(grid.MultiSelect)
            Application.DoEvents()
            XInput.MouseClick(grid, CellPoint(grid, 0))
            ' A shift-click on row 1 after clicking row 0 still leaves a single selected row, Nut,
            ' because MultiSelect is off.
            XInput.MouseClick(grid, CellPoint(grid, 1), modifier:=XInput.KeyShift)
            Assert.Equal("Nut", grid.Selected.Rows.Single().Cells("Name").Text)
            ' The black colour set's selection colour ends up on the grid's default cell style.
            Assert.Equal(Color.FromArgb(83, 83, 83), grid.DefaultCellStyle.SelectionBackColor)
            ' Its own parameter decides, not the value the grid was set up with.
            setup.AllowErrorProvider(grid.DisplayLayout, False)
            Assert.Equal(SupportDataErrorInfo.None, o.SupportDataErrorInfo)
        End Using
    End Sub

    <Fact>
    Public Sub ExcelStyleKeysKeepEditingOnTheRowAbove()
        Dim grid As New UltraGrid
        Using Host(grid)
            Dim setup As New SBUltraGridIns(grid, SBUltraGridIns.SBUltraGridBaseLayout.GridView, SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet, True, "", False, False, True, True, "", False)
            grid.SetDataBinding(Products({1, "Bolt"}, {2, "Nut"}, {3, "Washer"}), "")
            Application.DoEvents()
            ' Double-clicking the Name cell of the last row, index 2, puts it into edit mode.
            XInput.MouseClick(grid, CellPoint(grid, 2, grid.Columns("Name").Index), 2)
            Assert.True(grid.ActiveCell.IsInEditMode)
            ' Up moves to row 1, and the cell there is in edit mode again without another click.
            XInput.TypeKey(grid, XInput.KeyUp)
            Assert.Equal(1, grid.ActiveRow.ListIndex)
            Assert.True(grid.ActiveCell.IsInEditMode)
        End Using
    End Sub

    <Fact>
    Public Sub RowsAreReadAndSelectedByTheirData()
        ' The function is qualified with the class name because the local products hides Products
        ' in VB, where names are case-insensitive.
        Dim products = GridTests.Products({1, "Bolt"}, {2, "Nut"}, {3, "Washer"})
        Dim grid = GridOn(products)
        Using grid.FindForm()
            ' Nothing is selected yet, so the text is empty.
            Assert.Equal("", SBUltraGrid.ReadSelectedStringFromGrid(grid, "Name", ";"))
            ' The keys are given as 3, then 1. The selected text reads "Washer;Bolt" in that
            ' order, not in the grid's order Bolt, Nut, Washer.
            Assert.True(SBUltraGrid.SelectGridRowsByKeyValueDT(grid, grid.Rows, GridTests.Products({3, ""}, {1, ""}), "Id", True, False, True, False))
            Assert.Equal("Washer;Bolt", SBUltraGrid.ReadSelectedStringFromGrid(grid, "Name", ";"))
            ' No filter is set, so the filtered text holds every row in grid order.
            Assert.Equal("Bolt;Nut;Washer", SBUltraGrid.ReadFilteredStringFromGrid(grid, "Name", ";"))
            Assert.Same(grid.Rows(1), SBUltraGrid.GetInfraRowByDataRow(grid.Rows, products.Rows(1), True))
            ' A key that isn't there: False, unless the others are to be selected anyway.
            Assert.False(SBUltraGrid.SelectGridRowsByKeyValueDT(grid, grid.Rows, GridTests.Products({9, ""}), "Id", False, False, True, False))
            ' With its last flag True, the missing key 9 doesn't make the call fail; only Nut is
            ' found, and afterwards it is the one selected row.
            Assert.True(SBUltraGrid.SelectGridRowsByKeyValueDT(grid, grid.Rows, GridTests.Products({9, ""}, {2, ""}), "Id", False, False, True, True))
            Assert.Equal("Nut", SBUltraGrid.ReadSelectedStringFromGrid(grid, "Name", ";"))
            ' On a sorted view the row found is the view's own.
            grid.SetDataBinding(New DataView(products, "", "Id DESC", DataViewRowState.CurrentRows), "")
            ' The rows now come from a view sorted by Id descending, and the selected row is read
            ' back from the grid's own rows.
            SBUltraGrid.SelectGridRowsByKeyValueDT(grid, grid.Rows, GridTests.Products({3, ""}), "Id", True, False, True, False)
            Assert.Equal("Washer", grid.Selected.Rows.Single().Cells("Name").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LayoutIsSavedLoadedAndChosenInItsDialog()
        Dim file = Path.GetTempFileName()
        Dim grid = GridOn(Products({1, "Bolt"}))
        Using grid.FindForm()
            Dim columns = grid.DisplayLayout.Bands(0).Columns
            ' Clicking cell (0, 0) of the column chooser and then OK leaves Id hidden, as checked
            ' after the dialog returns.
            WhenShown(Of SBUltraGridLayoutForm2013)(Sub(dialog)
                                                        Dim chooser = DirectCast(dialog.Controls.Find("UltraGridColumnChooser1", True).Single(), DataGridView)
                                                        XInput.MouseClick(chooser, CellPoint(chooser, 0, 0))
                                                        XInput.MouseClick(dialog.Controls.Find("OK_Button", True).Single())
                                                    End Sub)
            ' The layout dialog's result is returned to the caller, and the layout is saved to the
            ' file along the way.
            Assert.Equal(DialogResult.OK, New SBUltraGridLayoutForm2013(Nothing, Nothing, False).ShowUltraGridLayout(grid, file))
            Assert.True(columns("Id").Hidden)

            ' Id is shown again and Name gets a caption before loading. The load brings back Id's
            ' hidden state, while the new caption stays.
            columns("Id").Hidden = False
            columns("Name").Header.Caption = "Product"
            Dim layout As New SBUltraGrid
            Assert.True(layout.LoadLayout(grid, file, True))
            Assert.True(columns("Id").Hidden)
            Assert.Equal("Product", grid.Columns("Name").HeaderText)

            WhenShown(Of SBUltraGridLayoutForm2013)(Sub(dialog) XInput.MouseClick(dialog.Controls.Find("Cancel_Button", True).Single()))
            Assert.Equal(DialogResult.Cancel, New SBUltraGridLayoutForm2013(Nothing, Nothing, False).ShowUltraGridLayout(grid, file))
            ' A file that isn't a layout makes LoadLayout return False and put the error in SBErr
            ' instead of throwing.
            IO.File.WriteAllText(file, "not a layout")
            Assert.False(layout.LoadLayout(grid, file, False))
            Assert.NotEqual("", layout.SBErr.ErrorText)
        End Using
    End Sub

    <Fact>
    Public Sub GridAndDataSetAreWrittenAsExcelFiles()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls")
        Dim grid = GridOn(Products({1, "Bolt"}, {2, "Nut"}))
        Using grid.FindForm()
            grid.DisplayLayout.Bands(0).Columns("Id").Hidden = True
            ' The save dialog is found by its form type's name. The file name goes into its one
            ' editable combo, and then Save is clicked.
            WhenShown(Of Form)(Sub(dialog)
                                   dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                   dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                               End Sub, which:=Function(f) f.GetType().Name = "DialogForm")
            ' Exporting the grid asks for the file through the save dialog answered above.
            SBUltraGrid.ExportGridToExcel(grid, "Test", False)
        End Using
        Using stream = IO.File.OpenRead(file)
            ' The hidden Id column is left out, so the single sheet holds only Name and its two
            ' rows.
            Assert.Equal("Sheet1:Name/Bolt/Nut", Sheets(stream))
        End Using

        Dim data As New DataSet
        data.Tables.Add(Products({1, "Bolt"}))
        Dim returns = Products({2, "Nut"})
        returns.TableName = "Returns"
        data.Tables.Add(returns)
        Dim log As New talnotec.logwriter.SBLogWriterToMemory
        Assert.Equal(0, New SBDatasetToExcel(data, file).WriteFile(log).SBErr.ErrorNumber)
        Using stream = IO.File.OpenRead(file)
            ' The DataSet writer names each sheet after its table and writes every column.
            ' Products and Returns become two sheets with their own headers.
            Assert.Equal("Products:Id,Name/1,Bolt Returns:Id,Name/2,Nut", Sheets(stream))
        End Using
        Using stream As New MemoryStream
            Call New SBDatasetToExcel(data).WriteStream(stream)
            ' Writing leaves the stream at its end, so it is rewound before the sheets are read.
            stream.Position = 0
            Assert.StartsWith("Products:", Sheets(stream))
        End Using
        ' A file that can't be written: the error comes back and is logged, nothing is thrown.
        Dim failed = New SBDatasetToExcel(data, Path.Combine(file, "no", "such.xls")).WriteFile(log)
        Assert.NotEqual("", failed.SBErr.ErrorText)
        ' The failure is also written to the log passed to WriteFile.
        Assert.Contains("Virhe", log.LogBuilder.ToString())
    End Sub

    Private Shared Function RightsGrid() As UltraGrid
        Dim rights As New DataTable("Rights")
        rights.Columns.Add("User")
        For Each column In {"Read", "Write", "Admin"}
            rights.Columns.Add(column, GetType(Boolean))
        Next
        rights.Rows.Add("ann", True, False, True)
        ' The header is 60 pixels high and can't be resized, which leaves room for the turned
        ' captions measured later.
        Dim grid As New UltraGrid With {.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing, .ColumnHeadersHeight = 60}
        Host(grid)
        Dim setup As New SBUltraGridIns(grid, SBUltraGridIns.SBUltraGridBaseLayout.GridView, SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet, True, "", True, False, True, False, "", False)
        grid.SetDataBinding(rights, "")
        Application.DoEvents()
        Return grid
    End Function

    <Fact>
    Public Sub SearchColumnHidesTheColumnsThatDifferAndTheClearButtonShowsThem()
        Dim grid = RightsGrid()
        Using grid.FindForm()
            Dim search As New SBUltraGridColumnFiltter(grid)
            search.AddColumnFiltterRow("Has", GetType(Boolean))
            ' The excluded name is "user" in lower case, yet the User column stays shown below, so
            ' the match ignores case.
            search.AddColumnToExcludeList("user")
            Application.DoEvents()
            Dim shown = Function() String.Join(",", grid.DisplayLayout.Bands(0).Columns.Where(Function(c) Not c.Hidden).Select(Function(c) c.Key))
            ' The one row, ann, has Read and Admin True and Write False. Clicking its search cell
            ' hides only Write.
            XInput.MouseClick(grid, CellPoint(grid, 0, grid.Columns(SBUltraGridColumnFiltter.VMY_SEARCHCOLUMN_KEY).Index))
            Assert.Equal("unbSearchColumn,User,Read,Admin", shown())
            ' Column and row -1 give the top-left corner header cell. Clicking it shows every
            ' column again and clears the search cell's value.
            Dim corner = grid.GetCellDisplayRectangle(-1, -1, False)
            XInput.MouseClick(grid, New Point(corner.X + corner.Width \ 2, corner.Y + corner.Height \ 2))
            Assert.Equal("unbSearchColumn,User,Read,Write,Admin", shown())
            Assert.Null(grid.Rows(0).Cells(SBUltraGridColumnFiltter.VMY_SEARCHCOLUMN_KEY).Value)
        End Using
    End Sub

    ''' <summary>Height of the dark pixels the grid draws in a column's header.</summary>
    Private Shared Function InkHeight(grid As UltraGrid, column As String) As Integer
        ' Row -1 gives the column's header rectangle, and the whole grid is drawn to a bitmap to
        ' read it.
        Dim area = grid.GetCellDisplayRectangle(grid.Columns(column).Index, -1, False)
        Using picture As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(picture, New Rectangle(Point.Empty, grid.Size))
            Dim rows = Enumerable.Range(area.Top, area.Height).Where(Function(y) Enumerable.Range(area.Left, area.Width).Any(Function(x) picture.GetPixel(x, y).GetBrightness() < 0.4)).ToList()
            ' The result is the span from the first to the last pixel row holding a pixel with
            ' brightness below 0.4. For example, dark rows 10 to 17 give 8, and no dark pixel
            ' gives 0.
            Return If(rows.Any(), rows.Max() - rows.Min() + 1, 0)
        End Using
    End Function

    <Fact>
    Public Sub HeadersAreDrawnTurned()
        Dim grid = RightsGrid()
        Using grid.FindForm()
            ' plain is the ink height of the caption drawn level, before the draw filter is set.
            Dim plain = InkHeight(grid, "Admin")
            grid.DrawFilter = New SBUltraGridColumnsOrientation(New Font(FontFamily.GenericSansSerif, 9), SBUltraGridColumnsOrientation.pnuWinGridColumnOrientation.eniDiagonalTop)
            ' A turned caption covers more than three times as many pixel rows as the level one.
            Assert.True(InkHeight(grid, "Admin") > 3 * plain, "the caption runs down the header")
        End Using
    End Sub

    <Fact>
    Public Sub HeadersAreDrawnTurnedBesideAnEmptyCaption()
        Dim grid = RightsGrid()
        Using grid.FindForm()
            Dim plain = InkHeight(grid, "Admin")
            ' Write, next to Admin, gets an empty caption. Admin must still be drawn turned in
            ' both diagonal directions.
            grid.DisplayLayout.Bands(0).Columns("Write").Header.Caption = ""
            For Each turn In {SBUltraGridColumnsOrientation.pnuWinGridColumnOrientation.eniDiagonalTop, SBUltraGridColumnsOrientation.pnuWinGridColumnOrientation.eniDiagonalBottom}
                grid.DrawFilter = New SBUltraGridColumnsOrientation(New Font(FontFamily.GenericSansSerif, 9), turn)
                Assert.True(InkHeight(grid, "Admin") > 3 * plain, turn.ToString())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ToolbarToolsAreBuiltByKeyAndReused()
        Dim manager As New UltraToolbarsManager(New System.ComponentModel.Container)
        Dim main = manager.Toolbars.AddToolbar("Main")
        Dim menu = SBInfragisticsToolbar.ToolBarAddPopUpTool(manager, main.Tools, "File", "File", Nothing, Nothing, False)
        Dim open = SBInfragisticsToolbar.ToolBarAddButtonTool(manager, menu.Tools, "Open", "Open", Nothing, Nothing, True)
        ' Asking again for the key Open returns the same tool, and the first caption stays;
        ' "Other" is ignored.
        Assert.Same(open, SBInfragisticsToolbar.ToolBarAddButtonTool(manager, menu.Tools, "Open", "Other", Nothing, Nothing, False))
        Assert.Equal("Open", open.SharedProps.Caption)
        Assert.True(menu.Tools("Open").InstanceProps.IsFirstInGroup)
        Assert.Equal(StateButtonMenuDisplayStyle.DisplayCheckmark, SBInfragisticsToolbar.ToolBarAddStateButtonTool(manager, menu.Tools, "Lock", "Lock", Nothing, Nothing, False).MenuDisplayStyle)
        ' The key Open already belongs to a button tool, so asking for a label tool with that key
        ' throws InvalidCastException.
        Assert.Throws(Of InvalidCastException)(Function() SBInfragisticsToolbar.ToolbarAddLabelTool(manager, main.Tools, "Open", "", Nothing, Nothing, False))
        Dim zoom = SBInfragisticsToolbar.ToolbarAddComboBoxTool(manager, main.Tools, "Zoom", "Zoom", Nothing, Nothing, False)
        zoom.ValueList.ValueListItems.Add(New ValueListItem("100", "100 %"))
        Assert.True(SBInfragisticsToolbar.SetComboBoxToolSelectedItemByStringValue(manager, "Zoom", "100"))
        ' A value not in the list returns False, and the earlier choice of 100 stays selected.
        Assert.False(SBInfragisticsToolbar.SetComboBoxToolSelectedItemByStringValue(manager, "Zoom", "300"))
        Assert.Equal("100 %", zoom.SelectedItem.DisplayText)
        ' The main toolbar holds only File and Zoom; Open lives in File's menu.
        Assert.Equal({"File", "Zoom"}, main.Tools.Select(Function(t) t.Key))
        SBInfragisticsToolbar.RemoveCustomizationFromToolbarsManager(manager)
        Assert.Equal(DefaultableBoolean.False, main.Settings.AllowCustomize)
    End Sub

    <Fact>
    Public Sub RibbonAndExplorerCommandsAreHiddenForAUserWithoutTheRight()
        Dim manager As New UltraToolbarsManager(New System.ComponentModel.Container)
        SBInfragisticsRibbon.AddRibbonTab(manager, "Orders", "Orders", True)
        Dim tab = manager.Ribbon.Tabs("Orders")
        Dim edit = SBInfragisticsRibbon.AddRibbonGroup(tab, "Edit", "Edit", Nothing, True)
        SBInfragisticsRibbon.AddRibbonButton(manager, edit, "Delete", "Delete", Nothing, Nothing, RibbonToolSize.Large, True)
        ' The same commands for a user without the right: what exists is hidden, nothing is made.
        SBInfragisticsRibbon.AddRibbonButton(manager, edit, "Delete", "Delete", Nothing, Nothing, RibbonToolSize.Large, False)
        Assert.False(edit.Tools("Delete").SharedProps.Visible)
        ' Audit is asked for without the right and didn't exist before, so no tool is made.
        SBInfragisticsRibbon.AddRibbonState(manager, edit, "Audit", "Audit", Nothing, Nothing, RibbonToolSize.Normal, True, False)
        Assert.False(manager.Tools.Exists("Audit"))
        ' Without the right, a new group isn't made and Nothing comes back, while an existing
        ' group is returned hidden.
        Assert.Null(SBInfragisticsRibbon.AddRibbonGroup(tab, "Admin", "Admin", Nothing, False))
        Assert.False(SBInfragisticsRibbon.AddRibbonGroup(tab, "Edit", "Edit", Nothing, False).Visible)
        ' The existing tab is hidden when it is asked for again without the right.
        SBInfragisticsRibbon.AddRibbonTab(manager, "Orders", "Orders", False)
        Assert.False(tab.Visible)

        Dim explorer As New UltraExplorerBar
        Dim orders = SBInfragisticsRibbon.AddExplorerGroup(explorer, "Orders", "Orders", True)
        SBInfragisticsRibbon.AddExplorerItem(orders, "Open", "Open", Nothing, Nothing, True)
        ' The explorer follows the same rule: an existing item or group is hidden, and a new group
        ' isn't made and comes back as Nothing.
        SBInfragisticsRibbon.AddExplorerItem(orders, "Open", "Open", Nothing, Nothing, False)
        Assert.False(orders.Items("Open").Visible)
        Assert.Null(SBInfragisticsRibbon.AddExplorerGroup(explorer, "Admin", "Admin", False))
        Assert.False(SBInfragisticsRibbon.AddExplorerGroup(explorer, "Orders", "Orders", False).Visible)
    End Sub

End Class
