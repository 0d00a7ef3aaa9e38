' Provides a two-list picker control with a grid of available rows (ugValueList) and a grid of
' chosen rows (ugSelectedList), each bound to a DataTable the caller supplies. Rows move between
' the grids through the buttons, double-click and drag-and-drop, and every route ends in
' CopySelectedRows, which appends copies of the rows to the other grid's table and deletes them
' from the source grid. Before any of this, the caller sets the data sources and options, calls
' InitializeSelector to create the grid wrappers, and calls RefreshData to strip already-chosen
' rows from the value list and bind both grids. HasChanges then reports whether the selected table
' holds pending edits.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Imports Infragistics.Win.UltraWinGrid
Imports talnotec.win.UI
Imports talnotec.win.Forms
Imports System.Windows.Forms

Namespace Controls

Public Class SBSelector

    Private _ValueListDataSource As DataTable
    Private _SelectedListDataSource As DataTable
    ''' <summary>
    ''' Columns to hide are matched only by ColumnName when the layout is built, so they may come
    ''' from a different DataTable with the same column names.
    ''' </summary>
    Private _ValueListHideColumns As DataColumn()
    Private _SelectedListHideColumns As DataColumn()
    ''' <summary>
    ''' Read only inside InitializeSelector, as are CanFilterRow and CanGroupBy, so changes made
    ''' after that call do not reach the grids.
    ''' </summary>
    Private _DefaultSortKey As String = ""
    Private _CanFilterRow As Boolean = True
    Private _CanGroupBy As Boolean = True
    ''' <summary>
    ''' Wrappers around the two grids, created in InitializeSelector; until then they are Nothing,
    ''' and cmdAdd, cmdRemove, double-click and selection drag would fail on them.
    ''' </summary>
    Private prSelectedListGrid As SBUltraGridIns
    Private prValueListGrid As SBUltraGridIns


    ''' <summary>
    ''' Runs from the Disposed handler and releases the references to the caller's tables and the
    ''' grid wrappers.
    ''' </summary>
    Private Sub Terminate()
        _ValueListDataSource = Nothing
        _SelectedListDataSource = Nothing
        _ValueListHideColumns = Nothing
        _SelectedListHideColumns = Nothing
        prSelectedListGrid = Nothing
        prValueListGrid = Nothing
    End Sub

#Region " Properties "

  
    Public Property DefaultSortKey() As String
        Get
            Return _DefaultSortKey
        End Get
        Set(ByVal Value As String)
            _DefaultSortKey = Value
        End Set
    End Property

    Public Property CanGroupBy() As Boolean
        Get
            Return _CanGroupBy
        End Get
        Set(ByVal Value As Boolean)
            _CanGroupBy = Value
        End Set
    End Property

    Public Property CanFilterRow() As Boolean
        Get
            Return _CanFilterRow
        End Get
        Set(ByVal Value As Boolean)
            _CanFilterRow = Value
        End Set
    End Property

    Public Property ValueListDataSource() As DataTable
        Get
            Return _ValueListDataSource
        End Get
        Set(ByVal Value As DataTable)
            _ValueListDataSource = Value
        End Set
    End Property

    Public Property ValueListHideColumns() As DataColumn()
        Get
            Return _ValueListHideColumns
        End Get
        Set(ByVal Value As DataColumn())
            _ValueListHideColumns = Value
        End Set
    End Property

    Public Property SelectedListDataSource() As DataTable
        Get
            Return _SelectedListDataSource
        End Get
        Set(ByVal Value As DataTable)
            _SelectedListDataSource = Value
        End Set
    End Property

    Public Property SelectedListHideColumns() As DataColumn()
        Get
            Return _SelectedListHideColumns
        End Get
        Set(ByVal Value As DataColumn())
            _SelectedListHideColumns = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter reads only the selected grid, while the setter writes both grids so they keep the
    ''' same look; StyleSetName below follows the same pattern.
    ''' </summary>
    Public Property StyleLibraryName() As String
        Get
            Return ugSelectedList.StyleLibraryName
        End Get
        Set(ByVal Value As String)
            ugSelectedList.StyleLibraryName = Value
            ugValueList.StyleLibraryName = Value
        End Set
    End Property

    Public Property StyleSetName() As String
        Get
            Return ugSelectedList.StyleSetName
        End Get
        Set(ByVal Value As String)
            ugSelectedList.StyleSetName = Value
            ugValueList.StyleSetName = Value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Requires both tables to be set and both to have primary keys with the same column order. For
    ''' each live selected row, its key values are gathered in key order and used with Rows.Find on
    ''' the value table. For example, a selected row with key 3 removes the value row with key 3.
    ''' Rows.Remove drops the row outright instead of marking it Deleted, so the value table shows
    ''' no pending change for it.
    ''' </summary>
    Public Sub RefreshData()
        Dim dr As DataRow
        Dim tag As Integer
        Dim dc As DataColumn()
        Dim wrkarray As Object()

        dc = _SelectedListDataSource.PrimaryKey
        ReDim wrkarray(dc.Length - 1)

        For Each row As DataRow In _SelectedListDataSource.Rows
            ' Deleted rows are skipped because reading their current values throws.
            If row.RowState <> DataRowState.Deleted Then
                For tag = 0 To dc.Length - 1
                    wrkarray(tag) = row(dc(tag).ColumnName)
                Next
                dr = _ValueListDataSource.Rows.Find(wrkarray)
                If Not IsNothing(dr) Then
                    _ValueListDataSource.Rows.Remove(dr)
                End If
            End If
        Next
        'refresh the grids
        ugSelectedList.SetDataBinding(_SelectedListDataSource, "")
        ' Rebinding raises InitializeLayout again, which reapplies the hidden columns and
        ' AllowDrop.
        ugValueList.SetDataBinding(_ValueListDataSource, "")
    End Sub

    ''' <summary>
    ''' Moves the source grid's selected rows into the destination grid's table. Both grids must be
    ''' bound directly to a DataTable, since DataSource is cast to one.
    ''' </summary>
    Private Sub CopySelectedRows(ByVal vSourceGrid As UltraGrid, ByVal vDestGrid As UltraGrid)
        Dim dt As DataTable
        Dim ddt As DataTable
        Dim ag As Int32
        If vSourceGrid.Selected.Rows.Count > 0 Then
            If Not IsNothing(vSourceGrid.ActiveRow) Then
                ' Remembers the active row's position so a nearby row can be reactivated after the
                ' delete; it stays 0 when no row is active.
                ag = vSourceGrid.ActiveRow.ListIndex
            End If
            dt = CType(vSourceGrid.DataSource, DataTable)
            ddt = CType(vDestGrid.DataSource, DataTable)
            For Each dr As UltraGridRow In vSourceGrid.Selected.Rows
                ' ListIndex is a position in the table's DefaultView, so going through the view
                ' maps the grid row to the right DataRow even when the view is sorted. A
                ' destination key that already exists raises a constraint error here, before
                ' anything is deleted.
                ddt.Rows.Add(dt.DefaultView.Item(dr.ListIndex).Row.ItemArray)
            Next

            ' False suppresses the delete confirmation prompt.
            vSourceGrid.DeleteSelectedRows(False)

            'restore the active row
            Try
                ' Reactivates the row at the old position or, if fewer rows remain, the last one.
                ' For example, if the active index was 5 and 4 rows remain, row 3 becomes active.
                ' Any error while doing this is ignored.
                If vSourceGrid.Rows.Count > 0 Then
                    If vSourceGrid.Rows.Count > ag Then
                        vSourceGrid.ActiveRow = vSourceGrid.Rows(ag)
                    Else
                        vSourceGrid.ActiveRow = vSourceGrid.Rows(vSourceGrid.Rows.Count - 1)
                    End If
                End If
            Catch ex As Exception

            End Try

        End If
        dt = Nothing
        ddt = Nothing
    End Sub

#Region " Grid events "

    ''' <summary>
    ''' Double-click reuses the Remove button logic; the handler ignores its arguments, so Nothing
    ''' is passed.
    ''' </summary>
    Private Sub ugSelectedList_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugSelectedList.DoubleClickRow
        cmdRemove_Click(Nothing, Nothing)
    End Sub

    Private Sub ugSelectedList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugSelectedList.DragDrop
        ' The drag payload is the source grid's Name, set in the SelectionDrag handlers. Only a
        ' drag coming from the other grid is accepted, so dropping rows back onto their own grid
        ' does nothing.
        If TypeOf e.Data.GetData(GetType(String)) Is String Then
            If CStr(e.Data.GetData(GetType(String))) = ugValueList.Name.ToString Then
                CopySelectedRows(ugValueList, ugSelectedList)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the Move cursor only for payloads from ugValueList and refuses all other data,
    ''' matching the check in the DragDrop handler.
    ''' </summary>
    Private Sub ugSelectedList_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugSelectedList.DragOver
        If TypeOf e.Data.GetData(GetType(System.String)) Is System.String Then
            If CStr(e.Data.GetData(GetType(String))) = ugValueList.Name.ToString Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Every name in SelectedListHideColumns must exist in band 0, or the Columns lookup fails.
    ''' AllowDrop is set here so drops work after each binding.
    ''' </summary>
    Private Sub ugSelectedList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugSelectedList.InitializeLayout
        If Not IsNothing(SelectedListHideColumns) Then
            For Each item As DataColumn In SelectedListHideColumns
                e.Layout.Bands(0).Columns(item.ColumnName).Hidden = True
            Next
        End If
        ugSelectedList.AllowDrop = True
    End Sub

    Private Sub ugValueList_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugValueList.DoubleClickRow
        cmdAdd_Click(Nothing, Nothing)
    End Sub

    Private Sub ugValueList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugValueList.DragDrop
        If TypeOf e.Data.GetData(GetType(String)) Is String Then
            If CStr(e.Data.GetData(GetType(String))) = ugSelectedList.Name.ToString Then
                CopySelectedRows(ugSelectedList, ugValueList)
            End If
        End If
    End Sub

    Private Sub ugValueList_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugValueList.DragOver
        If TypeOf e.Data.GetData(GetType(System.String)) Is System.String Then
            If CStr(e.Data.GetData(GetType(String))) = ugSelectedList.Name.ToString Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ugValueList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugValueList.InitializeLayout
        If Not IsNothing(ValueListHideColumns) Then
            For Each item As DataColumn In ValueListHideColumns
                e.Layout.Bands(0).Columns(item.ColumnName).Hidden = True
            Next
        End If
        ugValueList.AllowDrop = True
    End Sub

    Private Sub cmdRemoveAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRemoveAll.Click
        ' Selects every row that passes the current filter, leaving out group-by header rows, and
        ' then moves them. Rows hidden by a filter stay where they are.
        ugSelectedList.Selected.Rows.AddRange(ugSelectedList.Rows.GetFilteredInNonGroupByRows())
        CopySelectedRows(ugSelectedList, ugValueList)
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRemove.Click
        ' Moves rows only when the wrapper reports that data rows are selected.
        If prSelectedListGrid.IsDataRowsSelected(True) Then
            CopySelectedRows(ugSelectedList, ugValueList)
        End If
    End Sub

    Private Sub cmdAddAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAddAll.Click
        ugValueList.Selected.Rows.AddRange(ugValueList.Rows.GetFilteredInNonGroupByRows())
        CopySelectedRows(ugValueList, ugSelectedList)
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAdd.Click
        If prValueListGrid.IsDataRowsSelected(True) Then
            CopySelectedRows(ugValueList, ugSelectedList)
        End If
    End Sub

#End Region

#Region " Setup "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Creates both wrappers with the same colour scheme and uses DefaultSortKey, CanFilterRow and
    ''' CanGroupBy as they are at the time of the call, so set those first. It always returns True.
    ''' </summary>
    Public Function InitializeSelector(ByVal voColorScheme As SBUltraGridIns.SBUltraGridColorSet) As Boolean
        prSelectedListGrid = New SBUltraGridIns(Me.ugSelectedList, SBUltraGridIns.SBUltraGridBaseLayout.GridView, voColorScheme, True, DefaultSortKey, CanFilterRow, CanGroupBy, False, False, "", False)
        prValueListGrid = New SBUltraGridIns(Me.ugValueList, SBUltraGridIns.SBUltraGridBaseLayout.GridView, voColorScheme, True, DefaultSortKey, CanFilterRow, CanGroupBy, False, False, "", False)
        Return True
    End Function

#Region " Selection drag "

    ''' <summary>
    ''' Starts a drag whose data is this grid's Name, which the other grid's DragOver and DragDrop
    ''' handlers check.
    ''' </summary>
    Private Sub ugValueList_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugValueList.SelectionDrag
        If prValueListGrid.IsDataRowsSelected(True) Then
            ugValueList.DoDragDrop(ugValueList.Name.ToString, DragDropEffects.Move)
        End If
    End Sub

    Private Sub ugSelectedList_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugSelectedList.SelectionDrag
        If prSelectedListGrid.IsDataRowsSelected(True) Then
            ugSelectedList.DoDragDrop(ugSelectedList.Name.ToString, DragDropEffects.Move)
        End If
    End Sub

#End Region

#End Region

#Region " Public methods "

    ''' <summary>
    ''' GetChanges returns Nothing when the table has no added, modified or deleted rows. Rows moved
    ''' in therefore count as changes, because they arrive as Added.
    ''' </summary>
    Public ReadOnly Property HasChanges() As Boolean
        Get
            If Not IsNothing(_SelectedListDataSource) Then
                If Not IsNothing(_SelectedListDataSource.GetChanges()) Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
#End Region

#Region " Events "


#Region " Protected "

    Private Sub SBSelector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Terminate()
    End Sub

    ''' <summary>
    ''' Stacks the buttons around the vertical middle with 6-pixel gaps, with Add 3 pixels above the
    ''' middle and Remove just below it. For example, with Height 200 and 23-pixel buttons, the tops
    ''' are AddAll 45, Add 74, Remove 103 and RemoveAll 132.
    ''' </summary>
    Private Sub SBSelector_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim vvVertMiddlePosition As Double = Me.Height / 2
        cmdAdd.Top = CInt(vvVertMiddlePosition - cmdAdd.Height - 3)
        cmdAddAll.Top = cmdAdd.Top - cmdAddAll.Height - 6
        cmdRemove.Top = cmdAdd.Top + cmdAdd.Height + 6
        cmdRemoveAll.Top = cmdRemove.Top + cmdRemove.Height + 6
    End Sub

#End Region

#End Region

#Region " Private methods "

    ''' <summary>
    ''' Adds a copy of the row's values to the destination and then calls Delete on the source row.
    ''' An Added row is dropped outright, and any other row stays in the table marked Deleted.
    ''' </summary>
    Public Sub CopyToOtherSide(ByVal vSourceRow As DataRow, ByVal vDestDT As DataTable)
        vDestDT.Rows.Add(vSourceRow.ItemArray)
        vSourceRow.Delete()

    End Sub

    ''' <summary>
    ''' Works directly on the tables through the selected table's DefaultView, without going through
    ''' grid selection or CopySelectedRows.
    ''' </summary>
    Public Sub RemoveAllSelected()
        Dim item As DataRowView
        For Each item In _SelectedListDataSource.DefaultView
            Me.CopyToOtherSide(item.Row, Me._ValueListDataSource)
        Next
    End Sub

#End Region


End Class
End Namespace
