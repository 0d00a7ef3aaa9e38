Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class InfragisticsWinMaskedEdit
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinMaskedEdit", GetType(InfragisticsWinMaskedEdit).Assembly)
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
        
        Public Shared ReadOnly Property LDR_InvalidTextForMask() As String
            Get
                Return ResourceManager.GetString("LDR_InvalidTextForMask", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_MaxValue() As String
            Get
                Return ResourceManager.GetString("LDR_MaxValue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_MinValue() As String
            Get
                Return ResourceManager.GetString("LDR_MinValue", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_Nullable() As String
            Get
                Return ResourceManager.GetString("LDR_Nullable", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_NullText() As String
            Get
                Return ResourceManager.GetString("LDR_NullText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraMaskedEdit_E_ValueChanged() As String
            Get
                Return ResourceManager.GetString("LDR_UltraMaskedEdit_E_ValueChanged", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraMaskedEdit_P_AllowShiftingAcrossSections() As String
            Get
                Return ResourceManager.GetString("LDR_UltraMaskedEdit_P_AllowShiftingAcrossSections", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraMaskedEdit_P_DisplayStyle() As String
            Get
                Return ResourceManager.GetString("LDR_UltraMaskedEdit_P_DisplayStyle", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
