' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Shared and the
' Resources classes of each control namespace): the string customizers that keep the texts an
' application sets, and the keyed collection base of the object models.

Imports System.Collections.ObjectModel

Namespace Infragistics.Shared

    ''' <summary>Holds the replacement texts set for a component's built-in strings.</summary>
    Public Class ResourceCustomizer
        Private ReadOnly _strings As New Dictionary(Of String, String)

        Public Sub SetCustomizedString(name As String, value As String)
            _strings(name) = value
        End Sub

        ''' <summary>The text set for name, or Nothing when none is set.</summary>
        Public Function GetCustomizedString(name As String) As String
            Dim value As String = Nothing
            _strings.TryGetValue(name, value)
            Return value
        End Function

        Public Sub ResetAllCustomizedStrings()
            _strings.Clear()
        End Sub
    End Class

    ''' <summary>The customizer of one component: each Resources class below has its own.</summary>
    Public Class ResourcesBase(Of TOwner)
        Public Shared ReadOnly Property Customizer As New ResourceCustomizer
    End Class

    Public NotInheritable Class Resources
        Inherits ResourcesBase(Of Resources)
    End Class

    ''' <summary>A list of objects found by their key (case-insensitive) or place.</summary>
    Public Class KeyedSubObjectsCollectionBase(Of T)
        Inherits KeyedCollection(Of String, T)

        Private ReadOnly _keyOf As Func(Of T, String)

        Friend Sub New(keyOf As Func(Of T, String))
            MyBase.New(StringComparer.OrdinalIgnoreCase)
            _keyOf = keyOf
        End Sub

        Public Function Exists(key As String) As Boolean
            Return Contains(key)
        End Function

        Protected Function AddNew(item As T) As T
            MyBase.Add(item)
            Return item
        End Function

        Protected Overrides Function GetKeyForItem(item As T) As String
            Return _keyOf(item)
        End Function
    End Class

    ''' <summary>Walks a list with MoveNext and a typed Current (the typed enumerators derive from it).</summary>
    Public Class ListEnumerator(Of T)
        Private ReadOnly _list As IList(Of T)
        Private _index As Integer = -1

        Friend Sub New(list As IList(Of T))
            _list = list
        End Sub

        Public Function MoveNext() As Boolean
            _index += 1
            Return _index < _list.Count
        End Function

        Public ReadOnly Property Current As T
            Get
                Return _list(_index)
            End Get
        End Property
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Public NotInheritable Class Resources
        Inherits [Shared].ResourcesBase(Of Resources)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinCalcManager
    Public NotInheritable Class Resources
        Inherits [Shared].ResourcesBase(Of Resources)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule
    Public NotInheritable Class Resources
        Inherits [Shared].ResourcesBase(Of Resources)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabControl
    Public NotInheritable Class Resources
        Inherits [Shared].ResourcesBase(Of Resources)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinToolbars
    Public NotInheritable Class Resources
        Inherits [Shared].ResourcesBase(Of Resources)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabbedMdi
    Public NotInheritable Class Resources
        Inherits [Shared].ResourcesBase(Of Resources)
    End Class
End Namespace
