' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win): the shared
' appearance object, enums, value lists, UI elements and style base types that talnotec.win
' calls, built on System.Windows.Forms. Only the members the callers use are here.

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum Alpha
        [Default] = 0
        Opaque = 1
        Transparent = 2
    End Enum

    Public Enum AutoCompleteMode
        [Default] = 0
        None = 1
        Suggest = 2
    End Enum

    Public Enum DropDownStyle
        [Default] = 0
        DropDown = 1
        DropDownList = 2
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Office2007 = 1
        Office2013 = 2
    End Enum

    Public Enum GradientAlignment
        [Default] = 0
        Element = 1
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None = 1
        Vertical = 2
        Horizontal = 3
    End Enum

    Public Enum HeaderStyle
        [Default] = 0
        WindowsXPCommand = 1
    End Enum

    Public Enum TextTrimming
        [Default] = 0
        EllipsisCharacter = 1
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None = 1
        Solid = 2
        Dotted = 3
    End Enum

    <Flags>
    Public Enum DrawPhase
        None = 0
        BeforeDrawElement = 1
        AfterDrawElement = 2
    End Enum

    ''' <summary>Colours and image of one element; holders keep it and the controls read it.</summary>
    Public Class Appearance
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property BorderAlpha As Alpha
        Public Property Image As Object

        Public Sub Reset()
            BackColor = Color.Empty
            BackColor2 = Color.Empty
            BorderColor = Color.Empty
            ForeColor = Color.Empty
            BackGradientStyle = GradientStyle.Default
            BackGradientAlignment = GradientAlignment.Default
            TextTrimming = TextTrimming.Default
            BorderAlpha = Alpha.Default
            Image = Nothing
        End Sub
    End Class

    ''' <summary>A control that takes a style set name (the buttons and grids).</summary>
    Public Interface UltraControlBase
        Property StyleSetName As String
        Property StyleLibraryName As String
        ReadOnly Property Controls As Control.ControlCollection
    End Interface

    ''' <summary>A component that takes a style set name (the form and toolbars managers).</summary>
    Public Class UltraStylableComponent
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>
        ''' Only stored: no style is applied, whereas in Infragistics the name picks a style set of
        ''' the loaded style library.
        ''' </summary>
        Public Property StyleSetName As String

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Inner spacing of a group box; only kept.</summary>
    Public Class Margins
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
    End Class

    ''' <summary>The client area panel of an UltraPanel.</summary>
    Public Class IGPanel
        Inherits Panel
    End Class

    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String

        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue
            Me.DisplayText = displayText
        End Sub

        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemEnumerator
        Inherits [Shared].ListEnumerator(Of ValueListItem)

        Friend Sub New(items As IList(Of ValueListItem))
            MyBase.New(items)
        End Sub
    End Class

    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)

        Public Shadows Function GetEnumerator() As ValueListItemEnumerator
            Return New ValueListItemEnumerator(Items)
        End Function
    End Class

    Public Class ValueList
        Public ReadOnly Property ValueListItems As New ValueListItemsCollection

        Public Function FindByDataValue(dataValue As Object) As ValueListItem
            For Each item In ValueListItems
                If Object.Equals(item.DataValue, dataValue) Then Return item
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>A rectangle of a drawn control, with its parent and the elements inside it, for hit tests.</summary>
    Public Class UIElement
        Public Property Parent As UIElement
        Public Property RectInsideBorders As Rectangle
        Friend ReadOnly ChildElements As New List(Of UIElement)

        ''' <summary>The innermost element at the point, or Nothing outside this one.</summary>
        Public Function ElementFromPoint(point As Point) As UIElement
            If Not RectInsideBorders.Contains(point) Then Return Nothing
            For Each child In ChildElements
                Dim hit = child.ElementFromPoint(point)
                If hit IsNot Nothing Then Return hit
            Next
            Return Me
        End Function

        Friend Function AddChild(child As UIElement) As UIElement
            child.Parent = Me
            ChildElements.Add(child)
            Return child
        End Function

        Public Function GetAncestor(type As Type) As UIElement
            Dim element = Me
            While element IsNot Nothing AndAlso Not type.IsInstanceOfType(element)
                element = element.Parent
            End While
            Return element
        End Function
    End Class

    Public Class TextUIElement
        Inherits UIElement
    End Class

    Public Class UIElementDrawParams
        Public Property Element As UIElement
        Public Property DrawPhase As DrawPhase
        Public Property Graphics As Graphics
    End Class

    Public Interface IUIElementDrawFilter
        Function DrawElement(drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean
        Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase
    End Interface

End Namespace
