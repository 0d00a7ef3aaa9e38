' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win.UltraWinExplorerBar):
' the explorer bar as an object model of groups and items (keys, captions, images, visibility).

Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinToolbars

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Class ItemSettings
        Public ReadOnly Property AppearancesSmall As New ToolAppearances
        Public ReadOnly Property AppearancesLarge As New ToolAppearances
    End Class

    ''' <summary>Groups or items by key; Add(key, text) makes a new one.</summary>
    Public Class ExplorerBarCollection(Of T)
        Inherits KeyedSubObjectsCollectionBase(Of T)

        Private ReadOnly _create As Func(Of String, String, T)

        Friend Sub New(keyOf As Func(Of T, String), create As Func(Of String, String, T))
            MyBase.New(keyOf)
            _create = create
        End Sub

        Public Shadows Function Add(key As String, text As String) As T
            Return AddNew(_create(key, text))
        End Function
    End Class

    Public Class UltraExplorerBarItem
        Public Property Key As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Settings As New ItemSettings
    End Class

    Public Class UltraExplorerBarGroup
        Public Property Key As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Items As New ExplorerBarCollection(Of UltraExplorerBarItem)(
            Function(item) item.Key, Function(key, text) New UltraExplorerBarItem With {.Key = key, .Text = text})
    End Class

    ''' <summary>
    ''' The groups and items are kept only as objects, and this control draws none of them, unlike
    ''' the real explorer bar, which shows its groups and their items.
    ''' </summary>
    Public Class UltraExplorerBar
        Inherits Control

        Public ReadOnly Property Groups As New ExplorerBarCollection(Of UltraExplorerBarGroup)(
            Function(group) group.Key, Function(key, text) New UltraExplorerBarGroup With {.Key = key, .Text = text})
    End Class

End Namespace
