' Contract for moving rows between a value-list grid and a selected-list grid and reporting what
' the selected list gained or lost. In SBIDataRowSelectorManager, RefreshData must run first: it
' stores both grids' lists, which the change properties then read.
Namespace Controls
    Public Interface ISelectorManager

        Sub RefreshData(ugValueList As Infragistics.Win.UltraWinGrid.UltraGrid, ugSelectedList As Infragistics.Win.UltraWinGrid.UltraGrid)

        Sub CopySelectedRows(vSourceGrid As Infragistics.Win.UltraWinGrid.UltraGrid, vDestGrid As Infragistics.Win.UltraWinGrid.UltraGrid)

        ReadOnly Property HasChanges As Boolean

        Sub RemoveAllSelected()

        ReadOnly Property ValueListDataSource As System.Collections.IEnumerable

        ReadOnly Property SelectedListDataSource As System.Collections.IEnumerable

        ReadOnly Property OriginalSelectedListDataSource As System.Collections.IEnumerable

        ReadOnly Property GetChangesAdded As System.Collections.IEnumerable

        ReadOnly Property GetChangesDeleted As System.Collections.IEnumerable

    End Interface
End Namespace
