Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class InfragisticsWinListbar
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinListbar", GetType(InfragisticsWinListbar).Assembly)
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
        
        Public Shared ReadOnly Property GroupContextMenuAddGroup() As String
            Get
                Return ResourceManager.GetString("GroupContextMenuAddGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GroupContextMenuAddItem() As String
            Get
                Return ResourceManager.GetString("GroupContextMenuAddItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GroupContextMenuLargeIcons() As String
            Get
                Return ResourceManager.GetString("GroupContextMenuLargeIcons", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GroupContextMenuRemoveGroup() As String
            Get
                Return ResourceManager.GetString("GroupContextMenuRemoveGroup", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ItemContextMenuRemoveItem() As String
            Get
                Return ResourceManager.GetString("ItemContextMenuRemoveItem", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_Group_defaultGroupText() As String
            Get
                Return ResourceManager.GetString("LDR_Group_defaultGroupText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_Item_defaultItemText() As String
            Get
                Return ResourceManager.GetString("LDR_Item_defaultItemText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraListBar_CantDeleteCurrentGroup_Message() As String
            Get
                Return ResourceManager.GetString("LDR_UltraListBar_CantDeleteCurrentGroup_Message", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LDR_UltraListBar_CantDeleteCurrentGroup_Title() As String
            Get
                Return ResourceManager.GetString("LDR_UltraListBar_CantDeleteCurrentGroup_Title", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RemoveGroupDialogMessage() As String
            Get
                Return ResourceManager.GetString("RemoveGroupDialogMessage", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RemoveGroupDialogTitle() As String
            Get
                Return ResourceManager.GetString("RemoveGroupDialogTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RemoveItemDialogMessage() As String
            Get
                Return ResourceManager.GetString("RemoveItemDialogMessage", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RemoveItemDialogTitle() As String
            Get
                Return ResourceManager.GetString("RemoveItemDialogTitle", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
