Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class infragisticswineditors
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.infragisticswineditors", GetType(infragisticswineditors).Assembly)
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
        
        Public Shared ReadOnly Property AccessibleActionCalculatorButtonPush() As String
            Get
                Return ResourceManager.GetString("AccessibleActionCalculatorButtonPush", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcBackspace() As String
            Get
                Return ResourceManager.GetString("CalcBackspace", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcClear() As String
            Get
                Return ResourceManager.GetString("CalcClear", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcClearEntry() As String
            Get
                Return ResourceManager.GetString("CalcClearEntry", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcErrorMsgDivByZero() As String
            Get
                Return ResourceManager.GetString("CalcErrorMsgDivByZero", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcErrorMsgOverFlow() As String
            Get
                Return ResourceManager.GetString("CalcErrorMsgOverFlow", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcFuncInverse() As String
            Get
                Return ResourceManager.GetString("CalcFuncInverse", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcFuncPercent() As String
            Get
                Return ResourceManager.GetString("CalcFuncPercent", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcFuncSqrt() As String
            Get
                Return ResourceManager.GetString("CalcFuncSqrt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcMemAdd() As String
            Get
                Return ResourceManager.GetString("CalcMemAdd", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcMemClear() As String
            Get
                Return ResourceManager.GetString("CalcMemClear", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcMemRestore() As String
            Get
                Return ResourceManager.GetString("CalcMemRestore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CalcMemStore() As String
            Get
                Return ResourceManager.GetString("CalcMemStore", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DropDownHostCancel() As String
            Get
                Return ResourceManager.GetString("DropDownHostCancel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DropDownHostOK() As String
            Get
                Return ResourceManager.GetString("DropDownHostOK", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyCodeUITypeEditorCancel() As String
            Get
                Return ResourceManager.GetString("KeyCodeUITypeEditorCancel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyCodeUITypeEditorDialogText() As String
            Get
                Return ResourceManager.GetString("KeyCodeUITypeEditorDialogText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyCodeUITypeEditorLabelAssignKey() As String
            Get
                Return ResourceManager.GetString("KeyCodeUITypeEditorLabelAssignKey", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyCodeUITypeEditorOk() As String
            Get
                Return ResourceManager.GetString("KeyCodeUITypeEditorOk", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyCodeUITypeEditorTabTextAssignKey() As String
            Get
                Return ResourceManager.GetString("KeyCodeUITypeEditorTabTextAssignKey", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyCodeUITypeEditorTabTextList() As String
            Get
                Return ResourceManager.GetString("KeyCodeUITypeEditorTabTextList", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyCodeUITypeEditorTabToolTipAssignKey() As String
            Get
                Return ResourceManager.GetString("KeyCodeUITypeEditorTabToolTipAssignKey", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property KeyCodeUITypeEditorTabToolTipList() As String
            Get
                Return ResourceManager.GetString("KeyCodeUITypeEditorTabToolTipList", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_CalculatorButton_PropertyDescriptorName() As String
            Get
                Return ResourceManager.GetString("LDR_CalculatorButton_PropertyDescriptorName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_AssignLabelText() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_AssignLabelText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_CancelButtonText() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_CancelButtonText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_CurrentValueLabel() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_CurrentValueLabel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_FormText() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_FormText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_KeyboardTabText() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_KeyboardTabText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_KeyboardTabToolTipText() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_KeyboardTabToolTipText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_ListTabText() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_ListTabText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_ListTabToolTipText() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_ListTabToolTipText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_KeyCodeUIEditor_OkButtonText() As String
            Get
                Return ResourceManager.GetString("LDR_KeyCodeUIEditor_OkButtonText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_MRU_List_Editor_Title() As String
            Get
                Return ResourceManager.GetString("LDR_MRU_List_Editor_Title", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_MRUItemsUIEditor_CountEquals() As String
            Get
                Return ResourceManager.GetString("LDR_MRUItemsUIEditor_CountEquals", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_MRUItemsUIEditor_NoItems() As String
            Get
                Return ResourceManager.GetString("LDR_MRUItemsUIEditor_NoItems", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_Exception_UnableToConvertToDecimal() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_Exception_UnableToConvertToDecimal", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_Exception_UnableToParse() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_Exception_UnableToParse", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_P_Buttons() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_P_Buttons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_P_CaclulatorDropDownStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_P_CaclulatorDropDownStyle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_P_DecimalSymbol() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_P_DecimalSymbol", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_P_DigitGrouping() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_P_DigitGrouping", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_P_DisplayValue() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_P_DisplayValue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_P_MemoryText() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_P_MemoryText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_P_ShowFocus() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_P_ShowFocus", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculator_P_Text() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculator_P_Text", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculatorDropDown_P_BorderStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculatorDropDown_P_BorderStyle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculatorDropDown_P_Buttons() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculatorDropDown_P_Buttons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculatorDropDown_P_CalculatorDisplayValue() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculatorDropDown_P_CalculatorDisplayValue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculatorDropDown_P_CalculatorMemoryText() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculatorDropDown_P_CalculatorMemoryText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculatorDropDown_P_CalculatorShowCustomButtons() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculatorDropDown_P_CalculatorShowCustomButtons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculatorDropDown_P_CalculatorShowMemoryButtons() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculatorDropDown_P_CalculatorShowMemoryButtons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraCalculatorDropDown_P_CalculatorText() As String
            Get
                Return ResourceManager.GetString("LDR_UltraCalculatorDropDown_P_CalculatorText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MRUListItemEditor_TooManyItems_MessageBoxCaption() As String
            Get
                Return ResourceManager.GetString("MRUListItemEditor_TooManyItems_MessageBoxCaption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MRUListItemEditor_TooManyItems_MessageBoxText() As String
            Get
                Return ResourceManager.GetString("MRUListItemEditor_TooManyItems_MessageBoxText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MRUListItemEditorCancelButton() As String
            Get
                Return ResourceManager.GetString("MRUListItemEditorCancelButton", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MRUListItemEditorOKButton() As String
            Get
                Return ResourceManager.GetString("MRUListItemEditorOKButton", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TabColorPickerCustom() As String
            Get
                Return ResourceManager.GetString("TabColorPickerCustom", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TabColorPickerSystem() As String
            Get
                Return ResourceManager.GetString("TabColorPickerSystem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TabColorPickerWeb() As String
            Get
                Return ResourceManager.GetString("TabColorPickerWeb", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TimeSpanEditorValidationErrorEventArgs_MessageBoxTitle() As String
            Get
                Return ResourceManager.GetString("TimeSpanEditorValidationErrorEventArgs_MessageBoxTitle", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
