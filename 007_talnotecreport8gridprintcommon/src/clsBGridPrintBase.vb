' Turns a hierarchical grid into an ActiveReports SectionReport plus one flat DataSet bound to it.
' The grid is read only through the abstract band, column and row accessors that a subclass
' implements for a concrete grid type. CreateBands turns each band's printable columns into
' clsBBand/clsBColumn lists, with data field names kept distinct from earlier bands. CreateDataSet
' uses those names as DataTable columns and walks the grid rows recursively; CreateActiveReport
' uses the same names to bind group headers, detail controls and header labels, so the grid must
' not change between the two. Section Format handlers clone images and can hide group headers
' whose detail is empty.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Public MustInherit Class clsBGridPrintBase(Of GridType)
    Implements IDisposable

#Region " Enumerators "

    ''' <summary>
    ''' Decides which string, "VB.NET" or "C#", GetScriptingLanguage writes into the new report's
    ''' ScriptLanguage property.
    ''' </summary>
    Enum ScriptingLanguage
        VBNET = 1
        CSharp = 2
    End Enum

    ''' <summary>
    ''' Chooses between substring matching and whole-string matching when IsHeaderControl looks for
    ''' the "header" marker in a control's name or tag.
    ''' </summary>
    Private Enum ComparisonType
        Contains = 1
        Equals = 2
    End Enum

    ''' <summary>
    ''' With eniScaleToPaper, column widths are stretched or shrunk so each band fills the print
    ''' width. With eniAbsoluteWidth the grid's widths are kept, and the report's PrintWidth is set
    ''' afterwards to the widest band's right edge.
    ''' </summary>
    Enum enuColumnCreateMode
        eniScaleToPaper
        eniAbsoluteWidth
    End Enum

#End Region

#Region " Constants "

    ''' <summary>
    ''' Base name of the per-band GUID columns. Band n gets "UniqueID" &amp; n, e.g. UniqueID0 and
    ''' UniqueID1. CreateActiveReport binds the band group headers to exactly these names.
    ''' </summary>
    Protected Const prUniqueIDColumnName As String = "UniqueID"
    ''' <summary>
    ''' Marks the DataTable column that holds a value-list column's underlying value; the column
    ''' with the unprefixed name holds the visible value. FillGroupByRowData finds the pair by
    ''' prepending this prefix.
    ''' </summary>
    Protected Const prValueListPrefix As String = "Value_"
    ''' <summary>
    ''' CreateHeaderLabelName puts this marker in front of every header label name, and
    ''' IsHeaderControl looks for it. That lets GroupHeader_Format ignore header labels when it
    ''' decides whether a group header has content.
    ''' </summary>
    Private Const HEADER As String = "header"

    Private Const CSHARP As String = "C#"
    Private Const VBNET As String = "VB.NET"

#End Region

#Region " Abstract Procedures/Functions/Properties "

    ' this area creates an interface, which provides common functionality for the testgrid (actviereports 8 component)and the dxgridcontrol
    Protected proGrid As GridType  ' a grid may be a DXGridControl or a C1TrueDBGrid or a DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' The abstract members below are the only way this class reads the grid. Band-level members
    ''' take a band index from 0 to GetBandsCount() - 1, and column-level members take a column
    ''' index from 0 to GetColumnCount(band) - 1. Row-level members take a row path: the first entry
    ''' is a row index in band 0, and each further entry is a child index under the row before it,
    ''' as built by CreateDataRows and CreateDataRowsChild.
    ''' </summary>
    Protected MustOverride Function GetBandsCount() As Integer
    Protected MustOverride Function RowHeight(ByVal vBandIndex As Integer) As Single
    Protected MustOverride Function ColumnPictureAlignment(ByVal vColumnIndex As Integer,
                                                           ByVal vBandIndex As Integer) As SectionReportModel.PictureAlignment
    Protected MustOverride Function ColumnTextAlignment(ByVal vColumnIndex As Integer,
                                                        ByVal vBandIndex As Integer) As TextAlignment
    Protected MustOverride Function ColumnCheckAlignment(ByVal vColumnIndex As Integer,
                                                         ByVal vBandIndex As Integer) As System.Drawing.ContentAlignment
    Protected MustOverride Function ColumnWidthInc(ByVal vColumnIndex As Integer,
                                                   ByVal vBandIndex As Integer) As Single
    Protected MustOverride Function ColumnHeaderHeightInc(ByVal vColumnIndex As Integer,
                                                          ByVal vBandIndex As Integer) As Single
    ''' <summary>
    ''' A column for which this returns False appears neither in the DataTable nor in the report.
    ''' CreateBand drops it before any other accessor is asked about that column.
    ''' </summary>
    Protected MustOverride Function ColumnCanBeAddedToDTandAR(ByVal vColumnIndex As Integer,
                                                              ByVal vBandIndex As Integer) As Boolean

    Protected MustOverride Function ColumnIsGroupByColumn(ByVal vColumnIndex As Integer,
                                                          ByVal vBandIndex As Integer) As Boolean
    Protected MustOverride Function ColumnIsHidden(ByVal vColumnIndex As Integer,
                            ByVal vBandIndex As Integer) As Boolean
    Protected MustOverride Function ColumnDataType(ByVal vColumnIndex As Integer,
                                     ByVal vBandIndex As Integer) As Type
    Protected MustOverride Function ColumnName(ByVal vColumnIndex As Integer,
                                               ByVal vBandIndex As Integer) As String
    Protected MustOverride Function ColumnDatafield(ByVal vColumnIndex As Integer,
                                                    ByVal vBandIndex As Integer) As String
    Protected MustOverride Function ColumnVisibleIndex(ByVal vColumnIndex As Integer,
                                                       ByVal vBandIndex As Integer) As Integer
    Protected MustOverride Function ColumnIndexOnGrid(ByVal vColumnIndex As Integer,
                                                      ByVal vBandIndex As Integer) As Integer
    ''' <summary>
    ''' A True result makes CreateBand emit two consecutive columns for one grid column: first the
    ''' prefixed value column, then the visible column. FillDataRow depends on that adjacency when
    ''' it fills rows.
    ''' </summary>
    Protected MustOverride Function ColumnHasValueList(ByVal vColumnIndex As Integer,
                                                       ByVal vBandIndex As Integer) As Boolean
    Protected MustOverride Function ColumnValueListDataTypeValue(ByVal vColumnIndex As Integer,
                                                                 ByVal vBandIndex As Integer) As Type
    Protected MustOverride Function ColumnValueListDataTypeVisible(ByVal vColumnIndex As Integer, ByVal vBandIndex As Integer) As Type
    Protected MustOverride Function ColumnSortedIndex(ByVal vColumnIndex As Integer, ByVal vBandIndex As Integer) As Integer
    Protected MustOverride Function GetGroupByRowColumnValue(ByVal voRowIndex As List(Of Integer)) As Object

    Protected MustOverride Function GroupByRowHasValueList(ByVal voRowIndex As List(Of Integer)) As Boolean

    ''' <summary>
    ''' RowCellValue supplies the underlying value for a prefixed value-list column, and RowCellData
    ''' supplies the value for every other column. FillDataRow passes the column's IndexOnGrid here,
    ''' not its position within the band.
    ''' </summary>
    Protected MustOverride Function RowCellValue(ByVal vColumnIndex As Integer, ByVal voRowIndex As List(Of Integer)) As Object

    Protected MustOverride Function GetColumnCount(ByVal BandIndex As Integer) As Integer
    Protected MustOverride Function RowIsExpanded(ByVal voRowIndex As List(Of Integer)) As Boolean
    Protected MustOverride Function RowIsGroupByRow(ByVal voRowIndex As List(Of Integer)) As Boolean
    Protected MustOverride Function RowCellData(ByVal vColumnIndex As Integer, ByVal voRowIndex As List(Of Integer)) As Object
    Protected MustOverride Function GetChildRowCount(ByVal voRowIndex As List(Of Integer)) As Integer
    ''' <summary>
    ''' A row rejected here is skipped together with its whole subtree, because the recursion only
    ''' descends from rows that were accepted.
    ''' </summary>
    Protected MustOverride Function RowCanBeAddedToDT(ByVal voRowIndex As List(Of Integer), ByVal vOnlySelectedRows As Boolean) As Boolean

    ''' <summary>
    ''' The returned key must be the name of an existing DataTable column, i.e. a data field.
    ''' FillGroupByRowData looks the column up by this key and also by the value-list prefix plus
    ''' this key.
    ''' </summary>
    Protected MustOverride Function GetGroupByRowColumnKey(ByVal voRowIndex As List(Of Integer)) As String
    Protected MustOverride Function GetGroupByRowColumnData(ByVal voRowIndex As List(Of Integer)) As Object
    Protected MustOverride Function GetRowCount(ByVal vBandIndex As Integer) As Integer

#End Region

    ' mode of column creation (scale to paper, absolute width without scaling)
    Private prColumnCreateMode As enuColumnCreateMode

#Region " Public properties "

    ''' <summary>
    ''' When True, CreateHeaderLabel rotates every header label and aligns it to the bottom right.
    ''' </summary>
    Protected _HeaderLabelsTopToBottom As Boolean = False

    Public Property HeaderLabelsTopToBottom As Boolean
        Get
            Return _HeaderLabelsTopToBottom
        End Get
        Set(ByVal value As Boolean)
            _HeaderLabelsTopToBottom = value
        End Set
    End Property

    ''' <summary>
    ''' Setting Grid only swaps the reference. Bands, data and report are rebuilt from the new grid
    ''' on the next CreateDataSet or CreateActiveReport call.
    ''' </summary>
    Property Grid As GridType   ' the grid of the datatable to be printed
        Set(ByVal voValue As GridType)
            proGrid = voValue
        End Set
        Get
            Return proGrid
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Report and page headers are switched off here even though their backing fields start as
    ''' True. A new instance therefore produces neither headers nor the matching footers unless the
    ''' caller turns them on.
    ''' </summary>
    Sub New(ByVal voGridType As GridType, ByVal vColumnCreateMode As enuColumnCreateMode)
        proGrid = voGridType
        prColumnCreateMode = vColumnCreateMode
        CreateReportHeader = False
        CreatePageHeader = False
    End Sub

    ''' <summary>
    ''' Builds the DataSet first, then the report. Each step calls CreateBands on its own, so both
    ''' get the same data field names, and that is what lets the report controls bind to the table
    ''' columns. DataMember is the name of the single table, "Data".
    ''' </summary>
    Public Sub CreateReportAndDataTable(ByVal vOnlySelectedRows As Boolean)
        CreateDataSet(vOnlySelectedRows)
        CreateActiveReport()
        proActiveReport.DataSource = proDataSet
        proActiveReport.DataMember = proDataSet.Tables(0).TableName
    End Sub

    ''' <summary>
    ''' Loads a saved report layout instead of generating one. The layout's controls must use the
    ''' data field names that CreateDataSet produces for the current grid, otherwise their bindings
    ''' find no column.
    ''' </summary>
    Public Sub CreateReportAndDataTable(ByVal vLayoutFilePath As String, ByVal vOnlySelectedRows As Boolean)
        Try
            ' create DataSet for ActiveReports
            CreateDataSet(vOnlySelectedRows)
            ActiveReport = New SectionReport
            Using vReader As New System.Xml.XmlTextReader(vLayoutFilePath)
                ' With no resolver set, the reader does not fetch external entities or DTDs that
                ' the layout file refers to.
                vReader.XmlResolver = Nothing
                ActiveReport.LoadLayout(vReader)
            End Using
            ActiveReport.DataSource = DataSet
            ActiveReport.DataMember = DataSet.Tables(0).TableName
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds one clsBBand per grid band, in band order. The growing list is passed to CreateBand
    ''' so that GetDatafield can compare each new data field against all earlier bands. The columns
    ''' are then reordered by visibility before the band is stored.
    ''' </summary>
    Private Function CreateBands() As List(Of clsBBand)
        Dim vBands As New List(Of clsBBand)
        Dim vNewBand As clsBBand
        For vBandCounter As Integer = 0 To GetBandsCount() - 1
            vNewBand = CreateBand(vBands, vBandCounter)
            vNewBand.RowHeight = RowHeight(vBandCounter)

            'garantees the order of the columns in case they were changed in the grid
            vNewBand.SortColumnsByVisibility()
            vBands.Add(vNewBand)
        Next

        Return vBands
    End Function

    ''' <summary>
    ''' Maps band depth to a style class name: band 0 uses Normal, band 1 Heading3 and band 2
    ''' Heading2. Band 3 and every deeper band use Heading1.
    ''' </summary>
    Private Function GetARStyleClassName(ByVal vBandIndex As Integer) As String
        Select Case vBandIndex
            Case 0
                Return "Normal"
            Case 1
                Return "Heading3"
            Case 2
                Return "Heading2"
            Case 3
                Return "Heading1"
            Case Else
                Return "Heading1"
        End Select
    End Function

    ''' <summary>
    ''' Only bands already in voBands take part in the duplicate data field check. The band being
    ''' built here joins that list only after this function returns.
    ''' </summary>
    Private Function CreateBand(ByVal voBands As List(Of clsBBand), ByVal vBandIndex As Integer) As clsBBand
        Dim vBand As New clsBBand(GetARStyleClassName(vBandIndex))
        Dim vColumn As clsBColumn = Nothing

        For vColumnIndex As Integer = 0 To GetColumnCount(vBandIndex) - 1
            If ColumnCanBeAddedToDTandAR(vColumnIndex, vBandIndex) Then
                If ColumnHasValueList(vColumnIndex, vBandIndex) Then
                    ' create first text column (contains the value of the valuelist
                    ' change the datatype to the value list value datatype
                    vColumn = New clsBColumn(GetARStyleClassName(vBandIndex))
                    ' fill not specific properties
                    FillColumnProperties(vColumn, vColumnIndex, vBandIndex, voBands)
                    ' The value column gets the value list's underlying type and prefixed names.
                    ' Example: grid column "Status" with data field "StatusID" becomes column name
                    ' "Value_Status" and data field "Value_StatusID", provided no earlier band
                    ' already uses StatusID.
                    vColumn.DataType = ColumnValueListDataTypeValue(vColumnIndex, vBandIndex)
                    vColumn.ColumnName = prValueListPrefix & ColumnName(vColumnIndex,
                                                                        vBandIndex)

                    vColumn.Datafield = prValueListPrefix & GetDatafield(voBands,
                                                                         ColumnDatafield(vColumnIndex,
                                                                                         vBandIndex))
                    vColumn.HasValueList = True
                    vBand.AddColumn(vColumn)
                    ' create second text column (contains the value of the displayed value list member (String Value)
                    ' change the datatype to the value list visible datatype
                    vColumn = New clsBColumn(GetARStyleClassName(vBandIndex))
                    ' fill not specific properties
                    FillColumnProperties(vColumn, vColumnIndex, vBandIndex, voBands)
                    ' The second column keeps the unprefixed name and data field set by
                    ' FillColumnProperties and takes the visible data type. It is forced to be no
                    ' group-by column, so any group header for this grid column is built from the
                    ' value column only.
                    vColumn.DataType = ColumnValueListDataTypeVisible(vColumnIndex, vBandIndex)
                    vColumn.IsGroupByColumn = False
                    vColumn.HasValueList = False
                    vBand.AddColumn(vColumn)
                Else
                    vColumn = New clsBColumn(GetARStyleClassName(vBandIndex))
                    FillColumnProperties(vColumn, vColumnIndex, vBandIndex, voBands)
                    vColumn.HasValueList = False
                    vBand.AddColumn(vColumn)
                End If
            End If
        Next
        Return vBand
    End Function

    ''' <summary>
    ''' Copies the result of each per-column accessor onto the clsBColumn. The data field is passed
    ''' through GetDatafield so it differs from every data field of earlier bands.
    ''' </summary>
    Private Sub FillColumnProperties(ByRef vorColumn As clsBColumn,
                                   ByVal vColumnIndex As Integer,
                                   ByVal vBandIndex As Integer,
                                   ByVal voBands As List(Of clsBBand))
        vorColumn.IsGroupByColumn = ColumnIsGroupByColumn(vColumnIndex, vBandIndex)
        vorColumn.Hidden = ColumnIsHidden(vColumnIndex, vBandIndex)
        vorColumn.DataType = ColumnDataType(vColumnIndex, vBandIndex)
        vorColumn.ColumnName = ColumnName(vColumnIndex, vBandIndex)
        vorColumn.Datafield = GetDatafield(voBands, ColumnDatafield(vColumnIndex, vBandIndex))
        vorColumn.VisibleIndex = ColumnVisibleIndex(vColumnIndex, vBandIndex)
        vorColumn.IndexOnGrid = ColumnIndexOnGrid(vColumnIndex, vBandIndex)
        vorColumn.Width_Inc = ColumnWidthInc(vColumnIndex, vBandIndex)
        vorColumn.HeaderHeight_Inc = ColumnHeaderHeightInc(vColumnIndex, vBandIndex)
        vorColumn.PictureAlignment = ColumnPictureAlignment(vColumnIndex, vBandIndex)
        vorColumn.TextAlignment = ColumnTextAlignment(vColumnIndex, vBandIndex)
        vorColumn.CheckAlignment = ColumnCheckAlignment(vColumnIndex, vBandIndex)
        vorColumn.SortedColumnIndex = ColumnSortedIndex(vColumnIndex, vBandIndex)
    End Sub

    ''' <summary>
    ''' The counter is appended to the already extended name rather than the base name. With "ID"
    ''' and "ID2" both taken, the loop tries "ID2" and then "ID23". The comparison ignores case, so
    ''' "id" also collides with "ID".
    ''' </summary>
    Private Function GetDatafield(ByVal voBands As List(Of clsBBand),
                                ByVal vDatafield As String) As String
        'avoid identical datafields

        Dim vCounter As Integer = 2
        Do While DatafieldAlreadyInUse(voBands, vDatafield)
            vDatafield = vDatafield & vCounter.ToString
            vCounter += 1
        Loop
        Return vDatafield
    End Function

    ''' <summary>
    ''' Compares against each column of each band in the list, using the current culture and
    ''' ignoring case. Exit For leaves only the column loop, but vMatch stays True, so the result is
    ''' still True.
    ''' </summary>
    Private Function DatafieldAlreadyInUse(ByVal voBands As List(Of clsBBand),
                                         ByVal vDatafield As String) As Boolean
        Dim vMatch As Boolean = False
        For vBandCounter As Integer = 0 To voBands.Count - 1
            For vColumnCounter As Integer = 0 To voBands.Item(vBandCounter).Columns.Count - 1
                If voBands.Item(vBandCounter).Columns.Item(vColumnCounter).Datafield.Equals(vDatafield,
                                                                                            StringComparison.CurrentCultureIgnoreCase) Then
                    vMatch = True
                    Exit For
                End If
            Next
        Next
        Return vMatch
    End Function

#Region " IDisposable "
    Protected prDisposedValue As Boolean = False ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal vDisposing As Boolean)
        If Not prDisposedValue Then
            ' Dispose(False) skips dropping the references but still marks the instance as
            ' disposed. Assigning Nothing to the value-type fields below resets them to their
            ' defaults, e.g. the page orientation becomes 0 instead of the -1 unset marker.
            If vDisposing Then
                ' free other state (managed objects).
                proActiveReport = Nothing
                proDataSet = Nothing
                proDetailBackColor = Nothing
                proGroupHeaderColor = Nothing
                proPageMargins = Nothing
                proPageOrientation = Nothing
                proPaperKind = Nothing
                prScriptLanguage = Nothing
                proHeaderLabelBorderBottomColor = Nothing
                proHeaderLabelBorderBottomStyle = Nothing
                proGrid = Nothing
            End If
        End If
        prDisposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' The constructor overrides the two header defaults. HideEmptyGroupHeaders stays True, which
    ''' turns on the hiding logic in GroupHeader_Format.
    ''' </summary>
    Private prCreatePageHeader As Boolean = True
    Private prCreateReportHeader As Boolean = True
    Private prHideEmptyGroupHeaders As Boolean = True

    ''' <summary>
    ''' Read by CreateHeaders. CreateFooters adds a page footer only when a page header section
    ''' exists, so this flag controls both.
    ''' </summary>
    Property CreatePageHeader As Boolean
        Get
            Return prCreatePageHeader
        End Get
        Set(ByVal value As Boolean)
            prCreatePageHeader = value
        End Set
    End Property

    ''' <summary>
    ''' Read by CreateHeaders. CreateFooters adds a report footer only when a report header section
    ''' exists, so this flag controls both.
    ''' </summary>
    Property CreateReportHeader As Boolean
        Get
            Return prCreateReportHeader
        End Get
        Set(ByVal value As Boolean)
            prCreateReportHeader = value
        End Set
    End Property

    Property HideEmptyGroupHeaders As Boolean
        Get
            Return prHideEmptyGroupHeaders
        End Get
        Set(ByVal value As Boolean)
            prHideEmptyGroupHeaders = value
        End Set
    End Property

#Region " Active Reports specific"
    Private proActiveReport As SectionReport = Nothing

    ''' <summary>
    ''' Untyped access to the generated or loaded report. Setting an object that is not a
    ''' SectionReport throws an InvalidCastException from DirectCast.
    ''' </summary>
    Property ActiveReportObject As Object
        Set(ByVal voActiveReport As Object)
            ActiveReport = DirectCast(voActiveReport, SectionReport)
        End Set
        Get
            Return ActiveReport
        End Get
    End Property
    Friend Property ActiveReport As SectionReport
        Set(ByVal value As SectionReport)
            proActiveReport = value
        End Set
        Get
            Return proActiveReport
        End Get
    End Property

    Private prScriptLanguage As ScriptingLanguage = ScriptingLanguage.VBNET
    Private proDetailBackColor As System.Drawing.Color = Nothing
    ''' <summary>
    ''' CreateGroupHeader calls this delegate with the 1-based number of the group header being
    ''' created and uses the returned color as its back color.
    ''' </summary>
    Private proGroupHeaderColor As DelGroupHeaderColor = Nothing
    ''' <summary>
    ''' -1 marks "not set". In that case CreateEmptyActiveReport leaves the report's own orientation
    ''' unchanged.
    ''' </summary>
    Private proPageOrientation As GrapeCity.ActiveReports.Document.Section.PageOrientation = CType(-1, GrapeCity.ActiveReports.Document.Section.PageOrientation)
    ''' <summary>
    ''' Nothing means the paper size of the report document's default printer is used.
    ''' </summary>
    Private proPaperKind As System.Nullable(Of System.Drawing.Printing.PaperKind)
    Private proPageMargins As Margins = Nothing
    Private proHeaderLabelBold As Boolean = True
    Private proHeaderLabelBorderBottomStyle As BorderLineStyle = BorderLineStyle.None
    Private proHeaderLabelBorderBottomColor As System.Drawing.Color = System.Drawing.Color.Transparent

    Public Property ScriptLanguage As ScriptingLanguage
        Get
            Return prScriptLanguage
        End Get
        Set(ByVal value As ScriptingLanguage)
            prScriptLanguage = value
        End Set
    End Property

    Public Property DetailBackColor As System.Drawing.Color
        Get
            Return proDetailBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            proDetailBackColor = value
        End Set
    End Property

    Public Property GroupHeaderBackColor As DelGroupHeaderColor
        Get
            Return proGroupHeaderColor
        End Get
        Set(ByVal value As DelGroupHeaderColor)
            proGroupHeaderColor = value
        End Set
    End Property

    ''' <summary>
    ''' The argument is the number of group headers already in the report plus one. The first group
    ''' header created therefore receives 1, the next one 2, and so on.
    ''' </summary>
    Public Delegate Function DelGroupHeaderColor(ByVal vGroupHeaderIndex As Integer) As System.Drawing.Color

    Public Property PageOrientation As GrapeCity.ActiveReports.Document.Section.PageOrientation
        Get
            Return proPageOrientation
        End Get
        Set(ByVal value As GrapeCity.ActiveReports.Document.Section.PageOrientation)
            proPageOrientation = value
        End Set
    End Property

    Public Property PaperKind As System.Nullable(Of System.Drawing.Printing.PaperKind)
        Get
            Return proPaperKind
        End Get
        Set(ByVal value As System.Nullable(Of System.Drawing.Printing.PaperKind))
            proPaperKind = value
        End Set
    End Property

    Public Property PageMargins As Margins
        Get
            Return proPageMargins
        End Get
        Set(ByVal value As Margins)
            proPageMargins = value
        End Set
    End Property

    Public Property HeaderLabelBold As Boolean
        Get
            Return proHeaderLabelBold
        End Get
        Set(ByVal value As Boolean)
            proHeaderLabelBold = value
        End Set
    End Property

    Public Property HeaderLabelBorderBottomStyle As BorderLineStyle
        Get
            Return proHeaderLabelBorderBottomStyle
        End Get
        Set(ByVal value As BorderLineStyle)
            proHeaderLabelBorderBottomStyle = value
        End Set
    End Property

    Public Property HeaderLabelBorderBottomColor As System.Drawing.Color
        Get
            Return proHeaderLabelBorderBottomColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            proHeaderLabelBorderBottomColor = value
        End Set
    End Property

#End Region

#Region " Create ActiveReport "
    ''' <summary>
    ''' Sections are appended in band order. Each band first gets its group-by headers. Every band
    ''' except the last then gets a group header bound to its UniqueID column, holding both labels
    ''' and values. The last band gets the Detail section, whose labels go into the nearest group
    ''' header. Footers are added at the end, and proActiveReport is replaced only once the whole
    ''' report is built.
    ''' </summary>
    Public Sub CreateActiveReport()
        Dim vBandsList As List(Of clsBBand)
        Dim vActiveReport As SectionReport
        Dim vPrintWidth As Single
        Dim vBandsCount As Integer
        Dim vNewGroupHeader As GroupHeader = Nothing
        Dim vNewGroupHeader2 As GroupHeader = Nothing
        Dim vDetail As Detail = Nothing
        Dim vMaxWidthBand As Single

        ' Bands according to definitions in grid
        vBandsList = CreateBands()

        ' create empty ActiveReport
        vActiveReport = CreateEmptyActiveReport()
        ' The print width is read once, after paper size, orientation and margins have been
        ' applied. It is reused both for scaling columns and for sizing the controls of group-by
        ' headers.
        vPrintWidth = Bus.SBReport.GetPrintAreaMaxWidth(vActiveReport, True)

        vBandsCount = GetBandsCount()

        ' variable for storing maximum band width 
        Dim vMaxWidth As Single = 0

        'Headers 
        CreateHeaders(vActiveReport)

        ' fill controls for each band
        Dim vBand As clsBBand
        ' CreateBands builds exactly GetBandsCount() bands, so indexing vBandsList with the same
        ' range stays in bounds as long as the grid does not change in between.
        For vBandIndex As Integer = 0 To vBandsCount - 1
            vBand = vBandsList(vBandIndex)
            ' adjust the column widths depending on the paper type and the create mode
            SetColumnWidths(vActiveReport, vBand, vPrintWidth)

            ' Reset for each band, so the last band only reuses a group header created for its own
            ' group-by columns and never one from an earlier band.
            vNewGroupHeader = Nothing

            ' Each group-by column becomes one group header, in the order GetGroupByColumn returns
            ' them. This binds the report's grouping to that column's data field.
            For vGroupByColumnCounter As Integer = 0 To vBand.GroupByColumnCount - 1
                vNewGroupHeader = CreateGroupHeader(vActiveReport,
                                                    vPrintWidth,
                                                    vBand.GetGroupByColumn(vGroupByColumnCounter),
                                                    vBand)
                vActiveReport.Sections.Add(vNewGroupHeader)
            Next

            'create the Details
            If vBandIndex < vBandsCount - 1 Then
                ' Binding to UniqueID & band index makes this band's values print once per grid
                ' row of that band, because every DataTable row copied from the same grid row
                ' carries the same GUID. Passing the same section twice puts labels and values
                ' together in it.
                vNewGroupHeader2 = CreateGroupHeader(vActiveReport)
                vNewGroupHeader2.DataField = prUniqueIDColumnName & vBandIndex
                vMaxWidthBand = CreateControls(vNewGroupHeader2, vNewGroupHeader2, vBand)
                vActiveReport.Sections.Add(vNewGroupHeader2)
            ElseIf vBandIndex = vBandsCount - 1 Then
                ' When the last band has no group-by column, an unbound group header is added only
                ' to carry the detail's column labels.
                If vNewGroupHeader Is Nothing Then 'no groupby column
                    vNewGroupHeader = CreateGroupHeader(vActiveReport)
                    vActiveReport.Sections.Add(vNewGroupHeader)
                End If
                ' The detail height is the band's RowHeight. CreateControls puts the header labels
                ' into vNewGroupHeader and the value controls into the detail.
                vDetail = CreateDetail(vBand.RowHeight)
                vMaxWidthBand = CreateControls(vDetail, vNewGroupHeader, vBand)
                vActiveReport.Sections.Add(vDetail)
            End If

            ' vMaxWidth keeps the largest right edge over all bands. For example, bands ending at
            ' 6.5 and 7.2 inches leave 7.2, which absolute mode then uses as PrintWidth.
            If vMaxWidthBand > vMaxWidth Then
                vMaxWidth = vMaxWidthBand
            End If
        Next

        'footer
        CreateFooters(vActiveReport)

        ' Only absolute mode overrides the print width. Scaled mode keeps the page-based width set
        ' in CreateEmptyActiveReport.
        Select Case prColumnCreateMode
            Case enuColumnCreateMode.eniAbsoluteWidth
                vActiveReport.PrintWidth = vMaxWidth
        End Select

        proActiveReport = vActiveReport

    End Sub

    ''' <summary>
    ''' Hidden and value-list columns are set to zero width so they take no space in the layout. In
    ''' scale mode the remaining columns share vPaperWidth in proportion to their grid widths.
    ''' Example: visible widths 1, 2 and 1 (total 4) on a 6-inch print area become 1.5, 3 and 1.5.
    ''' </summary>
    Private Sub SetColumnWidths(ByVal voActiveReport As SectionReport,
                                ByVal voBand As clsBBand,
                                ByVal vPaperWidth As Single)
        Dim vColumnCount As Integer = voBand.Columns.Count
        ' The total is computed before the loop changes any width, so every column is scaled
        ' against the same sum.
        Dim vTotalColumnWidth As Single = CalculateColumnTotalWidth(voBand)

        For vColumnCounter As Integer = 0 To vColumnCount - 1
            ' hidden and columns with valuelist are not counted in column width
            If voBand.Columns(vColumnCounter).Hidden Or voBand.Columns(vColumnCounter).HasValueList Then
                voBand.Columns(vColumnCounter).Width_Inc = 0
            Else
                Select Case prColumnCreateMode
                    Case enuColumnCreateMode.eniScaleToPaper
                        voBand.Columns(vColumnCounter).Width_Inc =
                            Convert.ToSingle(voBand.Columns(vColumnCounter).Width_Inc /
                                             vTotalColumnWidth *
                                             vPaperWidth)
                    Case enuColumnCreateMode.eniAbsoluteWidth
                        ' column widths stay the same
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sums Width_Inc over the visible, non-value-list columns only. These are the same columns
    ''' SetColumnWidths scales, so the scaled widths add up to the paper width.
    ''' </summary>
    Private Function CalculateColumnTotalWidth(ByVal voBand As clsBBand) As Single
        Dim vTotalColumnWidth As Single = 0
        ' hidden and columns with valuelist are not counted in column width
        For Each voColumn As clsBColumn In voBand.Columns
            If Not voColumn.Hidden And Not voColumn.HasValueList Then
                vTotalColumnWidth += Convert.ToSingle(voColumn.Width_Inc)
            End If
        Next
        Return vTotalColumnWidth
    End Function

    ''' <summary>
    ''' Page settings are applied before the print width is computed, because that width depends on
    ''' paper kind, orientation and margins.
    ''' </summary>
    Private Function CreateEmptyActiveReport() As SectionReport
        Dim vActiveReport As New SectionReport

        vActiveReport.Name = "AR"
        vActiveReport.ScriptLanguage = GetScriptingLanguage()

        ' if undefined, take the paper size of the printer of the current user 
        If proPaperKind IsNot Nothing Then
            vActiveReport.PageSettings.PaperKind = proPaperKind.Value
        Else
            ' Uses the paper size that the report document's printer gives as its default page
            ' setting.
            vActiveReport.PageSettings.PaperKind = vActiveReport.Document.Printer.DefaultPageSettings.PaperSize.Kind
        End If
        ' page orientation, unless not set (-1)
        If proPageOrientation <> CType(-1, GrapeCity.ActiveReports.Document.Section.PageOrientation) Then
            vActiveReport.PageSettings.Orientation = proPageOrientation
        End If
        ' page margins
        If proPageMargins IsNot Nothing Then
            vActiveReport.PageSettings.Margins = proPageMargins
        End If
        ' calculate the width of the report
        Select Case prColumnCreateMode
            ' Both modes start from the full printable width. Absolute mode replaces it later in
            ' CreateActiveReport with the widest band.
            Case enuColumnCreateMode.eniScaleToPaper
                SetPrintWidth(vActiveReport)
            Case enuColumnCreateMode.eniAbsoluteWidth
                SetPrintWidth(vActiveReport)
        End Select
        Return vActiveReport
    End Function

    ''' <summary>
    ''' Shared, so a caller can recompute the print width of any SectionReport, e.g. after changing
    ''' its page settings.
    ''' </summary>
    Public Shared Sub SetPrintWidth(ByVal voActiveReport As SectionReport)
        voActiveReport.PrintWidth = Bus.SBReport.GetPrintAreaMaxWidth(voActiveReport, True)
    End Sub

    Private Function IsHeaderControl(ByVal voControl As ARControl, ByVal voComparisonType As ComparisonType) As Boolean
        Return IsHeaderControl(voControl, voComparisonType, String.Empty)
    End Function

    ''' <summary>
    ''' The name is compared as given, while the tag is lowercased first. So a tag starting "Header"
    ''' matches but a name starting "Header" does not. Contains mode accepts the marker anywhere in
    ''' the string; Equals mode needs the whole name or tag to equal the marker plus vAddedString.
    ''' </summary>
    Private Function IsHeaderControl(ByVal voControl As ARControl, ByVal voComparisonType As ComparisonType, ByVal vAddedString As String) As Boolean
        Dim vIsHeaderControl As Boolean = False
        Dim vName As String = voControl.Name.ToLower
        Dim vTag As String

        If voControl.Tag Is Nothing Then
            vTag = String.Empty
        Else
            vTag = voControl.Tag.ToString.ToLower
        End If

        Select Case voComparisonType
            Case ComparisonType.Contains
                If voControl.Name.Contains(HEADER & vAddedString) Then
                    vIsHeaderControl = True
                End If
                If vTag.Contains(HEADER & vAddedString) Then
                    vIsHeaderControl = True
                End If
            Case ComparisonType.Equals
                If voControl.Name.Equals(HEADER & vAddedString) Then
                    vIsHeaderControl = True
                End If
                If vTag.Equals(HEADER & vAddedString) Then
                    vIsHeaderControl = True
                End If
        End Select
        Return vIsHeaderControl
    End Function

    ''' <summary>
    ''' Runs each time a generated group header is formatted. It first makes the header and its
    ''' footer visible again, undoing any hiding from an earlier group. Only when the detail section
    ''' holds no data does it look for group headers to hide.
    ''' </summary>
    Private Sub GroupHeader_Format(sender As Object, e As System.EventArgs)
        If prHideEmptyGroupHeaders Then
            Dim vGroupHeader As GroupHeader = DirectCast(sender, GroupHeader)
            ' garantee that the section is shown
            ShowGroupFooter(vGroupHeader)
            ShowSection(vGroupHeader)

            ' hide group header if detail section is empty
            If IsDetailEmpty() Then
                Dim vControlsEmpty As Boolean = False
                Dim vFirstGroupHeaderFound As Boolean = False
                Dim vSectionList As New List(Of SectionReportModel.Section)
                Dim vFirstGHLine As Boolean = True


                ' Walks the sections in report order, from the header being formatted down to the
                ' first group footer or detail. That covers this header and the group headers
                ' nested inside it.
                For Each vSection As SectionReportModel.Section In proActiveReport.Sections
                    If vSection.Type = SectionType.GroupHeader Then
                        ' only the sections inside of the group sections of the current groupheader will be hided
                        If Not vFirstGroupHeaderFound AndAlso vSection.Type = SectionType.GroupHeader Then
                            If vGroupHeader Is vSection Then
                                vFirstGroupHeaderFound = True
                            End If
                        End If
                        If vFirstGroupHeaderFound Then
                            vControlsEmpty = False
                            vFirstGHLine = True
                            ' check if group header is empty 
                            For Each vControl As ARControl In vSection.Controls
                                'headers must not be taken into account
                                If Not IsHeaderControl(vControl, ComparisonType.Contains) Then
                                    ' Any non-header control clears vFirstGHLine. A group header
                                    ' that holds only header labels keeps it True and is therefore
                                    ' collected for hiding.
                                    vFirstGHLine = False
                                    If vControl.GetType Is GetType(TextBox) Then
                                        ' Despite its name, vControlsEmpty becomes True when the
                                        ' control has content: a text box with text or a picture
                                        ' with an image.
                                        vControlsEmpty = IIf(String.IsNullOrEmpty(DirectCast(vControl, TextBox).Text), False, True)
                                    ElseIf vControl.GetType Is GetType(Picture) Then
                                        vControlsEmpty = IIf(DirectCast(vControl, Picture).Image Is Nothing, False, True)
                                    End If
                                End If

                                ' A header with content discards the headers collected so far and
                                ' is not added itself. As a result only headers after the last one
                                ' with content are hidden.
                                If vControlsEmpty Then
                                    vSectionList.Clear()
                                    Exit For
                                End If
                            Next
                            ' if first GroupHeader line (in which all other group columns are located) is empty or
                            ' GroupHeader contains only empty valuelist columns
                            If vFirstGHLine Or Not vControlsEmpty Then
                                If Not vSectionList.Contains(vSection) Then vSectionList.Add(vSection)
                            End If
                        End If
                    ElseIf vSection.Type = SectionType.GroupFooter Or vSection.Type = SectionType.Detail Then
                        Exit For
                    End If
                Next
                ' hide GroupHeaders
                For Each vSection As Section In vSectionList
                    ' Each hidden header's matching group footer is hidden with it, using the
                    ' nesting rule in HideGroupFooter.
                    HideSection(vSection)
                    HideGroupFooter(DirectCast(vSection, GroupHeader))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the first Detail section. The loop stops at the first text box or label with text, or
    ''' picture with an image, and returns False. Otherwise the result comes from the last control
    ''' examined, and a detail with no controls returns False.
    ''' </summary>
    Private Function IsDetailEmpty() As Boolean
        Dim vTextBox As TextBox
        Dim vLabel As Label
        Dim vPicture As Picture
        Dim vIsEmpty As Boolean = False

        Dim vDetail = GetSection(proActiveReport, SectionType.Detail)
        For Each vControl As ARControl In vDetail.Controls
            If vControl.GetType Is GetType(TextBox) Then
                vTextBox = DirectCast(vControl, TextBox)
                vIsEmpty = IIf(String.IsNullOrEmpty(vTextBox.Text), True, False)
            ElseIf vControl.GetType Is GetType(Label) Then
                vLabel = DirectCast(vControl, Label)
                vIsEmpty = IIf(String.IsNullOrEmpty(vLabel.Text), True, False)
            ElseIf vControl.GetType Is GetType(Picture) Then
                vPicture = DirectCast(vControl, Picture)
                vIsEmpty = IIf(vPicture.Image Is Nothing, True, False)
            Else
                vIsEmpty = True ' if the detail section contains another control one does not hide the detail and the groupheader
            End If

            If vIsEmpty = False Then
                Exit For
            End If
        Next
        Return vIsEmpty
    End Function

    ''' <summary>
    ''' Footers are nested in reverse, so the k-th group header (1-based) pairs with footer number H
    ''' + 1 - k, where H is the number of headers. All headers come before the footers, so H is
    ''' complete when the footers are counted. Example: with three headers, header 1 pairs with
    ''' footer 3 and header 3 with footer 1.
    ''' </summary>
    Private Sub HideGroupFooter(ByVal voGroupHeader As GroupHeader)
        Dim vNumberOfGroupHeaders As Integer = 0
        Dim vNumberOfGroupFooters As Integer = 0
        Dim vGroupHeaderIndex As Integer = 0
        For Each voSection As SectionReportModel.Section In proActiveReport.Sections
            If voSection.Type = SectionType.GroupHeader Then
                vNumberOfGroupHeaders += 1
                If voGroupHeader Is voSection Then
                    vGroupHeaderIndex = vNumberOfGroupHeaders
                End If
            End If
            If voSection.Type = SectionType.GroupFooter Then
                vNumberOfGroupFooters += 1
                If vNumberOfGroupHeaders + 1 - vNumberOfGroupFooters = vGroupHeaderIndex Then
                    HideSection(voSection)
                    Exit Sub
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirror of HideGroupFooter using the same pairing rule. It makes the matched footer visible
    ''' again before the empty check in GroupHeader_Format runs.
    ''' </summary>
    Private Sub ShowGroupFooter(ByVal voGroupHeader As GroupHeader)
        Dim vNumberOfGroupHeaders As Integer = 0
        Dim vNumberOfGroupFooters As Integer = 0
        Dim vGroupHeaderIndex As Integer = 0
        For Each voSection As SectionReportModel.Section In proActiveReport.Sections
            If voSection.Type = SectionType.GroupHeader Then
                vNumberOfGroupHeaders += 1
                If voGroupHeader Is voSection Then
                    vGroupHeaderIndex = vNumberOfGroupHeaders
                End If
            End If
            If voSection.Type = SectionType.GroupFooter Then
                vNumberOfGroupFooters += 1
                If vNumberOfGroupHeaders + 1 - vNumberOfGroupFooters = vGroupHeaderIndex Then
                    ShowSection(voSection)
                    Exit Sub
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Turning CanShrink on and CanGrow off keeps the hidden section at zero height when it is
    ''' rendered.
    ''' </summary>
    Private Sub HideSection(ByVal voSection As SectionReportModel.Section)
        voSection.Visible = False
        ' needed otherwise RunTimeException
        voSection.Height = 0

        voSection.CanGrow = False
        voSection.CanShrink = True
    End Sub

    ''' <summary>
    ''' Restores visibility and lets the section grow to fit its content. The height that
    ''' HideSection set to zero is not restored here.
    ''' </summary>
    Private Sub ShowSection(ByVal voSection As SectionReportModel.Section)
        voSection.Visible = True
        voSection.CanGrow = True
        voSection.CanShrink = False
    End Sub

    Private Function GetScriptingLanguage() As String
        Dim vResult As String = String.Empty

        If prScriptLanguage = ScriptingLanguage.CSharp Then
            vResult = CSHARP
        ElseIf prScriptLanguage = ScriptingLanguage.VBNET Then
            vResult = VBNET
        End If

        Return vResult
    End Function

    ''' <summary>
    ''' KeepTogether asks ActiveReports to keep each detail on one page. The Format handler is
    ''' attached so that pictures get their own image copy on every pass.
    ''' </summary>
    Private Function CreateDetail(ByVal vHeight As Single) As Detail
        Dim vDetail As New Detail

        vDetail.Name = CreateDetailName()
        vDetail.Height = vHeight
        vDetail.KeepTogether = True

        If Not IsNothing(proDetailBackColor) Then
            vDetail.BackColor = DetailBackColor
        End If

        AddHandler vDetail.Format, AddressOf Detail_Format

        Return vDetail
    End Function

    'fix for picture clone
    Private Sub Detail_Format(sender As Object, e As System.EventArgs)
        ' Each time the detail is formatted, every picture's image is replaced by a clone. The
        ' section then renders a separate Image instance per formatting pass rather than the one
        ' it was handed.
        Dim vDetail As Detail = DirectCast(sender, Detail)

        For Each vControl As ARControl In vDetail.Controls
            'bug fix for dupicate pictures
            If vControl.GetType() Is GetType(SectionReportModel.Picture) Then
                Dim vPicture As SectionReportModel.Picture = DirectCast(vControl, Picture)
                If Not vPicture.Image Is Nothing Then
                    Dim img As System.Drawing.Image = DirectCast(vPicture.Image.Clone(), System.Drawing.Image)
                    vPicture.Image = img
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Select Case True takes the first test that matches, so a type accepted by IsCheckBox is
    ''' never tested as an image or as text. Text boxes and labels start with the data field name as
    ''' their text, and every control is bound through DataField at the end.
    ''' </summary>
    Private Function CreateControl(ByVal voColumn As clsBColumn) As ARControl
        Dim vControl As ARControl = Nothing

        Select Case True
            Case clsBGridPrint_Tools.IsCheckBox(voColumn.DataType)
                vControl = New CheckBox
                vControl.Name = CreateCheckBoxName()
                DirectCast(vControl, CheckBox).CheckAlignment = voColumn.CheckAlignment
                ' Empty caption, so only the check mark itself is printed in the column.
                DirectCast(vControl, CheckBox).Text = String.Empty
                DirectCast(vControl, CheckBox).ClassName = voColumn.ClassName
            Case clsBGridPrint_Tools.IsImage(voColumn.DataType)
                vControl = New Picture
                vControl.Name = CreatePictureName()
                DirectCast(vControl, Picture).SizeMode = SectionReportModel.SizeModes.Zoom
                DirectCast(vControl, Picture).PictureAlignment = voColumn.PictureAlignment
            Case clsBGridPrint_Tools.IsTextBox(voColumn.DataType)
                vControl = New TextBox
                vControl.Name = CreateTextBoxName()
                DirectCast(vControl, TextBox).Alignment = voColumn.TextAlignment
                DirectCast(vControl, TextBox).Text = voColumn.Datafield
                DirectCast(vControl, TextBox).ClassName = voColumn.ClassName
                DirectCast(vControl, TextBox).WrapMode = WrapMode.WordWrap
                DirectCast(vControl, TextBox).CanGrow = False
                DirectCast(vControl, TextBox).Font = GetRowFont()
            Case Else
                vControl = New Label
                vControl.Name = CreateLabelName()
                DirectCast(vControl, Label).Alignment = TextAlignment.Left
                DirectCast(vControl, Label).Text = voColumn.Datafield
                DirectCast(vControl, Label).ClassName = voColumn.ClassName
                DirectCast(vControl, Label).Font = GetRowFont()
        End Select
        Dim vDataField = voColumn.Datafield
        vControl.DataField = vDataField

        Return vControl
    End Function

    ''' <summary>
    ''' The label text is the column's display name, not its data field. The label's name starts
    ''' with the header marker, so GroupHeader_Format's emptiness check skips it.
    ''' </summary>
    Private Function CreateHeaderLabel(ByVal voColumn As clsBColumn) As SectionReportModel.Label
        Dim vControl As New SectionReportModel.Label

        vControl.Text = voColumn.ColumnName
        vControl.ClassName = voColumn.ClassName

        vControl.Name = CreateHeaderLabelName()

        vControl.Font = GetHeaderFont()
        vControl.WrapMode = WrapMode.WordWrap
        If _HeaderLabelsTopToBottom Then
            vControl.VerticalAlignment = VerticalTextAlignment.Bottom
            vControl.Alignment = TextAlignment.Right
            ' ActiveReports measures Angle in tenths of a degree, so 2700 means 270 degrees.
            ' Combined with bottom and right alignment, the text runs top to bottom.
            vControl.Angle = 2700
        End If
        Return vControl
    End Function

    ''' <summary>
    ''' Returns a new Font on every call, so the controls do not share one font object.
    ''' </summary>
    Private Function GetRowFont() As System.Drawing.Font
        Return New System.Drawing.Font("Microsoft Sans Serif", 8.25F)
    End Function

    Private Function GetHeaderFont() As System.Drawing.Font
        Return New System.Drawing.Font("Microsoft Sans Serif", 8.25F)
    End Function

    ''' <summary>
    ''' Lays out the band's printable columns from left to right and returns the right edge of the
    ''' rightmost one. If both sections are the same object, labels sit at the top and values 0.2
    ''' inch below. Otherwise values start at the top of their own section and labels sit 0.2 inch
    ''' down in the header section.
    ''' </summary>
    Private Function CreateControls(ByVal voControlSection As SectionReportModel.Section,
                                    ByVal voHeaderSection As SectionReportModel.Section,
                                    ByVal voBand As clsBBand) As Single
        Dim vColumn As clsBColumn
        Dim vLeft As Single
        Dim vTop As Single
        Dim vSumWidth As Single = 0
        Dim vMaxWidth As Single = 0

        Dim vGroupHeaderIsDetail As Boolean = (voControlSection Is voHeaderSection)

        For vColumnCounter As Integer = 0 To voBand.DataColumnCount - 1
            vColumn = voBand.GetDataColumn(vColumnCounter)

            ' ValueListColumns not added to the detail, but they will be added to the DataTable
            If vColumn.Hidden = False AndAlso vColumn.HasValueList = False Then

                vColumn.Control = CreateControl(vColumn)
                vColumn.HeaderLabel = CreateHeaderLabel(vColumn)
                ' add controls to section
                voControlSection.Controls.Add(vColumn.Control)
                voHeaderSection.Controls.Add(DirectCast(vColumn.HeaderLabel, ARControl))

                vTop = 0
                vLeft = 0
                vSumWidth = 0
                ' The left edge is the sum of the widths of all earlier columns. Hidden and
                ' value-list columns add nothing, because SetColumnWidths set their width to 0.
                ' Example: widths 2, 0, 4 and 2 give left edges 0, 2 and 6 for the three printed
                ' columns.
                For vInnerCounter As Integer = vColumnCounter To 0 Step -1
                    vSumWidth += voBand.GetDataColumn(vInnerCounter).Width_Inc
                Next
                vLeft = vSumWidth - vColumn.Width_Inc

                vColumn.Control.Width = vColumn.Width_Inc

                ' the header label height must be calculated and the header section height too
                vColumn.Control.Height = voBand.RowHeight

                vColumn.HeaderLabel.Width = vColumn.Width_Inc
                vColumn.HeaderLabel.Height = vColumn.HeaderHeight_Inc

                ' The header section grows to fit the tallest header label. For example, a group
                ' header that starts at 0.4 inch grows to 0.5 when one label is 0.5 inch high.
                If voHeaderSection.Height < vColumn.HeaderHeight_Inc Then
                    voHeaderSection.Height = vColumn.HeaderHeight_Inc
                End If

                vColumn.HeaderLabel.Border.BottomStyle = proHeaderLabelBorderBottomStyle
                vColumn.HeaderLabel.Border.BottomColor = proHeaderLabelBorderBottomColor

                ' The 0.2 offset stacks label and value when they share one section; when they are
                ' in separate sections, it moves the labels down within the header.
                If vGroupHeaderIsDetail Then
                    vColumn.Control.Location = New System.Drawing.PointF(vLeft, CSng(vTop + 0.2))
                    vColumn.HeaderLabel.Location = New System.Drawing.PointF(vLeft, vTop)

                Else
                    vColumn.Control.Location = New System.Drawing.PointF(vLeft, vTop)
                    vColumn.HeaderLabel.Location = New System.Drawing.PointF(vLeft, CSng(vTop + 0.2))

                End If

                If vLeft + vColumn.Width_Inc > vMaxWidth Then
                    vMaxWidth = vLeft + vColumn.Width_Inc
                End If
            End If
        Next
        Return vMaxWidth
    End Function

    ''' <summary>
    ''' Returns the first section of the given type, or Nothing when the report has no such section.
    ''' </summary>
    Private Function GetSection(ByVal voActiveReport As SectionReport,
                                ByVal voSectionType As SectionType) As SectionReportModel.Section
        Dim vSection As SectionReportModel.Section = Nothing
        For Each voSection As SectionReportModel.Section In voActiveReport.Sections
            If voSection.Type = voSectionType Then
                vSection = voSection
                Exit For
            End If
        Next
        Return vSection
    End Function

    ' this function employs an del for groupheader color
    Protected Function CreateGroupHeader(ByVal voActiveReport As SectionReport,
                                         ByVal vPrintAreaMaxWidth As Single,
                                         ByVal voColumn As clsBColumn,
                                         ByVal voBand As clsBBand) As SectionReportModel.GroupHeader
        ' notice: The functionality of groupheader, groupfooter (pagebreaks, bind to data field)
        Dim vGroupHeader As SectionReportModel.GroupHeader = CreateGroupHeader(voActiveReport)
        ' Grouping is bound to the column's own data field, which for a value-list column is the
        ' prefixed value field. The printed value comes from the corresponding visible column. The
        ' label takes the left half of the print area and the value the right half, each 0.2 inch
        ' high; a 7-inch area gives 3.5 inches each.
        Dim vColumn As clsBColumn
        vGroupHeader.DataField = voColumn.Datafield

        If voColumn.HasValueList Then
            'get value list (visible) column 
            vColumn = voBand.GetCorrespondingColumn(voColumn)
        Else
            vColumn = voColumn
        End If

        ' The control and label are stored on voColumn, the group-by column, even when they were
        ' built from the visible column.
        voColumn.Control = CreateControl(vColumn)
        voColumn.HeaderLabel = CreateHeaderLabel(vColumn)

        ' set width
        voColumn.Control.Width = Convert.ToSingle(vPrintAreaMaxWidth / 2)
        voColumn.Control.Height = 0.2F
        '  set location
        voColumn.Control.Location = New System.Drawing.PointF(Convert.ToSingle(vPrintAreaMaxWidth / 2), 0)
        ' set header width
        voColumn.HeaderLabel.Width = Convert.ToSingle(vPrintAreaMaxWidth / 2)
        voColumn.HeaderLabel.Height = 0.2F
        '  set location
        voColumn.HeaderLabel.Location = New System.Drawing.PointF(0, 0)


        vGroupHeader.Controls.Add(voColumn.Control)
        vGroupHeader.Controls.Add(voColumn.HeaderLabel)
        Return vGroupHeader
    End Function

    ' this function employs a delegate for determining the groupheader color
    Protected Function CreateGroupHeader(ByVal voActiveReport As SectionReport) As SectionReportModel.GroupHeader
        ' notice: The functionality of groupheader, groupfooter (pagebreaks, bind to data field)
        Dim vGroupHeader As New SectionReportModel.GroupHeader

        ' A default group header is 0.4 inch high, may grow or shrink, and is transparent unless
        ' the color delegate is set.
        vGroupHeader.Name = CreateGroupHeaderName()
        vGroupHeader.Height = 0.4F
        vGroupHeader.KeepTogether = True
        vGroupHeader.CanGrow = True
        vGroupHeader.CanShrink = True
        vGroupHeader.BackColor = System.Drawing.Color.Transparent
        If proGroupHeaderColor IsNot Nothing Then
            ' The count is taken before this header is added to the report. The delegate therefore
            ' sees 1 for the first group header, 2 for the second, and so on.
            vGroupHeader.BackColor = proGroupHeaderColor.Invoke(AmountOfGroupHeaders(voActiveReport) + 1)
        End If

        ' Both CreateGroupHeader overloads end up here, so every generated group header runs
        ' GroupHeader_Format, including the UniqueID and label-only ones.
        AddHandler vGroupHeader.Format, AddressOf Me.GroupHeader_Format

        Return vGroupHeader
    End Function

    Private Function AmountOfGroupHeaders(ByVal voActiveReport As SectionReport) As Integer
        Dim vAmountOfGroupHeadres As Integer = 0
        For Each voSection As SectionReportModel.Section In voActiveReport.Sections
            If voSection.Type = SectionType.GroupHeader Then vAmountOfGroupHeadres += 1
        Next
        Return vAmountOfGroupHeadres
    End Function

    ''' <summary>
    ''' The report header goes in first, at index 0, so that AddPageHeader can place the page header
    ''' right after it.
    ''' </summary>
    Private Sub CreateHeaders(ByRef voActiveReport As SectionReport)
        'Page Header
        If prCreateReportHeader Then AddReportHeader(voActiveReport)
        If prCreatePageHeader Then AddPageHeader(voActiveReport)

    End Sub

    ''' <summary>
    ''' Iterates only the sections that existed on entry. Each group header adds a footer at the old
    ''' end position, pushing earlier footers back, so footers come out in reverse header order. The
    ''' report footer is appended and the page footer placed just before it. Example: RH, PH, GH1,
    ''' GH2, Detail becomes RH, PH, GH1, GH2, Detail, footer of GH2, footer of GH1, PF, RF.
    ''' </summary>
    Private Sub CreateFooters(ByVal voActiveReport As SectionReport)
        Dim vSectionCounter As Integer = voActiveReport.Sections.Count
        For vSectionIndex As Integer = 0 To vSectionCounter - 1
            If voActiveReport.Sections(vSectionIndex).Type = SectionType.GroupHeader Then
                Dim vGroupFooter As New SectionReportModel.GroupFooter

                vGroupFooter.Name = CreateGroupFooterName()
                voActiveReport.Sections.Insert(vSectionCounter, vGroupFooter)
            ElseIf voActiveReport.Sections(vSectionIndex).Type = SectionType.PageHeader Then
                AddPageFooter(voActiveReport)
            ElseIf voActiveReport.Sections(vSectionIndex).Type = SectionType.ReportHeader Then
                AddReportFooter(voActiveReport)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A supplied header replaces section 0 when the report contains any report header, and is
    ''' inserted at the top otherwise. Without a supplied header, a new 0.5-inch report header is
    ''' inserted at the top.
    ''' </summary>
    Public Sub AddReportHeader(ByVal voActiveReport As SectionReport, Optional ByVal voHeader As ReportHeader = Nothing)
        'Header if not in groupbox
        If voHeader IsNot Nothing Then
            For Each voSection As Section In voActiveReport.Sections
                If voSection.Type = SectionType.ReportHeader Then
                    voActiveReport.Sections.RemoveAt(0)
                    voActiveReport.Sections.Insert(0, voHeader)
                    Exit Sub
                End If
            Next
            voActiveReport.Sections.Insert(0, voHeader)
        Else
            Dim vNewHeader As New ReportHeader
            vNewHeader.Name = CreateReportHeaderName()
            vNewHeader.Height = 0.5

            voActiveReport.Sections.Insert(0, vNewHeader)
        End If
    End Sub

    ''' <summary>
    ''' A supplied footer replaces the last section if that section is a report footer; otherwise it
    ''' is appended. Without a supplied footer, a new 0.5-inch report footer is appended.
    ''' </summary>
    Public Sub AddReportFooter(ByVal voActiveReport As SectionReport, Optional ByVal voFooter As ReportFooter = Nothing)
        If voFooter IsNot Nothing Then
            If voActiveReport.Sections(voActiveReport.Sections.Count - 1).Type = SectionType.ReportFooter Then
                voActiveReport.Sections.RemoveAt(voActiveReport.Sections.Count - 1)
                voActiveReport.Sections.Insert(voActiveReport.Sections.Count, voFooter)
            Else
                voActiveReport.Sections.Add(voFooter)
            End If

        Else
            Dim vNewFooter As New ReportFooter
            vNewFooter.Name = CreateReportFooterName()
            vNewFooter.Height = 0.5

            voActiveReport.Sections.Add(vNewFooter)
        End If
    End Sub

    ''' <summary>
    ''' vIndex counts the report headers met before a page header, so the page header lands directly
    ''' after them, e.g. at index 1 when a report header sits at 0. A supplied header replaces an
    ''' existing page header at that index. Without a supplied header, a new 0.5-inch page header is
    ''' inserted there.
    ''' </summary>
    Public Sub AddPageHeader(ByVal voActiveReport As SectionReport, Optional ByVal voHeader As PageHeader = Nothing)
        Dim vIndex As Integer = 0
        'Header if not in groupbox
        For Each voSection As SectionReportModel.Section In voActiveReport.Sections
            If voSection.Type = SectionType.PageHeader AndAlso voHeader IsNot Nothing Then
                voActiveReport.Sections.RemoveAt(vIndex)
                voActiveReport.Sections.Insert(vIndex, voHeader)
                Exit Sub
            ElseIf voSection.Type = SectionType.ReportHeader Then
                vIndex += 1
            End If
        Next
        If voHeader IsNot Nothing Then
            voActiveReport.Sections.Insert(vIndex, voHeader)
        Else
            Dim vNewHeader As New SectionReportModel.PageHeader


            vNewHeader.Name = CreatePageHeaderName()
            vNewHeader.Height = 0.5

            voActiveReport.Sections.Insert(vIndex, vNewHeader)
        End If
    End Sub

    ''' <summary>
    ''' Scans from the end and moves the insert position back by one for each report footer, so the
    ''' page footer goes just before them. For example, with five sections ending in a report
    ''' footer, it is inserted at index 4.
    ''' </summary>
    Public Sub AddPageFooter(ByVal voActiveReport As SectionReport, Optional ByVal voFooter As PageFooter = Nothing)
        Dim vSectionCounter As Integer = voActiveReport.Sections.Count
        For vSectionIndex As Integer = vSectionCounter - 1 To 0 Step -1
            If voActiveReport.Sections(vSectionIndex).Type = SectionType.PageFooter AndAlso voFooter IsNot Nothing Then
                voActiveReport.Sections.RemoveAt(vSectionIndex)
                voActiveReport.Sections.Insert(vSectionIndex, voFooter)
                Exit Sub
            ElseIf voActiveReport.Sections(vSectionIndex).Type = SectionType.ReportFooter Then
                vSectionCounter -= 1
            End If
        Next
        If voFooter IsNot Nothing Then
            voActiveReport.Sections.Insert(vSectionCounter, voFooter)
        Else
            Dim vNewFooter As New SectionReportModel.PageFooter

            vNewFooter.Name = CreatePageFooterName()
            vNewFooter.Height = 0.5

            voActiveReport.Sections.Insert(vSectionCounter, vNewFooter)
        End If
    End Sub
#End Region

#Region " Arguments for control and headers names "

    ''' <summary>
    ''' Per-instance counters behind the Create...Name functions. They are never reset, so a second
    ''' report built by the same instance continues the numbering.
    ''' </summary>
    Private prDetailIndex As Integer = 0
    Private prReportHeaderIndex As Integer = 0
    Private prReportFooterIndex As Integer = 0
    Private prPageHeaderIndex As Integer = 0
    Private prPageFooterIndex As Integer = 0
    Private prGroupHeaderIndex As Integer = 0
    Private prGroupFooterIndex As Integer = 0
    Private prTextBoxIndex As Integer = 0
    Private prLabelIndex As Integer = 0
    Private prCheckBoxIndex As Integer = 0
    Private prPictureIndex As Integer = 0
    Private prHeaderLabelIndex As Integer = 0
    Private prSubReportIndex As Integer = 0
    Private prSubReportReportNameIndex As Integer = 0

#End Region

    ''' <summary>
    ''' Section names are 1-based: the first detail gets the DetailName resource text followed by 1.
    ''' </summary>
    Protected Function CreateDetailName() As String
        Dim vName As String = My.Resources.UIString.DetailName & (prDetailIndex + 1)
        prDetailIndex += 1
        Return vName

    End Function

    Protected Function CreateReportHeaderName() As String
        Dim vName As String = My.Resources.UIString.ReportHeaderName & (prReportHeaderIndex + 1)
        prReportHeaderIndex += 1
        Return vName

    End Function

    Protected Function CreateReportFooterName() As String
        Dim vName As String = My.Resources.UIString.ReportFooterName & (prReportFooterIndex + 1)
        prReportFooterIndex += 1
        Return vName

    End Function

    Protected Function CreatePageHeaderName() As String
        Dim vName As String = My.Resources.UIString.PageHeaderName & (prPageHeaderIndex + 1)
        prPageHeaderIndex += 1
        Return vName

    End Function

    Protected Function CreatePageFooterName() As String
        Dim vName As String = My.Resources.UIString.PageFooterName & (prPageFooterIndex + 1)
        prPageFooterIndex += 1
        Return vName

    End Function

    Protected Function CreateGroupHeaderName() As String
        Dim vName As String = My.Resources.UIString.GroupHeaderName & (prGroupHeaderIndex + 1)
        prGroupHeaderIndex += 1
        Return vName

    End Function

    Protected Function CreateGroupFooterName() As String
        Dim vName As String = My.Resources.UIString.GroupFooterName & (prGroupFooterIndex + 1)
        prGroupFooterIndex += 1
        Return vName

    End Function

    ''' <summary>
    ''' Control names are 0-based, unlike the section names above: the first text box gets the
    ''' TextBoxName resource text followed by 0.
    ''' </summary>
    Protected Function CreateTextBoxName() As String
        Dim vName As String = My.Resources.UIString.TextBoxName & prTextBoxIndex
        prTextBoxIndex += 1
        Return vName

    End Function

    Protected Function CreateLabelName() As String
        Dim vName As String = My.Resources.UIString.LabelName & prLabelIndex
        prLabelIndex += 1
        Return vName

    End Function

    Protected Function CreateCheckBoxName() As String
        Dim vName As String = My.Resources.UIString.CheckBoxName & prCheckBoxIndex
        prCheckBoxIndex += 1
        Return vName

    End Function

    Protected Function CreatePictureName() As String
        Dim vName As String = My.Resources.UIString.PictureName & prPictureIndex
        prPictureIndex += 1
        Return vName

    End Function

    Protected Function CreateHeaderLabelName() As String
        ' The HEADER prefix is what IsHeaderControl detects in Contains mode, which keeps header
        ' labels out of the emptiness check.
        Dim vName As String = HEADER & My.Resources.UIString.LabelName & prHeaderLabelIndex

        prHeaderLabelIndex += 1
        Return vName

    End Function

    Protected Function CreateSubReportName() As String
        Dim vName As String = My.Resources.UIString.SubReportName & prSubReportIndex
        prSubReportIndex += 1
        Return vName
    End Function

    Protected Function CreateSubReportReportName() As String
        Dim vName As String = My.Resources.UIString.SubReportReportName & prSubReportReportNameIndex
        prSubReportReportNameIndex += 1
        Return vName
    End Function

    '
    ' Datasource routines
    '
#Region " The Dataset "
    Private proDataSet As System.Data.DataSet = Nothing

    Public Property DataSet As System.Data.DataSet
        Set(ByVal value As System.Data.DataSet)
            proDataSet = value
        End Set
        Get
            Return proDataSet
        End Get
    End Property

    ''' <summary>
    ''' The global DataTable of the DataSource has a column for each column in the grid
    ''' The columns are ordered by bands, starting at band 0 (=datatable bands), then band 1 (bands1) ...
    ''' E.g.:
    '''          DataTable band0:   ID, "Company Name", ... 
    '''          DataTable band1:                              id, "Ship by", "Ship ..."
    ''' </summary>
    Public Sub CreateDataSet(ByVal vOnlySelectedRows As Boolean)
        Dim vBands As List(Of clsBBand)
        Dim vDataTable As DataTable
        Dim vDataSet As System.Data.DataSet
        Dim vDataColumn As DataColumn
        Dim vUniqueIDColumn As DataColumn

        ' get columns and create DataTable with the columns sorted by bands
        vBands = CreateBands()
        ' Columns are laid out band by band, each band's columns followed by its UniqueID column.
        ' Example: band 0 with 3 columns and band 1 with 2 columns gives columns 0-2, UniqueID0 at
        ' 3, columns 4-5 and UniqueID1 at 6. CalculateStartingIndex relies on this layout.
        vDataTable = New DataTable
        vDataTable.TableName = "Data"

        ' create columns
        For vBandIndex As Integer = 0 To vBands.Count - 1
            '*** create columns and add id column
            For Each vColumn As clsBColumn In vBands(vBandIndex).Columns
                vDataColumn = New DataColumn
                vDataColumn.AllowDBNull = True
                vDataColumn.Caption = vColumn.ColumnName
                ' A DataColumn cannot take a Nullable type, so Nullable(Of Integer), for example,
                ' becomes an Integer column. A missing value is then stored as DBNull through
                ' GetObject.
                If Not IsNothing(System.Nullable.GetUnderlyingType(vColumn.DataType)) Then
                    vDataColumn.DataType = System.Nullable.GetUnderlyingType(vColumn.DataType)
                Else
                    vDataColumn.DataType = vColumn.DataType
                End If
                vDataColumn.ColumnName = vColumn.Datafield
                vDataTable.Columns.Add(vDataColumn)
            Next

            '*** name prefix
            vUniqueIDColumn = New DataColumn
            vUniqueIDColumn.AllowDBNull = True
            vUniqueIDColumn.ColumnName = prUniqueIDColumnName & vBandIndex
            vUniqueIDColumn.DataType = GetType(Guid)
            vDataTable.Columns.Add(vUniqueIDColumn)
        Next

        ' Rows are added 
        CreateDataRows(vBands, vDataTable, vOnlySelectedRows)

        ' The last band's UniqueID column is removed only after all rows are filled, because
        ' CreateDataRowsChild writes to it. The report never binds it, since only bands before the
        ' last get a UniqueID group header.
        vDataTable.Columns.RemoveAt(vDataTable.Columns.Count - 1) 'remove artificial vId column

        ' Dataset
        vDataSet = New System.Data.DataSet
        vDataSet.Tables.Add(vDataTable)

        ' The new DataSet replaces any earlier one. A report built afterwards binds to it through
        ' the table name.
        proDataSet = vDataSet
    End Sub


    ''' <summary>
    ''' Each DataTable row is one leaf of the expanded grid tree and carries copies of its
    ''' ancestors' values. For band-0 rows: collapsed group-by rows produce nothing, and expanded
    ''' ones fill their group value and recurse. Rows with children fill their data and then either
    ''' recurse (expanded) or are added alone (collapsed). Rows without children are added directly.
    ''' </summary>
    Private Sub CreateDataRows(ByVal voBands As List(Of clsBBand),
                             ByVal voDataTable As DataTable,
                             ByVal vOnlySelectedRows As Boolean)
        Const prBandIndex As Integer = 0
        For vGridRowIndex As Integer = 0 To GetRowCount(prBandIndex) - 1
            Dim vHierarchy As New List(Of Integer)
            vHierarchy.Add(vGridRowIndex)
            If RowCanBeAddedToDT(vHierarchy, vOnlySelectedRows) Then

                Dim vNewDataRow As DataRow = voDataTable.NewRow
                ' every datatable row gets a unique id, banddata and detaildata row are matched (in the case of treegrid mode)
                Dim vParentUniqueID As Guid = Guid.NewGuid
                ' Every row copied from this parent shares this GUID. That shared value is what
                ' the report's UniqueID0 group header groups on.
                vNewDataRow(prUniqueIDColumnName & prBandIndex) = vParentUniqueID
                Dim vRowIsGroupByRow = RowIsGroupByRow(vHierarchy)
                If vRowIsGroupByRow Then
                    'groupbyrows
                    If RowIsExpanded(vHierarchy) Then
                        FillGroupByRowData(vNewDataRow, vHierarchy)
                        CreateDataRowsChild(voBands, voDataTable, vHierarchy, vNewDataRow, prBandIndex, vParentUniqueID, vRowIsGroupByRow, vOnlySelectedRows)
                    End If
                Else
                    If GetChildRowCount(vHierarchy) > 0 Then
                        'parentrows
                        FillDataRow(voBands, prBandIndex, vHierarchy, vNewDataRow)
                        ' An expanded parent row is not added itself; its values reach the table
                        ' only through the copies held by its children.
                        If RowIsExpanded(vHierarchy) Then
                            CreateDataRowsChild(voBands, voDataTable, vHierarchy, vNewDataRow, prBandIndex, vParentUniqueID, vRowIsGroupByRow, vOnlySelectedRows)
                        Else
                            voDataTable.Rows.Add(vNewDataRow)
                        End If
                    Else
                        'simple rows and parentrows with initially a collapsed row state
                        FillDataRow(voBands, prBandIndex, vHierarchy, vNewDataRow)
                        voDataTable.Rows.Add(vNewDataRow)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recursive step for the children of voHierarchy. Each accepted child starts as a copy of its
    ''' parent's row, gets a new GUID, and is then filled or recursed into by the same rules as
    ''' band-0 rows.
    ''' </summary>
    Private Sub CreateDataRowsChild(ByVal voBands As List(Of clsBBand),
                                   ByVal voDataTable As DataTable,
                                   ByVal voHierarchy As List(Of Integer),
                                   ByVal voDataRow As DataRow,
                                   ByVal vBandIndex As Integer,
                                   ByVal voGuid As Guid,
                                   ByVal vParentIsGroupByRow As Boolean,
                                   ByVal vOnlySelectedRows As Boolean)
        Dim vChildRowCount As Integer = GetChildRowCount(voHierarchy)
        ' Children of a group-by row stay in their parent's band, while children of a data row
        ' move one band deeper. For example, a band-0 data row's children fill band 1, but rows
        ' under a band-0 group row fill band 0 again.
        Dim vChildBandIndex As Integer = vBandIndex + 1
        If vParentIsGroupByRow Then
            vChildBandIndex -= 1
        End If
        For vChildRowIndex As Integer = 0 To vChildRowCount - 1
            Dim vHierarchy As List(Of Integer) = CopyHierarchy(voHierarchy)
            vHierarchy.Add(vChildRowIndex)
            If RowCanBeAddedToDT(vHierarchy, vOnlySelectedRows) Then

                Dim vNewDataRow As DataRow = voDataTable.NewRow
                ' every datatable row gets a unique id, banddata and detaildata row are matched (in the case of treegrid mode)
                Dim vChildUniqueID As Guid = Guid.NewGuid

                ' Copying first gives the child all ancestor values and GUIDs. The child then
                ' overwrites its own band's GUID and columns.
                CopyRowData(vNewDataRow, voDataRow)
                vNewDataRow(prUniqueIDColumnName & vChildBandIndex) = vChildUniqueID
                Dim vRowIsGroupByRow = RowIsGroupByRow(vHierarchy)
                ' A collapsed group-by row under a data row is added carrying only its ancestors'
                ' values. One under another group-by row is dropped.
                If vRowIsGroupByRow Then
                    'groupbyrows
                    If RowIsExpanded(vHierarchy) Then
                        FillGroupByRowData(vNewDataRow, vHierarchy)
                        CreateDataRowsChild(voBands, voDataTable, vHierarchy, vNewDataRow, vChildBandIndex, vChildUniqueID, vRowIsGroupByRow, vOnlySelectedRows)
                    ElseIf Not vParentIsGroupByRow Then
                        'child of a parent row and hence added to the table
                        voDataTable.Rows.Add(vNewDataRow)
                    End If
                ElseIf GetChildRowCount(vHierarchy) > 0 Then
                    FillDataRow(voBands, vChildBandIndex, vHierarchy, vNewDataRow)
                    'parentrows
                    If RowIsExpanded(vHierarchy) Then
                        CreateDataRowsChild(voBands, voDataTable, vHierarchy, vNewDataRow, vChildBandIndex, vChildUniqueID, vRowIsGroupByRow, vOnlySelectedRows)
                    Else
                        voDataTable.Rows.Add(vNewDataRow)
                    End If
                Else
                    'child of a parent row and hence added to the table
                    FillDataRow(voBands, vChildBandIndex, vHierarchy, vNewDataRow)
                    voDataTable.Rows.Add(vNewDataRow)
                End If
            End If
        Next
    End Sub

    Private Sub FillGroupByRowData(ByVal vorDataRow As DataRow,
                                  ByVal voHierarchy As List(Of Integer))

        ' The key must name an existing column. Its index is then used for the typed writes
        ' through GetObject.
        Dim vGroupByRowColumn As DataColumn = vorDataRow.Table.Columns(GetGroupByRowColumnKey(voHierarchy))
        Dim vColumnIndex As Integer = vorDataRow.Table.Columns.IndexOf(vGroupByRowColumn)

        Dim vData As Object = Nothing
        'Groupbyrows only travel the first band
        ' search column with value list
        ' this is not done by the call back of the dxgrid but by the column as a parameter
        If GroupByRowHasValueList(voHierarchy) Then
            'valuelist columns
            Dim vValueListColum As DataColumn = Nothing
            For Each vColumn As DataColumn In vorDataRow.Table.Columns
                If vColumn.ColumnName = prValueListPrefix & vGroupByRowColumn.ColumnName Then
                    vValueListColum = vColumn
                    Exit For
                End If
            Next
            Dim vVLColumnIndex As Integer = vorDataRow.Table.Columns.IndexOf(vValueListColum)

            ' data from value list column of grouped band (visible index)
            vData = GetGroupByRowColumnValue(voHierarchy)
            ' The group's value goes into the prefixed column and its data into the unprefixed
            ' one, the same split FillDataRow makes with RowCellValue and RowCellData.
            vorDataRow(vVLColumnIndex) = GetObject(vData, vorDataRow.Table.Columns(vVLColumnIndex).DataType)
            vData = GetGroupByRowColumnData(voHierarchy)
            vorDataRow(vColumnIndex) = GetObject(vData, vorDataRow.Table.Columns(vColumnIndex).DataType)

        Else
            'ordinary columns and value list columns that coincide with the groupby column and therefore aren't translated 
            vData = GetGroupByRowColumnData(voHierarchy)
            vorDataRow(vColumnIndex) = GetObject(vData, vorDataRow.Table.Columns(vColumnIndex).DataType)
        End If
    End Sub

    ''' <summary>
    ''' Writes the band's columns into the row, starting at the band's offset from
    ''' CalculateStartingIndex. Columns of other bands keep the values copied from the parent.
    ''' </summary>
    Private Sub FillDataRow(ByVal voBands As List(Of clsBBand),
                            ByVal vBandIndex As Integer,
                            ByVal voHierarchy As List(Of Integer),
                            ByVal vorDataRow As DataRow)
        Dim vData As Object = Nothing
        Dim vStartingIndex As Integer = CalculateStartingIndex(voBands, vBandIndex)
        'initialization of all columns because it may happen that no data is transferred to the DataTable
        For vColumnIndex As Integer = 0 To voBands(vBandIndex).Columns.Count - 1
            If voBands(vBandIndex).Columns(vColumnIndex).HasValueList Then
                'value list column
                vData = RowCellValue(voBands(vBandIndex).Columns(vColumnIndex).IndexOnGrid, voHierarchy)
                ' Advancing the loop index makes the next statement fill the visible column that
                ' CreateBand placed right after the value column, and the For increment then moves
                ' past it. Example: a value column at 3 and its visible column at 4 are both
                ' written in one pass, and the next pass starts at 5.
                vorDataRow(vStartingIndex + vColumnIndex) = GetObject(vData, vorDataRow.Table.Columns(vStartingIndex + vColumnIndex).DataType)
                ' get the visible column data after increasing the index of the datatable
                vColumnIndex += 1
            End If
            vData = RowCellData(voBands(vBandIndex).Columns(vColumnIndex).IndexOnGrid, voHierarchy)
            vorDataRow(vStartingIndex + vColumnIndex) = GetObject(vData, vorDataRow.Table.Columns(vStartingIndex + vColumnIndex).DataType)
        Next
    End Sub

    ''' <summary>
    ''' Copies every column, GUIDs included, through GetObject, so Image values are cloned
    ''' separately for each child row.
    ''' </summary>
    Private Sub CopyRowData(ByRef vorNewDataRow As DataRow, ByRef vorDataRow As DataRow)
        ' copy parent data
        For ColumnCount As Integer = 0 To vorDataRow.Table.Columns.Count - 1
            vorNewDataRow(ColumnCount) = GetObject(vorDataRow(ColumnCount), vorNewDataRow.Table.Columns(ColumnCount).DataType)
        Next
    End Sub

    ''' <summary>
    ''' Gives each child its own list, so that extending one child's path does not change its
    ''' siblings' paths or the parent's path.
    ''' </summary>
    Private Function CopyHierarchy(ByVal voHierarchy As List(Of Integer)) As List(Of Integer)
        Dim voNewHierarchy As New List(Of Integer)
        For HierarchyCounter As Integer = 0 To voHierarchy.Count - 1
            voNewHierarchy.Add(voHierarchy(HierarchyCounter))
        Next
        Return voNewHierarchy
    End Function

    ''' <summary>
    ''' Adds each earlier band's column count plus one for its UniqueID column. With bands of 3 and
    ''' 2 columns, band 0 starts at 0, band 1 at 4, and band 2 at (3+1)+(2+1) = 7.
    ''' </summary>
    Private Function CalculateStartingIndex(ByVal voBands As List(Of clsBBand),
                                           ByVal vBandIndex As Integer) As Integer
        Dim vStartIndex As Integer = 0
        ' band 0 ist not in the DT, band 1 starts in the DT
        For vBandCounter As Integer = 0 To vBandIndex
            If vBandCounter <> vBandIndex Then
                'plus 1 for unique ID column
                vStartIndex += voBands(vBandCounter).Columns.Count + 1  ' discarding the created text columns of the valuelist columns
            End If
        Next
        Return vStartIndex
    End Function

    ''' <summary>
    ''' Returns the value converted to the column type, or DBNull. Nothing maps to DBNull. Strings
    ''' are parsed into Guid or Integer, and any value can become Boolean through Convert.ToBoolean.
    ''' A failed conversion or any other mismatch gives DBNull; an Integer offered to a Double
    ''' column is one such mismatch. Example: "42" into an Integer column stores 42, while "abc"
    ''' stores DBNull.
    ''' </summary>
    Private Function GetObject(ByVal vObject As Object,
                               ByVal voExpectedType As Type) As Object
        If vObject IsNot Nothing Then
            If Not voExpectedType.IsAssignableFrom(vObject.GetType) Then
                Try
                    If vObject.GetType Is GetType(String) AndAlso voExpectedType Is GetType(Guid) Then
                        vObject = New Guid(vObject.ToString)
                    ElseIf vObject.GetType Is GetType(String) AndAlso voExpectedType Is GetType(Integer) Then
                        vObject = Int32.Parse(vObject.ToString)
                    ElseIf voExpectedType Is GetType(Boolean) Then
                        vObject = Convert.ToBoolean(vObject)
                    Else
                        vObject = Nothing
                    End If

                Catch ex As Exception
                    vObject = Nothing
                End Try
            Else
                ' An Image value is stored as a clone, so the row holds its own image
                ' instance rather than the grid's.
                If TypeOf vObject Is System.Drawing.Image Then
                    vObject = DirectCast(vObject, System.Drawing.Image).Clone
                End If
            End If
        End If

        Return IIf(vObject Is Nothing, DBNull.Value, vObject)
    End Function

#End Region

End Class
