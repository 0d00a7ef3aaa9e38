Imports Infragistics.Win.UltraWinGrid
Imports talnotec.win.Controls
''' <summary>
''' Tracks the data sources of a value-list grid and a selected-list grid. Changes are read from the
''' row states of the selected list's DataTable.
''' </summary>
Public Class SBIDataRowSelectorManager
    Implements ISelectorManager, IDisposable

    Private moEnumListDataSource As System.Collections.IEnumerable
    Private moEnumSelectedListDataSource As System.Collections.IEnumerable


    Public ReadOnly Property ValueListDataSource() As System.Collections.IEnumerable Implements ISelectorManager.ValueListDataSource
        Get
            Return moEnumListDataSource
        End Get
    End Property

    Public ReadOnly Property SelectedListDataSource() As System.Collections.IEnumerable Implements ISelectorManager.SelectedListDataSource
        Get
            Return moEnumSelectedListDataSource
        End Get
    End Property

    Public ReadOnly Property GetChangesAdded As System.Collections.IEnumerable Implements ISelectorManager.GetChangesAdded
        Get
            ' The selected list must be bound to a DataTable or DataView. GetChanges returns Nothing
            ' when no row has the requested state, else a table whose rows are returned.
            Return DirectCast(moEnumSelectedListDataSource, DataView).Table.GetChanges(DataRowState.Added)?.Rows

        End Get
    End Property

    Public ReadOnly Property GetChangesDeleted As System.Collections.IEnumerable Implements ISelectorManager.GetChangesDeleted
        Get
            Return DirectCast(moEnumSelectedListDataSource, DataView).Table.GetChanges(DataRowState.Deleted)?.Rows

        End Get
    End Property

    Public ReadOnly Property OriginalSelectedListDataSource() As System.Collections.IEnumerable Implements ISelectorManager.OriginalSelectedListDataSource
        Get
            Return Nothing
        End Get
    End Property


    Public ReadOnly Property HasChanges As Boolean Implements ISelectorManager.HasChanges
        Get
            ' True for any row that is not Unchanged, so Modified rows count as well as Added and
            ' Deleted ones.
            Return DirectCast(moEnumSelectedListDataSource, DataView).Table.GetChanges IsNot Nothing
        End Get
    End Property

    Public Sub RefreshData(ugValueList As Infragistics.Win.UltraWinGrid.UltraGrid, ugSelectedList As Infragistics.Win.UltraWinGrid.UltraGrid) Implements ISelectorManager.RefreshData
        ' Only references are stored: the list each grid shows (a DataTable's DefaultView, or the
        ' DataView itself). Until this runs, the change members see Nothing and throw.
        moEnumListDataSource = ListBindingHelper.GetList(ugValueList.DataSource)
        moEnumSelectedListDataSource = ListBindingHelper.GetList(ugSelectedList.DataSource)
    End Sub

    Public Sub RemoveAllSelected() Implements ISelectorManager.RemoveAllSelected
        ' A copy is walked, because deleting a row added since the last AcceptChanges takes it out.
        ' As in CopySelectedRows, each row is added to the value list's table, then deleted.
        For Each loDR As DataRow In DirectCast(moEnumSelectedListDataSource, DataView).Table.Rows.Cast(Of DataRow)().ToArray()

            ' Rows already marked Deleted are skipped, so each row is moved only once.
            If loDR.RowState <> DataRowState.Deleted Then
                DirectCast(moEnumListDataSource, DataView).Table.Rows.Add(loDR.ItemArray)
                loDR.Delete()
            End If

        Next
    End Sub

    Public Sub CopySelectedRows(vSourceGrid As UltraGrid, vDestGrid As UltraGrid) Implements ISelectorManager.CopySelectedRows
        ' As in the DataTable selectors: the values of each selected row are added to the other
        ' grid's table by position, then the rows are deleted from the source, so the row states
        ' of the selected list tell what was added and deleted.
        If vSourceGrid.Selected.Rows.Count > 0 Then
            Dim loDestTable As DataTable = DirectCast(ListBindingHelper.GetList(vDestGrid.DataSource), DataView).Table
            For Each loRow As UltraGridRow In vSourceGrid.Selected.Rows
                loDestTable.Rows.Add(DirectCast(loRow.ListObject, DataRowView).Row.ItemArray)
            Next
            vSourceGrid.DeleteSelectedRows(False)
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose

    End Sub
End Class
