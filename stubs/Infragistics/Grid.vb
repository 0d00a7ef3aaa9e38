' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win.UltraWinGrid): the
' grid is a DataGridView; its rows, bands, columns, cells, selection and active row are an object
' model over the bound list. The layout settings (Override, GroupByBox, card view) are kept; the
' edit rights, row selection and colours are shown in the grid view (see ApplyLayout).

Imports System.Data
Imports System.Xml.Linq
Imports Infragistics.Shared

Namespace Infragistics.Win.UltraWinGrid

#Region "Enums"
    Public Enum AllowAddNew
        [Default] = 0
        No = 1
        TemplateOnTop = 2
    End Enum
    Public Enum AllowColMoving
        [Default] = 0
        NotAllowed = 1
    End Enum
    Public Enum AllowColSizing
        [Default] = 0
        None = 1
    End Enum
    Public Enum AllowMultiCellOperation
        [Default] = 0
        None = 1
        All = 2
    End Enum
    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum
    Public Enum CardScrollbars
        [Default] = 0
        None = 1
    End Enum
    Public Enum CellClickAction
        [Default] = 0
        Edit = 1
        EditAndSelectText = 2
        RowSelect = 3
    End Enum
    Public Enum ColumnStyle
        [Default] = 0
        TriStateCheckBox = 1
        CheckBox = 2
    End Enum
    Public Enum FilterClearButtonLocation
        [Default] = 0
        RowAndCell = 1
    End Enum
    Public Enum FilterOperatorDefaultValue
        [Default] = 0
        Contains = 1
        GreaterThanOrEqualTo = 2
    End Enum
    Public Enum FilterOperatorDropDownItems
        [Default] = 0
    End Enum
    Public Enum FilterUIType
        [Default] = 0
        FilterRow = 1
    End Enum
    Public Enum HeaderClickAction
        [Default] = 0
        [Select] = 1
        SortMulti = 2
    End Enum
    <Flags>
    Public Enum PropertyCategories
        None = 0
    End Enum
    Public Enum RowConnectorStyle
        [Default] = 0
        None = 1
    End Enum
    Public Enum RowLayoutSizing
        [Default] = 0
        None = 1
    End Enum
    Public Enum RowSizing
        [Default] = 0
        AutoFixed = 1
    End Enum
    Public Enum RowUpdateCancelAction
        CancelUpdate = 0
        RetainDataAndActivation = 1
    End Enum
    Public Enum ScrollBounds
        ScrollToLastItem = 0
        ScrollToFill = 1
    End Enum
    Public Enum ScrollStyle
        [Default] = 0
        Immediate = 1
    End Enum
    Public Enum SelectType
        [Default] = 0
        None = 1
        [Single] = 2
    End Enum
    Public Enum ShowExpansionIndicator
        [Default] = 0
        Never = 1
    End Enum
    Public Enum SupportDataErrorInfo
        None = 0
        RowsAndCells = 1
    End Enum
    Public Enum UltraGridAction
        AboveCell = 0
        BelowCell = 1
        EnterEditMode = 2
        ExitEditMode = 3
    End Enum
    Public Enum ViewStyleBand
        Vertical = 0
        OutlookGroupBy = 1
    End Enum
#End Region

#Region "Layout settings (kept)"
    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As New Appearance
        Public Property ActiveRowAppearance As New Appearance
        Public Property CardAreaAppearance As New Appearance
        Public Property CardCaptionAppearance As New Appearance
        Public Property CellAppearance As New Appearance
        Public Property FilterClearButtonAppearance As New Appearance
        Public Property GroupByRowAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property RowAppearance As New Appearance
        Public Property RowSelectorAppearance As New Appearance
        Public Property SelectedCardCaptionAppearance As New Appearance
        Public Property SelectedRowAppearance As New Appearance
        Public Property TemplateAddRowAppearance As New Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowMultiCellOperations As AllowMultiCellOperation
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowRowLayoutCellSizing As RowLayoutSizing
        Public Property AllowRowLayoutLabelSizing As RowLayoutSizing
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCardArea As UIElementBorderStyle
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleHeader As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property ExpansionIndicator As ShowExpansionIndicator
        Public Property FilterClearButtonLocation As FilterClearButtonLocation
        Public Property FilterOperatorDefaultValue As FilterOperatorDefaultValue
        Public Property FilterOperatorDropDownItems As FilterOperatorDropDownItems
        Public Property FilterUIType As FilterUIType
        Public Property GroupByColumnsHidden As DefaultableBoolean
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSizing As RowSizing
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property SupportDataErrorInfo As SupportDataErrorInfo
    End Class

    Public Class GroupByBox
        Public Property Appearance As New Appearance
        Public Property BandLabelAppearance As New Appearance
        Public Property PromptAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Hidden As Boolean
        Public Property Prompt As String
    End Class

    Public Class CardSettings
        Public Property AllowLabelSizing As Boolean
        Public Property AutoFit As Boolean
        Public Property CaptionLines As Integer
        Public Property CardScrollbars As CardScrollbars
        Public Property ShowCaption As Boolean
    End Class
#End Region

#Region "Bands and columns"
    Public Class HeaderBase
        Public Overridable Property Caption As String
    End Class

    Public Class ColumnHeader
        Inherits HeaderBase
        Public ReadOnly Property Column As UltraGridColumn

        Friend Sub New(column As UltraGridColumn)
            Me.Column = column
        End Sub

        ''' <summary>A caption set on a column the grid view shows is its header text at once.</summary>
        Public Overrides Property Caption As String
            Get
                Return MyBase.Caption
            End Get
            Set(value As String)
                MyBase.Caption = value
                Column.ShowCaption(value)
            End Set
        End Property
    End Class

    Public Class UltraGridColumn
        Private ReadOnly _grid As UltraGridBase
        Private _hidden As Boolean

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As ColumnHeader
        Public Property DataType As Type
        Public Property FilterOperatorDefaultValue As FilterOperatorDefaultValue
        ''' <summary>True for a column added by key alone (Insert): it has no data field and the
        ''' rows keep its values.</summary>
        Friend Property Unbound As Boolean
        Private _style As ColumnStyle

        ''' <summary>
        ''' Style changes the grid view only for a column with no data field, which then gets a
        ''' tri-state check box column; on a bound column the style is kept but not shown, unlike
        ''' the real grid, which draws a column styled CheckBox as check boxes.
        ''' </summary>
        Public Property Style As ColumnStyle
            Get
                Return _style
            End Get
            Set(value As ColumnStyle)
                _style = value
                _grid.ApplyColumn(Me)
            End Set
        End Property

        Friend Sub New(grid As UltraGridBase, key As String)
            _grid = grid
            Me.Key = key
            Header = New ColumnHeader(Me) With {.Caption = key}
        End Sub

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value
                _grid.ApplyColumn(Me)
            End Set
        End Property

        Friend Sub ShowCaption(caption As String)
            Dim viewColumn = _grid.ViewColumnOf(Key)
            If viewColumn IsNot Nothing Then viewColumn.HeaderText = caption
        End Sub
    End Class

    Public Class ColumnEnumerator
        Inherits ListEnumerator(Of UltraGridColumn)
        Friend Sub New(list As IList(Of UltraGridColumn))
            MyBase.New(list)
        End Sub
    End Class

    Public Class ColumnsCollection
        Inherits KeyedSubObjectsCollectionBase(Of UltraGridColumn)
        Private ReadOnly _grid As UltraGridBase

        Friend Sub New(grid As UltraGridBase)
            MyBase.New(Function(column) column.Key)
            _grid = grid
        End Sub

        Public Overloads Function Insert(index As Integer, key As String) As UltraGridColumn
            Dim column As New UltraGridColumn(_grid, key) With {.Unbound = True}
            MyBase.Insert(index, column)
            Return column
        End Function

        Public Shadows Function GetEnumerator() As ColumnEnumerator
            Return New ColumnEnumerator(Items)
        End Function
    End Class

    Public Class SortedColumnsCollection
        Inherits System.Collections.ObjectModel.Collection(Of String)

        ''' <summary>
        ''' Adding a sort column only records its key, with " DESC" added when descending; the rows
        ''' are not sorted and groupBy is ignored, whereas the real grid sorts the band's rows and,
        ''' with groupBy, groups them by that column.
        ''' </summary>
        Public Overloads Sub Add(key As String, descending As Boolean, groupBy As Boolean)
            Add(key & If(descending, " DESC", ""))
        End Sub
    End Class

    Public Class UltraGridBand
        Public Property Key As String
        Public ReadOnly Property Columns As ColumnsCollection
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property SortedColumns As New SortedColumnsCollection
        Public ReadOnly Property CardSettings As New CardSettings
        Public Property GroupHeadersVisible As Boolean
        Public Property CardView As Boolean

        Friend Sub New(grid As UltraGridBase, key As String)
            Me.Key = key
            Columns = New ColumnsCollection(grid)
        End Sub
    End Class

    Public Class BandsCollection
        Inherits KeyedSubObjectsCollectionBase(Of UltraGridBand)
        Friend Sub New()
            MyBase.New(Function(band) band.Key)
        End Sub

        Friend Sub SetKey(band As UltraGridBand, key As String)
            ChangeItemKey(band, key)
            band.Key = key
        End Sub
    End Class
#End Region

#Region "Layout"
    Public Class UltraGridLayout
        Private ReadOnly _grid As UltraGridBase

        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public ReadOnly Property Bands As New BandsCollection
        Public Property Appearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public Property AutoFitStyle As AutoFitStyle
        Public Property RowConnectorStyle As RowConnectorStyle

        Friend Sub New(grid As UltraGridBase)
            _grid = grid
            Bands.Add(New UltraGridBand(grid, ""))
        End Sub

        ''' <summary>The grid's whole client area, for hit tests. With the filter row on, the corner
        ''' above the row selectors stands for the filter row's selector and its clear button.</summary>
        Public ReadOnly Property UIElement As UIElement
            Get
                ' The tree is built anew on each read and holds only the root and, with the filter
                ' row on, the two corner elements; the real grid's element tree also covers
                ' headers, rows and cells, so hit tests there find them and here do not.
                Dim root As New UIElement With {.RectInsideBorders = _grid.ClientRectangle}
                If _grid.FilterRowShown Then
                    Dim corner = _grid.GetCellDisplayRectangle(-1, -1, False)
                    root.AddChild(New FilterRowSelectorUIElement With {.RectInsideBorders = corner}).AddChild(New FilterClearButtonUIElement With {.RectInsideBorders = corner})
                End If
                Return root
            End Get
        End Property

        ''' <summary>Writes each band's columns (key, caption, hidden, order) as XML.</summary>
        Public Sub SaveAsXml(fileName As String, categories As PropertyCategories)
            ' Only band keys and each column's key, caption, hidden state and order are written,
            ' and categories is ignored; the real layout saves the properties of the categories
            ' asked for, in its own format.
            Dim root As New XElement("Layout")
            For Each band In Bands
                Dim bandElement As New XElement("Band", New XAttribute("Key", band.Key))
                For Each column In band.Columns
                    bandElement.Add(New XElement("Column", New XAttribute("Key", column.Key),
                        New XAttribute("Caption", If(column.Header.Caption, "")), New XAttribute("Hidden", column.Hidden)))
                Next
                root.Add(bandElement)
            Next
            root.Save(fileName)
        End Sub

        ''' <summary>Reads what SaveAsXml wrote back onto the columns that exist.</summary>
        Public Sub LoadFromXml(fileName As String, categories As PropertyCategories)
            For Each bandElement In XElement.Load(fileName).Elements("Band")
                Dim bandKey = CStr(bandElement.Attribute("Key"))
                If Not Bands.Exists(bandKey) Then Continue For
                Dim columns = Bands(bandKey).Columns
                Dim position = 0
                For Each columnElement In bandElement.Elements("Column")
                    Dim key = CStr(columnElement.Attribute("Key"))
                    If Not columns.Exists(key) Then Continue For
                    Dim column = columns(key)
                    columns.Remove(column)
                    columns.Insert(Math.Min(position, columns.Count), column)
                    position += 1
                    column.Header.Caption = CStr(columnElement.Attribute("Caption"))
                    column.Hidden = CBool(columnElement.Attribute("Hidden"))
                Next
            Next
        End Sub
    End Class
#End Region

#Region "Rows, cells and selection"
    Public Class UltraGridCell
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Private ReadOnly Property Descriptor As PropertyDescriptor
            Get
                Return TypeDescriptor.GetProperties(Row.ListObject).Find(Column.Key, True)
            End Get
        End Property

        ''' <summary>The bound value of this column in the row; a column with no data field keeps its own.</summary>
        Public Property Value As Object
            Get
                Dim d = Descriptor
                Return If(d Is Nothing, Row.UnboundValueOf(Column.Key), d.GetValue(Row.ListObject))
            End Get
            Set(value As Object)
                Dim d = Descriptor
                If d Is Nothing Then
                    Row.UnboundValue(Column.Key) = value
                    Row.Grid.ShowUnboundValue(Row, Column)
                Else
                    d.SetValue(Row.ListObject, If(value, DBNull.Value))
                End If
            End Set
        End Property

        ''' <summary>The value as text; while the cell is edited, the text in its editor.</summary>
        Public ReadOnly Property Text As String
            Get
                If IsInEditMode AndAlso TypeOf Row.Grid.EditingControl Is TextBox Then Return Row.Grid.EditingControl.Text
                ' A value list shows the display text of the item whose data value the cell holds.
                Dim item = TryCast(Column.ValueList, ValueList)?.FindByDataValue(Value)
                If item IsNot Nothing Then Return item.DisplayText
                Return Convert.ToString(Value)
            End Get
        End Property

        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Dim grid = Row.Grid
                Return grid.IsCurrentCellInEditMode AndAlso grid.CurrentCell IsNot Nothing AndAlso
                    grid.CurrentCell.RowIndex = Row.ListIndex AndAlso String.Equals(UltraGridBase.KeyOf(grid.CurrentCell.OwningColumn), Column.Key, StringComparison.OrdinalIgnoreCase)
            End Get
        End Property
    End Class

    Public Class CellEnumerator
        Inherits ListEnumerator(Of UltraGridCell)
        Friend Sub New(list As IList(Of UltraGridCell))
            MyBase.New(list)
        End Sub
    End Class

    Public Class CellsCollection
        Private ReadOnly _row As UltraGridRow

        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                ' Each lookup makes a new cell object, so two reads of the same cell never give
                ' the same reference; the real grid keeps one cell object for each row and column.
                Return New UltraGridCell(_row, _row.Band.Columns(key))
            End Get
        End Property

        Public Function GetEnumerator() As CellEnumerator
            Dim cells As New List(Of UltraGridCell)
            For Each column In _row.Band.Columns
                cells.Add(New UltraGridCell(_row, column))
            Next
            Return New CellEnumerator(cells)
        End Function
    End Class

    Public Class UltraGridChildBand
        Public ReadOnly Property Rows As RowsCollection
    End Class

    Public Class UltraGridRow
        Friend ReadOnly Grid As UltraGrid
        Friend ReadOnly UnboundValue As New Dictionary(Of String, Object)

        ''' <summary>The value kept for a column with no data field; Nothing until one is set.</summary>
        Friend Function UnboundValueOf(key As String) As Object
            Dim value As Object = Nothing
            UnboundValue.TryGetValue(key, value)
            Return value
        End Function

        Public Property ListIndex As Integer
        Public ReadOnly Property ListObject As Object
        ''' <summary>
        ''' Hidden is only a flag, read by VisibleIndex, the Visible list and the Excel exporter;
        ''' the view row stays on screen, whereas the real grid does not show a hidden row.
        ''' </summary>
        Public Property Hidden As Boolean
        Public ReadOnly Property IsDataRow As Boolean = True
        ''' <summary>
        ''' Nothing here sets IsGroupByRow, IsFilterRow or IsFilteredOut, so they stay False and
        ''' IsDataRow stays True; in the real grid, group-by rows, the filter row and filtered-out
        ''' rows set them, and GetFilteredInNonGroupByRows then leaves some rows out.
        ''' </summary>
        Public ReadOnly Property IsGroupByRow As Boolean
        Public ReadOnly Property IsFilterRow As Boolean
        Public ReadOnly Property IsFilteredOut As Boolean
        ''' <summary>Only the top band is shown, so no row has child bands.</summary>
        Public ReadOnly Property ChildBands As List(Of UltraGridChildBand)

        Friend Sub New(grid As UltraGrid, listIndex As Integer, listObject As Object)
            Me.Grid = grid
            Me.ListIndex = listIndex
            Me.ListObject = listObject
        End Sub

        Public ReadOnly Property Band As UltraGridBand
            Get
                ' Every row reports band 0, because only the top band is built; the real grid
                ' gives each row the band it belongs to, child bands included.
                Return Grid.DisplayLayout.Bands(0)
            End Get
        End Property

        Public ReadOnly Property Cells As CellsCollection
            Get
                Return New CellsCollection(Me)
            End Get
        End Property

        Public ReadOnly Property VisibleIndex As Integer
            Get
                Return If(Hidden, -1, Grid.Rows.Visible.IndexOf(Me))
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return Grid.Selected.Rows.Contains(Me)
            End Get
            Set(value As Boolean)
                If value AndAlso Not Selected Then Grid.Selected.Rows.Add(Me)
                If Not value Then Grid.Selected.Rows.Remove(Me)
            End Set
        End Property

        Public Property Activated As Boolean
            Get
                Return Grid.ActiveRow Is Me
            End Get
            Set(value As Boolean)
                If value Then Grid.ActiveRow = Me
            End Set
        End Property
    End Class

    Public Class RowEnumerator
        Inherits ListEnumerator(Of UltraGridRow)
        Friend Sub New(list As IList(Of UltraGridRow))
            MyBase.New(list)
        End Sub
    End Class

    Public Class RowsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridRow)

        Friend ReadOnly Property Visible As List(Of UltraGridRow)
            Get
                Return Items.Where(Function(row) Not row.Hidden).ToList()
            End Get
        End Property

        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return Visible.Count
            End Get
        End Property

        Public Function GetRowAtVisibleIndex(index As Integer) As UltraGridRow
            Dim rows = Visible
            Return If(index >= 0 AndAlso index < rows.Count, rows(index), Nothing)
        End Function

        Public Function GetFilteredInNonGroupByRows() As UltraGridRow()
            Return Items.Where(Function(row) Not row.IsFilteredOut AndAlso Not row.IsGroupByRow).ToArray()
        End Function

        Public Function ToArray() As UltraGridRow()
            Return Items.ToArray()
        End Function

        Public Shadows Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(Items)
        End Function
    End Class

    ''' <summary>The selected rows; each change is shown in the grid's own row selection.</summary>
    Public Class SelectedRowsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridRow)
        Private ReadOnly _grid As UltraGrid

        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub

        Public Sub AddRange(rows As UltraGridRow())
            For Each row In rows
                If Not Contains(row) Then Add(row)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As UltraGridRow)
            MyBase.InsertItem(index, item)
            _grid.ShowSelection()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _grid.ShowSelection()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _grid.ShowSelection()
        End Sub
    End Class

    Public Class Selected
        Public ReadOnly Property Rows As SelectedRowsCollection

        Friend Sub New(grid As UltraGrid)
            Rows = New SelectedRowsCollection(grid)
        End Sub
    End Class
#End Region

#Region "Events and UI elements"
    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public ReadOnly Property Layout As UltraGridLayout
        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class CellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cell As UltraGridCell
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class

    Public Class BeforeRowFilterDropDownPopulateEventArgs
        Inherits EventArgs
        Public ReadOnly Property ValueList As New ValueList
    End Class

    Public Class HeaderUIElement
        Inherits UIElement
        Public Property SelectableItem As Object
    End Class

    Public Class FilterClearButtonUIElement
        Inherits UIElement
    End Class

    Public Class FilterRowSelectorUIElement
        Inherits UIElement
    End Class
#End Region

#Region "Grids"
    ''' <summary>A DataGridView with a layout object model (bands and columns).</summary>
    Public Class UltraGridBase
        Inherits DataGridView
        Implements UltraControlBase

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        ''' <summary>
        ''' Both style names are only stored and no style is loaded, unlike the real control, which
        ''' takes its look from the named style set of the style library.
        ''' </summary>
        Public Property StyleSetName As String Implements UltraControlBase.StyleSetName
        Public Property StyleLibraryName As String Implements UltraControlBase.StyleLibraryName
        ''' <summary>Asked while each column header is drawn (see OnCellPainting).</summary>
        Public Property DrawFilter As IUIElementDrawFilter

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            ' The template add row is never shown: AllowAddNew in the overrides is kept but not
            ' applied, whereas the real grid shows an add row when AllowAddNew asks for one, for
            ' example with TemplateOnTop.
            AllowUserToAddRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        Private ReadOnly Property ChildControls As ControlCollection Implements UltraControlBase.Controls
            Get
                Return Controls
            End Get
        End Property

        ''' <summary>The band column key a view column shows: its data field, or its name when it has none.</summary>
        Friend Shared Function KeyOf(viewColumn As DataGridViewColumn) As String
            Return If(viewColumn.DataPropertyName = "", viewColumn.Name, viewColumn.DataPropertyName)
        End Function

        ''' <summary>The view column that shows the band column with this key, or Nothing.</summary>
        Friend Function ViewColumnOf(key As String) As DataGridViewColumn
            Return Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) String.Equals(KeyOf(c), key, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Shows a column's caption, visibility and order in the grid view. A column with no
        ''' data field gets a view column of its own once the grid is bound (a tri-state check box
        ''' for that style).</summary>
        Friend Sub ApplyColumn(column As UltraGridColumn)
            Dim viewColumn = ViewColumnOf(column.Key)
            Dim checkBox = column.Style = ColumnStyle.TriStateCheckBox
            If column.Unbound AndAlso DataSource IsNot Nothing AndAlso (viewColumn Is Nothing OrElse (TypeOf viewColumn Is DataGridViewCheckBoxColumn) <> checkBox) Then
                If viewColumn IsNot Nothing Then Columns.Remove(viewColumn)
                viewColumn = If(checkBox, New DataGridViewCheckBoxColumn With {.ThreeState = True, .ReadOnly = True}, CType(New DataGridViewTextBoxColumn, DataGridViewColumn))
                viewColumn.Name = column.Key
                Columns.Insert(Math.Min(Math.Max(DisplayLayout.Bands(0).Columns.IndexOf(column), 0), Columns.Count), viewColumn)
            End If
            If viewColumn Is Nothing Then Return
            viewColumn.Visible = Not column.Hidden
            viewColumn.HeaderText = column.Header.Caption
            Dim position = DisplayLayout.Bands(0).Columns.IndexOf(column)
            If position >= 0 Then viewColumn.DisplayIndex = Math.Min(position, Columns.Count - 1)
        End Sub

        ''' <summary>True when the layout or band 0 asks for the filter row.</summary>
        Friend ReadOnly Property FilterRowShown As Boolean
            Get
                Return DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow OrElse DisplayLayout.Bands(0).Override.FilterUIType = FilterUIType.FilterRow
            End Get
        End Property

        ''' <summary>With a DrawFilter, a column header is drawn as a header element holding a text
        ''' element, each offered to the filter in the phases it filters. An answer True at
        ''' BeforeDrawElement skips that element's own drawing: the header draws its background, then
        ''' its text element the caption; AfterDrawElement is offered for the header last.</summary>
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            ' Only column header cells are offered to the draw filter, each as one header element
            ' with one text element; the real grid offers every element it draws, such as rows,
            ' cells and scroll bars, to its draw filter.
            If DrawFilter Is Nothing OrElse e.Handled OrElse e.RowIndex <> -1 OrElse e.ColumnIndex < 0 Then Return
            Dim key = KeyOf(Columns(e.ColumnIndex))
            Dim area As New UIElement With {.RectInsideBorders = ClientRectangle}
            Dim header = DirectCast(area.AddChild(New HeaderUIElement With {.RectInsideBorders = Rectangle.Inflate(e.CellBounds, -1, -1)}), HeaderUIElement)
            If DisplayLayout.Bands(0).Columns.Exists(key) Then header.SelectableItem = DisplayLayout.Bands(0).Columns(key).Header
            Dim text = header.AddChild(New TextUIElement With {.RectInsideBorders = header.RectInsideBorders})
            If Not Filtered(header, DrawPhase.BeforeDrawElement, e.Graphics) Then
                e.PaintBackground(e.ClipBounds, False)
                If Not Filtered(text, DrawPhase.BeforeDrawElement, e.Graphics) Then e.PaintContent(e.ClipBounds)
            End If
            Filtered(header, DrawPhase.AfterDrawElement, e.Graphics)
            e.Handled = True
        End Sub

        ''' <summary>Offers an element to the DrawFilter in one phase; True when the filter takes that
        ''' phase and answers True.</summary>
        Private Function Filtered(element As UIElement, phase As DrawPhase, graphics As Graphics) As Boolean
            Dim params As New UIElementDrawParams With {.Element = element, .DrawPhase = phase, .Graphics = graphics}
            Return (DrawFilter.GetPhasesToFilter(params) And phase) <> 0 AndAlso DrawFilter.DrawElement(phase, params)
        End Function

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            For Each column In DisplayLayout.Bands(0).Columns
                ApplyColumn(column)
            Next
        End Sub
    End Class

    Public Class UltraGrid
        Inherits UltraGridBase

        Private _list As IList
        Private _rows As New RowsCollection
        Private _rowsStale As Boolean
        Private _binding As Boolean
        Private _activeRow As UltraGridRow
        Private _syncing As Boolean
        Private _dragStart As Point?
        Private _showingValue As Boolean
        Private _editor As Control

        Public ReadOnly Property Selected As New Selected(Me)
        ''' <summary>
        ''' This setting is only kept: nothing here cancels a row update, so it has no effect,
        ''' whereas the real grid uses it to decide what follows a cancelled row update.
        ''' </summary>
        Public Property RowUpdateCancelAction As RowUpdateCancelAction

        Public Event InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)
        Public Event DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs)
        Public Event SelectionDrag(sender As Object, e As CancelEventArgs)
        Public Event CellChange(sender As Object, e As CellEventArgs)
        ''' <summary>
        ''' This event is never raised here, as there is no filter drop-down; the real grid raises
        ''' it before it fills a column's filter drop-down list.
        ''' </summary>
        Public Event BeforeRowFilterDropDownPopulate(sender As Object, e As BeforeRowFilterDropDownPopulateEventArgs)

        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            _binding = True
            Me.DataMember = If(dataMember, "")
            Me.DataSource = dataSource
            _binding = False
            DataBind()
        End Sub

        ''' <summary>Builds band 0's columns and the rows from the bound list, then raises InitializeLayout.</summary>
        Public Sub DataBind()
            Dim bindingList = TryCast(_list, IBindingList)
            If bindingList IsNot Nothing Then RemoveHandler bindingList.ListChanged, AddressOf OnListChanged
            _list = TryCast(If(DataSource Is Nothing, Nothing, ListBindingHelper.GetList(DataSource, DataMember)), IList)
            bindingList = TryCast(_list, IBindingList)
            If bindingList IsNot Nothing Then AddHandler bindingList.ListChanged, AddressOf OnListChanged
            Dim band = DisplayLayout.Bands(0)
            If _list IsNot Nothing Then
                Dim view = TryCast(_list, DataView)
                DisplayLayout.Bands.SetKey(band, If(view Is Nothing, DataMember, view.Table.TableName))
                For Each field As PropertyDescriptor In ItemProperties(_list)
                    If Not band.Columns.Exists(field.Name) Then band.Columns.Add(New UltraGridColumn(Me, field.Name) With {.DataType = field.PropertyType})
                Next
            End If
            _rowsStale = True
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
            ApplyLayout()
        End Sub

        ''' <summary>The setting of band 0's Override, else of the layout's.</summary>
        Private Function Setting(Of T)(pick As Func(Of UltraGridOverride, T), unset As T) As T
            Dim value = pick(DisplayLayout.Bands(0).Override)
            Return If(Object.Equals(value, unset), pick(DisplayLayout.Override), value)
        End Function

        ''' <summary>Shows the layout's edit rights, row selection, row selectors and colours in the
        ''' grid view. The filter row, group-by box, sorting and card view stay settings only.</summary>
        Private Sub ApplyLayout()
            Me.ReadOnly = Setting(Function(o) o.AllowUpdate, DefaultableBoolean.Default) = DefaultableBoolean.False
            AllowUserToDeleteRows = Setting(Function(o) o.AllowDelete, DefaultableBoolean.Default) <> DefaultableBoolean.False
            MultiSelect = Setting(Function(o) o.SelectTypeRow, SelectType.Default) <> SelectType.Single
            RowHeadersVisible = Setting(Function(o) o.RowSelectors, DefaultableBoolean.Default) <> DefaultableBoolean.False
            Dim opaque = Function(c As Color) c.A = 255
            ' Only the layout-level Override's colours are applied, and only fully opaque ones, so
            ' an unset colour leaves the view's default; band 0's Override appearances are not
            ' shown, whereas in the real grid a band's appearance takes precedence over the
            ' layout's.
            Dim look = DisplayLayout.Override
            If opaque(look.RowAppearance.BackColor) Then DefaultCellStyle.BackColor = look.RowAppearance.BackColor
            If opaque(look.RowAppearance.ForeColor) Then DefaultCellStyle.ForeColor = look.RowAppearance.ForeColor
            If opaque(look.SelectedRowAppearance.BackColor) Then DefaultCellStyle.SelectionBackColor = look.SelectedRowAppearance.BackColor
            If opaque(look.SelectedRowAppearance.ForeColor) Then DefaultCellStyle.SelectionForeColor = look.SelectedRowAppearance.ForeColor
            If opaque(look.HeaderAppearance.BackColor) Then
                EnableHeadersVisualStyles = False
                ColumnHeadersDefaultCellStyle.BackColor = look.HeaderAppearance.BackColor
                RowHeadersDefaultCellStyle.BackColor = look.RowSelectorAppearance.BackColor
            End If
            If opaque(DisplayLayout.Appearance.BackColor) Then BackgroundColor = DisplayLayout.Appearance.BackColor
            ' The filter row itself is never built: with it on, only the top-left header cell
            ' shows a mark; the real grid shows a row of filter cells above the data rows.
            TopLeftHeaderCell.Value = If(FilterRowShown, "x", Nothing)
        End Sub

        ''' <summary>The fields of the list's items: a typed list's own, else those of its item type.</summary>
        Private Shared Function ItemProperties(list As IList) As PropertyDescriptorCollection
            Dim typed = TryCast(list, ITypedList)
            If typed IsNot Nothing Then Return typed.GetItemProperties(Nothing)
            Dim indexer = list.GetType().GetProperty("Item", {GetType(Integer)})
            Return TypeDescriptor.GetProperties(If(indexer Is Nothing OrElse indexer.PropertyType Is GetType(Object), If(list.Count > 0, list(0).GetType(), GetType(Object)), indexer.PropertyType))
        End Function

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            _rowsStale = True
        End Sub

        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            If Not _binding AndAlso Not ReferenceEquals(_list, If(DataSource Is Nothing, Nothing, ListBindingHelper.GetList(DataSource, DataMember))) Then DataBind()
        End Sub

        ''' <summary>One row per item of the bound list, brought up to date after the list changes;
        ''' an item that stays keeps its row (and so its selection).</summary>
        Public Shadows ReadOnly Property Rows As RowsCollection
            Get
                If _rowsStale Then
                    _rowsStale = False
                    Dim old = _rows.ToList()
                    _rows = New RowsCollection
                    For i = 0 To If(_list Is Nothing, 0, _list.Count) - 1
                        Dim item = _list(i)
                        Dim row = old.FirstOrDefault(Function(r) r.ListObject Is item)
                        If row Is Nothing Then row = New UltraGridRow(Me, i, item)
                        row.ListIndex = i
                        _rows.Add(row)
                    Next
                    For Each row In Selected.Rows.Except(_rows).ToList()
                        Selected.Rows.Remove(row)
                    Next
                    ' As the grid follows its list's position, the active row is the view's current row.
                    If _activeRow Is Nothing OrElse Not _rows.Contains(_activeRow) Then
                        _activeRow = If(CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex < _rows.Count, _rows(CurrentCell.RowIndex), Nothing)
                    End If
                End If
                Return _rows
            End Get
        End Property

        Public Property ActiveRow As UltraGridRow
            Get
                Dim upToDate = Rows ' a stale row list is rebuilt first, and with it the active row
                Return _activeRow
            End Get
            Set(value As UltraGridRow)
                _activeRow = value
                If value Is Nothing OrElse value.ListIndex >= MyBase.Rows.Count Then Return
                Dim viewRow = MyBase.Rows(value.ListIndex)
                Dim firstCell = viewRow.Cells.Cast(Of DataGridViewCell).FirstOrDefault(Function(c) c.Visible)
                _syncing = True
                If firstCell IsNot Nothing Then CurrentCell = firstCell
                _syncing = False
                ShowSelection()
            End Set
        End Property

        Public ReadOnly Property ActiveCell As UltraGridCell
            Get
                If CurrentCell Is Nothing OrElse _activeRow Is Nothing Then Return Nothing
                Return _activeRow.Cells(KeyOf(CurrentCell.OwningColumn))
            End Get
        End Property

        ''' <summary>Deletes the items of the selected rows from the bound list.</summary>
        Public Sub DeleteSelectedRows(displayPrompt As Boolean)
            ' displayPrompt is ignored, so the rows go without asking, whereas the real grid asks
            ' the user to confirm the deletion when displayPrompt is True.
            For Each row In Selected.Rows.ToList()
                Dim view = TryCast(row.ListObject, DataRowView)
                If view IsNot Nothing Then
                    view.Delete()
                Else
                    _list.Remove(row.ListObject)
                End If
            Next
            Selected.Rows.Clear()
        End Sub

        Public Function PerformAction(action As UltraGridAction, shift As Boolean, control As Boolean) As Boolean
            ' Only these four actions are handled, and shift and control are ignored, unlike the
            ' real grid, which treats them as Shift and Ctrl held during the action; AboveCell and
            ' BelowCell move the current cell one view row and give False at the first or last
            ' row.
            Select Case action
                Case UltraGridAction.ExitEditMode
                    Return EndEdit()
                Case UltraGridAction.EnterEditMode
                    Return BeginEdit(True)
                Case Else
                    If CurrentCell Is Nothing Then Return False
                    Dim target = CurrentCell.RowIndex + If(action = UltraGridAction.AboveCell, -1, 1)
                    If target < 0 OrElse target >= MyBase.Rows.Count Then Return False
                    CurrentCell = MyBase.Rows(target).Cells(CurrentCell.ColumnIndex)
                    Return True
            End Select
        End Function

        Public Sub UpdateData()
            EndEdit()
            If DataSource IsNot Nothing Then BindingContext?(DataSource, DataMember).EndCurrentEdit()
        End Sub

        Friend Sub ShowSelection()
            If _syncing Then Return
            _syncing = True
            For Each viewRow As DataGridViewRow In MyBase.Rows
                viewRow.Selected = Selected.Rows.Any(Function(row) row.ListIndex = viewRow.Index)
            Next
            _syncing = False
        End Sub

        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If _syncing OrElse _list Is Nothing Then Return
            _syncing = True
            ' Mono's DataGridView selects a range on Shift+click even without MultiSelect: then only
            ' the current row stays selected.
            If Not MultiSelect AndAlso SelectedRows.Count > 1 Then
                For Each viewRow In SelectedRows.Cast(Of DataGridViewRow)().Where(Function(r) r IsNot CurrentRow).ToList()
                    viewRow.Selected = False
                Next
            End If
            Selected.Rows.Clear()
            For Each viewRow As DataGridViewRow In SelectedRows
                If viewRow.Index < Rows.Count Then Selected.Rows.Add(Rows(viewRow.Index))
            Next
            _syncing = False
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If Not _syncing AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex < Rows.Count Then _activeRow = Rows(CurrentCell.RowIndex)
        End Sub

        ''' <summary>A double click on a row raises DoubleClickRow.</summary>
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim hit = HitTest(e.X, e.Y)
            If hit.RowIndex >= 0 AndAlso hit.RowIndex < Rows.Count Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(Rows(hit.RowIndex)))
        End Sub

        ''' <summary>A value the user changed raises CellChange; a column with no data field keeps it
        ''' in the row.</summary>
        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If _showingValue OrElse e.RowIndex < 0 OrElse e.RowIndex >= Rows.Count OrElse e.ColumnIndex < 0 Then Return
            Dim cell = Rows(e.RowIndex).Cells(KeyOf(Columns(e.ColumnIndex)))
            If cell.Column.Unbound Then cell.Row.UnboundValue(cell.Column.Key) = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            RaiseEvent CellChange(Me, New CellEventArgs(cell))
        End Sub

        ''' <summary>One click moves a tri-state box of a column with no data field on (empty, ticked,
        ''' cleared, empty) and raises CellChange; the grid view leaves those boxes to the grid.</summary>
        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If Me.ReadOnly OrElse e.Button <> MouseButtons.Left OrElse e.RowIndex < 0 OrElse e.RowIndex >= Rows.Count OrElse e.ColumnIndex < 0 OrElse Not TypeOf Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then Return
            Dim cell = Rows(e.RowIndex).Cells(KeyOf(Columns(e.ColumnIndex)))
            If Not cell.Column.Unbound Then Return
            cell.Value = If(cell.Value Is Nothing, CObj(True), If(CBool(cell.Value), CObj(False), Nothing))
            RaiseEvent CellChange(Me, New CellEventArgs(cell))
        End Sub

        ''' <summary>Shows a value set in code in a column with no data field.</summary>
        Friend Sub ShowUnboundValue(row As UltraGridRow, column As UltraGridColumn)
            Dim viewColumn = Columns(column.Key)
            If viewColumn Is Nothing OrElse row.ListIndex >= MyBase.Rows.Count Then Return
            Dim value = row.UnboundValueOf(column.Key)
            If TypeOf viewColumn Is DataGridViewCheckBoxColumn Then value = If(value Is Nothing OrElse IsDBNull(value), CheckState.Indeterminate, If(CBool(value), CheckState.Checked, CheckState.Unchecked))
            _showingValue = True
            MyBase.Rows(row.ListIndex).Cells(viewColumn.Index).Value = value
            _showingValue = False
        End Sub

        ''' <summary>A click on a check box counts at once, as the grid's own check boxes do.</summary>
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewCheckBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        ''' <summary>Each change of the text being edited raises CellChange.</summary>
        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            If _editor IsNot Nothing Then RemoveHandler _editor.TextChanged, AddressOf OnEditorTextChanged
            _editor = e.Control
            AddHandler _editor.TextChanged, AddressOf OnEditorTextChanged
        End Sub

        Private Sub OnEditorTextChanged(sender As Object, e As EventArgs)
            If IsCurrentCellInEditMode AndAlso ActiveCell IsNot Nothing Then RaiseEvent CellChange(Me, New CellEventArgs(ActiveCell))
        End Sub

        ''' <summary>While a cell is edited its editor gets the keys; the grid raises KeyDown for each
        ''' key pressed first, and a key its handler marks handled goes no further.</summary>
        Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
            Const WM_KEYDOWN = &H100, WM_SYSKEYDOWN = &H104
            If IsCurrentCellInEditMode AndAlso (m.Msg = WM_KEYDOWN OrElse m.Msg = WM_SYSKEYDOWN) Then
                Dim e As New KeyEventArgs(CType(m.WParam.ToInt32(), Keys) Or ModifierKeys)
                OnKeyDown(e)
                If e.Handled Then Return True
            End If
            Return MyBase.ProcessKeyPreview(m)
        End Function

        ''' <summary>Mono's DataGridView.OnKeyDown moves on a key after raising KeyDown even when the
        ''' handler marked it handled; a key so marked is left alone.</summary>
        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            Return e.Handled OrElse MyBase.ProcessDataGridViewKey(e)
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim hit = HitTest(e.X, e.Y)
            MyBase.OnMouseDown(e)
            ' A clicked row becomes the active row, also when it already is the current one.
            If hit.RowIndex >= 0 AndAlso hit.RowIndex < Rows.Count Then _activeRow = Rows(hit.RowIndex)
            _dragStart = If(e.Button = MouseButtons.Left AndAlso hit.RowIndex >= 0 AndAlso MyBase.Rows(hit.RowIndex).Selected, e.Location, CType(Nothing, Point?))
        End Sub

        ''' <summary>Dragging selected rows with the left button raises SelectionDrag.</summary>
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Not _dragStart.HasValue OrElse e.Button <> MouseButtons.Left Then Return
            Dim area As New Rectangle(_dragStart.Value - New Size(SystemInformation.DragSize.Width \ 2, SystemInformation.DragSize.Height \ 2), SystemInformation.DragSize)
            If area.Contains(e.Location) Then Return
            _dragStart = Nothing
            RaiseEvent SelectionDrag(Me, New CancelEventArgs)
        End Sub
    End Class

    ''' <summary>Lists the columns of its source grid's band 0, one row each with a check box that is
    ''' ticked while the column is shown; changing a tick shows or hides that column at once.</summary>
    Public Class UltraGridColumnChooser
        Inherits UltraGridBase

        Private _sourceGrid As UltraGridBase

        Public Property SourceGrid As UltraGridBase
            Get
                Return _sourceGrid
            End Get
            Set(value As UltraGridBase)
                _sourceGrid = value
                Rows.Clear()
                Columns.Clear()
                If value Is Nothing Then Return
                ColumnHeadersVisible = False
                RowHeadersVisible = False
                Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "Shown", .Width = 24})
                Columns.Add(New DataGridViewTextBoxColumn With {.Name = "Caption", .ReadOnly = True, .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
                For Each column In value.DisplayLayout.Bands(0).Columns
                    Rows(Rows.Add(Not column.Hidden, column.Header.Caption)).Tag = column
                Next
            End Set
        End Property

        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            Dim column = If(e.RowIndex >= 0 AndAlso e.ColumnIndex = 0, TryCast(Rows(e.RowIndex).Tag, UltraGridColumn), Nothing)
            If column IsNot Nothing Then column.Hidden = Not CBool(Rows(e.RowIndex).Cells(0).Value)
        End Sub
    End Class
#End Region

End Namespace

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    ''' <summary>Writes the grid's shown columns and rows to an .xls file.</summary>
    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub Export(grid As UltraGrid, fileName As String)
            Dim book As New Documents.Excel.Workbook
            Dim sheet = book.Worksheets.Add("Sheet1")
            ' Only band 0's shown columns (with their captions as the first row) and the rows not
            ' flagged Hidden go as plain values onto one sheet; the real exporter also carries
            ' child bands, group-by rows and cell formatting into the workbook.
            Dim columns = grid.DisplayLayout.Bands(0).Columns.Where(Function(c) Not c.Hidden).ToList()
            For c = 0 To columns.Count - 1
                sheet.Rows(0).Cells(c).Value = columns(c).Header.Caption
            Next
            Dim r = 1
            For Each row In grid.Rows.Where(Function(x) Not x.Hidden)
                For c = 0 To columns.Count - 1
                    sheet.Rows(r).Cells(c).Value = row.Cells(columns(c).Key).Value
                Next
                r += 1
            Next
            book.Save(fileName)
        End Sub
    End Class

End Namespace
