' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win.UltraWinTabControl):
' a TabControl whose pages are seen as UltraTab items.

Namespace Infragistics.Win.UltraWinTabControl

    ''' <summary>One page of the tab control, known by its place.</summary>
    Public Class UltraTab
        Friend ReadOnly Page As TabPage

        Friend Sub New(page As TabPage)
            Me.Page = page
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Dim owner = TryCast(Page.Parent, TabControl)
                Return If(owner Is Nothing, -1, owner.TabPages.IndexOf(Page))
            End Get
        End Property
    End Class

    Public Class UltraTabsCollection
        Private ReadOnly _owner As UltraTabControl

        Friend Sub New(owner As UltraTabControl)
            _owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _owner.TabPages.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraTab
            Get
                Return _owner.TabOf(_owner.TabPages(index))
            End Get
        End Property
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tab As UltraTab

        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
    End Class

    ''' <summary>
    ''' Derives from the WinForms TabControl here, so TabPages and SelectedIndex come from it; in
    ''' Infragistics the control does not derive from TabControl and keeps its own UltraTab objects.
    ''' </summary>
    Public Class UltraTabControl
        Inherits TabControl

        Private ReadOnly _tabs As New Dictionary(Of TabPage, UltraTab)

        Public Event SelectedTabChanged(sender As Object, e As SelectedTabChangedEventArgs)

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return New UltraTabsCollection(Me)
            End Get
        End Property

        Public Shadows Property SelectedTab As UltraTab
            Get
                Return If(MyBase.SelectedTab Is Nothing, Nothing, TabOf(MyBase.SelectedTab))
            End Get
            Set(value As UltraTab)
                MyBase.SelectedTab = If(value Is Nothing, Nothing, value.Page)
            End Set
        End Property

        Friend Function TabOf(page As TabPage) As UltraTab
            Dim tab As UltraTab = Nothing
            If Not _tabs.TryGetValue(page, tab) Then
                tab = New UltraTab(page)
                _tabs(page) = tab
            End If
            Return tab
        End Function

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(SelectedTab))
        End Sub
    End Class

End Namespace
