' A user control that lets the user move rows between two grids: a value list of available items
' and a selected list. Rows move through the Add/Remove buttons, by double-clicking a row, or by
' dragging between the grids. Loading data, moving rows and tracking changes are all handed to an
' ISelectorManager, which must be assigned before RefreshData or any property that reads through
' it. InitializeSelector must run after DefaultSortKey, CanFilterRow and CanGroupBy are set and
' before the buttons, double-clicks or drags are used, because those handlers call the grid
' wrappers it creates.
Imports System.Collections.Generic

Imports TalnotecCommonLib.SBUtility

Imports Infragistics.Win.UltraWinGrid
Imports talnotec.win.UI

Namespace Controls
Public Class SBSelectorIEnumerable
    ''' <summary>
    ''' Wrappers around the two grids, created only by InitializeSelector. Until it runs they are
    ''' Nothing, so any handler that calls IsDataRowsSelected on them fails.
    ''' </summary>
    Private prSelectedListGrid As talnotec.win.UI.SBUltraGridIns
    Private prValueListGrid As talnotec.win.UI.SBUltraGridIns

    ''' <summary>
    ''' Runs from the Disposed handler. It only drops the references to the hide lists and the grid
    ''' wrappers; it does not dispose the wrappers.
    ''' </summary>
    Private Sub Terminate()
        _ValueListHideColumns = Nothing
        _SelectedListHideColumns = Nothing
        prSelectedListGrid = Nothing
        prValueListGrid = Nothing
    End Sub

    ''' <summary>
    ''' Holds the data sources, the row-moving logic and the change flag. Only RefreshData checks it
    ''' for Nothing; the other pass-through members use it directly.
    ''' </summary>
    Private _SelectorManager As ISelectorManager
    Public Property SelectorManager() As ISelectorManager
        Get
            Return _SelectorManager
        End Get
        Set(ByVal value As ISelectorManager)
            _SelectorManager = value
        End Set
    End Property

    ''' <summary>
    ''' Read only when InitializeSelector builds the wrappers, as are CanFilterRow and CanGroupBy,
    ''' so changing them afterwards does not reconfigure the grids.
    ''' </summary>
    Private _DefaultSortKey As String = ""
    Public Property DefaultSortKey() As String
        Get
            Return _DefaultSortKey
        End Get
        Set(ByVal value As String)
            _DefaultSortKey = value
        End Set
    End Property

    Private _CanGroupBy As Boolean = True
    Public Property CanGroupBy() As Boolean
        Get
            Return _CanGroupBy
        End Get
        Set(ByVal value As Boolean)
            _CanGroupBy = value
        End Set
    End Property

    Private _CanFilterRow As Boolean = True
    Public Property CanFilterRow() As Boolean
        Get
            Return _CanFilterRow
        End Get
        Set(ByVal value As Boolean)
            _CanFilterRow = value
        End Set
    End Property

    ''' <summary>
    ''' Column keys to hide in band 0 of the value grid, applied in its InitializeLayout handler.
    ''' The empty-array default hides nothing, and Nothing is tolerated by the check there.
    ''' </summary>
    Private _ValueListHideColumns As IEnumerable(Of String) = New String() {}
    Public Property ValueListHideColumns() As IEnumerable(Of String)
        Get
            Return _ValueListHideColumns
        End Get
        Set(ByVal value As IEnumerable(Of String))
            _ValueListHideColumns = value
        End Set
    End Property

    Private _SelectedListHideColumns As IEnumerable(Of String) = New String() {}
    Public Property SelectedListHideColumns() As IEnumerable(Of String)
        Get
            Return _SelectedListHideColumns
        End Get
        Set(ByVal value As IEnumerable(Of String))
            _SelectedListHideColumns = value
        End Set
    End Property

    ''' <summary>
    ''' Pass-through to the manager; there is no local copy of the data source.
    ''' </summary>
    Public ReadOnly Property SelectedListDataSource() As IEnumerable
        Get
            Return SelectorManager.SelectedListDataSource
        End Get
    End Property

    Public ReadOnly Property ValueListDataSource() As IEnumerable
        Get
            Return SelectorManager.ValueListDataSource
        End Get
    End Property

    ''' <summary>
    ''' The getter reads only the selected-list grid, while the setter writes to both grids. The two
    ''' stay matched only when they are set through this property.
    ''' </summary>
    Public Property GridStyleLibraryName() As String
        Get
            Return Me.ugSelectedList.StyleLibraryName
        End Get
        Set(ByVal value As String)
            Me.ugSelectedList.StyleLibraryName = value
            Me.ugValueList.StyleLibraryName = value
        End Set
    End Property

    Public Property GridStyleSetName() As String
        Get
            Return Me.ugSelectedList.StyleSetName
        End Get
        Set(ByVal value As String)
            Me.ugSelectedList.StyleSetName = value
            Me.ugValueList.StyleSetName = value
        End Set
    End Property

    Public Sub RefreshData()
        ' Throws a plain Exception instead of letting the call below fail on a Nothing manager.
        If SelectorManager Is Nothing Then Throw New Exception("SelectorManageria ei ole asetettu.")
        ' The manager receives the value grid first and the selected grid second.
        SelectorManager.RefreshData(ugValueList, ugSelectedList)
    End Sub

    ''' <summary>
    ''' The argument order alone decides the direction of the move: rows go from vSourceGrid to
    ''' vDestGrid.
    ''' </summary>
    Private Sub CopySelectedRows(ByVal vSourceGrid As UltraGrid, ByVal vDestGrid As UltraGrid)
        SelectorManager.CopySelectedRows(vSourceGrid, vDestGrid)
    End Sub

#Region " Events "
    Private Sub ugSelectedList_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugSelectedList.DoubleClickRow
        ' Reuses the Remove button path, including its check for selected data rows. Nothing is
        ' passed because that handler ignores sender and e.
        cmdRemove_Click(Nothing, Nothing)
    End Sub

    Private Sub ugSelectedList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugSelectedList.DragDrop
        ' The drag payload is the source grid's name, as put there by the SelectionDrag handlers.
        ' Drops whose string does not match the value grid's name, or that carry no string, are
        ' ignored.
        If TypeOf (e.Data.GetData(GetType(System.String))) Is String Then
            If CStr(e.Data.GetData(GetType(System.String))) = Me.ugValueList.Name.ToString Then
                CopySelectedRows(ugValueList, ugSelectedList)
            End If
        End If
    End Sub

    Private Sub ugSelectedList_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugSelectedList.DragOver
        ' Uses the same test as DragDrop, so the cursor shows Move only when the drag comes from
        ' the other grid.
        If TypeOf (e.Data.GetData(GetType(System.String))) Is String Then
            If CStr(e.Data.GetData(GetType(System.String))) = Me.ugValueList.Name.ToString Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ugSelectedList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugSelectedList.InitializeLayout
        ' A name that is not a column of band 0 is skipped. Names listed after it are still
        ' hidden.
        Try
            ' Any exception while hiding columns is swallowed, so a bad hide list never stops the
            ' layout from completing.
            If Not IsNothing(SelectedListHideColumns) Then
                For Each col As String In SelectedListHideColumns
                    If e.Layout.Bands(0).Columns.Exists(col) Then e.Layout.Bands(0).Columns(col).Hidden = True
                Next
            End If
        Catch ex As Exception

        End Try
        ' Kept outside the Try so dropping is enabled even when hiding columns throws.
        ugSelectedList.AllowDrop = True
    End Sub

    Private Sub ugValueList_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles ugValueList.DoubleClickRow
        cmdAdd_Click(Nothing, Nothing)
    End Sub

    Private Sub ugValueList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugValueList.DragDrop
        If TypeOf (e.Data.GetData(GetType(System.String))) Is String Then
            If CStr(e.Data.GetData(GetType(System.String))) = Me.ugSelectedList.Name.ToString Then
                CopySelectedRows(ugSelectedList, ugValueList)
            End If
        End If
    End Sub

    Private Sub ugValueList_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ugValueList.DragOver
        If TypeOf (e.Data.GetData(GetType(System.String))) Is String Then
            If CStr(e.Data.GetData(GetType(System.String))) = Me.ugSelectedList.Name.ToString Then
                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ugValueList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugValueList.InitializeLayout
        ' Same column-hiding logic as the selected grid, but it reads ValueListHideColumns.
        Try
            If Not IsNothing(ValueListHideColumns) Then
                For Each col As String In ValueListHideColumns
                    If e.Layout.Bands(0).Columns.Exists(col) Then e.Layout.Bands(0).Columns(col).Hidden = True
                Next
            End If
        Catch ex As Exception

        End Try
        ugValueList.AllowDrop = True
    End Sub

    Private Sub cmdRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRemoveAll.Click
        ' "All" means the rows that pass the current filter row. Rows filtered out stay unselected
        ' and are not moved, and group-by header rows are excluded. The selection is then moved
        ' through the normal copy path.
        Me.ugSelectedList.Selected.Rows.AddRange(Me.ugSelectedList.Rows.GetFilteredInNonGroupByRows)
        CopySelectedRows(ugSelectedList, ugValueList)
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        ' The copy runs only when the wrapper reports selected data rows. This path serves both
        ' the button and a double-click on a row.
        If prSelectedListGrid.IsDataRowsSelected(True) Then
            CopySelectedRows(ugSelectedList, ugValueList)
        End If
    End Sub

    Private Sub cmdAddAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddAll.Click
        ' Mirrors Remove All: every filtered-in data row of the value grid is selected and then
        ' moved to the selected grid.
        Me.ugValueList.Selected.Rows.AddRange(Me.ugValueList.Rows.GetFilteredInNonGroupByRows)
        CopySelectedRows(ugValueList, ugSelectedList)
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If prValueListGrid.IsDataRowsSelected(True) Then
            CopySelectedRows(ugValueList, ugSelectedList)
        End If
    End Sub
#End Region

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Function InitializeSelector(ByVal voColorScheme As SBUltraGridIns.SBUltraGridColorSet) As Boolean
        ' Both grids get identical settings from the current property values. The function returns
        ' True unconditionally.
        prSelectedListGrid = New SBUltraGridIns(Me.ugSelectedList, SBUltraGridIns.SBUltraGridBaseLayout.GridView, voColorScheme, True, Me.DefaultSortKey, Me.CanFilterRow, Me.CanGroupBy, False, False, "", False)
        prValueListGrid = New SBUltraGridIns(Me.ugValueList, SBUltraGridIns.SBUltraGridBaseLayout.GridView, voColorScheme, True, Me.DefaultSortKey, Me.CanFilterRow, Me.CanGroupBy, False, False, "", False)

        Return True
    End Function

    Private Sub ugValueList_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugValueList.SelectionDrag
        ' Starts a drag only when data rows are selected, using this grid's name as the payload.
        ' The other grid's DragOver and DragDrop handlers compare against that name.
        If prValueListGrid.IsDataRowsSelected(True) Then
            Me.ugValueList.DoDragDrop(Me.ugValueList.Name.ToString, DragDropEffects.Move)
        End If
    End Sub

    Private Sub ugSelectedList_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ugSelectedList.SelectionDrag
        If prSelectedListGrid.IsDataRowsSelected(True) Then
            Me.ugSelectedList.DoDragDrop(Me.ugSelectedList.Name.ToString, DragDropEffects.Move)
        End If
    End Sub

    Public ReadOnly Property HasChanges() As Boolean
        Get
            ' Pass-through with no null check, so reading it without a manager throws.
            Return SelectorManager.HasChanges
        End Get
    End Property

    Private Sub SBSelector_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Terminate()
    End Sub

    Private Sub SBSelector_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Stacks the four buttons around the vertical center. With Height 200 and 23-pixel
        ' buttons: center 100, Add 74, Add All 45, Remove 103, Remove All 132. A fractional center
        ' such as 100.5 is rounded when it is assigned to Top.
        Dim lnCenter As Double = (Me.Height / 2)

        Me.cmdAdd.Top = lnCenter - Me.cmdAdd.Height - 3
        Me.cmdAddAll.Top = Me.cmdAdd.Top - Me.cmdAddAll.Height - 6
        Me.cmdRemove.Top = Me.cmdAdd.Top + Me.cmdAdd.Height + 6
        Me.cmdRemoveAll.Top = Me.cmdRemove.Top + Me.cmdRemove.Height + 6
    End Sub

    Public Property TitleSelected() As String
        Get
            Return Me.grpSelected.Text
        End Get
        Set(ByVal value As String)
            Me.grpSelected.Text = value
        End Set
    End Property

    Public Property TitleValue() As String
        Get
            Return Me.grpValue.Text
        End Get
        Set(ByVal value As String)
            Me.grpValue.Text = value
        End Set
    End Property
End Class
End Namespace
