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
            ' The selected list must be bound to a DataTable, or DirectCast throws. GetChanges
            ' returns Nothing when no row has the requested state.
            Return DirectCast(moEnumSelectedListDataSource, DataTable).GetChanges(DataRowState.Added)

        End Get
    End Property

    Public ReadOnly Property GetChangesDeleted As System.Collections.IEnumerable Implements ISelectorManager.GetChangesDeleted
        Get
            Return DirectCast(moEnumSelectedListDataSource, DataTable).GetChanges(DataRowState.Deleted)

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
            Return DirectCast(moEnumSelectedListDataSource, DataTable).GetChanges IsNot Nothing
        End Get
    End Property

    Public Sub RefreshData(ugValueList As Infragistics.Win.UltraWinGrid.UltraGrid, ugSelectedList As Infragistics.Win.UltraWinGrid.UltraGrid) Implements ISelectorManager.RefreshData
        ' Only references are stored. Until this runs, the change members see Nothing and throw.
        moEnumListDataSource = ugValueList.DataSource
        moEnumSelectedListDataSource = ugSelectedList.DataSource
    End Sub

    Public Sub RemoveAllSelected() Implements ISelectorManager.RemoveAllSelected
        For Each loDR As DataRow In DirectCast(moEnumSelectedListDataSource, DataTable).Rows

            ' Rows already marked Deleted are skipped, so each row is deleted only once.
            If loDR.RowState <> DataRowState.Deleted Then
                loDR.Delete()
            End If

        Next
    End Sub

    Public Sub CopySelectedRows(vSourceGrid As UltraGrid, vDestGrid As UltraGrid) Implements ISelectorManager.CopySelectedRows

    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose

    End Sub
End Class
