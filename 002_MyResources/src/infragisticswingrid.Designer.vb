Namespace My.Resources

    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Class infragisticswingrid

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Sub New()
            MyBase.New
        End Sub

        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.infragisticswingrid", GetType(infragisticswingrid).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Public Shared ReadOnly Property AccessibleActionPush() As String
            Get
                Return ResourceManager.GetString("AccessibleActionPush", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_AddNewBoxArea() As String
            Get
                Return ResourceManager.GetString("AccessibleName_AddNewBoxArea", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_AddRow() As String
            Get
                Return ResourceManager.GetString("AccessibleName_AddRow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_Caption() As String
            Get
                Return ResourceManager.GetString("AccessibleName_Caption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_ChildBands() As String
            Get
                Return ResourceManager.GetString("AccessibleName_ChildBands", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_ColumnHeaders() As String
            Get
                Return ResourceManager.GetString("AccessibleName_ColumnHeaders", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_DataArea() As String
            Get
                Return ResourceManager.GetString("AccessibleName_DataArea", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_FilterRow() As String
            Get
                Return ResourceManager.GetString("AccessibleName_FilterRow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_GroupByBox() As String
            Get
                Return ResourceManager.GetString("AccessibleName_GroupByBox", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_Row() As String
            Get
                Return ResourceManager.GetString("AccessibleName_Row", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_RowColRegion() As String
            Get
                Return ResourceManager.GetString("AccessibleName_RowColRegion", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_TemplateAddRow() As String
            Get
                Return ResourceManager.GetString("AccessibleName_TemplateAddRow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AddNewBoxDefaultPrompt() As String
            Get
                Return ResourceManager.GetString("AddNewBoxDefaultPrompt", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AllRowsFilteredOut() As String
            Get
                Return ResourceManager.GetString("AllRowsFilteredOut", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CheckedListSettings_E_CheckStateMemberCannotEqualValueMember() As String
            Get
                Return ResourceManager.GetString("CheckedListSettings_E_CheckStateMemberCannotEqualValueMember", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnChooserAllBandsItem() As String
            Get
                Return ResourceManager.GetString("ColumnChooserAllBandsItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnChooserButtonToolTip() As String
            Get
                Return ResourceManager.GetString("ColumnChooserButtonToolTip", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnChooserDialogCaption() As String
            Get
                Return ResourceManager.GetString("ColumnChooserDialogCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ColumnsUITypeEditorList_None_Entry() As String
            Get
                Return ResourceManager.GetString("ColumnsUITypeEditorList_None_Entry", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataError_CellValueRetrieval() As String
            Get
                Return ResourceManager.GetString("DataError_CellValueRetrieval", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataError_CurrencyManagerRetrievalFailure() As String
            Get
                Return ResourceManager.GetString("DataError_CurrencyManagerRetrievalFailure", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataError_RowListObjectRetrieval() As String
            Get
                Return ResourceManager.GetString("DataError_RowListObjectRetrieval", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorCalculatedValueDoesntMatchDataType() As String
            Get
                Return ResourceManager.GetString("DataErrorCalculatedValueDoesntMatchDataType", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorCellUpdateDateNotInMinMaxRange() As String
            Get
                Return ResourceManager.GetString("DataErrorCellUpdateDateNotInMinMaxRange", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorCellUpdateEmptyValueNotAllowed() As String
            Get
                Return ResourceManager.GetString("DataErrorCellUpdateEmptyValueNotAllowed", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorCellUpdateInvalidDataValue() As String
            Get
                Return ResourceManager.GetString("DataErrorCellUpdateInvalidDataValue", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorCellUpdateInvalidDateFormat() As String
            Get
                Return ResourceManager.GetString("DataErrorCellUpdateInvalidDateFormat", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorCellUpdateUnableToConvert() As String
            Get
                Return ResourceManager.GetString("DataErrorCellUpdateUnableToConvert", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorCellUpdateUnableToUpdateValue() As String
            Get
                Return ResourceManager.GetString("DataErrorCellUpdateUnableToUpdateValue", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorDeleteRowUnableToDelete() As String
            Get
                Return ResourceManager.GetString("DataErrorDeleteRowUnableToDelete", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorMessageTitle() As String
            Get
                Return ResourceManager.GetString("DataErrorMessageTitle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorRowAddMessage() As String
            Get
                Return ResourceManager.GetString("DataErrorRowAddMessage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataErrorRowUpdateUnableToUpdateRow() As String
            Get
                Return ResourceManager.GetString("DataErrorRowUpdateUnableToUpdateRow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_Cell() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Cell", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_Cell_Editable() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Cell_Editable", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_Collapse() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Collapse", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_Expand() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Expand", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_Row() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Row", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_RowColRegion() As String
            Get
                Return ResourceManager.GetString("DefaultAction_RowColRegion", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_SortColumn() As String
            Get
                Return ResourceManager.GetString("DefaultAction_SortColumn", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DeleteMultipleRowsPrompt() As String
            Get
                Return ResourceManager.GetString("DeleteMultipleRowsPrompt", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DeleteRowsMessageTitle() As String
            Get
                Return ResourceManager.GetString("DeleteRowsMessageTitle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DeleteSingleRowMessageTitle() As String
            Get
                Return ResourceManager.GetString("DeleteSingleRowMessageTitle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DeleteSingleRowPrompt() As String
            Get
                Return ResourceManager.GetString("DeleteSingleRowPrompt", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ErrMSgEditorValNotValid() As String
            Get
                Return ResourceManager.GetString("ErrMSgEditorValNotValid", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Error_Cell_ReadOnly() As String
            Get
                Return ResourceManager.GetString("Error_Cell_ReadOnly", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterClearButtonToolTip_FilterCell() As String
            Get
                Return ResourceManager.GetString("FilterClearButtonToolTip_FilterCell", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterClearButtonToolTip_RowSelector() As String
            Get
                Return ResourceManager.GetString("FilterClearButtonToolTip_RowSelector", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogAllComboItem() As String
            Get
                Return ResourceManager.GetString("FilterDialogAllComboItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogAnyComboItem() As String
            Get
                Return ResourceManager.GetString("FilterDialogAnyComboItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogApplyLabelText() As String
            Get
                Return ResourceManager.GetString("FilterDialogApplyLabelText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogCancelButtonText() As String
            Get
                Return ResourceManager.GetString("FilterDialogCancelButtonText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogConditionAddButtonText() As String
            Get
                Return ResourceManager.GetString("FilterDialogConditionAddButtonText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogConditionDeleteButtonText() As String
            Get
                Return ResourceManager.GetString("FilterDialogConditionDeleteButtonText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogDeleteButton_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("FilterDialogDeleteButton_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogOkButtonNoFiltersText() As String
            Get
                Return ResourceManager.GetString("FilterDialogOkButtonNoFiltersText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogOkButtonText() As String
            Get
                Return ResourceManager.GetString("FilterDialogOkButtonText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FilterDialogTitle() As String
            Get
                Return ResourceManager.GetString("FilterDialogTitle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FixedHeaders_FixHeaderSwapItem() As String
            Get
                Return ResourceManager.GetString("FixedHeaders_FixHeaderSwapItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FixedHeaders_UnfixAllHeadersSwapItem() As String
            Get
                Return ResourceManager.GetString("FixedHeaders_UnfixAllHeadersSwapItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property FixedHeaders_UnfixHeaderSwapItem() As String
            Get
                Return ResourceManager.GetString("FixedHeaders_UnfixHeaderSwapItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupByBoxDefaultPrompt() As String
            Get
                Return ResourceManager.GetString("GroupByBoxDefaultPrompt", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupByBoxDefaultPromptMultiBandCardView() As String
            Get
                Return ResourceManager.GetString("GroupByBoxDefaultPromptMultiBandCardView", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupByBoxDefaultPromptSingleBandCardView() As String
            Get
                Return ResourceManager.GetString("GroupByBoxDefaultPromptSingleBandCardView", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property GroupByButtonToolTip() As String
            Get
                Return ResourceManager.GetString("GroupByButtonToolTip", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property HeadersAreTooTallToPrint_Text() As String
            Get
                Return ResourceManager.GetString("HeadersAreTooTallToPrint_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Invalid_DataSource_RowEditTemplate() As String
            Get
                Return ResourceManager.GetString("Invalid_DataSource_RowEditTemplate", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Column_AllowRowFiltering() As String
            Get
                Return ResourceManager.GetString("LDR_Column_AllowRowFiltering", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Column_AllowRowSummaries() As String
            Get
                Return ResourceManager.GetString("LDR_Column_AllowRowSummaries", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Column_P_UseEditorMaskSettings() As String
            Get
                Return ResourceManager.GetString("LDR_Column_P_UseEditorMaskSettings", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_Add() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_Add", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_Cancel() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_Cancel", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_Members() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_Members", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_OK() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_OK", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_Properties() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_Properties", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_Remove() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_Remove", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_Reset() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_Reset", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_ShowDescription() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_ShowDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_ShowToolBar() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_ShowToolBar", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_ColumnEditorDialog_Title() As String
            Get
                Return ResourceManager.GetString("LDR_ColumnEditorDialog_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_EmptyRowSettings_P_CellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_EmptyRowSettings_P_CellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_EmptyRowSettings_P_EmptyAreaAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_EmptyRowSettings_P_EmptyAreaAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_EmptyRowSettings_P_RowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_EmptyRowSettings_P_RowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_EmptyRowSettings_P_RowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_EmptyRowSettings_P_RowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_EmptyRowSettings_P_RowSelectors() As String
            Get
                Return ResourceManager.GetString("LDR_EmptyRowSettings_P_RowSelectors", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_EmptyRowSettings_P_ShowEmptyRows() As String
            Get
                Return ResourceManager.GetString("LDR_EmptyRowSettings_P_ShowEmptyRows", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_EmptyRowSettings_P_Style() As String
            Get
                Return ResourceManager.GetString("LDR_EmptyRowSettings_P_Style", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_FilterDropDownButtonImage() As String
            Get
                Return ResourceManager.GetString("LDR_FilterDropDownButtonImage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_FilterDropDownButtonImageActive() As String
            Get
                Return ResourceManager.GetString("LDR_FilterDropDownButtonImageActive", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_FixedHeaderOffImage() As String
            Get
                Return ResourceManager.GetString("LDR_FixedHeaderOffImage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_FixedHeaderOnImage() As String
            Get
                Return ResourceManager.GetString("LDR_FixedHeaderOnImage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_FixedRowOffImage() As String
            Get
                Return ResourceManager.GetString("LDR_FixedRowOffImage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_FixedRowOnImage() As String
            Get
                Return ResourceManager.GetString("LDR_FixedRowOnImage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Groups_AddViaCustomProps() As String
            Get
                Return ResourceManager.GetString("LDR_Groups_AddViaCustomProps", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Layout_mask() As String
            Get
                Return ResourceManager.GetString("LDR_Layout_mask", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Override_P_AllowRowLayoutCellSizing() As String
            Get
                Return ResourceManager.GetString("LDR_Override_P_AllowRowLayoutCellSizing", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Override_P_AllowRowLayoutLabelSizing() As String
            Get
                Return ResourceManager.GetString("LDR_Override_P_AllowRowLayoutLabelSizing", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Override_P_BorderStyleRowSelector() As String
            Get
                Return ResourceManager.GetString("LDR_Override_P_BorderStyleRowSelector", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_Override_P_RowSelectorWidth() As String
            Get
                Return ResourceManager.GetString("LDR_Override_P_RowSelectorWidth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayout_P_ColumnInfos() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayout_P_ColumnInfos", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayout_P_RowLayoutLabelPosition() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayout_P_RowLayoutLabelPosition", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_AllowCellSizing() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_AllowCellSizing", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_AllowLabelSizing() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_AllowLabelSizing", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_CellInsets() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_CellInsets", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_Column() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_Column", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_Context() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_Context", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_Group() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_Group", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_LabelInsets() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_LabelInsets", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_LabelPosition() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_LabelPosition", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_MinimumCellSize() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_MinimumCellSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_MinimumLabelSize() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_MinimumLabelSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_OriginX() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_OriginX", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_OriginY() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_OriginY", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_ParentGroup() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_ParentGroup", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_PreferredCellSize() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_PreferredCellSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_PreferredLabelSize() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_PreferredLabelSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_RowLayoutColumnInfoContext() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_RowLayoutColumnInfoContext", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_SpanX() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_SpanX", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_SpanY() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_SpanY", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_WeightX() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_WeightX", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_RowLayoutColumnInfo_P_WeightY() As String
            Get
                Return ResourceManager.GetString("LDR_RowLayoutColumnInfo_P_WeightY", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_SelectSummaries() As String
            Get
                Return ResourceManager.GetString("LDR_SelectSummaries", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_SelectSummaries_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LDR_SelectSummaries_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_SummaryButtonImage() As String
            Get
                Return ResourceManager.GetString("LDR_SummaryButtonImage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_SummaryFooterCaption() As String
            Get
                Return ResourceManager.GetString("LDR_SummaryFooterCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_SummaryFooterCaptionVisible() As String
            Get
                Return ResourceManager.GetString("LDR_SummaryFooterCaptionVisible", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_SummarySettings_P_ShowCalculatingText() As String
            Get
                Return ResourceManager.GetString("LDR_SummarySettings_P_ShowCalculatingText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_AfterBandHiddenChanged() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_AfterBandHiddenChanged", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_AfterCardCompressedStateChanged() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_AfterCardCompressedStateChanged", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_AfterCardsScroll() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_AfterCardsScroll", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_AfterPerformAction() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_AfterPerformAction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_AfterRowFilterChanged() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_AfterRowFilterChanged", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_AfterRowFilterDropDownPopulate() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_AfterRowFilterDropDownPopulate", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_AfterRowLayoutItemResized() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_AfterRowLayoutItemResized", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_AfterSummaryDialog() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_AfterSummaryDialog", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_BeforeBandHiddenChanged() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_BeforeBandHiddenChanged", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_BeforeCardCompressedStateChanged() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_BeforeCardCompressedStateChanged", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_BeforeDisplayDataErrorTooltip() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_BeforeDisplayDataErrorTooltip", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_BeforeMultiCellOperation() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_BeforeMultiCellOperation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_BeforePerformAction() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_BeforePerformAction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_BeforeRowFilterChanged() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_BeforeRowFilterChanged", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_BeforeRowFilterDropDownPopulate() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_BeforeRowFilterDropDownPopulate", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_BeforeRowLayoutItemResized() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_BeforeRowLayoutItemResized", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_E_InitializeTemplateAddRow() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_E_InitializeTemplateAddRow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGrid_P_ExitEditModeOnLeave() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGrid_P_ExitEditModeOnLeave", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridBand_P_RowLayoutLabelPosition() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridBand_P_RowLayoutLabelPosition", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridBand_P_RowLayouts() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridBand_P_RowLayouts", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridBand_P_RowLayoutStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridBand_P_RowLayoutStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridBand_P_UseRowLayout() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridBand_P_UseRowLayout", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridColumn_P_ColumnChooserCaption() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridColumn_P_ColumnChooserCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridColumn_P_ExcludeFromColumnChooser() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridColumn_P_ExcludeFromColumnChooser", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridColumn_P_IgnoreMultiCellOperation() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridColumn_P_IgnoreMultiCellOperation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridColumn_P_ShowCalculatingText() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridColumn_P_ShowCalculatingText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridColumn_P_ShowInkButton() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridColumn_P_ShowInkButton", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridColumn_P_SpellChecker() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridColumn_P_SpellChecker", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridColumn_P_TabIndex() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridColumn_P_TabIndex", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_CellHottrackInvalidationStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_CellHottrackInvalidationStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_ClipboardCellDelimiter() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_ClipboardCellDelimiter", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_ClipboardCellSeparator() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_ClipboardCellSeparator", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_ClipboardRowSeparator() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_ClipboardRowSeparator", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_ColumnChooserEnabled() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_ColumnChooserEnabled", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_EmptyRowSettings() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_EmptyRowSettings", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_LoadStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_LoadStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_NewBandLoadStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_NewBandLoadStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_NewColumnLoadStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_NewColumnLoadStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_ScrollBounds() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_ScrollBounds", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_SplitterBarHorizontalAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_SplitterBarHorizontalAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_SplitterBarVerticalAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_SplitterBarVerticalAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridLayout_P_SplitterIntersectionAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridLayout_P_SplitterIntersectionAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_ActiveRowCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_ActiveRowCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_AddRowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_AddRowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_AddRowCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_AddRowCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_AllowMultiCellOperations() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_AllowMultiCellOperations", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_BorderStyleTemplateAddRow() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_BorderStyleTemplateAddRow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_CellDisplayStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_CellDisplayStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_ColumnAutoSizeMode() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_ColumnAutoSizeMode", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_ColumnSizingArea() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_ColumnSizingArea", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_DataErrorCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_DataErrorCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_DataErrorRowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_DataErrorRowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_DataErrorRowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_DataErrorRowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilterCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilterCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilterCellAppearanceActive() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilterCellAppearanceActive", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilterClearButtonAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilterClearButtonAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilteredInCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilteredInCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilteredInRowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilteredInRowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilteredOutCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilteredOutCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilteredOutRowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilteredOutRowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilterOperatorAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilterOperatorAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilterRowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilterRowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilterRowAppearanceActive() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilterRowAppearanceActive", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilterRowPromptAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilterRowPromptAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FilterRowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FilterRowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FixedCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FixedCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FixedCellSeparatorColor() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FixedCellSeparatorColor", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FixedHeaderAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FixedHeaderAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FixedHeaderIndicator() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FixedHeaderIndicator", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FixedRowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FixedRowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FixedRowCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FixedRowCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FixedRowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FixedRowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_FormulaErrorAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_FormulaErrorAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_GroupBySummaryValueAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_GroupBySummaryValueAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_HeaderPlacement() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_HeaderPlacement", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_HotTrackCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_HotTrackCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_HotTrackHeaderAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_HotTrackHeaderAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_HotTrackRowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_HotTrackRowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_HotTrackRowCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_HotTrackRowCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_HotTrackRowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_HotTrackRowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_InvalidValueBehavior() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_InvalidValueBehavior", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_MergedCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_MergedCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_MergedCellContentArea() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_MergedCellContentArea", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_MergedCellEvaluationType() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_MergedCellEvaluationType", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_MergedCellStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_MergedCellStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_MinRowHeight() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_MinRowHeight", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_MultiCellSelectionMode() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_MultiCellSelectionMode", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_ReadOnlyCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_ReadOnlyCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_RowFilterAction() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_RowFilterAction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_RowLayoutCellNavigationVertical() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_RowLayoutCellNavigationVertical", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_ShowCalculatingText() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_ShowCalculatingText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_ShowInkButton() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_ShowInkButton", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_SpecialRowSeparatorAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_SpecialRowSeparatorAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_SupportDataErrorInfo() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_SupportDataErrorInfo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_TemplateAddRowAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_TemplateAddRowAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_TemplateAddRowCellAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_TemplateAddRowCellAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_TemplateAddRowPromptAppearance() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_TemplateAddRowPromptAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_TemplateAddRowSpacingAfter() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_TemplateAddRowSpacingAfter", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UltraGridOverride_P_TemplateAddRowSpacingBefore() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridOverride_P_TemplateAddRowSpacingBefore", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LDR_UseFixedHeaders() As String
            Get
                Return ResourceManager.GetString("LDR_UseFixedHeaders", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Copy_Error_MsgBox_Message() As String
            Get
                Return ResourceManager.GetString("MultiCell_Copy_Error_MsgBox_Message", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Copy_Error_MsgBox_Title() As String
            Get
                Return ResourceManager.GetString("MultiCell_Copy_Error_MsgBox_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Cut_Error_MsgBox_Message() As String
            Get
                Return ResourceManager.GetString("MultiCell_Cut_Error_MsgBox_Message", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Cut_Error_MsgBox_Title() As String
            Get
                Return ResourceManager.GetString("MultiCell_Cut_Error_MsgBox_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Delete_Error_MsgBox_Message() As String
            Get
                Return ResourceManager.GetString("MultiCell_Delete_Error_MsgBox_Message", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Delete_Error_MsgBox_Title() As String
            Get
                Return ResourceManager.GetString("MultiCell_Delete_Error_MsgBox_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Paste_Error_MsgBox_Message() As String
            Get
                Return ResourceManager.GetString("MultiCell_Paste_Error_MsgBox_Message", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Paste_Error_MsgBox_Title() As String
            Get
                Return ResourceManager.GetString("MultiCell_Paste_Error_MsgBox_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Paste_Error_TooManyColumns() As String
            Get
                Return ResourceManager.GetString("MultiCell_Paste_Error_TooManyColumns", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Paste_Error_TooManyRows() As String
            Get
                Return ResourceManager.GetString("MultiCell_Paste_Error_TooManyRows", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Redo_Error_MsgBox_Message() As String
            Get
                Return ResourceManager.GetString("MultiCell_Redo_Error_MsgBox_Message", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Redo_Error_MsgBox_Title() As String
            Get
                Return ResourceManager.GetString("MultiCell_Redo_Error_MsgBox_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Undo_Error_MsgBox_Message() As String
            Get
                Return ResourceManager.GetString("MultiCell_Undo_Error_MsgBox_Message", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCell_Undo_Error_MsgBox_Title() As String
            Get
                Return ResourceManager.GetString("MultiCell_Undo_Error_MsgBox_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCellOperation_Error_ConversionError() As String
            Get
                Return ResourceManager.GetString("MultiCellOperation_Error_ConversionError", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCellOperation_Error_CrossParentSelection() As String
            Get
                Return ResourceManager.GetString("MultiCellOperation_Error_CrossParentSelection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCellOperation_Error_MsgBox_ContinueQuestion() As String
            Get
                Return ResourceManager.GetString("MultiCellOperation_Error_MsgBox_ContinueQuestion", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCellOperation_Error_MsgBox_FurtherInformation() As String
            Get
                Return ResourceManager.GetString("MultiCellOperation_Error_MsgBox_FurtherInformation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCellOperation_Error_NoCellsSelected() As String
            Get
                Return ResourceManager.GetString("MultiCellOperation_Error_NoCellsSelected", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MultiCellOperation_Error_NonRectangularSelection() As String
            Get
                Return ResourceManager.GetString("MultiCellOperation_Error_NonRectangularSelection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_BeyondNextMonth() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_BeyondNextMonth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_DayOfWeekFormatString() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_DayOfWeekFormatString", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_EarlierThisMonth() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_EarlierThisMonth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_LastMonth() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_LastMonth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_LastWeek() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_LastWeek", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_LaterThisMonth() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_LaterThisMonth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_NextMonth() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_NextMonth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_NextWeek() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_NextWeek", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_None() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_None", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_Older() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_Older", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_ThreeWeeksAgo() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_ThreeWeeksAgo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_ThreeWeeksAway() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_ThreeWeeksAway", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_Today() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_Today", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_TwoWeeksAgo() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_TwoWeeksAgo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_TwoWeeksAway() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_TwoWeeksAway", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Outlook_GroupByMode_Description_Yesterday() As String
            Get
                Return ResourceManager.GetString("Outlook_GroupByMode_Description_Yesterday", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PrintingError_Dialog_Title() As String
            Get
                Return ResourceManager.GetString("PrintingError_Dialog_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PropertyPageCaptionGroupsAndColumns() As String
            Get
                Return ResourceManager.GetString("PropertyPageCaptionGroupsAndColumns", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDialogBlanksItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDialogBlanksItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDialogDBNullItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDialogDBNullItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDialogEmptyTextItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDialogEmptyTextItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_Contains() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_Contains", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_DoesNotContain() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_DoesNotContain", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_DoesNotEndWith() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_DoesNotEndWith", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_DoesNotMatch() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_DoesNotMatch", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_DoesNotStartWith() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_DoesNotStartWith", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_EndsWith() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_EndsWith", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_Equals() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_Equals", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_GreaterThan() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_GreaterThan", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_GreaterThanOrEqualTo() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_GreaterThanOrEqualTo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_LessThan() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_LessThan", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_LessThanOrEqualTo() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_LessThanOrEqualTo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_Like() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_Like", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_Match() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_Match", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_NotEquals() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_NotEquals", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_NotLike() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_NotLike", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDown_Operator_StartsWith() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDown_Operator_StartsWith", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownAllItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownAllItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownBlanksItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownBlanksItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownCustomItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownCustomItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownEquals() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownEquals", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownErrorsItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownErrorsItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownGreaterThan() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownGreaterThan", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownGreaterThanOrEqualTo() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownGreaterThanOrEqualTo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownLessThan() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownLessThan", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownLessThanOrEqualTo() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownLessThanOrEqualTo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownLike() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownLike", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownMatch() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownMatch", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownNonBlanksItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownNonBlanksItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownNonErrorsItem() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownNonErrorsItem", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterDropDownNotEquals() As String
            Get
                Return ResourceManager.GetString("RowFilterDropDownNotEquals", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterLogicalOperator_And() As String
            Get
                Return ResourceManager.GetString("RowFilterLogicalOperator_And", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterLogicalOperator_Or() As String
            Get
                Return ResourceManager.GetString("RowFilterLogicalOperator_Or", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterPatternCaption() As String
            Get
                Return ResourceManager.GetString("RowFilterPatternCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterPatternError() As String
            Get
                Return ResourceManager.GetString("RowFilterPatternError", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterPatternException() As String
            Get
                Return ResourceManager.GetString("RowFilterPatternException", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterRegexError() As String
            Get
                Return ResourceManager.GetString("RowFilterRegexError", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterRegexErrorCaption() As String
            Get
                Return ResourceManager.GetString("RowFilterRegexErrorCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RowFilterRegexException() As String
            Get
                Return ResourceManager.GetString("RowFilterRegexException", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_April() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_April", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_August() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_August", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_December() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_December", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_February() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_February", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_January() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_January", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_July() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_July", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_June() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_June", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_LastMonth() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_LastMonth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_LastQuarter() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_LastQuarter", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_LastWeek() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_LastWeek", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_LastYear() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_LastYear", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_March() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_March", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_May() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_May", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_NextMonth() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_NextMonth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_NextQuarter() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_NextQuarter", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_NextWeek() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_NextWeek", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_NextYear() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_NextYear", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_November() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_November", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_October() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_October", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_Quarter1() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_Quarter1", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_Quarter2() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_Quarter2", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_Quarter3() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_Quarter3", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_Quarter4() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_Quarter4", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_September() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_September", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_ThisMonth() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_ThisMonth", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_ThisQuarter() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_ThisQuarter", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_ThisWeek() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_ThisWeek", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_ThisYear() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_ThisYear", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_Today() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_Today", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_Tomorrow() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_Tomorrow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_YearToDate() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_YearToDate", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpecialFilterOperand_Yesterday() As String
            Get
                Return ResourceManager.GetString("SpecialFilterOperand_Yesterday", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialog_Button_Cancel() As String
            Get
                Return ResourceManager.GetString("SummaryDialog_Button_Cancel", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialog_Button_OK() As String
            Get
                Return ResourceManager.GetString("SummaryDialog_Button_OK", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogAverage() As String
            Get
                Return ResourceManager.GetString("SummaryDialogAverage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogAverage_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("SummaryDialogAverage_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogCount() As String
            Get
                Return ResourceManager.GetString("SummaryDialogCount", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogCount_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("SummaryDialogCount_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogMaximum() As String
            Get
                Return ResourceManager.GetString("SummaryDialogMaximum", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogMaximum_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("SummaryDialogMaximum_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogMinimum() As String
            Get
                Return ResourceManager.GetString("SummaryDialogMinimum", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogMinimum_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("SummaryDialogMinimum_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogNone() As String
            Get
                Return ResourceManager.GetString("SummaryDialogNone", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogNone_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("SummaryDialogNone_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogSum() As String
            Get
                Return ResourceManager.GetString("SummaryDialogSum", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryDialogSum_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("SummaryDialogSum_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryFooterCaption_ChildBandNonGroupByRows() As String
            Get
                Return ResourceManager.GetString("SummaryFooterCaption_ChildBandNonGroupByRows", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryFooterCaption_GroupByChildRows() As String
            Get
                Return ResourceManager.GetString("SummaryFooterCaption_GroupByChildRows", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryFooterCaption_RootRows() As String
            Get
                Return ResourceManager.GetString("SummaryFooterCaption_RootRows", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryTypeAverage() As String
            Get
                Return ResourceManager.GetString("SummaryTypeAverage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryTypeCount() As String
            Get
                Return ResourceManager.GetString("SummaryTypeCount", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryTypeCustom() As String
            Get
                Return ResourceManager.GetString("SummaryTypeCustom", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryTypeMaximum() As String
            Get
                Return ResourceManager.GetString("SummaryTypeMaximum", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryTypeMinimum() As String
            Get
                Return ResourceManager.GetString("SummaryTypeMinimum", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryTypeSum() As String
            Get
                Return ResourceManager.GetString("SummaryTypeSum", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SummaryValueInvalidDisplayFormat() As String
            Get
                Return ResourceManager.GetString("SummaryValueInvalidDisplayFormat", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraCombo_E_ValueMemberAndCheckStateMemberAreSame() As String
            Get
                Return ResourceManager.GetString("UltraCombo_E_ValueMemberAndCheckStateMemberAreSame", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraCombo_E_ValueMemberCannotEqualCheckStateMember() As String
            Get
                Return ResourceManager.GetString("UltraCombo_E_ValueMemberCannotEqualCheckStateMember", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraCombo_P_AutoCompleteMode() As String
            Get
                Return ResourceManager.GetString("UltraCombo_P_AutoCompleteMode", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
