Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class InfragisticsWinSpellChecker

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinSpellChecker", GetType(InfragisticsWinSpellChecker).Assembly)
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

        Public Shared ReadOnly Property LS_SpellCheckForm() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btAddToDictionary() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btAddToDictionary", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btAddToDictionary_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btAddToDictionary_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btChange() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btChange", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btChange_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btChange_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btChangeAll() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btChangeAll", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btChangeAll_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btChangeAll_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btClose_1() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btClose_1", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btClose_1_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btClose_1_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btClose_2() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btClose_2", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btClose_2_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btClose_2_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btIgnoreAll() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btIgnoreAll", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btIgnoreAll_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btIgnoreAll_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btIgnoreOnce_1() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btIgnoreOnce_1", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btIgnoreOnce_1_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btIgnoreOnce_1_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btIgnoreOnce_2() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btIgnoreOnce_2", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btIgnoreOnce_2_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btIgnoreOnce_2_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btUndo() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btUndo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_btUndo_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_btUndo_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_Ellipsis() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_Ellipsis", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_lbChangeTo() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_lbChangeTo", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_lbChangeTo_AccessibleDescription() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_lbChangeTo_AccessibleDescription", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_lbErrorsFound() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_lbErrorsFound", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LS_SpellCheckForm_lbSuggestions() As String
            Get
                Return ResourceManager.GetString("LS_SpellCheckForm_lbSuggestions", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpellCheckerContextSubMenuItem_MoreSuggestions() As String
            Get
                Return ResourceManager.GetString("SpellCheckerContextSubMenuItem_MoreSuggestions", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpellCheckerSettingsToStringLiteral() As String
            Get
                Return ResourceManager.GetString("SpellCheckerSettingsToStringLiteral", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpellOptionsToStringLiteral_1() As String
            Get
                Return ResourceManager.GetString("SpellOptionsToStringLiteral_1", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SpellOptionsToStringLiteral_2() As String
            Get
                Return ResourceManager.GetString("SpellOptionsToStringLiteral_2", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnderlinedErrorToStringLiteral() As String
            Get
                Return ResourceManager.GetString("UnderlinedErrorToStringLiteral", resourceCulture)
            End Get
        End Property
    End Class

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class InfragisticsWinStatusBar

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinStatusBar", GetType(InfragisticsWinStatusBar).Assembly)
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

        Public Shared ReadOnly Property AccessibleActionCheck() As String
            Get
                Return ResourceManager.GetString("AccessibleActionCheck", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleActionPush() As String
            Get
                Return ResourceManager.GetString("AccessibleActionPush", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleActionShowCaretPosDialog() As String
            Get
                Return ResourceManager.GetString("AccessibleActionShowCaretPosDialog", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleActionUncheck() As String
            Get
                Return ResourceManager.GetString("AccessibleActionUncheck", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleDesc_SizeGrip() As String
            Get
                Return ResourceManager.GetString("AccessibleDesc_SizeGrip", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AccessibleName_SizeGrip() As String
            Get
                Return ResourceManager.GetString("AccessibleName_SizeGrip", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CaretPositionDialogLineNumberCaption() As String
            Get
                Return ResourceManager.GetString("CaretPositionDialogLineNumberCaption", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CaretPositionDialogMustEnterNumeric() As String
            Get
                Return ResourceManager.GetString("CaretPositionDialogMustEnterNumeric", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CaretPositionDialogUnableToNavigate() As String
            Get
                Return ResourceManager.GetString("CaretPositionDialogUnableToNavigate", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CharacterPositionFormatDefault() As String
            Get
                Return ResourceManager.GetString("CharacterPositionFormatDefault", resourceCulture)
            End Get
        End Property
    End Class

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class InfragisticsWinTab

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinTab", GetType(InfragisticsWinTab).Assembly)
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

        Public Shared ReadOnly Property AddTabTransaction() As String
            Get
                Return ResourceManager.GetString("AddTabTransaction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlDlgCancel() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlDlgCancel", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlDlgDeleteTabControl() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlDlgDeleteTabControl", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlDlgLabelTabControl() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlDlgLabelTabControl", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlDlgOk() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlDlgOk", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlDlgOptions() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlDlgOptions", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlDlgReparent() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlDlgReparent", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlDlgSetKeyValues() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlDlgSetKeyValues", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlDlgTitle() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlDlgTitle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ConvertTabControlTransaction() As String
            Get
                Return ResourceManager.GetString("ConvertTabControlTransaction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultAction_Switch() As String
            Get
                Return ResourceManager.GetString("DefaultAction_Switch", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DefaultTabText() As String
            Get
                Return ResourceManager.GetString("DefaultTabText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesigntimeVerbAbout() As String
            Get
                Return ResourceManager.GetString("DesigntimeVerbAbout", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesigntimeVerbAddTab() As String
            Get
                Return ResourceManager.GetString("DesigntimeVerbAddTab", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesigntimeVerbConvertTabControl() As String
            Get
                Return ResourceManager.GetString("DesigntimeVerbConvertTabControl", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesigntimeVerbCustomPropertyPage() As String
            Get
                Return ResourceManager.GetString("DesigntimeVerbCustomPropertyPage", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesigntimeVerbExcludeSharedControls() As String
            Get
                Return ResourceManager.GetString("DesigntimeVerbExcludeSharedControls", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesigntimeVerbRemoveTab() As String
            Get
                Return ResourceManager.GetString("DesigntimeVerbRemoveTab", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DesigntimeVerbShowSharedControls() As String
            Get
                Return ResourceManager.GetString("DesigntimeVerbShowSharedControls", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeSharedControlsDlgApply() As String
            Get
                Return ResourceManager.GetString("ExcludeSharedControlsDlgApply", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeSharedControlsDlgCancel() As String
            Get
                Return ResourceManager.GetString("ExcludeSharedControlsDlgCancel", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeSharedControlsDlgLabelControls() As String
            Get
                Return ResourceManager.GetString("ExcludeSharedControlsDlgLabelControls", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeSharedControlsDlgLabelTab() As String
            Get
                Return ResourceManager.GetString("ExcludeSharedControlsDlgLabelTab", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeSharedControlsDlgOk() As String
            Get
                Return ResourceManager.GetString("ExcludeSharedControlsDlgOk", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeSharedControlsDlgTitle() As String
            Get
                Return ResourceManager.GetString("ExcludeSharedControlsDlgTitle", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeSharedControlsTransaction() As String
            Get
                Return ResourceManager.GetString("ExcludeSharedControlsTransaction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MoveTabTransaction() As String
            Get
                Return ResourceManager.GetString("MoveTabTransaction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PageNumberText() As String
            Get
                Return ResourceManager.GetString("PageNumberText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property RemoveTabTransaction() As String
            Get
                Return ResourceManager.GetString("RemoveTabTransaction", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SharedControlsPageDesignTimeLiteral() As String
            Get
                Return ResourceManager.GetString("SharedControlsPageDesignTimeLiteral", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SharedPageText() As String
            Get
                Return ResourceManager.GetString("SharedPageText", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TabHeaderAreaDesignTimeLiteral() As String
            Get
                Return ResourceManager.GetString("TabHeaderAreaDesignTimeLiteral", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UltraTabPagePropertyTabName() As String
            Get
                Return ResourceManager.GetString("UltraTabPagePropertyTabName", resourceCulture)
            End Get
        End Property
    End Class

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class InfragisticsWinTabbedMdi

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinTabbedMdi", GetType(InfragisticsWinTabbedMdi).Assembly)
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

        Public Shared ReadOnly Property MenuItemCancel() As String
            Get
                Return ResourceManager.GetString("MenuItemCancel", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MenuItemClose() As String
            Get
                Return ResourceManager.GetString("MenuItemClose", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MenuItemMaximize() As String
            Get
                Return ResourceManager.GetString("MenuItemMaximize", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MenuItemMoveToNextGroup() As String
            Get
                Return ResourceManager.GetString("MenuItemMoveToNextGroup", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MenuItemMoveToPreviousGroup() As String
            Get
                Return ResourceManager.GetString("MenuItemMoveToPreviousGroup", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MenuItemNewHorizontalGroup() As String
            Get
                Return ResourceManager.GetString("MenuItemNewHorizontalGroup", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MenuItemNewVerticalGroup() As String
            Get
                Return ResourceManager.GetString("MenuItemNewVerticalGroup", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
