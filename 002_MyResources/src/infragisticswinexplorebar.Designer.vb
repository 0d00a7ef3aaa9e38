Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class infragisticswinexplorebar
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.infragisticswinexplorebar", GetType(infragisticswinexplorebar).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property AccessibleName_ListBarScrollButton_ScrollDown() As String
            Get
                Return ResourceManager.GetString("AccessibleName_ListBarScrollButton_ScrollDown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleName_ListBarScrollButton_ScrollUp() As String
            Get
                Return ResourceManager.GetString("AccessibleName_ListBarScrollButton_ScrollUp", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ConfirmGroupRemove() As String
            Get
                Return ResourceManager.GetString("ConfirmGroupRemove", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ConfirmGroupRemoveTitle() As String
            Get
                Return ResourceManager.GetString("ConfirmGroupRemoveTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ConfirmItemRemove() As String
            Get
                Return ResourceManager.GetString("ConfirmItemRemove", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ConfirmItemRemoveTitle() As String
            Get
                Return ResourceManager.GetString("ConfirmItemRemoveTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_AddGroup() As String
            Get
                Return ResourceManager.GetString("ContextMenu_AddGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_AddItem() As String
            Get
                Return ResourceManager.GetString("ContextMenu_AddItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_LargeImages() As String
            Get
                Return ResourceManager.GetString("ContextMenu_LargeImages", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_LargeImagesWithText() As String
            Get
                Return ResourceManager.GetString("ContextMenu_LargeImagesWithText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_LargeImagesWithTextBelow() As String
            Get
                Return ResourceManager.GetString("ContextMenu_LargeImagesWithTextBelow", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_RemoveGroup() As String
            Get
                Return ResourceManager.GetString("ContextMenu_RemoveGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_RemoveItem() As String
            Get
                Return ResourceManager.GetString("ContextMenu_RemoveItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_RenameGroup() As String
            Get
                Return ResourceManager.GetString("ContextMenu_RenameGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_RenameItem() As String
            Get
                Return ResourceManager.GetString("ContextMenu_RenameItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_SmallImages() As String
            Get
                Return ResourceManager.GetString("ContextMenu_SmallImages", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenu_SmallImagesWithText() As String
            Get
                Return ResourceManager.GetString("ContextMenu_SmallImagesWithText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CustomVerb_AddGroup() As String
            Get
                Return ResourceManager.GetString("CustomVerb_AddGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CustomVerb_AddItem() As String
            Get
                Return ResourceManager.GetString("CustomVerb_AddItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CustomVerb_DisplayDesignerDialog() As String
            Get
                Return ResourceManager.GetString("CustomVerb_DisplayDesignerDialog", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CustomVerb_LoadLayout() As String
            Get
                Return ResourceManager.GetString("CustomVerb_LoadLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CustomVerb_RemoveGroup() As String
            Get
                Return ResourceManager.GetString("CustomVerb_RemoveGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CustomVerb_RemoveItem() As String
            Get
                Return ResourceManager.GetString("CustomVerb_RemoveItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CustomVerb_SaveLayout() As String
            Get
                Return ResourceManager.GetString("CustomVerb_SaveLayout", resourceCulture)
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
        
        Public Shared ReadOnly Property DefaultAction_Press() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Press", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DefaultGroupName() As String
            Get
                Return ResourceManager.GetString("DefaultGroupName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DefaultItemName() As String
            Get
                Return ResourceManager.GetString("DefaultItemName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cbo_Margins_AllGroups() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cbo_Margins_AllGroups", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cbo_Margins_Groups() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cbo_Margins_Groups", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cbo_Margins_ItemAreaInner() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cbo_Margins_ItemAreaInner", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cbo_Margins_ItemAreaOuter() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cbo_Margins_ItemAreaOuter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_ch_SupportThemes() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_ch_SupportThemes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_AddGroup() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_AddGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_AddItem() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_AddItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_Close() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_Close", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_LoadLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_LoadLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_RemoveGroup() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_RemoveGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_RemoveItem() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_RemoveItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_ResetMargins() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_ResetMargins", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_SaveLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_SaveLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_cmd_StartImport() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_cmd_StartImport", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_grp_ColumnSpanning() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_grp_ColumnSpanning", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_grp_ExplorerBarLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_grp_ExplorerBarLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_grp_GroupStyle() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_grp_GroupStyle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_grp_LoadLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_grp_LoadLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_grp_Margins() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_grp_Margins", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_grp_SaveLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_grp_SaveLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_AcceptsFocus() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_AcceptsFocus", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_BottomMargin() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_BottomMargin", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_ColumnCount() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_ColumnCount", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_ControlStyle() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_ControlStyle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_GroupLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_GroupLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_GroupStyle1() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_GroupStyle1", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_GroupStyle2() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_GroupStyle2", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_ImportDesc1() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_ImportDesc1", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_ImportDesc2() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_ImportDesc2", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_ImportStep1() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_ImportStep1", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_ImportStep2() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_ImportStep2", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_ImportStep3() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_ImportStep3", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_LeftMargin() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_LeftMargin", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_LoadLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_LoadLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_MarginGroup() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_MarginGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_RightMargin() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_RightMargin", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_SaveLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_SaveLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_TopMargin() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_TopMargin", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lbl_ViewStyle() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lbl_ViewStyle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lblColumnSpacing() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lblColumnSpacing", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lblColumnsSpanned() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lblColumnsSpanned", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_lblGroupSpacing() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_lblGroupSpacing", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_op_ClearGroups() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_op_ClearGroups", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_op_RetainGroups() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_op_RetainGroups", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Separator_Text() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Separator_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_tab_ControlStyles() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_tab_ControlStyles", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_tab_GroupsAndItems() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_tab_GroupsAndItems", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_tab_Import() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_tab_Import", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_tab_LoadSaveLayout() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_tab_LoadSaveLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_tab_MarginsAndSpacing() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_tab_MarginsAndSpacing", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Title() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Title", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_CantMoveEntry() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_CantMoveEntry", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_CantMoveGroupDown() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_CantMoveGroupDown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_CantMoveGroupUp() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_CantMoveGroupUp", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_CantMoveItemDown() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_CantMoveItemDown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_CantMoveItemUp() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_CantMoveItemUp", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_MoveGroupDown() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_MoveGroupDown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_MoveGroupUp() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_MoveGroupUp", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_MoveItemDown() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_MoveItemDown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_Tooltip_MoveItemUp() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_Tooltip_MoveItemUp", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DesignerDialog_tv_Root() As String
            Get
                Return ResourceManager.GetString("DesignerDialog_tv_Root", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ErrorCreatingStream() As String
            Get
                Return ResourceManager.GetString("ErrorCreatingStream", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ErrorCreatingStreamTitle() As String
            Get
                Return ResourceManager.GetString("ErrorCreatingStreamTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ErrorLoadingStream() As String
            Get
                Return ResourceManager.GetString("ErrorLoadingStream", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ErrorLoadingStreamTitle() As String
            Get
                Return ResourceManager.GetString("ErrorLoadingStreamTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ErrorSavingStream() As String
            Get
                Return ResourceManager.GetString("ErrorSavingStream", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GroupContextMenuAddItem() As String
            Get
                Return ResourceManager.GetString("GroupContextMenuAddItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Import_CompletedTitle() As String
            Get
                Return ResourceManager.GetString("Import_CompletedTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Import_Error() As String
            Get
                Return ResourceManager.GetString("Import_Error", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Import_Note() As String
            Get
                Return ResourceManager.GetString("Import_Note", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Import_Successful() As String
            Get
                Return ResourceManager.GetString("Import_Successful", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LayoutFileNotFound() As String
            Get
                Return ResourceManager.GetString("LayoutFileNotFound", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LayoutFileNotFoundTitle() As String
            Get
                Return ResourceManager.GetString("LayoutFileNotFoundTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ListbarImportCancelled() As String
            Get
                Return ResourceManager.GetString("ListbarImportCancelled", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ListbarImportCancelledTitle() As String
            Get
                Return ResourceManager.GetString("ListbarImportCancelledTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ListbarImportOrientationError() As String
            Get
                Return ResourceManager.GetString("ListbarImportOrientationError", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ListbarImportOrientationErrorTitle() As String
            Get
                Return ResourceManager.GetString("ListbarImportOrientationErrorTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_cmd_Cancel() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_cmd_Cancel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_cmd_Load() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_cmd_Load", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_cmd_Save() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_cmd_Save", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_FileDialogFilter_Binary() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_FileDialogFilter_Binary", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_FileDialogFilter_Xml() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_FileDialogFilter_Xml", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_grp_SelectFormat() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_grp_SelectFormat", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_lbl_LayoutFilename() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_lbl_LayoutFilename", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_LoadTitle() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_LoadTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_op_Binary() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_op_Binary", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_op_XML() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_op_XML", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDialog_SaveTitle() As String
            Get
                Return ResourceManager.GetString("LoadSaveDialog_SaveTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationContextMenu_NavigationPaneOptions() As String
            Get
                Return ResourceManager.GetString("NavigationContextMenu_NavigationPaneOptions", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationContextMenu_OpenInNewWindow() As String
            Get
                Return ResourceManager.GetString("NavigationContextMenu_OpenInNewWindow", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneCollapsedGroupArea_ToolTipText() As String
            Get
                Return ResourceManager.GetString("NavigationPaneCollapsedGroupArea_ToolTipText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneExpansionButton_ToolTipText_Collapse() As String
            Get
                Return ResourceManager.GetString("NavigationPaneExpansionButton_ToolTipText_Collapse", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneExpansionButton_ToolTipText_Expand() As String
            Get
                Return ResourceManager.GetString("NavigationPaneExpansionButton_ToolTipText_Expand", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_CancelButton() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_CancelButton", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_Caption() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_Caption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_Label() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_Label", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_MoveDownButton() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_MoveDownButton", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_MoveDownButton_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_MoveDownButton_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_MoveUpButton() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_MoveUpButton", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_MoveUpButton_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_MoveUpButton_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_OKButton() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_OKButton", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_ResetButton() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_ResetButton", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationPaneOptionsDialog_ResetButton_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("NavigationPaneOptionsDialog_ResetButton_AccessibleDescription", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationQuickCustomizeButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("NavigationQuickCustomizeButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationQuickCustomizeMenu_AddOrRemoveButtons() As String
            Get
                Return ResourceManager.GetString("NavigationQuickCustomizeMenu_AddOrRemoveButtons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationQuickCustomizeMenu_NavigationPaneOptions() As String
            Get
                Return ResourceManager.GetString("NavigationQuickCustomizeMenu_NavigationPaneOptions", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationQuickCustomizeMenu_ShowFewerButtons() As String
            Get
                Return ResourceManager.GetString("NavigationQuickCustomizeMenu_ShowFewerButtons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigationQuickCustomizeMenu_ShowMoreButtons() As String
            Get
                Return ResourceManager.GetString("NavigationQuickCustomizeMenu_ShowMoreButtons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraExplorerBar_Exception_NavigationPaneExpansionThreshold() As String
            Get
                Return ResourceManager.GetString("UltraExplorerBar_Exception_NavigationPaneExpansionThreshold", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraExplorerBar_Exception_ShowNavigationPaneFlyout_1() As String
            Get
                Return ResourceManager.GetString("UltraExplorerBar_Exception_ShowNavigationPaneFlyout_1", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraExplorerBar_Exception_ShowNavigationPaneFlyout_2() As String
            Get
                Return ResourceManager.GetString("UltraExplorerBar_Exception_ShowNavigationPaneFlyout_2", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraExplorerBar_Exception_ShowNavigationPaneFlyout_3() As String
            Get
                Return ResourceManager.GetString("UltraExplorerBar_Exception_ShowNavigationPaneFlyout_3", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UltraExplorerBarGroupSettings_NavigationPaneCollapsedGroupAreaText_DefaultValue() As String
            Get
                Return ResourceManager.GetString("UltraExplorerBarGroupSettings_NavigationPaneCollapsedGroupAreaText_DefaultValue", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
