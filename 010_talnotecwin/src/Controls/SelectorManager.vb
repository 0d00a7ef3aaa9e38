Imports talnotec.Common.Bus.Extensions
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Namespace Controls

    ''' <summary>
    ''' Class that manage two list of object of same type
    ''' </summary>
    Public Class SelectorManager(Of T)
        Implements ISelectorManager

        ''' <summary>
        ''' Baseline for change tracking. It is set only by the SelectedListDataSource setter, so
        ''' the selected list must be assigned before the change properties are read.
        ''' </summary>
        Private _OriginalSelectedObjects As T()
        Private _ValueListDataSource As BindingList(Of T)
        Private _SelectedListDataSource As BindingList(Of T)

        ''' <summary>
        ''' Values object list
        ''' </summary>
        Public Property ValueListDataSource As IEnumerable(Of T)
            Get
                Return _ValueListDataSource
            End Get
            Set(value As IEnumerable(Of T))
                If value IsNot Nothing Then
                    ' The values are copied into a new BindingList, so moves between the lists
                    ' never change the caller's collection.
                    _ValueListDataSource = New BindingList(Of T)(value.ToList())
                Else
                    _ValueListDataSource = New BindingList(Of T)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Selected object list
        ''' </summary>
        Public Property SelectedListDataSource As IEnumerable(Of T)
            Get
                Return _SelectedListDataSource
            End Get
            Set(value As IEnumerable(Of T))
                If value IsNot Nothing Then
                    _SelectedListDataSource = New BindingList(Of T)(value.ToList())
                    ' This snapshot is a separate array, so later moves leave the original choice
                    ' untouched.
                    _OriginalSelectedObjects = value.ToArray
                Else
                    _SelectedListDataSource = New BindingList(Of T)
                    _OriginalSelectedObjects = New T() {}
                End If


            End Set
        End Property

        Private ReadOnly Property SelectedListDataSource_ As IEnumerable Implements ISelectorManager.SelectedListDataSource
            Get
                Return SelectedListDataSource
            End Get
        End Property

        Private ReadOnly Property ValueListDataSource_ As System.Collections.IEnumerable Implements ISelectorManager.ValueListDataSource
            Get
                Return ValueListDataSource
            End Get
        End Property

        ''' <summary>
        ''' Force the refresh of data into two grid.
        ''' </summary>
        ''' <remarks>warning...used only for multiselector control</remarks>
        Public Sub RefreshData(ByVal ugValueList As UltraGrid, ByVal ugSelectedList As UltraGrid) Implements ISelectorManager.RefreshData
            ' The grids are bound to the internal BindingList instances, which CopySelectedRows
            ' relies on when it casts the destination DataSource.
            ugSelectedList.SetDataBinding(_SelectedListDataSource, Nothing)
            ugValueList.SetDataBinding(_ValueListDataSource, Nothing)
            ugSelectedList.DataBind()
            ugValueList.DataBind()
        End Sub

        ''' <summary>
        ''' Copy All selected rows from sorce grid to destination grid. Remove selected row from source grid
        ''' </summary>
        Public Sub CopySelectedRows(ByVal vSourceGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal vDestGrid As Infragistics.Win.UltraWinGrid.UltraGrid) Implements ISelectorManager.CopySelectedRows

            '-STORE LAST POS
            If vSourceGrid.Selected.Rows.Count > 0 Then
                ' With no active row, as after Add All without a click, index 0 is used.
                Dim lastIndex As Integer
                If Not IsNothing(vSourceGrid.ActiveRow) Then
                    lastIndex = vSourceGrid.ActiveRow.ListIndex
                End If

                ' The destination grid must be bound to a BindingList(Of T), as RefreshData does,
                ' or this cast throws.
                Dim DestDataSource As BindingList(Of T) = CType(vDestGrid.DataSource, BindingList(Of T))

                '-COPY THE SELECTED ROWS
                For Each row As UltraGridRow In vSourceGrid.Selected.Rows
                    ' The rows are copied before DeleteSelectedRows, because their list objects
                    ' are removed from the source afterwards.
                    DestDataSource.Add(CType(row.ListObject, T))
                Next

                '-DELETE THE SELECTED ROWS
                vSourceGrid.DeleteSelectedRows(False)

                '-SET THE ROW POS INDEX
                ' Try to set the next element, if exist
                Try
                    If vSourceGrid.Rows.Count > 0 Then
                        ' Keeps the cursor near the old position. With 5 rows, if index 2 is
                        ' deleted, 4 rows remain and the row now at index 2 becomes active. If
                        ' index 4 is deleted, the last row (index 3) becomes active.
                        If vSourceGrid.Rows.Count > lastIndex Then
                            vSourceGrid.ActiveRow = vSourceGrid.Rows(lastIndex)
                        Else
                            vSourceGrid.ActiveRow = vSourceGrid.Rows(vSourceGrid.Rows.Count - 1)
                        End If
                    End If
                Catch ex As Exception

                End Try

            End If
        End Sub


        ''' <summary>
        ''' Return true if some operation of add or deleted done
        ''' </summary>
        Public ReadOnly Property HasChanges As Boolean Implements ISelectorManager.HasChanges
            Get
                ' Both sides are set differences, so an item moved out and back again does not
                ' count as a change.
                If GetChangesAdded.Count = 0 AndAlso GetChangesDeleted.Count = 0 Then
                    Return False
                Else
                    Return True
                End If
            End Get
        End Property

        ''' <summary>
        ''' Remove all selected object (all selected list is added to value list)
        ''' </summary>
        Public Sub RemoveAllSelected() Implements ISelectorManager.RemoveAllSelected
            ' A copy is walked, because each move takes the item out of the selected list.
            For Each item As T In _SelectedListDataSource.ToList()
                _SelectedListDataSource.MoveToOtherList(_ValueListDataSource, item)
            Next
        End Sub

        ''' <summary>
        ''' All items added in selected list (all items added event if some was later removed from selected list)
        ''' </summary>
        Public ReadOnly Property GetChangesAdded As IEnumerable(Of T)
            Get
                ' Except is evaluated lazily with T's default equality and yields distinct items.
                ' Example: original {A,B} and current {B,C} give added {C} and deleted {A}.
                Return _SelectedListDataSource.Except(_OriginalSelectedObjects)
            End Get
        End Property

        ''' <summary>
        ''' All items deleted in selected list (all items that was originally present but no now)
        ''' </summary>
        Public ReadOnly Property GetChangesDeleted As IEnumerable(Of T)
            Get
                Return _OriginalSelectedObjects.Except(_SelectedListDataSource)
            End Get
        End Property

        Private ReadOnly Property GetChangesAdded_ As System.Collections.IEnumerable Implements ISelectorManager.GetChangesAdded
            Get
                Return GetChangesAdded
            End Get
        End Property

        Private ReadOnly Property GetChangesDeleted_ As System.Collections.IEnumerable Implements ISelectorManager.GetChangesDeleted
            Get
                Return GetChangesDeleted
            End Get
        End Property

        Public ReadOnly Property OriginalSelectedListDataSource As System.Collections.IEnumerable Implements ISelectorManager.OriginalSelectedListDataSource
            Get
                ' Returns the snapshot array itself, not a copy.
                Return _OriginalSelectedObjects
            End Get
        End Property

    End Class


End Namespace
