Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class InfragisticsWinInkProvider
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinInkProvider", GetType(InfragisticsWinInkProvider).Assembly)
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
        
        Public Shared ReadOnly Property AccessibleDescriptionUltraPenInputPanel() As String
            Get
                Return ResourceManager.GetString("AccessibleDescriptionUltraPenInputPanel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameButtonArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameButtonArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameCorrectionButton() As String
            Get
                Return ResourceManager.GetString("AccessibleNameCorrectionButton", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameInkArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameInkArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeyBack() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeyBack", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeyboardArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeyboardArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeyDelete() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeyDelete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeyDown() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeyDown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeyLeft() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeyLeft", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeyReturn() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeyReturn", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeyRight() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeyRight", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeySpace() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeySpace", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameKeyUp() As String
            Get
                Return ResourceManager.GetString("AccessibleNameKeyUp", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameMainArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameMainArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameMaskCharacter() As String
            Get
                Return ResourceManager.GetString("AccessibleNameMaskCharacter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameNumericPad() As String
            Get
                Return ResourceManager.GetString("AccessibleNameNumericPad", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameSymbolPad() As String
            Get
                Return ResourceManager.GetString("AccessibleNameSymbolPad", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameSystemButtonArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameSystemButtonArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameSystemButtonCancel() As String
            Get
                Return ResourceManager.GetString("AccessibleNameSystemButtonCancel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameSystemButtonCommit() As String
            Get
                Return ResourceManager.GetString("AccessibleNameSystemButtonCommit", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameTextArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameTextArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameTextCharacter() As String
            Get
                Return ResourceManager.GetString("AccessibleNameTextCharacter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameTextCharacterArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameTextCharacterArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameTextEditorArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameTextEditorArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameToolbarArea() As String
            Get
                Return ResourceManager.GetString("AccessibleNameToolbarArea", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AccessibleNameUltraPenInputPanel() As String
            Get
                Return ResourceManager.GetString("AccessibleNameUltraPenInputPanel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CopyButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("CopyButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CorrectionButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("CorrectionButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CorrectionMenu_Delete() As String
            Get
                Return ResourceManager.GetString("CorrectionMenu_Delete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CorrectionMenu_Rewrite() As String
            Get
                Return ResourceManager.GetString("CorrectionMenu_Rewrite", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CutButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("CutButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GesturePanel_RecognitionNotAvailable() As String
            Get
                Return ResourceManager.GetString("GesturePanel_RecognitionNotAvailable", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkArea_Button_Backspace() As String
            Get
                Return ResourceManager.GetString("InkArea_Button_Backspace", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkArea_Button_Delete() As String
            Get
                Return ResourceManager.GetString("InkArea_Button_Delete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkArea_Button_Enter() As String
            Get
                Return ResourceManager.GetString("InkArea_Button_Enter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkArea_Button_Numbers() As String
            Get
                Return ResourceManager.GetString("InkArea_Button_Numbers", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkArea_Button_Send() As String
            Get
                Return ResourceManager.GetString("InkArea_Button_Send", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkArea_Button_Space() As String
            Get
                Return ResourceManager.GetString("InkArea_Button_Space", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkArea_Button_Symbols() As String
            Get
                Return ResourceManager.GetString("InkArea_Button_Symbols", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkArea_GesturePanel() As String
            Get
                Return ResourceManager.GetString("InkArea_GesturePanel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkCollector_RecognitionNotAvailable() As String
            Get
                Return ResourceManager.GetString("InkCollector_RecognitionNotAvailable", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InkModeButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("InkModeButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_Alt() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_Alt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_Backspace() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_Backspace", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_CapsLock() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_CapsLock", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_Ctrl() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_Ctrl", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_Delete() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_Delete", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_End() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_End", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_Escape() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_Escape", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_Home() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_Home", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_Shift() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_Shift", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Keyboard_Button_Tab() As String
            Get
                Return ResourceManager.GetString("Keyboard_Button_Tab", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyboardModeButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("KeyboardModeButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MaskCharacterCell_Tooltip() As String
            Get
                Return ResourceManager.GetString("MaskCharacterCell_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PasteButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("PasteButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RedoButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("RedoButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property System_CancelButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("System_CancelButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property System_CommitButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("System_CommitButton_Tooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property UndoButton_Tooltip() As String
            Get
                Return ResourceManager.GetString("UndoButton_Tooltip", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
