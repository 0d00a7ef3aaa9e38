' Wraps an existing UltraGrid and applies a fixed set of layout, color, filtering, grouping,
' editing and selection options the first time the grid raises InitializeLayout. The constructor
' only stores the options and hooks the grid's events through the WithEvents field. The
' InitializeLayout handler then optionally loads a layout file, applies either the grid or the
' card base layout, and runs the per-option methods in order; each of these can also be called
' directly or overridden. Colors chosen through Colorset are kept in private fields that the
' layout methods read. Further helpers activate, select and inspect rows, handle Excel-style arrow
' keys and Ctrl+A, and hand export, filtered selection and row lookup to SBUltraGrid.
Imports talnotec.Common.Bus
Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace UI
Public Class SBUltraGridIns
    Implements IDisposable

    ''' <summary>
    ''' Each member except OrginalColorSet selects a fixed palette in the Colorset setter;
    ''' OrginalColorSet switches custom coloring off so the grid keeps its own appearance.
    ''' </summary>
    Public Enum SBUltraGridColorSet
        Office2007BlueColorSet
        Office2007SilverColorSet
        Office2007BlackColorSet
        TransparentColorSet
        OrginalColorSet
    End Enum

    ''' <summary>
    ''' Chooses whether InitializeLayout applies UltraGridLayout or UltraCardViewLayout.
    ''' </summary>
    Public Enum SBUltraGridBaseLayout
        GridView
        CardView
    End Enum

    Public SBErr As New SBErr


#Region " Private Variablen "

    ' Private Grid-Properties
    Private _InitializeLayoutOnRefresh As Boolean = True
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach to whichever grid is assigned here;
    ''' assigning Nothing detaches them again.
    ''' </summary>
    Private WithEvents prUltraGrid As UltraGrid
    ''' <summary>
    ''' The prInit fields hold the constructor arguments until InitializeLayout applies them, and
    ''' they are read only while that handler is armed.
    ''' </summary>
    Private prInitAllowMultiSelect As Boolean
    Private prInitSortKey As String
    Private prInitCanFilterRow As Boolean
    Private prInitCanGroupBy As Boolean
    Private prInitAllowEdit As Boolean
    Private prInitAllowErrorProvider As Boolean
    Private prInitBaseLayout As SBUltraGridBaseLayout


    Private _ExcelSytleEditKeys As Boolean

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Delegates to the shared SBUltraGrid method, passing this grid's top-level Rows collection.
    ''' </summary>
    Public Function ActivateGridRowByDataRow(ByVal voDR As DataRow, ByVal vSetSelected As Boolean, ByVal vCheckOnlyVisibleRows As Boolean) As Boolean
        Return SBUltraGrid.ActivateGridRowByDataRow(Me.prUltraGrid.Rows, voDR, vSetSelected, vCheckOnlyVisibleRows)

    End Function

    ''' <summary>
    ''' Read only in UltraGridLayout, so it affects the grid view but not the card view.
    ''' </summary>
    Private _SetExtendLastColumn As Boolean = True
    Public Property SetExtendLastColumn() As Boolean
        Get
            Return Me._SetExtendLastColumn
        End Get
        Set(ByVal Value As Boolean)
            Me._SetExtendLastColumn = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates the InitializeLayout handler, which sets it to False on its first run; later
    ''' InitializeLayout events leave the layout alone unless a caller sets it back to True
    ''' beforehand.
    ''' </summary>
    Public Property InitializeLayoutOnRefresh() As Boolean
        Get
            Return Me._InitializeLayoutOnRefresh
        End Get
        Set(ByVal Value As Boolean)
            Me._InitializeLayoutOnRefresh = Value
        End Set
    End Property

    ''' <summary>
    ''' When non-empty, InitializeLayout loads this file into the grid before applying the coded
    ''' options, so those options win over anything in the file that they also set.
    ''' </summary>
    Private _LayoutFileName As String
    Public Overridable Property LayoutFileName() As String
        Get
            Return Me._LayoutFileName
        End Get
        Set(ByVal Value As String)
            Me._LayoutFileName = Value
        End Set
    End Property

    ''' <summary>
    ''' Only stores colors in the prBase fields, and nothing is painted until a layout method reads
    ''' them. A change made after the grid has initialized therefore shows only after
    ''' InitializeLayout runs again with InitializeLayoutOnRefresh True. A value outside the five
    ''' cases leaves the previous colors and flag untouched.
    ''' </summary>
    Public WriteOnly Property Colorset() As SBUltraGridColorSet
        Set(ByVal Value As SBUltraGridColorSet)
            Select Case Value

                Case SBUltraGridIns.SBUltraGridColorSet.Office2007BlueColorSet
                    Me.prBaseBackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(227, Byte), CType(242, Byte))
                    Me.prBaseHighlightBackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(217, Byte), CType(240, Byte))
                    Me.prBaseForeColor = System.Drawing.Color.FromArgb(CType(21, Byte), CType(66, Byte), CType(139, Byte))
                    Me.prBaseHighlightForeColor = System.Drawing.Color.FromArgb(CType(21, Byte), CType(66, Byte), CType(139, Byte))
                    Me.prBaseHighlightSelectedForeColor = System.Drawing.Color.Black
                    Me.prBaseSetColor = True

                Case SBUltraGridIns.SBUltraGridColorSet.Office2007BlackColorSet
                    Me.prBaseBackColor = System.Drawing.Color.FromArgb(CType(214, Byte), CType(223, Byte), CType(227, Byte))
                    Me.prBaseHighlightBackColor = System.Drawing.Color.FromArgb(CType(83, Byte), CType(83, Byte), CType(83, Byte))
                    Me.prBaseForeColor = System.Drawing.Color.Black
                    Me.prBaseHighlightForeColor = System.Drawing.Color.White
                    Me.prBaseHighlightSelectedForeColor = System.Drawing.Color.White
                    Me.prBaseSetColor = True

                Case SBUltraGridIns.SBUltraGridColorSet.Office2007SilverColorSet
                    Me.prBaseBackColor = System.Drawing.Color.FromArgb(CType(231, Byte), CType(239, Byte), CType(244, Byte))
                    Me.prBaseHighlightBackColor = System.Drawing.Color.FromArgb(CType(200, Byte), CType(205, Byte), CType(218, Byte))
                    Me.prBaseForeColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(83, Byte), CType(92, Byte))
                    Me.prBaseHighlightForeColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(83, Byte), CType(92, Byte))
                    Me.prBaseHighlightSelectedForeColor = System.Drawing.Color.White
                    Me.prBaseSetColor = True

                Case SBUltraGridIns.SBUltraGridColorSet.TransparentColorSet
                    Me.prBaseBackColor = System.Drawing.Color.Transparent
                    Me.prBaseHighlightBackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(217, Byte), CType(240, Byte))
                    Me.prBaseForeColor = System.Drawing.Color.Black
                    Me.prBaseHighlightForeColor = System.Drawing.Color.Black
                    Me.prBaseHighlightSelectedForeColor = System.Drawing.Color.White
                    Me.prBaseSetColor = True

                Case SBUltraGridIns.SBUltraGridColorSet.OrginalColorSet
                    ' Clearing the flag makes every color branch in the layout methods skip, while
                    ' the previously stored colors stay in the fields.
                    Me.prBaseSetColor = False

                Case Else
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Read by the KeyDown handler to decide whether Up and Down move between cells while a cell is
    ''' being edited.
    ''' </summary>
    Public Overridable Property ExcelStyleEditKeys() As Boolean
        Get
            Return Me._ExcelSytleEditKeys
        End Get
        Set(ByVal Value As Boolean)
            Me._ExcelSytleEditKeys = Value
        End Set
    End Property

#End Region


#Region " Private Base Properties "

    ''' <summary>
    ''' Set by Colorset; when False, UltraGridCommonLayout, UltraGridLayout, UltraCardViewLayout and
    ''' CanGroupBy apply none of the colors below.
    ''' </summary>
    Private prBaseSetColor As Boolean
    Private prBaseBackColor As System.Drawing.Color
    Private prBaseHighlightBackColor As System.Drawing.Color
    Private prBaseForeColor As System.Drawing.Color
    Private prBaseHighlightForeColor As System.Drawing.Color
    Private prBaseHighlightSelectedForeColor As System.Drawing.Color

#End Region


#Region " Public Sub's Functionen "

    ''' <summary>
    ''' Stores all options without touching the grid's layout. Assigning the WithEvents field hooks
    ''' the handlers, so the instance must exist before the grid first raises InitializeLayout;
    ''' otherwise that event is missed and the options are not applied by it.
    ''' </summary>
    Public Sub New(ByVal voGrid As UltraGrid, ByVal vBaseLayout As SBUltraGridBaseLayout, ByVal vColorSet As SBUltraGridColorSet, ByVal vAllowMultiSelect As Boolean, ByVal vSortKey As String, ByVal vCanFilterRow As Boolean, ByVal vCanGroupBy As Boolean, ByVal vAllowEdit As Boolean, ByVal vExcelStyleEditKeys As Boolean, ByVal vLayoutFilename As String, ByVal vAllowErrorProvider As Boolean)
        MyBase.New()

        ' Runs the Colorset setter so prBaseSetColor and the colors are in place before any layout
        ' method can read them.
        Me.Colorset = vColorSet
        Me.prUltraGrid = voGrid

        Me.prInitAllowMultiSelect = vAllowMultiSelect
        Me.prInitSortKey = vSortKey
        Me.prInitCanFilterRow = vCanFilterRow
        Me.prInitCanGroupBy = vCanGroupBy
        Me.prInitAllowEdit = vAllowEdit
        Me.prInitAllowErrorProvider = vAllowErrorProvider
        Me.prInitBaseLayout = vBaseLayout

        Me._ExcelSytleEditKeys = vExcelStyleEditKeys
        Me._LayoutFileName = vLayoutFilename
    End Sub


    ''' <summary>
    ''' An empty key adds no sorted column, but header clicks still get multi-column sorting. With
    ''' vGroupBy True the column is also grouped in band 0.
    ''' </summary>
    Public Overridable Sub SortKey(ByVal vLayout As UltraGridLayout, ByVal vSortKey As String, ByVal vDescending As Boolean, ByVal vGroupBy As Boolean)
        If vSortKey.Length > 0 Then
            vLayout.Bands(0).SortedColumns.Add(vSortKey, vDescending, vGroupBy)
        End If
        vLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
    End Sub

    ''' <summary>
    ''' Ascending and without grouping; this is the overload InitializeLayout uses.
    ''' </summary>
    Public Overridable Sub SortKey(ByVal vLayout As UltraGridLayout, ByVal vSortKey As String)
        SortKey(vLayout, vSortKey, False, False)
    End Sub

    ''' <summary>
    ''' String columns keep the Contains default set on the override, while every other column gets
    ''' greater-than-or-equal. For example, entering a date in a date column's filter cell shows
    ''' rows from that date on. Columns are taken from the grid's DisplayLayout rather than from
    ''' vLayout.
    ''' </summary>
    Public Overridable Sub CanFilterRow(ByVal vLayout As UltraGridLayout, ByVal vCanFilterRow As Boolean)
        If vCanFilterRow Then
            vLayout.Override.FilterUIType = FilterUIType.FilterRow
            vLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            vLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
            vLayout.Override.FilterOperatorDropDownItems = FilterOperatorDropDownItems.Default
            vLayout.Override.FilterClearButtonLocation = FilterClearButtonLocation.RowAndCell
            For i As Integer = 0 To Me.prUltraGrid.DisplayLayout.Bands.Count - 1
                For Each voColumn As UltraGridColumn In Me.prUltraGrid.DisplayLayout.Bands(i).Columns
                    If Not (voColumn.DataType.FullName.Equals("System.String")) Then
                        voColumn.FilterOperatorDefaultValue = FilterOperatorDefaultValue.GreaterThanOrEqualTo
                    End If
                Next
            Next
        Else
            ' Only filtering is switched off; filter UI settings left on the override by an
            ' earlier True call remain.
            vLayout.Override.AllowRowFiltering = DefaultableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' When shown, the group-by box gets the base back color as its gradient end and an empty
    ''' prompt. Hiding it also hides the group headers of band 0.
    ''' </summary>
    Public Overridable Sub CanGroupBy(ByVal vLayout As UltraGridLayout, ByVal vCanGroupBy As Boolean)
        If vCanGroupBy Then
            If prBaseSetColor Then
                vLayout.GroupByBox.Appearance.BackColor2 = prBaseBackColor
            End If
            vLayout.GroupByBox.Hidden = False
            vLayout.Bands(0).GroupHeadersVisible = True
            vLayout.Override.GroupByColumnsHidden = DefaultableBoolean.False
            vLayout.GroupByBox.Prompt = ""
        Else
            vLayout.GroupByBox.Hidden = True
            vLayout.Bands(0).GroupHeadersVisible = False
        End If
    End Sub

    ''' <summary>
    ''' Both branches show row selectors; only the row select type differs. KeyDown's Ctrl+A
    ''' handling requires SelectTypeRow to be Default, so a single-select grid ignores it.
    ''' </summary>
    Public Overridable Sub AllowMultiSelect(ByVal vLayout As UltraGridLayout, ByVal vAllowMultiSelect As Boolean)
        If vAllowMultiSelect Then
            vLayout.Override.SelectTypeRow = SelectType.Default
            vLayout.Override.RowSelectors = DefaultableBoolean.True
        Else
            vLayout.Override.SelectTypeRow = SelectType.Single
            vLayout.Override.RowSelectors = DefaultableBoolean.True
        End If
    End Sub

    ''' <summary>
    ''' RetainDataAndActivation is set on the grid itself rather than on the layout, and the False
    ''' branch does not reset it.
    ''' </summary>
    Public Overridable Sub AllowErrorProvider(ByVal vLayout As UltraGridLayout, ByVal vAllowErrorProvider As Boolean)
        If vAllowErrorProvider Then
            Me.prUltraGrid.RowUpdateCancelAction = Infragistics.Win.UltraWinGrid.RowUpdateCancelAction.RetainDataAndActivation
            vLayout.Override.SupportDataErrorInfo = SupportDataErrorInfo.RowsAndCells
            vLayout.Override.AllowMultiCellOperations = AllowMultiCellOperation.All
        Else
            vLayout.Override.SupportDataErrorInfo = SupportDataErrorInfo.None
            vLayout.Override.AllowMultiCellOperations = AllowMultiCellOperation.None
        End If
    End Sub

    ''' <summary>
    ''' Applied to every band's override, so child bands follow the same rule. Editable grids get an
    ''' add-new template row on top and enter edit mode on click; read-only grids select the whole
    ''' row on click.
    ''' </summary>
    Public Overridable Sub AllowEdit(ByVal vLayout As UltraGridLayout, ByVal vAllowEdit As Boolean)

        For Each voBand As UltraGridBand In vLayout.Bands
            If vAllowEdit Then
                voBand.Override.AllowUpdate = DefaultableBoolean.True
                voBand.Override.AllowDelete = DefaultableBoolean.True
                voBand.Override.AllowAddNew = AllowAddNew.TemplateOnTop

                voBand.Override.CellClickAction = CellClickAction.Edit
            Else
                voBand.Override.AllowUpdate = DefaultableBoolean.False
                voBand.Override.AllowDelete = DefaultableBoolean.False
                voBand.Override.AllowAddNew = AllowAddNew.No

                voBand.Override.CellClickAction = CellClickAction.RowSelect
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shared by the grid and card views; it does nothing unless a color set other than
    ''' OrginalColorSet was chosen.
    ''' </summary>
    Public Overridable Sub UltraGridCommonLayout(ByVal vLayout As UltraGridLayout)

        If prBaseSetColor Then
            vLayout.Override.HeaderAppearance.BackColor = prBaseBackColor
            vLayout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            vLayout.Override.HeaderAppearance.BorderAlpha = Infragistics.Win.Alpha.Opaque

            vLayout.Override.RowSelectorAppearance.BackColor = prBaseBackColor
            vLayout.Override.RowSelectorAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            vLayout.Override.RowSelectorAppearance.BorderAlpha = Infragistics.Win.Alpha.Opaque


            vLayout.Override.SelectedRowAppearance.BackColor = prBaseHighlightBackColor
            vLayout.Override.SelectedRowAppearance.ForeColor = prBaseHighlightSelectedForeColor
            vLayout.Override.RowAppearance.BackColor = prBaseBackColor
            vLayout.Override.RowAppearance.ForeColor = prBaseForeColor
            vLayout.Override.RowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            vLayout.Override.CardCaptionAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            vLayout.Override.CardCaptionAppearance.BackColor = prBaseBackColor
            vLayout.Override.CardAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            vLayout.Override.CardAreaAppearance.BackColor = prBaseBackColor

            vLayout.Override.SelectedCardCaptionAppearance.BackColor = prBaseBackColor
            vLayout.Override.SelectedCardCaptionAppearance.ForeColor = prBaseHighlightForeColor
            ' Clears any active-row appearance, including settings loaded from a layout file
            ' earlier in InitializeLayout, so the active row is drawn with the row colors set
            ' above.
            vLayout.Override.ActiveRowAppearance.Reset()
        End If

    End Sub

    ''' <summary>
    ''' Base layout for the GridView case: common colors first, then the whole-layout background,
    ''' then last-column stretching when SetExtendLastColumn is True.
    ''' </summary>
    Public Overridable Sub UltraGridLayout(ByVal vLayout As UltraGridLayout)

        Me.UltraGridCommonLayout(vLayout)

        If prBaseSetColor Then
            vLayout.Override.FilterClearButtonAppearance.BorderColor = prBaseBackColor
            vLayout.Appearance.BackColor = prBaseBackColor
        End If

        If Me._SetExtendLastColumn Then
            vLayout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
        End If
    End Sub

    ''' <summary>
    ''' Switches band 0 to borderless cards without captions that auto-fit and show no scrollbars.
    ''' </summary>
    Public Overridable Sub UltraCardViewLayout(ByVal vLayout As UltraGridLayout)

        Me.UltraGridCommonLayout(vLayout)

        vLayout.Bands(0).CardView = True
        ' In InitializeLayout, AllowMultiSelect runs after this method and sets SelectTypeRow
        ' again, replacing None.
        vLayout.Override.SelectTypeRow = SelectType.None
        vLayout.Bands(0).CardSettings.AllowLabelSizing = True
        vLayout.Bands(0).CardSettings.CaptionLines = 1
        vLayout.Bands(0).CardSettings.ShowCaption = False
        vLayout.Override.BorderStyleHeader = UIElementBorderStyle.None
        vLayout.Override.BorderStyleRow = UIElementBorderStyle.None
        vLayout.Override.BorderStyleCardArea = UIElementBorderStyle.None
        vLayout.Override.BorderStyleCell = UIElementBorderStyle.None

        If prBaseSetColor Then
            vLayout.Override.ActiveCellAppearance.BackColor = prBaseBackColor
        End If

        vLayout.Bands(0).CardSettings.AutoFit = True
        vLayout.Bands(0).CardSettings.CardScrollbars = CardScrollbars.None

    End Sub


#Region " UltraGrid Eventhandler "

    ''' <summary>
    ''' Drops the first entry of the column's filter drop-down list before it is shown; the count
    ''' check leaves an empty list alone.
    ''' </summary>
    Public Overridable Sub prUltraGrid_BeforeRowFilterDropDownPopulate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowFilterDropDownPopulateEventArgs) Handles prUltraGrid.BeforeRowFilterDropDownPopulate
        ' delete EmtyString
        If e.ValueList.ValueListItems.Count > 0 Then
            e.ValueList.ValueListItems.RemoveAt(0)
        End If
    End Sub

    Public Overridable Sub prUltraGrid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles prUltraGrid.InitializeLayout
        ' One-shot guard: the flag is cleared before any work, so the options are applied once
        ' each time the flag is armed.
        If Me.InitializeLayoutOnRefresh Then
            Me.InitializeLayoutOnRefresh = False
            Dim voSBuG As New SBUltraGrid
            ' Loading the file first lets the coded options below override what it contains.
            If Me.LayoutFileName.Length > 0 Then
                ' ist ein File angegeben wurden
                voSBuG.LoadLayout(CType(sender, UltraGrid), Me.LayoutFileName, True)
            End If

            Select Case Me.prInitBaseLayout
                Case SBUltraGridBaseLayout.GridView
                    Me.UltraGridLayout(e.Layout)
                Case SBUltraGridBaseLayout.CardView
                    Me.UltraCardViewLayout(e.Layout)
            End Select

            ' Order matters: AllowMultiSelect runs after the card layout and replaces its
            ' SelectTypeRow, and CanGroupBy uses the colors already set through the constructor.
            Me.AllowMultiSelect(e.Layout, Me.prInitAllowMultiSelect)
            Me.SortKey(e.Layout, Me.prInitSortKey)
            Me.CanFilterRow(e.Layout, Me.prInitCanFilterRow)
            Me.CanGroupBy(e.Layout, Me.prInitCanGroupBy)
            Me.AllowEdit(e.Layout, Me.prInitAllowEdit)
            Me.AllowErrorProvider(e.Layout, Me.prInitAllowErrorProvider)
        End If
    End Sub

    ''' <summary>
    ''' In Excel-style mode, while a cell is in edit mode, Up or Down leaves edit mode, moves to the
    ''' cell above or below, and re-enters edit mode. Setting e.Handled stops the grid from also
    ''' processing the key.
    ''' </summary>
    Public Overridable Sub prUltraGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles prUltraGrid.KeyDown

        With Me.prUltraGrid
            If Me.ExcelStyleEditKeys AndAlso Not (IsNothing(.ActiveCell)) AndAlso .ActiveCell.IsInEditMode Then
                Select Case e.KeyValue
                    Case Keys.Up
                        .PerformAction(UltraGridAction.ExitEditMode, False, False)
                        .PerformAction(UltraGridAction.AboveCell, False, False)
                        e.Handled = True
                        .PerformAction(UltraGridAction.EnterEditMode, False, False)
                    Case Keys.Down
                        .PerformAction(UltraGridAction.ExitEditMode, False, False)
                        .PerformAction(UltraGridAction.BelowCell, False, False)
                        e.Handled = True
                        .PerformAction(UltraGridAction.EnterEditMode, False, False)
                End Select
            End If
        End With

        ' Ctrl+A selects all rows only when KeyMappingSelectAllDataRows is True and the layout
        ' uses Default row selection.
        Select Case e.KeyCode
            Case Keys.A
                If e.Control AndAlso Me.KeyMappingSelectAllDataRows And Me.prUltraGrid.DisplayLayout.Override.SelectTypeRow = SelectType.Default Then
                    Me.SelectAllDataRows()
                End If
        End Select

    End Sub

#End Region

    ' Activiert die erste Gridzeile, die nächst eine Dataset-Row ist
    Public Function ActivateGridFirstRow(ByVal vSetSelected As Boolean, ByVal vIFNotSelectedRows As Boolean) As Boolean

        ' Returns True when a row was activated. It returns False for an empty grid, when no rows
        ' are visible, or when vIFNotSelectedRows is True and a data row is already selected.
        Dim rc As Boolean
        Dim voGridRow As UltraGridRow = Nothing

        If Me.prUltraGrid.Rows.Count > 0 Then
            If Me.prUltraGrid.Rows.VisibleRowCount > 0 Then

                Dim vActivateRow As Boolean
                If Not vIFNotSelectedRows Then
                    vActivateRow = True
                Else
                    ' Passing False only inspects the selection and never selects the active row.
                    If Not (Me.IsDataRowsSelected(False)) Then
                        vActivateRow = True
                    Else
                        vActivateRow = False
                    End If
                End If
                If vActivateRow Then
                    ' Fewer visible rows than total rows means a filter hides some, so Rows(0) may
                    ' be hidden. The loop walks the visible indices and stops at the first data
                    ' row. Example: with 10 rows and 3 left by a filter, visible index 0 is
                    ' checked first, then 1 and 2.
                    If Me.prUltraGrid.Rows.VisibleRowCount < Me.prUltraGrid.Rows.Count Then
                        ' Es ist ein Gridfilter wirksam

                        ' hole die erste Dataset-Row aus der Sicht
                        For i As Integer = 0 To Me.prUltraGrid.Rows.VisibleRowCount - 1
                            voGridRow = Me.prUltraGrid.Rows.GetRowAtVisibleIndex(i)
                            If voGridRow.IsDataRow Then
                                Exit For
                            End If
                        Next
                        If Not (IsNothing(voGridRow)) Then
                            If vSetSelected Then
                                voGridRow.Selected = True
                            End If
                            ' Den ActiveRow setzen, weil diese mit der ersten übereinstimmt
                            voGridRow.Activated = True
                        End If
                        voGridRow = Nothing
                    Else
                        ' Without a filter, the first row of the collection is also the first
                        ' visible one.
                        If vSetSelected Then
                            Me.prUltraGrid.Rows(0).Selected = True
                        End If
                        Me.prUltraGrid.Rows(0).Activated = True
                    End If
                    rc = True
                Else
                    rc = False
                End If
            Else
                rc = False
            End If
        Else
            rc = False
        End If

        Return rc
    End Function

    ''' <summary>
    ''' With vDataRow True the active row must be a data row; with False any active row counts. When
    ''' there is no active row the result is False.
    ''' </summary>
    Public Function IsDataRowActivated(ByVal vDataRow As Boolean) As Boolean
        If Not IsNothing(Me.prUltraGrid.ActiveRow) Then
            If vDataRow Then
                If Me.prUltraGrid.ActiveRow.IsDataRow Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True only when exactly one row is selected and it is a data row; three selected data rows,
    ''' for example, give False. When nothing is selected and vSelectActiveRowIF is True, the active
    ''' data row is selected and the result reflects that.
    ''' </summary>
    Public Function IsDataRowSelected(ByVal vSelectActiveRowIF As Boolean) As Boolean
        If Me.IsDataRowsSelected(False) Then
            If Me.prUltraGrid.Selected.Rows.Count = 1 Then
                Return True
            Else
                ' es sind mehrere Datazeilen aktiviert 
                Return False
            End If
        Else
            ' Es wurden keine Datazeilen selectiert
            If vSelectActiveRowIF Then
                Return Me.IsDataRowsSelected(vSelectActiveRowIF)
            Else
                Return False
            End If
        End If
    End Function


    ''' <summary>
    ''' Defaults to True and is read only by KeyDown for Ctrl+A.
    ''' </summary>
    Private _KeyMappingSelectAll As Boolean = True
    Public Property KeyMappingSelectAllDataRows() As Boolean
        Get
            Return Me._KeyMappingSelectAll
        End Get
        Set(ByVal Value As Boolean)
            Me._KeyMappingSelectAll = Value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the selection with every row of the top-level Rows collection.
    ''' </summary>
    Public Sub SelectAllDataRows()
        Me.ClearSelectedRows()
        Me.prUltraGrid.Selected.Rows.AddRange(Me.prUltraGrid.Rows.ToArray)
    End Sub
    Public Sub ClearSelectedRows()
        If Not (IsNothing(Me.prUltraGrid.Selected)) Then
            Me.prUltraGrid.Selected.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' With vSelectActiveRowIF True and no row selected yet, the active row is selected first if it
    ''' is a data row; an existing selection is never changed. The result then checks only the first
    ''' selected row, so a mixed selection whose first row is a data row counts as True.
    ''' </summary>
    Public Function IsDataRowsSelected(ByVal vSelectActiveRowIF As Boolean) As Boolean
        Dim rc As Boolean

        If vSelectActiveRowIF Then
            ' Wenn ein es GridRow setzt ist werden nix selectiert
            If Not IsNothing(Me.prUltraGrid.ActiveRow) Then
                ' Nichts auswählen wenn es bereits mehrer Selektiert sind
                Dim voDo As Boolean
                If Not IsNothing(Me.prUltraGrid.Selected) Then
                    If Me.prUltraGrid.Selected.Rows.Count = 0 Then
                        voDo = True
                    Else
                        voDo = False
                    End If
                Else
                    voDo = True
                End If
                If voDo Then
                    If Me.prUltraGrid.ActiveRow.IsDataRow Then
                        Me.prUltraGrid.ActiveRow.Selected = True
                    End If
                End If
            End If
        End If


        If Not IsNothing(Me.prUltraGrid.Selected) Then
            If Me.prUltraGrid.Selected.Rows.Count > 0 Then
                If Me.prUltraGrid.Selected.Rows(0).IsDataRow Then
                    rc = True
                Else
                    rc = False
                End If
            Else
                rc = False
            End If
        Else
            rc = False
        End If

        Return rc
    End Function

    ''' <summary>
    ''' Unlike ActivateGridFirstRow, this does not skip non-data rows: with a filter active it takes
    ''' visible index 0, whatever kind of row that is. With vSetSelected the current selection is
    ''' cleared first, even when no row is activated afterwards.
    ''' </summary>
    Public Function ActivateFirstRow(ByVal vSetSelected As Boolean) As Boolean
        Dim rc As Boolean

        If vSetSelected Then
            Me.prUltraGrid.Selected.Rows.Clear()
        End If

        If Me.prUltraGrid.Rows.Count > 0 Then
            If Me.prUltraGrid.Rows.VisibleRowCount > 0 Then

                If Me.prUltraGrid.Rows.VisibleRowCount < Me.prUltraGrid.Rows.Count Then
                    ' Es ist ein Gridfilter wirksam

                    ' erste Datenzeile aktivieren
                    If vSetSelected Then
                        Me.prUltraGrid.Rows.GetRowAtVisibleIndex(0).Selected = True
                    End If
                    Me.prUltraGrid.Rows.GetRowAtVisibleIndex(0).Activated = True
                Else
                    If vSetSelected Then
                        Me.prUltraGrid.Rows(0).Selected = True
                    End If
                    Me.prUltraGrid.Rows(0).Activated = True
                End If
                rc = True
            Else
                rc = False
            End If
        Else
            rc = False
        End If

        Return rc
    End Function

    ''' <summary>
    ''' Delegates to the shared SBUltraGrid export, passing this grid.
    ''' </summary>
    Public Sub ExportGridToExcel(ByVal vAppTitle As String, ByVal vAskOpen As Boolean)
        SBUltraGrid.ExportGridToExcel(Me.prUltraGrid, vAppTitle, vAskOpen)
    End Sub

    ''' <summary>
    ''' Delegates to SBUltraGrid for this grid and passes vIncludeHiddenRows through unchanged.
    ''' </summary>
    Public Sub SelectFilteredDataRows(ByVal vIncludeHiddenRows As Boolean)
        SBUltraGrid.SelectFilteredDataRows(Me.prUltraGrid, vIncludeHiddenRows)
    End Sub

#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only releases the reference; the grid belongs to the caller and is not disposed here.
        ' Clearing the WithEvents field also unhooks the handlers, so the grid stops calling into
        ' this instance.
        If Not Me.disposedValue Then
            Me.prUltraGrid = Nothing
        End If
        Me.disposedValue = True
    End Sub


#Region " IDisposable Support "
    ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in Dispose(ByVal disposing As Boolean) ein.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
End Namespace
