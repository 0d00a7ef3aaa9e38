Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class InfragisticsWinDockManager
        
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("talnotec.win.infra.resources.InfragisticsWinDockManager", GetType(InfragisticsWinDockManager).Assembly)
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
        
        Public Shared ReadOnly Property AllowDropErrorMessage() As String
            Get
                Return ResourceManager.GetString("AllowDropErrorMessage", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AllowDropErrorMessageTitle() As String
            Get
                Return ResourceManager.GetString("AllowDropErrorMessageTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenuAutoHide() As String
            Get
                Return ResourceManager.GetString("ContextMenuAutoHide", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenuDockable() As String
            Get
                Return ResourceManager.GetString("ContextMenuDockable", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenuFloating() As String
            Get
                Return ResourceManager.GetString("ContextMenuFloating", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ContextMenuHide() As String
            Get
                Return ResourceManager.GetString("ContextMenuHide", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ControlPanePropertyTabName() As String
            Get
                Return ResourceManager.GetString("ControlPanePropertyTabName", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DockableControlPaneUnpinnedState() As String
            Get
                Return ResourceManager.GetString("DockableControlPaneUnpinnedState", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DockablePanesPropertyPageTabCaption() As String
            Get
                Return ResourceManager.GetString("DockablePanesPropertyPageTabCaption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DockControlsDlgCancel() As String
            Get
                Return ResourceManager.GetString("DockControlsDlgCancel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DockControlsDlgDockedLocation() As String
            Get
                Return ResourceManager.GetString("DockControlsDlgDockedLocation", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DockControlsDlgGroupType() As String
            Get
                Return ResourceManager.GetString("DockControlsDlgGroupType", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DockControlsDlgOK() As String
            Get
                Return ResourceManager.GetString("DockControlsDlgOK", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DockControlsDlgSelectedControls() As String
            Get
                Return ResourceManager.GetString("DockControlsDlgSelectedControls", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DockControlsDlgTitle() As String
            Get
                Return ResourceManager.GetString("DockControlsDlgTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property InvalidGrabHandleExtent() As String
            Get
                Return ResourceManager.GetString("InvalidGrabHandleExtent", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgAction() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgAction", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgBinary() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgBinary", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgCancel() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgCancel", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgFileDialogDefaultExt() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgFileDialogDefaultExt", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgFileDialogFilter() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgFileDialogFilter", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgFileDialogLoadTitle() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgFileDialogLoadTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgFileDialogSaveTitle() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgFileDialogSaveTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgFilename() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgFilename", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgFormat() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgFormat", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgLoad() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgLoad", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgLoadLayout() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgLoadLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgOK() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgOK", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgSave() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgSave", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgSaveLayout() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgSaveLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgSummary() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgSummary", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgTitle() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LoadSaveDlgXML() As String
            Get
                Return ResourceManager.GetString("LoadSaveDlgXML", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MsgLoadLayout() As String
            Get
                Return ResourceManager.GetString("MsgLoadLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MsgSaveLayout() As String
            Get
                Return ResourceManager.GetString("MsgSaveLayout", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigatorDefaultMdiListCaption() As String
            Get
                Return ResourceManager.GetString("NavigatorDefaultMdiListCaption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property NavigatorDefaultPaneListCaption() As String
            Get
                Return ResourceManager.GetString("NavigatorDefaultPaneListCaption", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PaneButtonToolTipClose() As String
            Get
                Return ResourceManager.GetString("PaneButtonToolTipClose", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PaneButtonToolTipMaximize() As String
            Get
                Return ResourceManager.GetString("PaneButtonToolTipMaximize", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PaneButtonToolTipMenu() As String
            Get
                Return ResourceManager.GetString("PaneButtonToolTipMenu", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PaneButtonToolTipMinimize() As String
            Get
                Return ResourceManager.GetString("PaneButtonToolTipMinimize", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PaneButtonToolTipPin() As String
            Get
                Return ResourceManager.GetString("PaneButtonToolTipPin", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PaneButtonToolTipRestoreDown() As String
            Get
                Return ResourceManager.GetString("PaneButtonToolTipRestoreDown", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PaneButtonToolTipRestoreUp() As String
            Get
                Return ResourceManager.GetString("PaneButtonToolTipRestoreUp", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PaneButtonToolTipUnpin() As String
            Get
                Return ResourceManager.GetString("PaneButtonToolTipUnpin", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PanePropPageDockedPanesText() As String
            Get
                Return ResourceManager.GetString("PanePropPageDockedPanesText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PanePropPageDockedPanesToolTip() As String
            Get
                Return ResourceManager.GetString("PanePropPageDockedPanesToolTip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PanePropPageFloatingPanesText() As String
            Get
                Return ResourceManager.GetString("PanePropPageFloatingPanesText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PanePropPageFloatingPanesToolTip() As String
            Get
                Return ResourceManager.GetString("PanePropPageFloatingPanesToolTip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PanePropPageUndockedPanesText() As String
            Get
                Return ResourceManager.GetString("PanePropPageUndockedPanesText", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PanePropPageUndockedPanesTooltip() As String
            Get
                Return ResourceManager.GetString("PanePropPageUndockedPanesTooltip", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgBody1() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgBody1", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgBody2() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgBody2", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgBody3() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgBody3", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgBody4() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgBody4", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgBody5() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgBody5", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgBody6() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgBody6", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgOk() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgOk", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgShowNextTime() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgShowNextTime", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgTitle() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgTitle", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgTopic1() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgTopic1", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgTopic2() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgTopic2", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgTopic3() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgTopic3", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgTopic4() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgTopic4", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgTopic5() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgTopic5", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QuickHelpDlgTopic6() As String
            Get
                Return ResourceManager.GetString("QuickHelpDlgTopic6", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
