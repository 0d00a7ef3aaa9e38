''' <summary>
''' One grid band as report columns, in the order the report prints them. Group-by columns go into
''' group headers (in their grouping order), the others into the band's line.
''' </summary>
Public Class clsBBand
    Public ReadOnly ClassName As String
    Public RowHeight As Single
    Public ReadOnly Columns As New List(Of clsBColumn)

    ''' <summary>vStyleClassName is the report style of the band's controls.</summary>
    Sub New(ByVal vStyleClassName As String)
        ClassName = vStyleClassName
    End Sub

    Public Sub AddColumn(ByVal voColumn As clsBColumn)
        Columns.Add(voColumn)
    End Sub

    ''' <summary>
    ''' Orders the columns as the grid shows them. The two columns of a value-list grid column share
    ''' its visible and grid index, and the "Value_" one stays right before its display partner, as
    ''' FillDataRow writes them by position.
    ''' </summary>
    Public Sub SortColumnsByVisibility()
        Dim valiSorted = Columns.OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) c.IndexOnGrid).ThenBy(Function(c) Not c.HasValueList).ToList()
        Columns.Clear()
        Columns.AddRange(valiSorted)
    End Sub

    Private ReadOnly Property GroupByColumns As List(Of clsBColumn)
        Get
            Return Columns.Where(Function(c) c.IsGroupByColumn).OrderBy(Function(c) c.SortedColumnIndex).ToList()
        End Get
    End Property

    Private ReadOnly Property DataColumns As List(Of clsBColumn)
        Get
            Return Columns.Where(Function(c) Not c.IsGroupByColumn).ToList()
        End Get
    End Property

    Public ReadOnly Property GroupByColumnCount As Integer
        Get
            Return GroupByColumns.Count
        End Get
    End Property

    ''' <summary>The group-by columns, outermost group first.</summary>
    Public Function GetGroupByColumn(ByVal vIndex As Integer) As clsBColumn
        Return GroupByColumns(vIndex)
    End Function

    ''' <summary>The columns that are not group-by columns, hidden and "Value_" ones included.</summary>
    Public ReadOnly Property DataColumnCount As Integer
        Get
            Return DataColumns.Count
        End Get
    End Property

    Public Function GetDataColumn(ByVal vIndex As Integer) As clsBColumn
        Return DataColumns(vIndex)
    End Function

    ''' <summary>The display partner of a "Value_" column: the other column of the same grid column.</summary>
    Public Function GetCorrespondingColumn(ByVal voValueColumn As clsBColumn) As clsBColumn
        Return Columns.FirstOrDefault(Function(c) c IsNot voValueColumn AndAlso c.IndexOnGrid = voValueColumn.IndexOnGrid AndAlso Not c.HasValueList)
    End Function
End Class
