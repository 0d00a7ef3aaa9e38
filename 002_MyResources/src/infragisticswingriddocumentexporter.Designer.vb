Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class infragisticswingriddocumentexporter
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.infragisticswingriddocumentexporter", GetType(infragisticswingriddocumentexporter).Assembly)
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
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_BeginExport() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_BeginExport", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_CellExported() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_CellExported", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_CellExporting() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_CellExporting", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_EndExport() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_EndExport", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_HeaderCellExported() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_HeaderCellExported", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_HeaderCellExporting() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_HeaderCellExporting", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_HeaderRowExported() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_HeaderRowExported", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_HeaderRowExporting() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_HeaderRowExporting", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_InitializeRow() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_InitializeRow", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_RowExported() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_RowExported", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_RowExporting() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_RowExporting", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_SummaryCellExported() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_SummaryCellExported", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_SummaryCellExporting() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_SummaryCellExporting", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_SummaryRowExported() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_SummaryRowExported", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraGridDocumentExporter_E_SummaryRowExporting() As String
            Get
                Return ResourceManager.GetString("LDR_UltraGridDocumentExporter_E_SummaryRowExporting", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
