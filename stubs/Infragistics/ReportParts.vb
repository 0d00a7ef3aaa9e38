' Stand-in for the Infragistics WinForms controls: what the report parts (001's grid printing) read
' from a grid besides what 010 uses: column widths, indexes, group-by and chooser flags, value lists
' and cell appearances, header heights and positions, row heights, rows by type and cells by index.
' The grid shows band 0 only and makes no group-by rows, so a grid prints as flat data rows.

Namespace Infragistics.Win

    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum VAlign
        [Default] = 0
        Top = 1
        Middle = 2
        Bottom = 3
    End Enum

    Public MustInherit Class AppearanceBase
        Public Property TextHAlign As HAlign
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
    End Class

    Partial Public Class Appearance
        Inherits AppearanceBase
    End Class

    Public Interface IValueList
        Function GetValue(index As Integer) As Object
        ReadOnly Property ShouldDisplayText As Boolean
        ReadOnly Property ShouldDisplayImage As Boolean
    End Interface

    ''' <summary>A value list shows its items' texts unless told to show their images.</summary>
    Partial Public Class ValueList
        Implements IValueList

        Public Property ShouldDisplayText As Boolean = True Implements IValueList.ShouldDisplayText
        Public Property ShouldDisplayImage As Boolean Implements IValueList.ShouldDisplayImage

        Public Function GetValue(index As Integer) As Object Implements IValueList.GetValue
            Return ValueListItems(index).DataValue
        End Function
    End Class

    Partial Public Class ValueListItem
        Public ReadOnly Property Appearance As New Appearance
    End Class

    Public Class ValueListsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueList)

        Public Overloads Function IndexOf(valueList As IValueList) As Integer
            Return IndexOf(TryCast(valueList, ValueList))
        End Function
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGrid

    Public Enum GridRowType
        DataRow = 0
        GroupByRow = 1
    End Enum

    Public Enum ExcludeFromColumnChooser
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Partial Public Class ColumnHeader
        Private _visiblePosition As Integer?

        Public Property Height As Integer = 20

        ''' <summary>The column's place among the shown ones: its index unless set.</summary>
        Public Property VisiblePosition As Integer
            Get
                Return If(_visiblePosition, Column.Index)
            End Get
            Set(value As Integer)
                _visiblePosition = value
            End Set
        End Property
    End Class

    Partial Public Class UltraGridColumn
        Public Property Width As Integer = 100
        Public Property IsChaptered As Boolean
        Public Property IsGroupByColumn As Boolean
        Public Property ExcludeFromColumnChooser As ExcludeFromColumnChooser
        Public Property ValueList As IValueList
        Public ReadOnly Property CellAppearance As New Appearance

        Public ReadOnly Property Index As Integer
            Get
                Return _grid.DisplayLayout.Bands(0).Columns.IndexOf(Me)
            End Get
        End Property

        ''' <summary>Whether the cells are given an alignment of their own.</summary>
        Public ReadOnly Property HasCellAppearance As Boolean
            Get
                Return CellAppearance.TextHAlign <> HAlign.Default OrElse CellAppearance.ImageHAlign <> HAlign.Default OrElse CellAppearance.ImageVAlign <> VAlign.Default
            End Get
        End Property
    End Class

    Partial Public Class ColumnsCollection
        Friend ReadOnly Property Grid As UltraGridBase
            Get
                Return _grid
            End Get
        End Property
    End Class

    Partial Public Class UltraGridBand
        ''' <summary>The grid's rows of that type.</summary>
        Public Function GetRowEnumerator(rowType As GridRowType) As IEnumerable
            Dim grid = TryCast(Columns.Grid, UltraGrid)
            If grid Is Nothing Then Return New UltraGridRow() {}
            Return grid.Rows.Where(Function(row) row.IsGroupByRow = (rowType = GridRowType.GroupByRow)).ToList()
        End Function
    End Class

    Partial Public Class UltraGridLayout
        Public ReadOnly Property ValueLists As New ValueListsCollection
    End Class

    Partial Public Class UltraGridRow
        Public ReadOnly Property ParentRow As UltraGridRow

        Public ReadOnly Property Height As Integer
            Get
                Return Grid.RowTemplate.Height
            End Get
        End Property
    End Class

    ''' <summary>A row standing for a group of rows with one Value in Column (the stand-in's grid makes none).</summary>
    Public Class UltraGridGroupByRow
        Inherits UltraGridRow

        Public ReadOnly Property Column As UltraGridColumn
        Public ReadOnly Property Value As Object

        Friend Sub New(grid As UltraGrid, column As UltraGridColumn, value As Object)
            MyBase.New(grid, -1, Nothing)
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property ValueAsDisplayText As String
            Get
                Return Convert.ToString(Value)
            End Get
        End Property
    End Class

    Partial Public Class UltraGridCell
        ''' <summary>The column's value list.</summary>
        Public ReadOnly Property ValueListResolved As IValueList
            Get
                Return Column.ValueList
            End Get
        End Property
    End Class

    Partial Public Class CellsCollection
        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return New UltraGridCell(_row, _row.Band.Columns(index))
            End Get
        End Property
    End Class

End Namespace
