' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win.UltraWinToolbars):
' the toolbars manager as an object model of tools, toolbars and the ribbon (keys, captions,
' images, visibility); nothing is drawn.

Imports Infragistics.Shared

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
    End Enum

    Public Enum FormDisplayStyle
        [Default] = 0
        RoundedFixed = 1
    End Enum

    Public Enum ToolbarStyle
        [Default] = 0
        Office2007 = 1
    End Enum

    Public Enum RuntimeCustomizationOptions
        None = 0
        AllowAll = 1
    End Enum

    Public Enum RibbonToolSize
        [Default] = 0
        Normal = 1
        Large = 2
    End Enum

    Public Enum StateButtonMenuDisplayStyle
        [Default] = 0
        DisplayCheckmark = 1
        DisplayToolImage = 2
    End Enum

    Public Class ToolAppearances
        Public ReadOnly Property Appearance As New Appearance
    End Class

    ''' <summary>Settings shared by a tool and every instance of it.</summary>
    Public Class SharedProps
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property AppearancesSmall As New ToolAppearances
        Public ReadOnly Property AppearancesLarge As New ToolAppearances
    End Class

    ''' <summary>Settings of one placed instance of a tool.</summary>
    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
        Public Property PreferredSizeOnRibbon As RibbonToolSize
    End Class

    Public MustInherit Class ToolBase
        Public ReadOnly Property Key As String
        Public Property SharedProps As New SharedProps
        Public Property InstanceProps As New InstanceProps

        Protected Sub New(key As String)
            Me.Key = key
        End Sub

        ''' <summary>An instance shares the SharedProps of its root tool and has its own InstanceProps.</summary>
        Friend Function CreateInstance() As ToolBase
            Dim instance = DirectCast(MemberwiseClone(), ToolBase)
            instance.InstanceProps = New InstanceProps
            Return instance
        End Function
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class LabelTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class StateButtonTool
        Inherits ToolBase
        Public Property Checked As Boolean
        Public Property MenuDisplayStyle As StateButtonMenuDisplayStyle
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class ComboBoxTool
        Inherits ToolBase
        Public ReadOnly Property ValueList As New ValueList
        Public Property SelectedItem As ValueListItem
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class ControlContainerTool
        Inherits ToolBase
        ''' <summary>
        ''' Only stored: the control is not moved, whereas in Infragistics the tool hosts the
        ''' assigned control on the toolbar.
        ''' </summary>
        Public Property Control As Control
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase
        Public Property Tools As ToolsCollection
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    ''' <summary>Tools by key. The manager's own collection holds the root tools (Add); the
    ''' collections of menus, groups and the application menu hold instances of them (AddTool).</summary>
    Public Class ToolsCollection
        Inherits KeyedSubObjectsCollectionBase(Of ToolBase)

        Private ReadOnly _root As ToolsCollection

        Friend Sub New(root As ToolsCollection)
            MyBase.New(Function(tool) tool.Key)
            _root = If(root, Me)
        End Sub

        Public Shadows Sub Add(tool As ToolBase)
            Dim menu = TryCast(tool, PopupMenuTool)
            If menu IsNot Nothing AndAlso menu.Tools Is Nothing Then menu.Tools = New ToolsCollection(_root)
            MyBase.Add(tool)
        End Sub

        Public Function AddTool(key As String) As ToolBase
            Dim instance = _root(key).CreateInstance()
            MyBase.Add(instance)
            Return instance
        End Function
    End Class

    Public Class ToolbarSettings
        Public Property AllowHiding As DefaultableBoolean
        Public Property AllowFloating As DefaultableBoolean
        Public Property AllowCustomize As DefaultableBoolean
    End Class

    Public Class UltraToolbar
        Public ReadOnly Property Settings As New ToolbarSettings
        Public Property Key As String
        ''' <summary>The toolbar's own tools: instances of the manager's tools (AddTool).</summary>
        Public Property Tools As ToolsCollection
    End Class

    Public Class ToolbarsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraToolbar)

        Private ReadOnly _root As ToolsCollection

        Public Sub New()
        End Sub

        Friend Sub New(root As ToolsCollection)
            _root = root
        End Sub

        ''' <summary>Adds a toolbar whose Tools place the manager's tools.</summary>
        Public Function AddToolbar(key As String) As UltraToolbar
            Dim toolbar As New UltraToolbar With {.Key = key, .Tools = New ToolsCollection(_root)}
            Add(toolbar)
            Return toolbar
        End Function

        Public Shadows Function GetEnumerator() As ToolbarEnumerator
            Return New ToolbarEnumerator(Me)
        End Function

        Public Class ToolbarEnumerator
            Inherits ListEnumerator(Of UltraToolbar)

            Friend Sub New(list As ToolbarsCollection)
                MyBase.New(list)
            End Sub
        End Class
    End Class

    Public Class RibbonGroupSettings
        Public ReadOnly Property CollapsedAppearance As New Appearance
    End Class

    Public Class RibbonGroup
        Public ReadOnly Property Key As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Settings As New RibbonGroupSettings
        Public ReadOnly Property Tools As ToolsCollection

        Friend Sub New(key As String, root As ToolsCollection)
            Me.Key = key
            Tools = New ToolsCollection(root)
        End Sub
    End Class

    ''' <summary>Ribbon tabs or groups by key; Add makes a new one.</summary>
    Public Class RibbonCollection(Of T)
        Inherits KeyedSubObjectsCollectionBase(Of T)

        Private ReadOnly _create As Func(Of String, T)

        Friend Sub New(keyOf As Func(Of T, String), create As Func(Of String, T))
            MyBase.New(keyOf)
            _create = create
        End Sub

        Public Shadows Function Add(key As String) As T
            Return AddNew(_create(key))
        End Function
    End Class

    Public Class RibbonTab
        Public ReadOnly Property Key As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Groups As RibbonCollection(Of RibbonGroup)

        Friend Sub New(key As String, root As ToolsCollection)
            Me.Key = key
            Groups = New RibbonCollection(Of RibbonGroup)(Function(group) group.Key, Function(groupKey) New RibbonGroup(groupKey, root))
        End Sub
    End Class

    Public Class ApplicationMenuArea
        Public ReadOnly Property Tools As ToolsCollection

        Friend Sub New(root As ToolsCollection)
            Tools = New ToolsCollection(root)
        End Sub
    End Class

    Public Class ApplicationMenu
        Public ReadOnly Property ToolAreaLeft As ApplicationMenuArea

        Friend Sub New(root As ToolsCollection)
            ToolAreaLeft = New ApplicationMenuArea(root)
        End Sub
    End Class

    Public Class Ribbon
        Public ReadOnly Property Tabs As RibbonCollection(Of RibbonTab)
        Public ReadOnly Property ApplicationMenu As ApplicationMenu

        Friend Sub New(root As ToolsCollection)
            Tabs = New RibbonCollection(Of RibbonTab)(Function(tab) tab.Key, Function(tabKey) New RibbonTab(tabKey, root))
            ApplicationMenu = New ApplicationMenu(root)
        End Sub
    End Class

    Public Class UltraToolbarsManager
        Inherits UltraStylableComponent

        Public ReadOnly Property Tools As New ToolsCollection(Nothing)
        Public ReadOnly Property Toolbars As New ToolbarsCollection(Tools)
        Public ReadOnly Property Ribbon As Ribbon
        Public Property RuntimeCustomizationOptions As RuntimeCustomizationOptions = RuntimeCustomizationOptions.AllowAll
        Public Property LockToolbars As Boolean
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type
        Public Property FormDisplayStyle As FormDisplayStyle
        Public Property Style As ToolbarStyle

        Public Sub New(container As IContainer)
            MyBase.New(container)
            Ribbon = New Ribbon(Tools)
        End Sub
    End Class

    Public Class UltraToolbarsDockArea
        Inherits Control

        Public Property DockedPosition As DockedPosition
        Public Property ToolbarsManager As UltraToolbarsManager
        Public Property InitialResizeAreaExtent As Integer
    End Class

End Namespace
