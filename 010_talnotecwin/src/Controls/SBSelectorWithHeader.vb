' A two-list picker: one grid shows available rows from ValueListDataSource and the other shows
' chosen rows from SelectedListDataSource. The user moves rows between them with the Add, Add All,
' Remove and Remove All buttons, by double-clicking a row, or by dragging. Each move copies the
' row values into the other DataTable and deletes the rows from the source grid. The caller sets
' the tables, the hidden columns and the sort, filter and group options, then calls
' InitializeSelector and RefreshData. RefreshData drops already selected rows from the available
' table and binds both grids. HasChanges then reports whether the selected table has pending
' edits.
Option Explicit On
Option Strict On

Namespace Controls
Public Class SBSelectorWithHeader

    ''' <summary>
    ''' Runs from the Disposed handler and only clears references to the tables, the hidden-column
    ''' arrays and the grid helpers; it does not dispose any of them.
    ''' </summary>
    Private Sub Terminate()
        Me._ValueListDataSource = Nothing
        Me._SelectedListDataSource = Nothing
        Me._ValueListHideColumns = Nothing
        Me._SelectedListHideColumns = Nothing
        Me.prSelectedListGrid = Nothing
        Me.prValueListGrid = Nothing
    End Sub

#Region "Constructors and Destructors"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region
#Region "Constants"
#End Region
#Region "Enumeration"
#End Region
#Region "Types"
#End Region
#Region "Variables"
    ''' <summary>
    ''' Along with the two flags below, this is read only when InitializeSelector builds the grid
    ''' helpers, so changing it afterwards does not reach helpers that already exist.
    ''' </summary>
    Private _DefaultSortKey As String = ""
    Private _CanFilterRow As Boolean = True
    Private _CanGroupBy As Boolean = True
#End Region
#Region "Custom Events"
#End Region
#Region "Properties"
    Private _ValueListDataSource As DataTable
    Private _SelectedListDataSource As DataTable
    Private _ValueListHideColumns As DataColumn()
    Private _SelectedListHideColumns As DataColumn()

    ''' <summary>
    ''' Both helpers stay Nothing until InitializeSelector runs, and the drag, Add and Remove
    ''' handlers call them with no null check.
    ''' </summary>
    Private prSelectedListGrid As UI.SBUltraGridIns
    Private prValueListGrid As UI.SBUltraGridIns


    Public Property DefaultSortKey() As String
        Get
            Return Me._DefaultSortKey
        End Get
        Set(ByVal Value As String)
            Me._DefaultSortKey = Value
        End Set
    End Property


    Public Property CanGroupBy() As Boolean
        Get
            Return Me._CanGroupBy
        End Get
        Set(ByVal Value As Boolean)
            Me._CanGroupBy = Value
        End Set
    End Property


    Public Property CanFilterRow() As Boolean
        Get
            Return Me._CanFilterRow
        End Get
        Set(ByVal Value As Boolean)
            Me._CanFilterRow = Value
        End Set
    End Property


    Public Property ValueListDataSource() As DataTable
        Get
            Return Me._ValueListDataSource
        End Get
        Set(ByVal Value As DataTable)
            Me._ValueListDataSource = Value
        End Set
    End Property


    Public Property ValueListHideColumns() As DataColumn()
        Get
            Return Me._ValueListHideColumns
        End Get
        Set(ByVal Value As DataColumn())
            Me._ValueListHideColumns = Value
        End Set
    End Property


    Public Property SelectedListDataSource() As DataTable
        Get
            Return Me._SelectedListDataSource
        End Get
        Set(ByVal Value As DataTable)
            Me._SelectedListDataSource = Value
        End Set
    End Property


    Public Property SelectedListHideColumns() As DataColumn()
        Get
            Return Me._SelectedListHideColumns
        End Get
        Set(ByVal Value As DataColumn())
            Me._SelectedListHideColumns = Value
        End Set
    End Property


    ''' <summary>
    ''' The getter reads only the selected grid, while the setter writes both grids so they keep the
    ''' same style.
    ''' </summary>
    Public Property GridStyleLibraryName() As String
        Get
            Return Me.ugSelectedList.StyleLibraryName
        End Get
        Set(ByVal Value As String)
            Me.ugSelectedList.StyleLibraryName = Value
            Me.ugValueList.StyleLibraryName = Value
        End Set
    End Property


    Public Property GridStyleSetName() As String
        Get
            Return Me.ugSelectedList.StyleSetName
        End Get
        Set(ByVal Value As String)
            Me.ugSelectedList.StyleSetName = Value
            Me.ugValueList.StyleSetName = Value
        End Set
    End Property

#End Region
#Region "Methods"
    ''' <summary>
    ''' Needs both tables set and a primary key on each: the key comes from the selected table, and
    ''' Rows.Find on the value table needs a key there. For example, with key Id, if the selected
    ''' rows have Id 3 and 7, then the value row with Id 3 is removed outright and Id 7 is skipped
    ''' when it is absent.
    ''' </summary>
    Public Sub RefreshData()
        Dim lvRowFound As DataRow
        Dim liCol As Integer
        Dim lvPK() As DataColumn
        Dim lvPKValues() As Object
        Dim lvDR As DataRow

        lvPK = Me._SelectedListDataSource.PrimaryKey()
        ' Sized to the number of key columns: a two-column key gives indexes 0 and 1.
        ReDim lvPKValues(lvPK.Length - 1)

        ' Rimuove gli elementi giï¿½ presenti tra quelli selezionati
        For Each lvDR In _SelectedListDataSource.Rows
            ' Deleted rows are skipped because reading their current values throws.
            If lvDR.RowState <> DataRowState.Deleted Then
                For liCol = 0 To lvPK.Length - 1
                    ' Values are filled in key-column order, which Find matches against the value
                    ' table's key columns in that table's own order.
                    lvPKValues(liCol) = lvDR.Item(lvPK(liCol).ColumnName)
                Next
                lvRowFound = Me._ValueListDataSource.Rows.Find(lvPKValues)
                If Not IsNothing(lvRowFound) Then
                    Me._ValueListDataSource.Rows.Remove(lvRowFound)
                End If
            End If
        Next

        ' lefts the dataSource again to the grids
        Me.ugSelectedList.SetDataBinding(Me._SelectedListDataSource, "")
        Me.ugValueList.SetDataBinding(Me._ValueListDataSource, "")
    End Sub


    ''' <summary>
    ''' Inizializza il selector
    ''' </summary>
    ''' <returns>Indica se è andato tutto bene</returns>
    Public Function InitializeSelector(ByVal voColorScheme As UI.SBUltraGridIns.SBUltraGridColorSet) As Boolean

        ' Both grids get the same layout, colour set and options, so the two lists look and behave
        ' alike; the function returns True on every path.
        Me.prSelectedListGrid = New UI.SBUltraGridIns(Me.ugSelectedList, UI.SBUltraGridIns.SBUltraGridBaseLayout.GridView, voColorScheme, True, Me.DefaultSortKey, Me.CanFilterRow, Me.CanGroupBy, False, False, "", False)
        Me.prValueListGrid = New UI.SBUltraGridIns(Me.ugValueList, UI.SBUltraGridIns.SBUltraGridBaseLayout.GridView, voColorScheme, True, Me.DefaultSortKey, Me.CanFilterRow, Me.CanGroupBy, False, False, "", False)
        Return True

    End Function

#End Region
#Region "Methods - Private"
    ''' <summary>
    ''' Both grids must be bound to DataTables, or the CType calls throw. Rows are copied by value
    ''' into the destination table as new rows, and then the selected source rows are deleted.
    ''' </summary>
    Private Sub CopySelectedRows(ByVal vSourceGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal vDestGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        Dim lvSourceDT As DataTable
        Dim lvDestDT As DataTable

        If vSourceGrid.Selected.Rows.Count > 0 Then
            ' The active row is read before the deletion so the same position can be reactivated
            ' afterwards. With no active row, as after Add All without a click, index 0 is used.
            Dim liActiveIndex As Integer
            ' With no active row, liActiveIndex keeps its default of 0.
            If Not IsNothing(vSourceGrid.ActiveRow) Then
                liActiveIndex = vSourceGrid.ActiveRow.ListIndex
            End If
            lvSourceDT = CType(vSourceGrid.DataSource, DataTable)
            lvDestDT = CType(vDestGrid.DataSource, DataTable)

            For Each lvRow As Infragistics.Win.UltraWinGrid.UltraGridRow In vSourceGrid.Selected.Rows
                ' ListIndex is the row's position in the table's DefaultView, so a sorted view
                ' still resolves to the right DataRow. If the destination has a primary key that
                ' already holds the same key, Add throws.
                lvDestDT.Rows.Add(lvSourceDT.DefaultView(lvRow.ListIndex).Row.ItemArray)
            Next

            ' False turns off the grid's delete confirmation prompt, so the move completes without
            ' asking.
            vSourceGrid.DeleteSelectedRows(False)

            ' The cursor is restored near its old place. For example, if the active index was 4
            ' and 3 rows remain, the test 3 > 4 fails and the last row, at index 2, becomes
            ' active. Errors here are swallowed so the move itself stands.
            Try
                If vSourceGrid.Rows.Count > 0 Then
                    If vSourceGrid.Rows.Count > liActiveIndex Then
                        vSourceGrid.ActiveRow = vSourceGrid.Rows(liActiveIndex)
                    Else
                        vSourceGrid.ActiveRow = vSourceGrid.Rows(vSourceGrid.Rows.Count - 1)
                    End If
                End If
            Catch ex As Exception
            End Try
        End If

        lvSourceDT = Nothing
        lvDestDT = Nothing

    End Sub

    Private Sub ugValueList_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugValueList.SelectionDrag

        ' The drag payload is this grid's Name string; the drop handlers compare it to decide
        ' whether the drop came from the opposite grid.
        If Me.prValueListGrid.IsDataRowsSelected(True) Then
            Me.ugValueList.DoDragDrop(Me.ugValueList.Name.ToString, DragDropEffects.Move)
        End If

    End Sub

    Private Sub ugSelectedList_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugSelectedList.SelectionDrag

        If Me.prSelectedListGrid.IsDataRowsSelected(True) Then
            Me.ugSelectedList.DoDragDrop(Me.ugSelectedList.Name.ToString, DragDropEffects.Move)
        End If

    End Sub
#End Region
#Region "Properties - Public"
    ''' <summary>
    ''' GetChanges returns Nothing when there are no added, modified or deleted rows. Only the
    ''' selected table is checked, so the rows that RefreshData removes from the value table do not
    ''' count.
    ''' </summary>
    Public ReadOnly Property HasChanges() As Boolean
        Get
            If Not IsNothing(Me._SelectedListDataSource) Then
                If Not IsNothing(Me._SelectedListDataSource.GetChanges) Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
#End Region
#Region "Events"
    ''' <summary>
    ''' Reuses the Remove button logic; the Nothing arguments are never read by that handler.
    ''' </summary>
    Private Sub ugSelectedList_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugSelectedList.DoubleClickRow

        Call Me.cmdRemove_Click(Nothing, Nothing)

    End Sub

    Private Sub ugSelectedList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugSelectedList.DragDrop

        ' Only a drag from the value grid is accepted, so dropping a drag back on its own grid
        ' does nothing.
        If TypeOf e.Data.GetData(GetType(String)) Is String AndAlso CStr(e.Data.GetData(GetType(String))) = Me.ugValueList.Name.ToString Then
            Call Me.CopySelectedRows(Me.ugValueList, Me.ugSelectedList)
        End If

    End Sub

    ''' <summary>
    ''' Shows the Move cursor only for data coming from the value grid; any other payload shows
    ''' None.
    ''' </summary>
    Private Sub ugSelectedList_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugSelectedList.DragOver

        If TypeOf e.Data.GetData(GetType(String)) Is String Then
            If CStr(e.Data.GetData(GetType(String))) = Me.ugValueList.Name.ToString Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Each listed column name is looked up in the first band. AllowDrop is switched on here, so
    ''' the grid accepts drops only after its layout has been set up.
    ''' </summary>
    Private Sub ugSelectedList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugSelectedList.InitializeLayout

        If Not IsNothing(Me.SelectedListHideColumns) Then
            For Each lvCol As DataColumn In Me.SelectedListHideColumns
                e.Layout.Bands(0).Columns(lvCol.ColumnName).Hidden = True
            Next
        End If
        Me.ugSelectedList.AllowDrop = True

    End Sub

    Private Sub ugValueList_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugValueList.DoubleClickRow

        Call Me.cmdAdd_Click(Nothing, Nothing)

    End Sub

    Private Sub ugValueList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugValueList.DragDrop

        If TypeOf e.Data.GetData(GetType(String)) Is String AndAlso CStr(e.Data.GetData(GetType(String))) = Me.ugSelectedList.Name.ToString Then
            Call Me.CopySelectedRows(Me.ugSelectedList, Me.ugValueList)
        End If

    End Sub

    ''' <summary>
    ''' This mirrors the DragOver handler of the selected grid and accepts only drags that come from
    ''' the selected grid.
    ''' </summary>
    Private Sub ugValueList_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugValueList.DragOver

        If TypeOf e.Data.GetData(GetType(String)) Is String Then
            If CStr(e.Data.GetData(GetType(String))) = Me.ugSelectedList.Name.ToString Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub ugValueList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugValueList.InitializeLayout

        If Not IsNothing(Me.ValueListHideColumns) Then
            For Each lvCol As DataColumn In Me.ValueListHideColumns
                e.Layout.Bands(0).Columns(lvCol.ColumnName).Hidden = True
            Next
        End If
        Me.ugValueList.AllowDrop = True

    End Sub

    ''' <summary>
    ''' Selects only the rows that are filtered in and are not group-by rows, so rows hidden by a
    ''' row filter stay in the selected list.
    ''' </summary>
    Private Sub cmdRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRemoveAll.Click

        Me.ugSelectedList.Selected.Rows.AddRange(Me.ugSelectedList.Rows.GetFilteredInNonGroupByRows())
        Call Me.CopySelectedRows(Me.ugSelectedList, Me.ugValueList)

    End Sub

    Private Sub cmdRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRemove.Click

        If Me.prSelectedListGrid.IsDataRowsSelected(True) Then
            Call Me.CopySelectedRows(Me.ugSelectedList, Me.ugValueList)
        End If

    End Sub

    ''' <summary>
    ''' Just like Remove All, this moves only the rows that pass the current filter.
    ''' </summary>
    Private Sub cmdAddAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddAll.Click

        Me.ugValueList.Selected.Rows.AddRange(Me.ugValueList.Rows.GetFilteredInNonGroupByRows())
        Call Me.CopySelectedRows(Me.ugValueList, Me.ugSelectedList)

    End Sub

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        If Me.prValueListGrid.IsDataRowsSelected(True) Then
            Call Me.CopySelectedRows(Me.ugValueList, Me.ugSelectedList)
        End If

    End Sub

    Private Sub SBSelector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        Call Me.Terminate()

    End Sub

    ''' <summary>
    ''' Keeps the four buttons centred vertically with 6-pixel gaps. For example, with a height of
    ''' 200 and buttons 23 high: Add is at 100-23-3=74, Add All at 45, Remove at 103 and Remove All
    ''' at 132.
    ''' </summary>
    Private Sub SBSelector_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim lbHeight As Double
        lbHeight = Me.Height / 2
        Me.cmdAdd.Top = CInt((lbHeight - Me.cmdAdd.Height) - 3)
        Me.cmdAddAll.Top = (Me.cmdAdd.Top - Me.cmdAddAll.Height - 6)
        Me.cmdRemove.Top = (Me.cmdAdd.Top + Me.cmdAdd.Height + 6)
        Me.cmdRemoveAll.Top = (Me.cmdRemove.Top + Me.cmdRemove.Height + 6)
    End Sub

    ''' <summary>
    ''' Delete only marks an existing row as Deleted, so it still shows in GetChanges. A row that
    ''' was added and never accepted is removed outright.
    ''' </summary>
    Public Sub CopyToOtherSide(ByVal vSourceRow As DataRow, ByVal vDestDT As DataTable)

        vDestDT.Rows.Add(vSourceRow.ItemArray)
        vSourceRow.Delete()

    End Sub

    Public Sub RemoveAllSelected()

        Dim lvRowView As DataRowView
        ' Walks the selected table's DefaultView, so only the rows that view exposes are sent to
        ' the value table, and the grids are not rebound here.
        For Each lvRowView In Me._SelectedListDataSource.DefaultView
            Call Me.CopyToOtherSide(lvRowView.Row, Me._ValueListDataSource)
        Next lvRowView

    End Sub


    ''' <summary>
    ''' This is the caption of the group box around the selected grid, and TitleValue below is the
    ''' caption for the value grid.
    ''' </summary>
    Public Property TitleSelected As String
        Get
            Return Me.grpSelected.Text
        End Get
        Set(value As String)
            Me.grpSelected.Text = value
        End Set
    End Property


    Public Property TitleValue As String
        Get
            Return Me.grpValue.Text
        End Get
        Set(value As String)
            Me.grpValue.Text = value
        End Set
    End Property

#End Region

End Class
End Namespace
