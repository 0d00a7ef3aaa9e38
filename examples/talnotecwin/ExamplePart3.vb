Imports System.Data
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports talnotec.win
Imports talnotec.win.Controls
Imports talnotec.win.UI

''' <summary>
''' The grid, selector, layout, Excel and toolbar jobs of talnotec.win, driven as a user would: the
''' mouse and keys are real X input on the Xvfb display (XInput.vb), dialogs are answered from a
''' timer (Dialogs.vb). Files land in the folder given.
''' </summary>
Module ExamplePart3

    ''' <summary>
    ''' ToString returns Name, so String.Join prints a list of City objects (the manager's change
    ''' lists, the value list) as plain names.
    ''' </summary>
    Public Class City
        Public Property Name As String
        Public Property People As Integer
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>
    ''' Every table made here has the same Id, Name and Price columns, with Id as primary key. Each
    ''' row array fills the columns in that order. No rows gives an empty table, and a repeated Id
    ''' throws a ConstraintException.
    ''' </summary>
    Private Function Table(name As String, ParamArray rows As Object()()) As DataTable
        Dim result As New DataTable(name)
        result.Columns.Add("Id", GetType(Integer))
        result.Columns.Add("Name", GetType(String))
        result.Columns.Add("Price", GetType(Double))
        result.PrimaryKey = {result.Columns("Id")}
        For Each row In rows
            result.Rows.Add(row)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Joins one column's cell text over the grid's top-level rows in the order the grid holds
    ''' them, so sorting or moving rows changes the result.
    ''' </summary>
    Private Function Shown(grid As UltraGrid, column As String) As String
        Return String.Join(", ", grid.Rows.Select(Function(r) r.Cells(column).Text))
    End Function

    ''' <summary>
    ''' Searches the whole control tree by name; Single throws when there is no match or more than
    ''' one.
    ''' </summary>
    Private Function Button(owner As Control, name As String) As Control
        Return owner.Controls.Find(name, True).Single()
    End Function

    Public Sub Run(folder As String)
        ' The manual start position puts the form at a fixed place on the display, the top-left
        ' corner, where the X input helpers click.
        Using form As New Form With {.Name = "OrdersForm", .Text = "Grids", .Size = New Size(760, 420), .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
            form.Show()
            ' The steps share the one form: each adds its own controls and removes them before the
            ' next starts. Toolbars runs after the form is disposed and needs no form.
            Selectors(form)
            GridSetup(form, folder)
            ReadAndSelect(form)
            Layouts(form, folder)
            Excel(form, folder)
            FilterAndHeaders(form)
        End Using
        Toolbars()
    End Sub

    Private Sub Selectors(form As Form)
        Console.WriteLine("== Two-list selectors")
        Dim values = Table("Products", {1, "Bolt", 0.2}, {2, "Nut", 0.1}, {3, "Washer", 0.05}, {4, "Screw", 0.15})
        Dim chosen = Table("Products", {2, "Nut", 0.1})
        ' AcceptChanges marks Nut Unchanged, so the row that is there from the start doesn't count
        ' as an added one.
        chosen.AcceptChanges()
        Dim selector As New SBSelectorWithHeader With {.Dock = DockStyle.Fill, .ValueListDataSource = values, .SelectedListDataSource = chosen,
                                                       .ValueListHideColumns = {values.Columns("Id")}, .SelectedListHideColumns = {chosen.Columns("Id")}}
        form.Controls.Add(selector)
        selector.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.Office2007BlueColorSet)
        selector.RefreshData()
        ' Lets the grids lay out their rows before they are read and before cell positions are
        ' worked out for the clicks.
        Application.DoEvents()
        Console.WriteLine("  SBSelectorWithHeader: values [{0}], selected [{1}]", Shown(selector.ugValueList, "Name"), Shown(selector.ugSelectedList, "Name"))
        ' Row 1 of the value list is clicked. With Nut already on the selected side, the message
        ' below names that row Washer.
        XInput.MouseClick(selector.ugValueList, CellPoint(selector.ugValueList, 1))
        XInput.MouseClick(Button(selector, "cmdAdd"))
        Console.WriteLine("  click Washer, click >: values [{0}], selected [{1}]", Shown(selector.ugValueList, "Name"), Shown(selector.ugSelectedList, "Name"))
        ' The trailing 2 makes it a double click, on row 0 of the selected list.
        XInput.MouseClick(selector.ugSelectedList, CellPoint(selector.ugSelectedList, 0), 2)
        Console.WriteLine("  double click Nut: values [{0}], selected [{1}], changes: {2}", Shown(selector.ugValueList, "Name"), Shown(selector.ugSelectedList, "Name"), selector.HasChanges)
        XInput.MouseClick(Button(selector, "cmdAddAll"))
        Console.WriteLine("  click >>: values [{0}], selected [{1}]", Shown(selector.ugValueList, "Name"), Shown(selector.ugSelectedList, "Name"))
        form.Controls.Remove(selector)

        Dim cities As New SBSelectorIEnumerable With {.Dock = DockStyle.Fill, .TitleValue = "Cities", .TitleSelected = "Route"}
        ' The manager takes plain arrays of City; it is set on the control before
        ' InitializeSelector runs.
        Dim manager As New SelectorManager(Of City) With {
            .ValueListDataSource = {New City With {.Name = "Oulu", .People = 210000}, New City With {.Name = "Espoo", .People = 310000}, New City With {.Name = "Kemi", .People = 20000}},
            .SelectedListDataSource = {New City With {.Name = "Turku", .People = 200000}}}
        form.Controls.Add(cities)
        cities.SelectorManager = manager
        cities.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.Office2007SilverColorSet)
        cities.RefreshData()
        Application.DoEvents()
        XInput.MouseClick(cities.ugValueList, CellPoint(cities.ugValueList, 1))
        ' Drags Espoo, row 1 of Oulu, Espoo and Kemi, to a point centred across the selected list
        ' and 20 px above its bottom edge; for a list 300 px high that is y = 280.
        XInput.MouseDrag(cities.ugValueList, CellPoint(cities.ugValueList, 1), cities.ugSelectedList, New Point(cities.ugSelectedList.Width \ 2, cities.ugSelectedList.Height - 20))
        Console.WriteLine("  SBSelectorIEnumerable, drag Espoo across: values [{0}], selected [{1}]; added {2}, deleted {3}",
                          Shown(cities.ugValueList, "Name"), Shown(cities.ugSelectedList, "Name"), String.Join(", ", manager.GetChangesAdded), String.Join(", ", manager.GetChangesDeleted))
        ' RemoveAllSelected is called on the manager, not the control, and the printout reads the
        ' manager's lists directly.
        manager.RemoveAllSelected()
        Console.WriteLine("  RemoveAllSelected: values {0}, selected {1}", String.Join(", ", manager.ValueListDataSource), manager.SelectedListDataSource.Count)
        form.Controls.Remove(cities)

        Dim rows As New SBSelectorIEnumerable With {.Dock = DockStyle.Fill}
        form.Controls.Add(rows)
        ' Bolt and Nut start in stock and Washer in the order. AcceptChanges on both makes these
        ' the starting state against which added and deleted rows are counted.
        Dim stock = Table("Stock", {1, "Bolt", 0.2}, {2, "Nut", 0.1}), order = Table("Order", {3, "Washer", 0.05})
        stock.AcceptChanges()
        order.AcceptChanges()
        rows.InitializeSelector(SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet)
        ' The value list is bound to a view sorted by Name, so its row 0 is Bolt; the empty filter
        ' keeps every current row.
        rows.ugValueList.SetDataBinding(New DataView(stock, "", "Name", DataViewRowState.CurrentRows), "")
        rows.ugSelectedList.SetDataBinding(order, "")
        ' The DataRow manager is set only after both grids are bound, and RefreshData runs after
        ' that.
        Dim dataRows As New SBIDataRowSelectorManager
        rows.SelectorManager = dataRows
        rows.RefreshData()
        Application.DoEvents()
        XInput.MouseClick(rows.ugValueList, CellPoint(rows.ugValueList, 0))
        XInput.MouseClick(Button(rows, "cmdAdd"))
        ' After Bolt is added, row 0 of the selected list is read as Washer, and the double click
        ' moves it out.
        XInput.MouseClick(rows.ugSelectedList, CellPoint(rows.ugSelectedList, 0), 2)
        Console.WriteLine("  SBIDataRowSelectorManager (a DataView and a DataTable), Bolt in, Washer out: order [{0}]; added {1}, deleted {2}, changes: {3}",
                          Shown(rows.ugSelectedList, "Name"), Count(dataRows.GetChangesAdded), Count(dataRows.GetChangesDeleted), rows.HasChanges)
        form.Controls.Remove(rows)
    End Sub

    ''' <summary>How many rows a change list holds (none: Nothing).</summary>
    Private Function Count(changes As IEnumerable) As Integer
        ' A non-generic IEnumerable has no LINQ Count, so it is cast to Object first; Nothing
        ' counts as 0.
        Return If(changes Is Nothing, 0, changes.Cast(Of Object).Count())
    End Function

    Private Function OrdersGrid(form As Form) As UltraGrid
        ' Every grid gets the same name "ugOrders" and fills the form; callers remove it when
        ' done.
        Dim grid As New UltraGrid With {.Name = "ugOrders", .Dock = DockStyle.Fill}
        form.Controls.Add(grid)
        Return grid
    End Function

    Private Sub GridSetup(form As Form, folder As String)
        Console.WriteLine("== Standard grid setup (SBUltraGridIns)")
        Dim grid = OrdersGrid(form)
        Dim layoutFile = Path.Combine(folder, "orders-layout.xml")
        ' A separate grid bound to an empty Orders table supplies the columns, with Price hidden,
        ' for a layout file. The file is written before the setup below receives its path.
        Dim saved As New UltraGrid
        saved.SetDataBinding(Table("Orders"), "")
        saved.DisplayLayout.Bands(0).Columns("Price").Hidden = True
        Call New SBUltraGrid().SaveLayout(saved, layoutFile)
        Dim setup As New SBUltraGridIns(grid, SBUltraGridIns.SBUltraGridBaseLayout.GridView, SBUltraGridIns.SBUltraGridColorSet.Office2007BlueColorSet,
                                        True, "Name", True, True, False, False, layoutFile, True)
        ' The data is bound only after SBUltraGridIns is constructed.
        grid.SetDataBinding(Table("Orders", {1, "Bolt", 0.2}, {2, "Nut", 0.1}), "")
        Dim o = grid.DisplayLayout.Override
        Console.WriteLine("  rows {0}; header colour {1}; filter row {2} ({3}); group-by box shown {4}; read only {5}; error info {6}; Price hidden by the saved layout {7}",
                          grid.Rows.Count, o.HeaderAppearance.BackColor, o.FilterUIType, o.FilterOperatorDefaultValue, Not grid.DisplayLayout.GroupByBox.Hidden, grid.ReadOnly,
                          o.SupportDataErrorInfo, grid.DisplayLayout.Bands(0).Columns("Price").Hidden)
        ' ActivateGridFirstRow runs first, as arguments are evaluated left to right, so ActiveRow
        ' is read after the activation.
        Console.WriteLine("  first row activated and selected: {0} -> {1}", setup.ActivateGridFirstRow(True, False), grid.ActiveRow.Cells("Name").Text)
        form.Controls.Remove(grid)

        Dim sheet = OrdersGrid(form)
        Dim sheetSetup As New SBUltraGridIns(sheet, SBUltraGridIns.SBUltraGridBaseLayout.GridView, SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet, False, "", False, False, True, True, "", False)
        sheet.SetDataBinding(Table("Orders", {1, "Bolt", 0.2}, {2, "Nut", 0.1}), "")
        Application.DoEvents()
        ' Double clicks row 1 (Nut) in the Name column to start editing there.
        XInput.MouseClick(sheet, CellPoint(sheet, 1, sheet.Columns("Name").Index), 2)
        XInput.TypeKey(sheet, XInput.KeyUp)
        ' ListIndex gives the active row's place in the bound table, so 0 would mean Up moved to
        ' Bolt.
        Console.WriteLine("  Excel-style keys: editing Nut, Up -> editing row {0} ({1}), still in edit mode: {2}", sheet.ActiveRow.ListIndex, sheet.ActiveCell.Text, sheet.ActiveCell.IsInEditMode)
        form.Controls.Remove(sheet)
    End Sub

    Private Sub ReadAndSelect(form As Form)
        Console.WriteLine("== Read and select rows by their data (SBUltraGrid)")
        Dim grid = OrdersGrid(form)
        Dim orders = Table("Orders", {1, "Bolt", 0.2}, {2, "Nut", 0.1}, {3, "Washer", 0.05})
        grid.SetDataBinding(orders, "")
        Application.DoEvents()
        ' Only the Id column of the key table is used (the key column passed is "Id"). The blank
        ' names and zero prices just fill the table's other columns.
        Dim keys = Table("Keys", {3, "", 0}, {1, "", 0})
        Console.WriteLine("  select Ids 3 and 1: {0}; selected names: {1}", SBUltraGrid.SelectGridRowsByKeyValueDT(grid, grid.Rows, keys, "Id", True, False, True, False), SBUltraGrid.ReadSelectedStringFromGrid(grid, "Name", ";"))
        Console.WriteLine("  all shown rows: {0}", SBUltraGrid.ReadFilteredStringFromGrid(grid, "Name", ";"))
        ' orders.Rows(1) is Nut. With the table bound unsorted, its grid row has ListIndex 1.
        Console.WriteLine("  grid row of Nut's DataRow: {0}", SBUltraGrid.GetInfraRowByDataRow(grid.Rows, orders.Rows(1), True).ListIndex)
        ' Rebinding to a view sorted Id DESC shows 3, 2, 1, so Id 3 is now the top row. This
        ' checks that selection follows the key and not the position.
        grid.SetDataBinding(New DataView(orders, "", "Id DESC", DataViewRowState.CurrentRows), "")
        SBUltraGrid.SelectGridRowsByKeyValueDT(grid, grid.Rows, Table("Keys", {3, "", 0}), "Id", True, False, True, False)
        Console.WriteLine("  on a view sorted Id DESC, select Id 3: {0}", String.Join(";", grid.Selected.Rows.Select(Function(r) r.Cells("Name").Text)))
        ' No row has Id 9; the printout shows what the selection call returns when nothing
        ' matches.
        Console.WriteLine("  select Id 9 (no such row): {0}", SBUltraGrid.SelectGridRowsByKeyValueDT(grid, grid.Rows, Table("Keys", {9, "", 0}), "Id", True, False, True, False))
        form.Controls.Remove(grid)
    End Sub

    Private Sub Layouts(form As Form, folder As String)
        Console.WriteLine("== Save, load and choose a column layout")
        Dim grid = OrdersGrid(form)
        grid.SetDataBinding(Table("Orders", {1, "Bolt", 0.2}), "")
        Dim layoutFile = SBUltraGrid.GenerateLayoutFileName(grid, "", folder, 1)
        ' The answer is armed before the dialog opens, because ShowUltraGridLayout doesn't return
        ' until the dialog is closed.
        WhenShown(Of SBUltraGridLayoutForm2013)(Sub(dialog)
                                                    Dim chooser = dialog.Controls.Find("UltraGridColumnChooser1", True).Single()
                                                    ' The chooser is read as a DataGridView, and cell 1
                                                    ' of each row holds the column's name.
                                                    Console.WriteLine("  the chooser lists: {0}", String.Join(", ", CType(chooser, DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value)))
                                                    ' Row 2 is Price (after Id and Name), and cell 0 is
                                                    ' its tick box; one click unticks it.
                                                    XInput.MouseClick(chooser, CellPoint(CType(chooser, DataGridView), 2, 0))
                                                    XInput.MouseClick(dialog.Controls.Find("OK_Button", True).Single())
                                                End Sub, 300)
        Dim answer = New SBUltraGridLayoutForm2013(Nothing, Nothing, True).ShowUltraGridLayout(grid, layoutFile)
        Console.WriteLine("  Price unticked, OK: {0}; {1} written: {2}", answer, Path.GetFileName(layoutFile), File.Exists(layoutFile))
        Dim other = OrdersGrid(form)
        other.SetDataBinding(Table("Orders", {1, "Bolt", 0.2}), "")
        ' The caption is changed before loading, so the printed captions show whether the loaded
        ' layout keeps or replaces it.
        other.DisplayLayout.Bands(0).Columns("Name").Header.Caption = "Product"
        Dim loader As New SBUltraGrid
        Console.WriteLine("  loaded into another grid: {0}; shown columns: {1}", loader.LoadLayout(other, layoutFile, True),
                          String.Join(", ", other.DisplayLayout.Bands(0).Columns.Where(Function(c) Not c.Hidden).Select(Function(c) c.Header.Caption)))
        Console.WriteLine("  loading a file that isn't there: {0}", loader.LoadLayout(other, Path.Combine(folder, "none.xml"), True))
        form.Controls.Remove(grid)
        form.Controls.Remove(other)
    End Sub

    Private Sub Excel(form As Form, folder As String)
        Console.WriteLine("== Excel files")
        Dim grid = OrdersGrid(form)
        grid.SetDataBinding(Table("Orders", {1, "Bolt", 0.2}, {2, "Nut", 0.1}), "")
        grid.DisplayLayout.Bands(0).Columns("Id").Hidden = True
        Dim gridFile = Path.Combine(folder, "orders.xls")
        ' File.Delete does nothing when the file is absent; Main creates the folder, so the path
        ' itself exists.
        File.Delete(gridFile) ' the save dialog would ask before it overwrites
        ' The predicate picks the save dialog out by its type name. The only editable (DropDown)
        ' combo box is its file name box, which gets the full path before Save is clicked.
        WhenShown(Of Form)(Sub(dialog)
                               Console.WriteLine("  the save dialog asks: {0}", dialog.Text)
                               dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = gridFile
                               dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                           End Sub, 300, Function(f) f.GetType().Name = "DialogForm")
        ' ExportGridToExcel asks for the file through the dialog answered above; the hidden Id
        ' column shows whether hidden columns are exported.
        SBUltraGrid.ExportGridToExcel(grid, "Example", False)
        Console.WriteLine("  grid exported: {0}", Sheets(gridFile))
        form.Controls.Remove(grid)

        Dim data As New DataSet
        data.Tables.Add(Table("Orders", {1, "Bolt", 0.2}))
        data.Tables.Add(Table("Returns", {2, "Nut", 0.1}))
        Dim log As New talnotec.logwriter.SBLogWriterToMemory
        Dim dataFile = Path.Combine(folder, "dataset.xls")
        ' The written file and the in-memory log are both printed, with the error number, so a
        ' failed write can be seen along with its log text.
        Dim result = New SBDatasetToExcel(data, dataFile).WriteFile(log)
        Console.WriteLine("  DataSet written: error {0}; log ""{1}""; {2}", result.SBErr.ErrorNumber, log.LogBuilder.ToString().Trim(), Sheets(dataFile))
        Using stream As New MemoryStream
            ' The same DataSet is written again, this time to a stream instead of a file.
            Call New SBDatasetToExcel(data).WriteStream(stream)
            Console.WriteLine("  to a stream: {0} bytes, command line value 'DATASET,EXCEL' is its own: {1}", stream.Length, SBDatasetToExcel.IsMyCommandLineValue("DATASET,EXCEL"))
        End Using
    End Sub

    ''' <summary>
    ''' The parameter file hides System.IO.File in this scope, so the class is named as IO.File.
    ''' Using closes the file even if reading the sheets throws.
    ''' </summary>
    Private Function Sheets(file As String) As String
        Using stream = IO.File.OpenRead(file)
            Return XlsText.Sheets(stream)
        End Using
    End Function

    Private Sub FilterAndHeaders(form As Form)
        Console.WriteLine("== Column filter from a search row and turned headers")
        Dim rights As New DataTable
        ' With no type given, the User column is a String column; the other three are Boolean.
        rights.Columns.Add("User")
        For Each column In {"Read", "Write", "Admin"}
            rights.Columns.Add(column, GetType(Boolean))
        Next
        rights.Rows.Add("ann", True, False, True)
        rights.Rows.Add("bob", True, True, False)
        Dim grid = OrdersGrid(form)
        grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        ' A fixed 70 px header height leaves room for the turned captions drawn further down;
        ' DisableResizing keeps the grid from changing it.
        grid.ColumnHeadersHeight = 70
        Dim rightsSetup As New SBUltraGridIns(grid, SBUltraGridIns.SBUltraGridBaseLayout.GridView, SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet, True, "", True, False, True, False, "", False)
        grid.SetDataBinding(rights, "")
        Dim search As New SBUltraGridColumnFiltter(grid)
        search.AddColumnFiltterRow("Has", GetType(Boolean))
        ' The User column is left out of the filtering, so only Read, Write and Admin can be shown
        ' or hidden by it.
        search.AddColumnToExcludeList("User")
        Application.DoEvents()
        ' A lambda, so each call reads the columns shown at that moment.
        Dim shownColumns = Function() String.Join(", ", grid.DisplayLayout.Bands(0).Columns.Where(Function(c) Not c.Hidden).Select(Function(c) c.Key))
        ' Clicks row 0 of the search column added by AddColumnFiltterRow; the same cell is clicked
        ' again two lines below.
        XInput.MouseClick(grid, CellPoint(grid, 0, grid.Columns(SBUltraGridColumnFiltter.VMY_SEARCHCOLUMN_KEY).Index))
        Console.WriteLine("  tick ann's search box: {0}", shownColumns())
        XInput.MouseClick(grid, CellPoint(grid, 0, grid.Columns(SBUltraGridColumnFiltter.VMY_SEARCHCOLUMN_KEY).Index))
        Console.WriteLine("  click it again (unticked): {0}", shownColumns())
        ' Column -1 and row -1 give the top-left header corner, and it is clicked in its centre.
        ' The printout reports this as the filter row's clear button.
        Dim corner = grid.GetCellDisplayRectangle(-1, -1, False)
        XInput.MouseClick(grid, New Point(corner.X + corner.Width \ 2, corner.Y + corner.Height \ 2))
        Console.WriteLine("  the filter row's clear button: {0}; ann's search value '{1}'", shownColumns(), grid.Rows(0).Cells(SBUltraGridColumnFiltter.VMY_SEARCHCOLUMN_KEY).Text)

        ' Row -1 gives the header cell of the Admin column, whose ink is measured plainly and then
        ' under each turned draw filter.
        Dim header = grid.GetCellDisplayRectangle(grid.Columns("Admin").Index, -1, False)
        Console.WriteLine("  Admin caption drawn: plain {0}", Ink(grid, header))
        For Each turn In {SBUltraGridColumnsOrientation.pnuWinGridColumnOrientation.eniDiagonalBottom, SBUltraGridColumnsOrientation.pnuWinGridColumnOrientation.eniVertical}
            ' Each pass replaces the grid's DrawFilter, so only one orientation is in effect at a
            ' time.
            grid.DrawFilter = New SBUltraGridColumnsOrientation(New Font(FontFamily.GenericSansSerif, 9), turn)
            Console.WriteLine("  {0}: {1}", turn, Ink(grid, header))
        Next
        form.Controls.Remove(grid)
    End Sub

    ''' <summary>Where the grid draws dark pixels inside the rectangle.</summary>
    Private Function Ink(grid As Control, area As Rectangle) As String
        ' The whole control is drawn to a bitmap, and only the given area is scanned. The area has
        ' to lie inside the control, or GetPixel throws.
        Using picture As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(picture, New Rectangle(Point.Empty, grid.Size))
            ' A pixel counts as ink when all three channels are below 100. The query is lazy: Any,
            ' Max and Min each rescan, all inside the Using while the bitmap is alive.
            Dim dark = From x In Enumerable.Range(area.Left, area.Width) From y In Enumerable.Range(area.Top, area.Height)
                       Let c = picture.GetPixel(x, y) Where c.R < 100 AndAlso c.G < 100 AndAlso c.B < 100 Select New Point(x, y)
            If Not dark.Any() Then Return "nothing"
            ' Reports the bounding box of the ink. Dark pixels at x 10 to 29 and y 5 to 8 give "20
            ' x 4 px".
            Return String.Format("{0} x {1} px", dark.Max(Function(p) p.X) - dark.Min(Function(p) p.X) + 1, dark.Max(Function(p) p.Y) - dark.Min(Function(p) p.Y) + 1)
        End Using
    End Function

    Private Sub Toolbars()
        Console.WriteLine("== Toolbar, ribbon and explorer bar commands")
        ' A manager with its own container and no form; the tools are only built and read back.
        Dim manager As New UltraToolbarsManager(New System.ComponentModel.Container)
        Dim main = manager.Toolbars.AddToolbar("Main")
        Dim fileMenu = SBInfragisticsToolbar.ToolBarAddPopUpTool(manager, main.Tools, "File", "&File", Nothing, Nothing, False)
        SBInfragisticsToolbar.ToolBarAddButtonTool(manager, fileMenu.Tools, "Open", "&Open", New Bitmap(16, 16), Nothing, False)
        SBInfragisticsToolbar.ToolBarAddStateButtonTool(manager, fileMenu.Tools, "ReadOnly", "Read only", Nothing, Nothing, True)
        SBInfragisticsToolbar.ToolbarAddLabelTool(manager, main.Tools, "Zoom", "Zoom:", Nothing, Nothing, True)
        Dim zoom = SBInfragisticsToolbar.ToolbarAddComboBoxTool(manager, main.Tools, "ZoomLevel", "Zoom", Nothing, Nothing, False)
        For Each level In {"50", "100", "200"}
            ' Each item has the value "50", "100" or "200" and a display text with " %", so
            ' selection is by the bare number.
            zoom.ValueList.ValueListItems.Add(New Infragistics.Win.ValueListItem(level, level & " %"))
        Next
        ' Left-to-right evaluation puts the read of SelectedItem between the two calls. No item
        ' has the value "300".
        Console.WriteLine("  select 100: {0} ({1}); select 300: {2}", SBInfragisticsToolbar.SetComboBoxToolSelectedItemByStringValue(manager, "ZoomLevel", "100"), zoom.SelectedItem,
                          SBInfragisticsToolbar.SetComboBoxToolSelectedItemByStringValue(manager, "ZoomLevel", "300"))
        ' Adds Open again with another caption. Is compares references, so True means the call
        ' handed back the tool already registered.
        Console.WriteLine("  Open again gives the same tool: {0}", SBInfragisticsToolbar.ToolBarAddButtonTool(manager, fileMenu.Tools, "Open", "x", Nothing, Nothing, False) Is manager.Tools("Open"))
        SBInfragisticsToolbar.RemoveCustomizationFromToolbarsManager(manager)
        Console.WriteLine("  toolbar Main: {0}; File menu: {1}; customizing {2}, locked {3}, hiding {4}", String.Join(", ", main.Tools.Select(Function(t) t.Key)),
                          String.Join(", ", fileMenu.Tools.Select(Function(t) t.Key & If(t.InstanceProps.IsFirstInGroup, " (new group)", ""))),
                          manager.RuntimeCustomizationOptions, manager.LockToolbars, main.Settings.AllowHiding)

        For Each user In {New With {.Name = "admin", .MayDelete = True}, New With {.Name = "clerk", .MayDelete = False}}
            ' The form's ribbon as designed: an Orders tab with an Edit group holding Delete.
            Dim ribbon As New UltraToolbarsManager(New System.ComponentModel.Container)
            Dim explorer As New UltraExplorerBar
            SBInfragisticsRibbon.AddRibbonTab(ribbon, "Orders", "Orders", True)
            Dim edit = SBInfragisticsRibbon.AddRibbonGroup(ribbon.Ribbon.Tabs("Orders"), "Edit", "Edit", Nothing, True)
            SBInfragisticsRibbon.AddRibbonButton(ribbon, edit, "DeleteOrder", "Delete", Nothing, Nothing, RibbonToolSize.Large, True)
            ' The commands built for the user: Delete and the Admin parts only with that right.
            SBInfragisticsRibbon.AddRibbonButton(ribbon, edit, "NewOrder", "New", New Bitmap(16, 16), New Bitmap(32, 32), RibbonToolSize.Large, True)
            ' DeleteOrder is added a second time, now with the user's right. The printout shows
            ' what visibility it ends with for the clerk.
            SBInfragisticsRibbon.AddRibbonButton(ribbon, edit, "DeleteOrder", "Delete", Nothing, Nothing, RibbonToolSize.Large, user.MayDelete)
            Dim adminGroup = SBInfragisticsRibbon.AddRibbonGroup(ribbon.Ribbon.Tabs("Orders"), "Admin", "Admin", Nothing, user.MayDelete)
            SBInfragisticsRibbon.AddRibbonState(ribbon, adminGroup, "AuditLog", "Audit log", Nothing, Nothing, RibbonToolSize.Normal, True, user.MayDelete)
            SBInfragisticsRibbon.AddExplorerItem(SBInfragisticsRibbon.AddExplorerGroup(explorer, "Orders", "Orders", True), "Open", "Open orders", Nothing, Nothing, True)
            SBInfragisticsRibbon.AddExplorerItem(SBInfragisticsRibbon.AddExplorerGroup(explorer, "Admin", "Administration", user.MayDelete), "Users", "Users", Nothing, Nothing, user.MayDelete)
            ' Only visible groups and visible tools or items are listed, so each line shows what
            ' that user would see.
            Console.WriteLine("  for {0}: ribbon {1}; explorer {2}", user.Name,
                              String.Join(", ", ribbon.Ribbon.Tabs("Orders").Groups.Where(Function(g) g.Visible).Select(Function(g) g.Key & " (" & String.Join(", ", g.Tools.Where(Function(t) t.SharedProps.Visible).Select(Function(t) t.Key)) & ")")),
                              String.Join(", ", explorer.Groups.Where(Function(g) g.Visible).Select(Function(g) g.Key & " (" & String.Join(", ", g.Items.Where(Function(i) i.Visible).Select(Function(i) i.Key)) & ")")))
        Next
    End Sub

End Module
