' Adapts an Infragistics UltraGrid to the generic grid-print base class by answering its
' overridable queries about bands, columns, rows and cells straight from the grid's DisplayLayout
' and row collections. Columns are addressed by a column index plus a band index, while rows are
' addressed by a path of indexes (a List(Of Integer)) that GetRow walks from the grid's top-level
' Rows down through the first child band at each level. The column methods supply key, caption,
' type, visibility, alignment and sizes in inches for the report layout. The row methods decide
' which rows are included, read cell content (turning value-list entries into display text or
' images) and expose group-by row values and keys. The class declares no fields of its own, so
' each answer reflects the grid's state at the moment it is asked.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Drawing
Imports GrapeCity.ActiveReports.SectionReportModel
Imports talnotec.report8.gridprint.common
Imports talnotec.report8.Bus

''' <summary>
''' Business class to generate the printouts for Infragistics 18.2 UltraGrid.
''' </summary>
''' <remarks></remarks>
Public Class clsBUltraWinGridPrint

    Inherits clsBGridPrintBase(Of Infragistics.Win.UltraWinGrid.UltraGrid)

    ''' <summary>
    ''' Hands the grid and the column-creation mode to the base constructor; no further setup is
    ''' done here.
    ''' </summary>
    Public Sub New(ByVal voGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal vColumnCreateMode As clsBGridPrintBase(Of Infragistics.Win.UltraWinGrid.UltraGrid).enuColumnCreateMode)

        MyBase.New(voGrid, vColumnCreateMode)

    End Sub

    Protected Overrides Function GetBandsCount() As Integer

        ' Counts every band in the layout, child bands included, not only the root band.
        GetBandsCount = proGrid.DisplayLayout.Bands.Count

    End Function

    Protected Overrides Function GetColumnCount(ByVal BandIndex As Integer) As Integer

        GetColumnCount = proGrid.DisplayLayout.Bands(BandIndex).Columns.Count

    End Function
    ''' <summary>
    ''' Returns True only when the column's Style equals one of the two numeric style values listed
    ''' below; any other style gives False.
    ''' </summary>
    Private Function IsTypeOfImage(ByVal voColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn) As Boolean
        Dim bReturn As Boolean = False

        Select Case voColumn.Style
            Case CType(27, Infragistics.Win.UltraWinGrid.ColumnStyle), CType(28, Infragistics.Win.UltraWinGrid.ColumnStyle)
                bReturn = True
        End Select

        IsTypeOfImage = bReturn

    End Function
    ''' <summary>
    ''' The column Key serves as the data field name, whereas ColumnName returns the header caption,
    ''' so a renamed caption does not change the field.
    ''' </summary>
    Protected Overrides Function ColumnDatafield(ByVal vColumnIndex As Integer, vBandIndex As Integer) As String

        ColumnDatafield = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).Key

    End Function

    Protected Overrides Function ColumnDataType(ByVal vColumnIndex As Integer, vBandIndex As Integer) As Type

        ' The type is resolved in steps: the bound DataType first, then Image for the image
        ' styles, then Boolean for checkbox columns. Because Style holds a single value, at most
        ' one override applies. For example, a checkbox column bound to Object reports Boolean.
        Dim vColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex)
        Dim ReturnValue As Type = Nothing

        ReturnValue = vColumn.DataType
        If Me.IsTypeOfImage(vColumn) Then
            ReturnValue = GetType(Image)
        End If

        'IMPORTANT : datatype of checkbox = Object but should be Boolean
        If vColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then
            ReturnValue = GetType(Boolean)
        End If

        Return ReturnValue

    End Function

    Protected Overrides Function ColumnIndexOnGrid( _
            ByVal vColumnIndex As Integer, _
            ByVal vBandIndex As Integer) As Integer

        ' Index is the column's position in the band's collection, which can differ from the
        ' on-screen order reported by ColumnVisibleIndex.
        ColumnIndexOnGrid = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).Index

    End Function

    Protected Overrides Function ColumnCanBeAddedToDTandAR( _
        ByVal vColumnIndex As Integer,
            ByVal vBandIndex As Integer) _
            As Boolean

        Dim ReturnValue As Boolean = True
        ' Chaptered columns are always rejected. Any other column is rejected only when all three
        ' conditions hold: it is excluded from the column chooser, it is hidden, and it is not a
        ' group-by column. A hidden, excluded column that the grid is grouped by is therefore
        ' still added.
        Dim vColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex)

        If vColumn.IsChaptered Then
            ReturnValue = False
        Else
            If vColumn.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True Then
                If vColumn.Hidden AndAlso vColumn.IsGroupByColumn = False Then
                    'The column shouldn't be added to list to supress the drag'n'drop issues
                    ReturnValue = False
                End If
            End If
        End If

        Return ReturnValue

    End Function

    Protected Overrides Function ColumnIsGroupByColumn(ByVal vColumnIndex As Integer,
        ByVal vBandIndex As Integer) _
        As Boolean

        ' Reports whether the grid is currently grouped by this column.
        ColumnIsGroupByColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).IsGroupByColumn

    End Function

    Protected Overrides Function ColumnIsHidden(ByVal vColumnIndex As Integer,
        ByVal vBandIndex As Integer) _
            As Boolean

        ColumnIsHidden = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).Hidden

    End Function

    Protected Overrides Function ColumnName(ByVal vColumnIndex As Integer,
        ByVal vBandIndex As Integer) _
            As String

        ColumnName = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).Header.Caption

    End Function

    Protected Overrides Function ColumnVisibleIndex(ByVal vColumnIndex As Integer,
        ByVal vBandIndex As Integer) _
            As Integer

        ' VisiblePosition gives the header's display order, which can differ from the collection
        ' index in ColumnIndexOnGrid.
        ColumnVisibleIndex = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).Header.VisiblePosition

    End Function

    ''' <summary>
    ''' Both enumerators cover the whole band. When at least one outermost group-by row exists, the
    ''' result is the number of those groups rather than the number of data rows. Example: 50 data
    ''' rows grouped into 3 top-level groups, each with subgroups, gives 3; the same band with no
    ''' grouping gives 50.
    ''' </summary>
    Protected Overrides Function GetRowCount(ByVal vBandIndex As Integer) As Integer

        Dim RowEnumerator As System.Collections.IEnumerable
        Dim GroupByRowEnumerator As System.Collections.IEnumerable
        Dim DataObjectCount As Integer
        Dim GroupByRowCount As Integer

        'All rows' enumerators' for 'data' rows
        'These are "undeterministic" / moving datasource)
        RowEnumerator = proGrid.DisplayLayout.Bands(vBandIndex).GetRowEnumerator(Infragistics.Win.UltraWinGrid.GridRowType.DataRow)

        'All rows' enumerators' for 'groupby' rows and ALSO for "data" rows is this 1-level grouping is being used
        'These are "undeterministic" / moving datasource)
        GroupByRowEnumerator = proGrid.DisplayLayout.Bands(vBandIndex).GetRowEnumerator(Infragistics.Win.UltraWinGrid.GridRowType.GroupByRow)

        'Count data objects
        DataObjectCount = CountEnumeratorObjects(RowEnumerator)
        'Count groupby objects
        GroupByRowCount = CountGroupByRows(GroupByRowEnumerator)

        ' A zero group count means the band is not grouped, so the data-row count is used instead.
        If GroupByRowCount = 0 Then
            GetRowCount = DataObjectCount
        Else
            GetRowCount = GroupByRowCount
        End If

    End Function

    ''' <summary>
    ''' Walks the whole enumeration and counts the items without looking at them, then disposes the
    ''' enumerator in Finally if it implements IDisposable, even when enumeration throws.
    ''' </summary>
    Private Function CountEnumeratorObjects(ByVal voEnum As System.Collections.IEnumerable) As Integer

        Dim ReturnValue As Integer = 0
        Dim obs As System.Collections.IEnumerator

        Try
            obs = voEnum.GetEnumerator()
            While obs.MoveNext()
                Dim oRow As Object = obs.Current
                ReturnValue += 1
            End While

        Finally
            If TypeOf (obs) Is IDisposable Then
                TryCast(obs, IDisposable).Dispose()
            End If
        End Try

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Counts only group-by rows whose ParentRow is Nothing, meaning rows at the outermost grouping
    ''' level. Nested subgroups are skipped, so three top groups holding five subgroups count as 3.
    ''' </summary>
    Private Function CountGroupByRows(ByVal voEnum As System.Collections.IEnumerable) As Integer

        Dim ReturnValue As Integer = 0
        Dim obs As IEnumerator

        Try
            obs = voEnum.GetEnumerator()
            While obs.MoveNext()
                ' The cast assumes the enumerator yields only group-by rows, as requested by
                ' GetRowCount.
                Dim oRow As Infragistics.Win.UltraWinGrid.UltraGridGroupByRow = CType(obs.Current, Infragistics.Win.UltraWinGrid.UltraGridGroupByRow)
                If oRow.ParentRow Is Nothing Then
                    ReturnValue += 1
                End If

            End While

        Finally
            If TypeOf (obs) Is IDisposable Then
                TryCast(obs, IDisposable).Dispose()
            End If
        End Try

        Return ReturnValue

    End Function
    ''' <summary>
    ''' A path longer than one index is cut down to its first element and checked again recursively.
    ''' This way a child row inherits the decision made for its top-level ancestor. Example: path
    ''' [4, 2, 1] is decided by row [4] alone.
    ''' </summary>
    Protected Overrides Function RowCanBeAddedToDT(ByVal voRowIndex As List(Of Integer), _
        ByVal vOnlySelectedRows As Boolean) _
            As Boolean

        'This is used ONLY for a Datarow (not for a GroupByRow!!)
        Dim ReturnValue As Boolean = True

        If voRowIndex.Count > 1 Then
            'Do not check from whole list (only parent should be checked)
            'This is not top level > checking from parent
            ReturnValue = RowCanBeAddedToDT(voRowIndex.Take(1).ToList, vOnlySelectedRows)
        Else
            'This is top parent > checking with given method
            Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRow(voRowIndex)

            ' A top-level row is excluded when it is filtered out, when it is hidden, or, in
            ' selected-rows-only mode, when it is not selected.
            If vRow.IsFilteredOut OrElse vRow.Hidden OrElse (vOnlySelectedRows And Not vRow.Selected) Then
                'Do not add row
                ReturnValue = False
            End If
        End If

        RowCanBeAddedToDT = ReturnValue

    End Function

    ''' <summary>
    ''' Only the first child band is counted, so a row with several child bands reports the row
    ''' count of ChildBands(0) only. A row without child bands gives 0.
    ''' </summary>
    Protected Overrides Function GetChildRowCount(ByVal voRowIndex As List(Of Integer)) As Integer

        Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRow(voRowIndex)
        Dim ReturnValue As Integer = 0

        If vRow.ChildBands Is Nothing Then
            ReturnValue = 0
        Else
            'Childrows are taken always with "ChildBands(0)".
            'If many childrows, it should be verified separately
            ReturnValue = vRow.ChildBands(0).Rows.Count
        End If

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Returns presentation content rather than the raw value when the cell has a resolved value
    ''' list. In text mode it returns the cell's display Text. In image mode it returns the image of
    ''' the first list item whose data value matches the cell value. Without a value list it returns
    ''' the raw Value, just as RowCellValue does.
    ''' </summary>
    Protected Overrides Function RowCellData(ByVal vColumnIndex As Integer, ByVal voRowIndex As List(Of Integer)) As Object

        Dim ReturnValue As Object = Nothing

        Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRow(voRowIndex)
        If vRow.Cells(vColumnIndex).ValueListResolved IsNot Nothing Then
            If vRow.Cells(vColumnIndex).ValueListResolved.ShouldDisplayText Then
                ReturnValue = vRow.Cells(vColumnIndex).Text
            Else
                If vRow.Cells(vColumnIndex).ValueListResolved.ShouldDisplayImage Then
                    ' The image is taken from the resolved value list checked above.
                    Dim oCurrentValueList As Infragistics.Win.ValueList = TryCast(vRow.Cells(vColumnIndex).ValueListResolved, Infragistics.Win.ValueList)
                    Dim OriginalValue As Object = vRow.Cells(vColumnIndex).Value

                    If Not (OriginalValue Is Nothing) AndAlso oCurrentValueList IsNot Nothing Then
                        Dim oValueListItem As Infragistics.Win.ValueListItem
                        Dim oValueListItemEnum As Infragistics.Win.ValueListItemEnumerator

                        oValueListItemEnum = oCurrentValueList.ValueListItems.GetEnumerator
                        While oValueListItemEnum.MoveNext()
                            oValueListItem = oValueListItemEnum.Current()
                            ' The match compares string forms. For example, a cell value of 3
                            ' matches an item whose DataValue converts to "3". If no item matches,
                            ' the result stays Nothing.
                            If CType(oValueListItem.DataValue, String) = OriginalValue.ToString Then
                                ReturnValue = oValueListItem.Appearance.Image
                                Exit While
                            End If
                        End While
                    Else
                        ReturnValue = Nothing
                    End If

                Else
                    ' A value list that shows neither text nor image yields Nothing.
                    ReturnValue = Nothing
                End If
            End If
        Else
            ReturnValue = vRow.Cells(vColumnIndex).Value
        End If

        Return ReturnValue

    End Function

    Protected Overrides Function RowCellValue( _
        ByVal vColumnIndex As Integer, _
        ByVal voRowIndex As List(Of Integer)) As Object

        ' Always the raw stored value, with no value-list translation; contrast with RowCellData.
        RowCellValue = GetRow(voRowIndex).Cells(vColumnIndex).Value

    End Function

    ''' <summary>
    ''' Resolves a row path one index per level. The first index selects from the grid's top-level
    ''' Rows, and each later index selects from ChildBands(0).Rows of the row found so far. Example:
    ''' [2, 0, 5] gives Rows(2), then its first child band's row 0, then that row's first child
    ''' band's row 5. The path must contain at least one index.
    ''' </summary>
    Private Function GetRow(ByVal voRowIndex As List(Of Integer)) As Infragistics.Win.UltraWinGrid.UltraGridRow

        Dim IterateToIndex As Integer = 0
        Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow

        'Take srating row
        vRow = proGrid.Rows(voRowIndex(IterateToIndex))

        'Iterate until row
        IterateToIndex += 1
        Do While IterateToIndex < voRowIndex.Count
            'NOTE: Give parameter 0 to get collection
            'NOTE: Give parameter 1 to get actual band
            'NOTE: vRow.ChildBands could be nothing at this point
            vRow = vRow.ChildBands(0).Rows(voRowIndex(IterateToIndex))
            IterateToIndex += 1
        Loop

        GetRow = vRow

    End Function

    Protected Overrides Function RowIsGroupByRow(ByVal voRowIndex As List(Of Integer)) As Boolean

        Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRow(voRowIndex)

        ' Reports whether the row found by the path is a group-by row rather than a data row.
        RowIsGroupByRow = vRow.IsGroupByRow

    End Function

    Protected Overrides Function RowIsExpanded( _
        ByVal voRowIndex As List(Of Integer)) As Boolean

        ' Always returns True without reading the grid, so collapsed rows are treated as expanded
        ' when printing.
        RowIsExpanded = True

    End Function

    Protected Overrides Function ColumnCheckAlignment( _
        ByVal vColumnIndex As Integer, _
        ByVal vBandIndex As Integer) As ContentAlignment

        ' The default set here is overwritten by both branches below: group-by columns get TopLeft
        ' and all other columns get MiddleCenter.
        ColumnCheckAlignment = ContentAlignment.MiddleCenter
        If proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).IsGroupByColumn Then
            ColumnCheckAlignment = ContentAlignment.TopLeft
        Else
            ColumnCheckAlignment = ContentAlignment.MiddleCenter
        End If

    End Function

    Protected Overrides Function ColumnPictureAlignment( _
        ByVal vColumnIndex As Integer, _
        ByVal vBandIndex As Integer _
        ) As PictureAlignment


        Dim oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim oAppBase As Infragistics.Win.AppearanceBase = Nothing

        ' Picture alignment is read from the cell appearance's image alignment. A Left horizontal
        ' alignment gives BottomLeft when the vertical alignment is Bottom and TopLeft otherwise.
        ' A Right horizontal alignment gives BottomRight or TopRight in the same way. Any other
        ' horizontal alignment gives Center.
        ColumnPictureAlignment = PictureAlignment.TopLeft

        oColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex)
        Try
            ' Group-by columns always use TopLeft, whatever their appearance settings.
            If oColumn.IsGroupByColumn Then
                ColumnPictureAlignment = PictureAlignment.TopLeft
            Else
                If oColumn.HasCellAppearance Then

                    oAppBase = oColumn.CellAppearance

                    If oAppBase.ImageHAlign = Infragistics.Win.HAlign.Left Then
                        If oAppBase.ImageVAlign = Infragistics.Win.VAlign.Bottom Then
                            ColumnPictureAlignment = PictureAlignment.BottomLeft
                        Else
                            ColumnPictureAlignment = PictureAlignment.TopLeft
                        End If
                    Else
                        If oAppBase.ImageHAlign = Infragistics.Win.HAlign.Right Then
                            If oAppBase.ImageVAlign = Infragistics.Win.VAlign.Bottom Then
                                ColumnPictureAlignment = PictureAlignment.BottomRight
                            Else
                                ColumnPictureAlignment = PictureAlignment.TopRight
                            End If
                        Else
                            ColumnPictureAlignment = PictureAlignment.Center
                        End If
                    End If
                Else
                    'Column does not have appearance
                    ColumnPictureAlignment = PictureAlignment.Center
                End If
            End If

        Catch ex As Exception
            ' Any exception while reading the appearance falls back to Center instead of
            ' propagating.
            ColumnPictureAlignment = PictureAlignment.Center
        End Try
    End Function

    Protected Overrides Function ColumnTextAlignment(
        ByVal vColumnIndex As Integer, _
        ByVal vBandIndex As Integer) _
        As GrapeCity.ActiveReports.Document.Section.TextAlignment

        Dim oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
        oColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex)

        ' The alignment is expressed as numeric enum values. Center maps to 1, Right maps to 2,
        ' and every other horizontal alignment, or a missing cell appearance, maps to 0.
        ColumnTextAlignment = CType(0, GrapeCity.ActiveReports.Document.Section.TextAlignment)

        'NOTE: Get CELL style
        'NOTE: Get only Horizontal alignment for CELL 
        If oColumn.HasCellAppearance Then
            'Get columns style

            Select Case oColumn.CellAppearance.TextHAlign
                Case Infragistics.Win.HAlign.Center
                    ColumnTextAlignment = CType(1, GrapeCity.ActiveReports.Document.Section.TextAlignment)

                Case Infragistics.Win.HAlign.Right
                    ColumnTextAlignment = CType(2, GrapeCity.ActiveReports.Document.Section.TextAlignment)

                Case Else
                    ColumnTextAlignment = CType(0, GrapeCity.ActiveReports.Document.Section.TextAlignment)
            End Select
        Else
            'No CELL appearance > test with COLUMN appearance(s)
            ColumnTextAlignment = CType(0, GrapeCity.ActiveReports.Document.Section.TextAlignment)
        End If

    End Function

    Protected Overrides Function ColumnWidthInc( _
        ByVal vColumnIndex As Integer, _
        ByVal vBandIndex As Integer) As Single

        ' Converts the column's on-screen pixel width to inches through
        ' SBReportCommon.ConvertScreenPixelsToInchX.
        ColumnWidthInc = SBReportCommon.ConvertScreenPixelsToInchX(proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).Width)

    End Function

    Protected Overrides Function ColumnHeaderHeightInc( _
        ByVal vColumnIndex As Integer, _
        ByVal vBandIndex As Integer) As Single

        ' Converts the header's pixel height to inches with the vertical conversion, not the
        ' horizontal one used for widths.
        ColumnHeaderHeightInc = SBReportCommon.ConvertScreenPixelsToInchY(proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex).Header.Height)

    End Function

    Protected Overrides Function RowHeight( _
        ByVal vBandIndex As Integer) As Single

        ' Returns the tallest data row in the band, measured as the row Height divided by
        ' SBReportCommon.HaeDpiY(). The running maximum starts at Single.MinValue, so the first
        ' row always replaces it. Example: if HaeDpiY returns 96, rows of 20 and 24 pixels give
        ' 0.25.
        Dim RowEnumerator As System.Collections.IEnumerable = proGrid.DisplayLayout.Bands(vBandIndex).GetRowEnumerator(Infragistics.Win.UltraWinGrid.GridRowType.DataRow)
        Dim obs As System.Collections.IEnumerator
        Dim SingleItem As Single = Single.MinValue
        Dim CurrentHeight As Single = 0.0F

        Try
            obs = RowEnumerator.GetEnumerator()
            While obs.MoveNext()
                CurrentHeight = CType(obs.Current, Infragistics.Win.UltraWinGrid.UltraGridRow).Height / SBReportCommon.HaeDpiY()
                If CurrentHeight > SingleItem Then
                    SingleItem = CurrentHeight
                End If
            End While
        Finally
            If TypeOf (obs) Is IDisposable Then
                TryCast(obs, IDisposable).Dispose()
            End If
        End Try

        ' An empty band, or heights that are all zero or negative, fall back to 0.2 so the layout
        ' never receives a non-positive height.
        If SingleItem <= 0.0F Then
            SingleItem = 0.2F
        End If

        RowHeight = SingleItem

    End Function

    ''' <summary>
    ''' Works like RowCellData but for a group-by row, using the grouped column's ValueList rather
    ''' than a resolved cell list. Text mode returns ValueAsDisplayText. In every other mode it
    ''' looks for a matching item image, because there is no separate ShouldDisplayImage check here.
    ''' Without a value list it returns the raw group Value, and for a non-group row it returns
    ''' Nothing.
    ''' </summary>
    Protected Overrides Function GetGroupByRowColumnData(ByVal voRowIndex As List(Of Integer)) As Object

        Dim ReturnValue As Object = Nothing
        Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRow(voRowIndex)

        If vRow.IsGroupByRow Then
            Dim vGroupByRow As Infragistics.Win.UltraWinGrid.UltraGridGroupByRow = CType(vRow, Global.Infragistics.Win.UltraWinGrid.UltraGridGroupByRow)

            If vGroupByRow.Column.ValueList IsNot Nothing Then
                If vGroupByRow.Column.ValueList.ShouldDisplayText Then
                    ReturnValue = vGroupByRow.ValueAsDisplayText
                Else
                    Dim oCurrentValueList As Infragistics.Win.ValueList = TryCast(vGroupByRow.Column.ValueList, Infragistics.Win.ValueList)
                    Dim OriginalValue As Object = vGroupByRow.Value

                    If Not (OriginalValue Is Nothing) AndAlso oCurrentValueList IsNot Nothing Then
                        Dim oValueListItem As Infragistics.Win.ValueListItem
                        Dim oValueListItemEnum As Infragistics.Win.ValueListItemEnumerator

                        oValueListItemEnum = oCurrentValueList.ValueListItems.GetEnumerator
                        While oValueListItemEnum.MoveNext()
                            oValueListItem = oValueListItemEnum.Current()
                            ' Convert.ToString is used here, whereas RowCellData uses CType, so
                            ' both sides are compared as strings. Only the first matching item's
                            ' image is taken.
                            If Convert.ToString(oValueListItem.DataValue) = OriginalValue.ToString Then
                                ReturnValue = oValueListItem.Appearance.Image
                                Exit While
                            End If
                        End While
                    Else
                        ReturnValue = Nothing
                    End If
                End If
            Else
                ReturnValue = vGroupByRow.Value
            End If
        Else
            ReturnValue = Nothing
        End If

        Return ReturnValue

    End Function

    Protected Overrides Function GetGroupByRowColumnValue(ByVal voRowIndex As List(Of Integer)) As Object

        Dim ReturnValue As Object = Nothing
        Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRow(voRowIndex)

        If vRow.IsGroupByRow Then
            Dim vGroupByRow As Infragistics.Win.UltraWinGrid.UltraGridGroupByRow = CType(vRow, Global.Infragistics.Win.UltraWinGrid.UltraGridGroupByRow)
            ' Gives the raw grouping value with no value-list translation, or Nothing for a row
            ' that is not a group-by row.
            ReturnValue = vGroupByRow.Value
        End If

        Return ReturnValue

    End Function

    Protected Overrides Function GetGroupByRowColumnKey(ByVal voRowIndex As List(Of Integer)) As String

        Dim ReturnValue As String = ""
        Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRow(voRowIndex)

        If vRow.IsGroupByRow Then
            Dim vGroupByRow As Infragistics.Win.UltraWinGrid.UltraGridGroupByRow = CType(vRow, Global.Infragistics.Win.UltraWinGrid.UltraGridGroupByRow)
            ' Gives the Key of the column the group is built on, or an empty string for a row that
            ' is not a group-by row.
            ReturnValue = vGroupByRow.Column.Key
        End If

        Return ReturnValue

    End Function

    Protected Overrides Function ColumnHasValueList( _
        ByVal vColumnIndex As Integer, _
        ByVal vBandIndex As Integer) As Boolean

        ' True exactly when the column has a ValueList assigned; this does not depend on the
        ' list's display mode.
        Dim vColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex)
        Dim ReturnValue As Boolean = True

        If vColumn.ValueList Is Nothing Then
            ReturnValue = False
        Else
            ReturnValue = True
        End If

        ColumnHasValueList = ReturnValue

    End Function

    Protected Overrides Function ColumnValueListDataTypeValue(ByVal vColumnIndex As Integer, ByVal vBandIndex As Integer) As Type

        Dim vColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex)
        Dim ReturnValue As Type = Nothing

        Try
            ' Takes the runtime type of the list's entry at index 0. Any exception, such as from a
            ' missing or empty list, falls back to String.
            ReturnValue = vColumn.ValueList.GetValue(0).GetType
        Catch ex As Exception
            ReturnValue = GetType(String)
        End Try


        Return ReturnValue

    End Function

    Protected Overrides Function ColumnValueListDataTypeVisible(ByVal vColumnIndex As Integer, ByVal vBandIndex As Integer) As Type

        'Resolve visible type
        Dim vColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex)
        ' Returns Image when the list shows images and String when it shows text. The text check
        ' runs second, so it wins when both are set. When neither is set, the result is Nothing.
        Dim ReturnValue As Type = Nothing

        If vColumn.ValueList.ShouldDisplayImage Then
            ReturnValue = GetType(Image)
        End If
        If vColumn.ValueList.ShouldDisplayText Then
            ReturnValue = GetType(String)
        End If

        Return ReturnValue

    End Function

    Protected Overrides Function GroupByRowHasValueList( _
            ByVal voRowIndex As List(Of Integer)) As Boolean

        Dim ReturnValue As Boolean = False
        Dim vRow As Infragistics.Win.UltraWinGrid.UltraGridRow = GetRow(voRowIndex)

        If vRow.IsGroupByRow Then
            Dim vGroupByRow As Infragistics.Win.UltraWinGrid.UltraGridGroupByRow = CType(vRow, Global.Infragistics.Win.UltraWinGrid.UltraGridGroupByRow)
            ' True only for a group-by row whose grouped column has a value list; data rows always
            ' give False.
            ReturnValue = CType(IIf(vGroupByRow.Column.ValueList Is Nothing, False, True), Boolean)
        End If

        Return ReturnValue

    End Function

    Protected Overrides Function ColumnSortedIndex( _
        ByVal vColumnIndex As Integer, _
        ByVal vBandIndex As Integer) As Integer

        Dim vColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = proGrid.DisplayLayout.Bands(vBandIndex).Columns(vColumnIndex)
        ' Looks the column up by Key in the band's SortedColumns collection, so the result is its
        ' place in the sort order rather than its column index.
        Dim ReturnValue As Integer = proGrid.DisplayLayout.Bands(vBandIndex).SortedColumns.IndexOf(vColumn.Key)

        Return ReturnValue

    End Function

End Class
