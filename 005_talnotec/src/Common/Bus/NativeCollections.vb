' Provides two separate ways to hold named values. SBCollection keeps SBCollectionItemBase
' name/value pairs in a zero-based CollectionBase list and finds them by a linear,
' case-insensitive name scan. CISBItem keeps ciSBField entries in a one-based VB Collection that
' is keyed by the field name. Its field collection stays Nothing until Initialize or Copy creates
' it.
Namespace Common.Bus
''' <summary>
''' Collection item base class
''' </summary>
Public Class SBCollectionItemBase
    Sub New(ByVal pName As String)
        Me.New(pName, Nothing)
    End Sub

    Sub New(ByVal pName As String, ByVal pValue As Object)
        Me.Name = pName
        Me.Value = pValue
    End Sub

    Dim _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Dim _Value As Object
    Public Property Value() As Object
        Get
            Return _Value
        End Get
        Set(ByVal value As Object)
            _Value = value
        End Set
    End Property
End Class

''' <summary>
''' Collection
''' </summary>
Public Class SBCollection
    Inherits System.Collections.CollectionBase


    ''' <summary>
    ''' Casts the stored list entry. An index outside 0 to Count-1 throws from the underlying list
    ''' instead of returning Nothing.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As SBCollectionItemBase
        Get
            Return CType(List(index), SBCollectionItemBase)
        End Get
    End Property

    ''' <summary>
    ''' Looks up the index through FindIndexByName, so it returns the first item whose name matches
    ''' ignoring case, or Nothing when no name matches.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal pName As String) As SBCollectionItemBase
        Get
            Dim liIndex As Integer = Me.FindIndexByName(pName)
            If liIndex > -1 Then
                Return CType(List(liIndex), SBCollectionItemBase)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Getting returns Nothing both for a missing name and for a stored Nothing value. Setting a
    ''' missing name does nothing and never adds an item.
    ''' </summary>
    Public Property SetValue(ByVal pName As String) As Object
        Get
            Dim liIndex As Integer = Me.FindIndexByName(pName)
            If liIndex > -1 Then
                Return Item(liIndex).Value
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As Object)
            Dim liIndex As Integer = Me.FindIndexByName(pName)
            If liIndex > -1 Then
                Item(liIndex).Value = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Compares upper-cased names and stops at the first hit. Add never checks for duplicates, so
    ''' with items "Id" and "ID", looking up "id" returns 0 and the second item is unreachable by
    ''' name.
    ''' </summary>
    Public Function FindIndexByName(ByVal pName As String) As Integer
        Dim i As Integer
        Dim lcIndex As Integer = -1
        For i = 0 To Me.Count - 1
            If UCase(CType(Me.List(i), SBCollectionItemBase).Name) = UCase(pName) Then
                lcIndex = i
                Exit For
            End If
        Next

        Return lcIndex
    End Function

    ''' <summary>
    ''' An out-of-range index gives Nothing when read and is silently ignored when written.
    ''' </summary>
    Public Property Name(ByVal index As Integer) As String
        Get
            If index > Me.Count - 1 Or index < 0 Then
                Return Nothing
            Else
                Return CType(List(index), SBCollectionItemBase).Name
            End If
        End Get
        Set(ByVal Value As String)
            If index >= 0 And index <= Me.Count - 1 Then
                CType(List(index), SBCollectionItemBase).Name = Value
            End If
        End Set
    End Property

    Public Sub Add(ByVal itemObject As SBCollectionItemBase)
        Me.List.Add(itemObject)
    End Sub

    Public Sub Add(ByVal pName As String, ByVal pObj As Object)
        Dim loCIB As New SBCollectionItemBase(pName, pObj)
        Me.List.Add(loCIB)
    End Sub

    Public Function Remove(ByVal index As Integer) As Boolean
        If index > Me.Count - 1 Or index < 0 Then
            Return False
        Else
            Me.List.RemoveAt(index)
            Return True
        End If
    End Function

    ''' <summary>
    ''' When the name is not found, FindIndexByName returns -1, which fails the range check in
    ''' Remove(index), so the result is False. Only the first matching item is removed.
    ''' </summary>
    Public Function Remove(ByVal pName As String) As Boolean
        Dim li As Integer = Me.FindIndexByName(pName)
        Return Remove(li)
    End Function

End Class


<Serializable()> _
Public Class CISBItem

    'Field info Object taulukko
    Private prFields As Collection

    Public ReadOnly Property Fields() As Collection
        Get
            Return prFields
        End Get
    End Property

    ''' <summary>
    ''' Exchanges field contents through a temporary copy. Both objects end up holding newly created
    ''' ciSBField instances, while the Value objects themselves are shared by reference.
    ''' </summary>
    Public Sub Swap(ByRef viSBItem As CISBItem)
        If Not IsNothing(viSBItem) Then
            Dim loTemp As New CISBItem
            loTemp.Copy(Me)
            Me.Copy(viSBItem)

            viSBItem.Copy(loTemp)
        End If
    End Sub

    ''' <summary>
    ''' Discards the current fields and rebuilds them from the source. The loop starts at 1 because
    ''' VB Collection indexes from 1. Each field is added under CStr of its name as the key, so two
    ''' fields with the same name make Collection.Add throw.
    ''' </summary>
    Public Sub Copy(ByVal viSBItem As CISBItem)
        If Not IsNothing(viSBItem) Then

            prFields = Nothing
            prFields = New Collection

            Dim loField As ciSBField

            For liIndex As Integer = 1 To (viSBItem.Fields.Count)
                loField = New ciSBField

                loField.Name = (CType(viSBItem.Fields(liIndex), ciSBField)).Name
                loField.Value = (CType(viSBItem.Fields(liIndex), ciSBField)).Value

                Me.Fields.Add(loField, CStr(loField.Name))
                loField = Nothing
            Next
        End If
    End Sub


    ''' <summary>
    ''' Creates fields that carry names only, with Value left as Nothing. An empty argument list
    ''' gives UBound -1, so the loop is skipped and Fields ends up as an empty collection.
    ''' </summary>
    Public Sub Initialize(ByVal ParamArray vKentat() As Object)
        Dim liMax As Integer = UBound(vKentat)
        Dim loField As ciSBField

        prFields = New Collection

        For liIndex As Integer = 0 To liMax
            loField = New ciSBField
            loField.Name = vKentat(liIndex)

            Me.Fields.Add(loField, CStr(loField.Name))
            loField = Nothing
        Next
    End Sub

End Class

''' <summary>
''' Kentän tiedot. Tietokantavastaava kenttätallennus.
''' </summary>
<Serializable()> _
Public Class ciSBField
    'Arvo
    Private prValue As Object

    Public Property Value() As Object
        Get
            Return prValue
        End Get
        Set(ByVal value As Object)
            prValue = value
        End Set
    End Property

    'Nimi
    Private prName As Object

    ''' <summary>
    ''' Typed Object; CISBItem turns it into a Collection key with CStr.
    ''' </summary>
    Public Property Name() As Object
        Get
            Return prName
        End Get
        Set(ByVal value As Object)
            prName = value
        End Set
    End Property

End Class

End Namespace
