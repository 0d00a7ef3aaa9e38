Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class InfragisticsWinMisc

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinMisc", GetType(InfragisticsWinMisc).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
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

        Public Shared ReadOnly Property AccessibleDesc_PreviewPage() As String
            Get
                Return ResourceManager.GetString("AccessibleDesc_PreviewPage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_PreviewPage() As String
            Get
                Return ResourceManager.GetString("AccessibleName_PreviewPage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ActionButtonUIElementAccessibleObject_Description() As String
            Get
                Return ResourceManager.GetString("ActionButtonUIElementAccessibleObject_Description", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ActionButtonUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("ActionButtonUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyAllowDrop() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyAllowDrop", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyAnchor() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyAnchor", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoScroll() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoScroll", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoScrollMargin() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoScrollMargin", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoScrollMinSize() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoScrollMinSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoSize() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoSizeMode() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyAutoSizeMode", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyBackColor() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyBackColor", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyBorderStyle() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyBorderStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyBounds() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyBounds", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyClientSize() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyClientSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyDock() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyDock", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyImeMode() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyImeMode", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyLocation() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyLocation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyMargin() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyMargin", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyMaximumSize() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyMaximumSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyMinimumSize() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyMinimumSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyName() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyRightToLeft() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyRightToLeft", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifySize() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifySize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AutoScrollContainerPanel_InvalidOperationException_CannotModifyTabIndex() As String
            Get
                Return ResourceManager.GetString("AutoScrollContainerPanel_InvalidOperationException_CannotModifyTabIndex", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_Press() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Press", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_PreviewPage() As String
            Get
                Return ResourceManager.GetString("DefaultAction_PreviewPage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DeserializationError() As String
            Get
                Return ResourceManager.GetString("DeserializationError", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertButtonsCollectionBase_Exception_CannotAddButtonToDifferentCollection() As String
            Get
                Return ResourceManager.GetString("DesktopAlertButtonsCollectionBase_Exception_CannotAddButtonToDifferentCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertButtonsCollectionBase_Exception_CannotAddButtonToSameCollection() As String
            Get
                Return ResourceManager.GetString("DesktopAlertButtonsCollectionBase_Exception_CannotAddButtonToSameCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertCloseButtonUIElement_ToolTipText() As String
            Get
                Return ResourceManager.GetString("DesktopAlertCloseButtonUIElement_ToolTipText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertDropDownButtonUIElement_ToolTipText() As String
            Get
                Return ResourceManager.GetString("DesktopAlertDropDownButtonUIElement_ToolTipText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertLinkUIElement_Caption_ToolTipText_Office2007() As String
            Get
                Return ResourceManager.GetString("DesktopAlertLinkUIElement_Caption_ToolTipText_Office2007", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertLinkUIElement_Caption_ToolTipText_WindowsLiveMessenger() As String
            Get
                Return ResourceManager.GetString("DesktopAlertLinkUIElement_Caption_ToolTipText_WindowsLiveMessenger", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertLinkUIElement_Footer_ToolTipText_Office2007() As String
            Get
                Return ResourceManager.GetString("DesktopAlertLinkUIElement_Footer_ToolTipText_Office2007", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertLinkUIElement_Footer_ToolTipText_WindowsLiveMessenger() As String
            Get
                Return ResourceManager.GetString("DesktopAlertLinkUIElement_Footer_ToolTipText_WindowsLiveMessenger", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertLinkUIElement_Text_ToolTipText_Office2007() As String
            Get
                Return ResourceManager.GetString("DesktopAlertLinkUIElement_Text_ToolTipText_Office2007", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertLinkUIElement_Text_ToolTipText_WindowsLiveMessenger() As String
            Get
                Return ResourceManager.GetString("DesktopAlertLinkUIElement_Text_ToolTipText_WindowsLiveMessenger", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertPinButtonUIElement_ToolTipText_Pinned() As String
            Get
                Return ResourceManager.GetString("DesktopAlertPinButtonUIElement_ToolTipText_Pinned", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertPinButtonUIElement_ToolTipText_Unpinned() As String
            Get
                Return ResourceManager.GetString("DesktopAlertPinButtonUIElement_ToolTipText_Unpinned", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertVisibleButtonsCollection_Exception_ButtonDoesNotBelongToCollection() As String
            Get
                Return ResourceManager.GetString("DesktopAlertVisibleButtonsCollection_Exception_ButtonDoesNotBelongToCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesktopAlertVisibleButtonsCollection_Exception_CannotModifyCollection() As String
            Get
                Return ResourceManager.GetString("DesktopAlertVisibleButtonsCollection_Exception_CannotModifyCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocationDropDownButtonElementAccessibleObject_DefaultAction() As String
            Get
                Return ResourceManager.GetString("LocationDropDownButtonElementAccessibleObject_DefaultAction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocationDropDownButtonUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("LocationDropDownButtonUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocationListItemUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("LocationListItemUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocationTextButtonUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("LocationTextButtonUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("NavigationBarAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarActionButtonsCollection_Exception_CannotAddToDifferentCollection() As String
            Get
                Return ResourceManager.GetString("NavigationBarActionButtonsCollection_Exception_CannotAddToDifferentCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarActionButtonsCollection_Exception_CannotAddToSameCollection() As String
            Get
                Return ResourceManager.GetString("NavigationBarActionButtonsCollection_Exception_CannotAddToSameCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarButtonElementAccessibleObject_DefaultAction() As String
            Get
                Return ResourceManager.GetString("NavigationBarButtonElementAccessibleObject_DefaultAction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarLocationsCollection_Exception_CannotAddRootLocationToCollection() As String
            Get
                Return ResourceManager.GetString("NavigationBarLocationsCollection_Exception_CannotAddRootLocationToCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarLocationsCollection_Exception_CannotAddToDifferentCollection() As String
            Get
                Return ResourceManager.GetString("NavigationBarLocationsCollection_Exception_CannotAddToDifferentCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarLocationsCollection_Exception_CannotAddToSameCollection() As String
            Get
                Return ResourceManager.GetString("NavigationBarLocationsCollection_Exception_CannotAddToSameCollection", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarPreviousLocationsCollection_ClassDescription() As String
            Get
                Return ResourceManager.GetString("NavigationBarPreviousLocationsCollection_ClassDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationBarPreviousLocationsCollection_Exception_MustBeAssociatedWithSameControl() As String
            Get
                Return ResourceManager.GetString("NavigationBarPreviousLocationsCollection_Exception_MustBeAssociatedWithSameControl", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationPathParseErrorEventArgs_DefaultErrorMessage() As String
            Get
                Return ResourceManager.GetString("NavigationPathParseErrorEventArgs_DefaultErrorMessage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NavigationPathParseErrorEventArgs_DefaultErrorMessageCaption() As String
            Get
                Return ResourceManager.GetString("NavigationPathParseErrorEventArgs_DefaultErrorMessageCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_DefaultCaption() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_DefaultCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_DefaultText() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_DefaultText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_DefaultText_ConversionFailure() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_DefaultText_ConversionFailure", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_DefaultText_RequiredValueMissing() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_DefaultText_RequiredValueMissing", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_Exception_ReadOnly() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_Exception_ReadOnly", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_Exception_SoundNotValid() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_Exception_SoundNotValid", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_P_Action() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_P_Action", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_P_Caption() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_P_Caption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_P_Image() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_P_Image", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_P_Sound() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_P_Sound", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_P_Text() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_P_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NotificationSettings_ToString_Action() As String
            Get
                Return ResourceManager.GetString("NotificationSettings_ToString_Action", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PreviousLocationsDropDownButtonUIElementAccessibleObject_Description() As String
            Get
                Return ResourceManager.GetString("PreviousLocationsDropDownButtonUIElementAccessibleObject_Description", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PreviousLocationsDropDownButtonUIElementAccessibleObject_DisplayName() As String
            Get
                Return ResourceManager.GetString("PreviousLocationsDropDownButtonUIElementAccessibleObject_DisplayName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PrintErrorCaption() As String
            Get
                Return ResourceManager.GetString("PrintErrorCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PrintErrorMessage() As String
            Get
                Return ResourceManager.GetString("PrintErrorMessage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PrintPreview_Document_NotSet() As String
            Get
                Return ResourceManager.GetString("PrintPreview_Document_NotSet", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PrintPreview_Page_Number_ScrollTip() As String
            Get
                Return ResourceManager.GetString("PrintPreview_Page_Number_ScrollTip", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PrintPreview_PreviewControl_NotSet() As String
            Get
                Return ResourceManager.GetString("PrintPreview_PreviewControl_NotSet", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PrintPreview_Snapshot_Text() As String
            Get
                Return ResourceManager.GetString("PrintPreview_Snapshot_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SerializationError() As String
            Get
                Return ResourceManager.GetString("SerializationError", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_chkUseFileOrURL_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_chkUseFileOrURL_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_chkUseSystemSound_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_chkUseSystemSound_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_cmdBrowse_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_cmdBrowse_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_cmdCancel_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_cmdCancel_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_cmdOk_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_cmdOk_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_cmdPlay_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_cmdPlay_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_cmdRemoveSound_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_cmdRemoveSound_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_grpFileOrURL_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_grpFileOrURL_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_grpSystemSounds_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_grpSystemSounds_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_None() As String
            Get
                Return ResourceManager.GetString("SoundEditor_None", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_OpenFileDialog_Filter() As String
            Get
                Return ResourceManager.GetString("SoundEditor_OpenFileDialog_Filter", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_OpenFileDialog_Text() As String
            Get
                Return ResourceManager.GetString("SoundEditor_OpenFileDialog_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SoundEditor_Title() As String
            Get
                Return ResourceManager.GetString("SoundEditor_Title", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SystemSound_DisplayName_Asterisk() As String
            Get
                Return ResourceManager.GetString("SystemSound_DisplayName_Asterisk", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SystemSound_DisplayName_Beep() As String
            Get
                Return ResourceManager.GetString("SystemSound_DisplayName_Beep", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SystemSound_DisplayName_Exclamation() As String
            Get
                Return ResourceManager.GetString("SystemSound_DisplayName_Exclamation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SystemSound_DisplayName_Hand() As String
            Get
                Return ResourceManager.GetString("SystemSound_DisplayName_Hand", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SystemSound_DisplayName_Question() As String
            Get
                Return ResourceManager.GetString("SystemSound_DisplayName_Question", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TileCollection_ArgumentException_OnlyContainsUltraTiles() As String
            Get
                Return ResourceManager.GetString("TileCollection_ArgumentException_OnlyContainsUltraTiles", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TileCollection_ArgumentOutOfRangeException_InsertOutOfRange() As String
            Get
                Return ResourceManager.GetString("TileCollection_ArgumentOutOfRangeException_InsertOutOfRange", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TileCollection_InvalidOperationException_CannotSetTilesWithIndexer() As String
            Get
                Return ResourceManager.GetString("TileCollection_InvalidOperationException_CannotSetTilesWithIndexer", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TileCollectionBase_ArgumentException_TileAlreadyExists() As String
            Get
                Return ResourceManager.GetString("TileCollectionBase_ArgumentException_TileAlreadyExists", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TileCollectionBase_ArgumentOutOfRangeException_InvalidIndex() As String
            Get
                Return ResourceManager.GetString("TileCollectionBase_ArgumentOutOfRangeException_InvalidIndex", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TileCollectionBase_InvalidOperationException_TileAlreadyOwned() As String
            Get
                Return ResourceManager.GetString("TileCollectionBase_InvalidOperationException_TileAlreadyOwned", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TileDragOverPositionEventArgs_InvalidOperationException_CannotSetAllowDrop() As String
            Get
                Return ResourceManager.GetString("TileDragOverPositionEventArgs_InvalidOperationException_CannotSetAllowDrop", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraButtonActionList_Appearance_Header() As String
            Get
                Return ResourceManager.GetString("UltraButtonActionList_Appearance_Header", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraButtonActionList_P_ButtonStyle_Desc() As String
            Get
                Return ResourceManager.GetString("UltraButtonActionList_P_ButtonStyle_Desc", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraButtonActionList_P_Name_Desc() As String
            Get
                Return ResourceManager.GetString("UltraButtonActionList_P_Name_Desc", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraButtonActionList_P_Name_Text() As String
            Get
                Return ResourceManager.GetString("UltraButtonActionList_P_Name_Text", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraButtonActionList_P_SupportThemes_Desc() As String
            Get
                Return ResourceManager.GetString("UltraButtonActionList_P_SupportThemes_Desc", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraButtonActionList_P_Text_Desc() As String
            Get
                Return ResourceManager.GetString("UltraButtonActionList_P_Text_Desc", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_Class_Description() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_Class_Description", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_E_AlertButtonClicked() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_E_AlertButtonClicked", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_E_DesktopAlertClosed() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_E_DesktopAlertClosed", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_E_DesktopAlertClosing() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_E_DesktopAlertClosing", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_E_DesktopAlertLinkClicked() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_E_DesktopAlertLinkClicked", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_E_DropDownButtonClicked() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_E_DropDownButtonClicked", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_Exception_AutoCloseDelay() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_Exception_AutoCloseDelay", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_Exception_CannotShowWindowWhenInitializing() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_Exception_CannotShowWindowWhenInitializing", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_Exception_NegativeSize() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_Exception_NegativeSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_Exception_Opacity() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_Exception_Opacity", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_Exception_WindowNotOpen() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_Exception_WindowNotOpen", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AlertButtons() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AlertButtons", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AllowMove() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AllowMove", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AnimationScrollDirectionAutoClose() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AnimationScrollDirectionAutoClose", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AnimationScrollDirectionShow() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AnimationScrollDirectionShow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AnimationSpeed() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AnimationSpeed", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AnimationStyleAutoClose() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AnimationStyleAutoClose", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AnimationStyleShow() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AnimationStyleShow", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_Appearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_Appearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_Appearances() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_Appearances", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AutoClose() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AutoClose", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_AutoCloseDelay() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_AutoCloseDelay", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_ButtonAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_ButtonAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_ButtonHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_ButtonHotTrackAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_ButtonImageSize() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_ButtonImageSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_ButtonPressedAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_ButtonPressedAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_ButtonStyle() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_ButtonStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_CaptionAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_CaptionAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_CaptionAreaAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_CaptionAreaAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_CaptionAreaImageSize() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_CaptionAreaImageSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_CaptionHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_CaptionHotTrackAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_CloseButtonVisible() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_CloseButtonVisible", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_DropDownButtonVisible() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_DropDownButtonVisible", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_FixedSize() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_FixedSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_FooterTextAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_FooterTextAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_FooterTextHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_FooterTextHotTrackAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_GripAreaAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_GripAreaAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_ImageSize() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_ImageSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_MainImageAreaBorderColor() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_MainImageAreaBorderColor", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_MultipleWindowDisplayStyle() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_MultipleWindowDisplayStyle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_Opacity() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_Opacity", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_Style() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_Style", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_TextAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_TextAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_TextHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_TextHotTrackAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_TreatCaptionAsLink() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_TreatCaptionAsLink", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_TreatFooterTextAsLink() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_TreatFooterTextAsLink", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlert_P_TreatTextAsLink() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlert_P_TreatTextAsLink", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlertShowWindowInfo_Exception_SoundPropertyInvalidType() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlertShowWindowInfo_Exception_SoundPropertyInvalidType", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlertWindowInfo_Exception_DuplicateKey() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlertWindowInfo_Exception_DuplicateKey", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraDesktopAlertWindowInfo_Exception_NoDesktopAlert() As String
            Get
                Return ResourceManager.GetString("UltraDesktopAlertWindowInfo_Exception_NoDesktopAlert", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraExpandableGroupBox_DefaultAction_Collapse() As String
            Get
                Return ResourceManager.GetString("UltraExpandableGroupBox_DefaultAction_Collapse", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraExpandableGroupBox_DefaultAction_Expand() As String
            Get
                Return ResourceManager.GetString("UltraExpandableGroupBox_DefaultAction_Expand", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_ClassDescription() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_ClassDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_ActionButtonClicked() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_ActionButtonClicked", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_ActionButtonToolTipDisplaying() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_ActionButtonToolTipDisplaying", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_ActiveLocationChanged() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_ActiveLocationChanged", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_ActiveLocationChanging() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_ActiveLocationChanging", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_EnteredEditMode() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_EnteredEditMode", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_EnteringEditMode() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_EnteringEditMode", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_ExitedEditMode() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_ExitedEditMode", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_ExitingEditMode() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_ExitingEditMode", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_InitializeLocations() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_InitializeLocations", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_LocationCollapsed() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_LocationCollapsed", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_LocationExpanded() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_LocationExpanded", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_LocationExpanding() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_LocationExpanding", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_LocationToolTipDisplaying() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_LocationToolTipDisplaying", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_NavigationPathParseError() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_NavigationPathParseError", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_PreviousLocationsDropDownButtonToolTipDisplaying() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_PreviousLocationsDropDownButtonToolTipDisplaying", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_SelectedLocationChanged() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_SelectedLocationChanged", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_E_SelectedLocationChanging() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_E_SelectedLocationChanging", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_Exception_CannotPerformOperationOnHiddenLocation() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_Exception_CannotPerformOperationOnHiddenLocation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_Exception_ExpandedLocation() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_Exception_ExpandedLocation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_Exception_LocationTextCannotContainSeparator() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_Exception_LocationTextCannotContainSeparator", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_Exception_MustBeAssociatedWithThisControl() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_Exception_MustBeAssociatedWithThisControl", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_Exception_PathSeparator() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_Exception_PathSeparator", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_Exception_PathSeparatorCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_Exception_PathSeparatorCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_ActionButtons() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_ActionButtons", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_ActionButtonSettings() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_ActionButtonSettings", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_Appearance() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_Appearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_Appearances() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_Appearances", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_AutoSize() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_AutoSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_DrawsFocusRect() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_DrawsFocusRect", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_EditModeAppearance() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_EditModeAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_HotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_HotTrackAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_ImageSize() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_ImageSize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_LocationSettings() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_LocationSettings", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_PathSeparator() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_PathSeparator", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_PreviousLocationsSettings() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_PreviousLocationsSettings", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_RootLocation() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_RootLocation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_P_SelectedLocationImageVisible() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_P_SelectedLocationImageVisible", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBar_PreviousLocationsDropDownButtonToolTipText() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBar_PreviousLocationsDropDownButtonToolTipText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarActionButton_ClassDescription() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarActionButton_ClassDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarActionButton_P_Settings() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarActionButton_P_Settings", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarActionButton_P_ToolTipText() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarActionButton_P_ToolTipText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarActionButton_P_Visible() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarActionButton_P_Visible", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarActionButtonSettings_ClassDescription() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarActionButtonSettings_ClassDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarButtonAppearances_P_Appearance() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarButtonAppearances_P_Appearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarButtonAppearances_P_HotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarButtonAppearances_P_HotTrackAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarButtonAppearances_P_PressedAppearance() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarButtonAppearances_P_PressedAppearance", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_ClassDescription() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_ClassDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_Exception_CannotActivate() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_Exception_CannotActivate", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_Exception_CannotDeselectRootLocation() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_Exception_CannotDeselectRootLocation", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_Exception_CannotExpand() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_Exception_CannotExpand", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_P_DisplayText() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_P_DisplayText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_P_IncludeTextInFullPath() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_P_IncludeTextInFullPath", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_P_Locations() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_P_Locations", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_P_Settings() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_P_Settings", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraNavigationBarLocation_P_Text() As String
            Get
                Return ResourceManager.GetString("UltraNavigationBarLocation_P_Text", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
