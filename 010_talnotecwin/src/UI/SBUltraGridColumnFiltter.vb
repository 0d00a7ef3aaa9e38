Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Namespace UI

''' <summary>
'''   Clase para filtos por columna en un grid
''' </summary>
Public Class SBUltraGridColumnFiltter
    Implements IDisposable

#Region "Propiedades Públicas"

    ''' <summary>
    ''' Grid vinculado
    ''' </summary>
    Public WithEvents proGrid As UltraGrid

#End Region

#Region "Atributos Privados"

    ''' <summary>
    ''' Lista de columnas a excluir (por clave)
    ''' </summary>
    Private proExcludeList As List(Of String) = New List(Of String)

    Private disposedValue As Boolean = False        ' Para detectar llamadas redundantes

    Public Const VMY_SEARCHCOLUMN_KEY As String = "unbSearchColumn"

#End Region

#Region "Métodos públicos"

    ''' <summary>
    '''   Añade una columna de búsqueda
    ''' </summary>
    ''' <param name="vCaption">Texto de la cabecera</param>
    ''' <param name="vType">Tipo de datos</param>
    Public Sub AddColumnFiltterRow(vCaption As String, vType As Type)
        ' The search column goes first in band 0 under a fixed key, which the CellChange and
        ' clear-button handlers look up by that key.
        Dim loColumn As UltraGridColumn = proGrid.DisplayLayout.Bands(0).Columns.Insert(0, VMY_SEARCHCOLUMN_KEY)
        loColumn.Header.Caption = vCaption
        loColumn.DataType = vType
        loColumn.Style = ColumnStyle.TriStateCheckBox
        proExcludeList.Add(UCase(loColumn.Key))
    End Sub


    ''' <summary>
    ''' Añade una columna a la lista de exclusión (por clave)
    ''' </summary>
    ''' <param name="vColumnKey">Clave de la columna</param>
    Public Sub AddColumnToExcludeList(vColumnKey As String)
        ' Keys are stored upper-cased so that the lookup below matches regardless of case;
        ' duplicates are accepted and harmless to the lookup.
        proExcludeList.Add(UCase(vColumnKey))
    End Sub

    ''' <summary>
    ''' Comprova si una columna está en la lista de exclusión (por clave)
    ''' </summary>
    ''' <param name="vColumnKey">Clave de la columna</param>
    ''' <returns>Booleano</returns>
    Public Function IsColumnInExcludeList(vColumnKey As String) As Boolean
        ' Both sides are upper-cased, so "Total" and "TOTAL" count as the same column.
        If proExcludeList.IndexOf(UCase(vColumnKey)) > -1 Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' Después de modificar una celda
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub prGrid_CellChange(sender As Object, e As CellEventArgs) Handles proGrid.CellChange
        ' Only data rows drive the filter; edits in filter, group-by or other special rows are
        ' ignored.
        If e.Cell.Row.IsDataRow Then
            Select Case e.Cell.Column.Key
                Case VMY_SEARCHCOLUMN_KEY
                    ' Columns are shown or hidden from the values of the row being edited only,
                    ' yet Hidden is a column setting, so every row is affected.
                    FiltterColumns(e.Cell.Text, e.Cell.Row.Cells)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Filtra todas las columnas
    ''' </summary>
    ''' <param name="vText">Texto buscado</param>
    ''' <param name="voCells">Colección de celdas</param>
    Private Sub FiltterColumns(vText As String, voCells As CellsCollection)

        Dim loEnum As CellEnumerator = voCells.GetEnumerator()
        While loEnum.MoveNext()
            Dim loCell As UltraGridCell = loEnum.Current

            If Not IsColumnInExcludeList(loCell.Column.Key) Then
                ' An empty entry shows every non-excluded column again.
                If vText = "" Then
                    loCell.Column.Hidden = False
                Else
                    ' Exact, case-sensitive match on displayed text, e.g. entry "12" keeps a
                    ' column showing "12" and hides one showing "120".
                    If loCell.Text = vText Then
                        loCell.Column.Hidden = False
                    Else
                        loCell.Column.Hidden = True
                    End If
                End If
            End If
        End While

    End Sub

    ''' <summary>
    ''' Shows again every non-excluded column of band 0, whatever was hidden by the last search.
    ''' </summary>
    Private Sub UnfiltterColumns()
        Dim loEnum As ColumnEnumerator = proGrid.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While loEnum.MoveNext()
            Dim loCol As UltraGridColumn = loEnum.Current
            If Not IsColumnInExcludeList(loCol.Key) Then
                loCol.Hidden = False
            End If
        End While
    End Sub

    ''' <summary>
    ''' Al dar click con el ratón
    ''' </summary>
    Private Sub proGrid_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles proGrid.MouseUp
        ' Any exception here is discarded and the click simply has no effect.
        Try
            ' The hit test finds nothing when the click falls outside every grid element.
            If Not IsNothing(proGrid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))) Then
                Dim loElement As Infragistics.Win.UIElement = proGrid.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y)).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.FilterClearButtonUIElement))
                ' Only the clear button inside the filter row selector counts; clear buttons
                ' elsewhere leave the search untouched.
                If TypeOf (loElement) Is Infragistics.Win.UltraWinGrid.FilterClearButtonUIElement AndAlso TypeOf (loElement.Parent) Is Infragistics.Win.UltraWinGrid.FilterRowSelectorUIElement Then
                    'AQUI CLICKA EN EL CLEAR
                    Dim loEnum As RowEnumerator = proGrid.Rows.GetEnumerator()
                    While loEnum.MoveNext()
                        Dim loRow As UltraGridRow = loEnum.Current
                        ' Only top-level rows are cleared.
                        loRow.Cells(VMY_SEARCHCOLUMN_KEY).Value = Nothing
                    End While
                    ' The cleared values are committed before the columns are shown again.
                    proGrid.UpdateData()
                    UnfiltterColumns()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Dispose"

    ''' <summary>
    ''' Dispose. Elimina los objetos creados
    ''' </summary>
    ''' <param name="disposing">Llamada desde el objeto</param>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Clearing the WithEvents field detaches the CellChange and MouseUp handlers from
                ' the grid.
                proExcludeList = Nothing
                proGrid = Nothing
            End If
        End If
        ' Set on every call, so any later Dispose does nothing.
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Elimina los objetos creados
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="voGrid">Grid vinculado</param>
    Public Sub New(voGrid As UltraGrid)
        MyBase.New()
        ' Assigning through the WithEvents field hooks the grid's CellChange and MouseUp to this
        ' instance.
        proGrid = voGrid
    End Sub

#End Region

End Class


End Namespace
