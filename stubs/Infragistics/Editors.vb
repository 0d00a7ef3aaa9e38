' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win.UltraWinEditors):
' text, check and combo editors on TextBox, CheckBox and ComboBox.

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Property Appearance As Appearance
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        ''' <summary>Like the editor it stands for, it takes a transparent background.</summary>
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        ''' <summary>
        ''' This stub keeps only two border states: any style other than None becomes a FixedSingle
        ''' TextBox border and reads back as Solid, whereas the Infragistics editor draws each
        ''' UIElementBorderStyle in its own way.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return If(MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None, UIElementBorderStyle.None, UIElementBorderStyle.Solid)
            End Get
            Set(value As UIElementBorderStyle)
                MyBase.BorderStyle = If(value = UIElementBorderStyle.None, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A ComboBox whose Value is the selected item's ValueMember value and whose Items
    ''' are value list items built from the list it shows.</summary>
    Public Class UltraComboEditor
        Inherits ComboBox

        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Shadows Property AutoCompleteMode As AutoCompleteMode

        Public Shadows Property DropDownStyle As DropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, DropDownStyle.DropDownList, DropDownStyle.DropDown)
            End Get
            Set(value As DropDownStyle)
                MyBase.DropDownStyle = If(value = DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        ''' <summary>
        ''' This stub builds a new collection from the ComboBox items on every read, so adding to it
        ''' leaves the combo unchanged, unlike the Infragistics editor, whose Items is the live list
        ''' that it shows.
        ''' </summary>
        Public Shadows ReadOnly Property Items As ValueListItemsCollection
            Get
                Dim list As New ValueListItemsCollection
                For Each item In MyBase.Items
                    list.Add(New ValueListItem(DataValueOf(item), GetItemText(item)))
                Next
                Return list
            End Get
        End Property

        Public Property Value As Object
            Get
                Return If(SelectedIndex < 0, Nothing, DataValueOf(SelectedItem))
            End Get
            Set(value As Object)
                SelectedIndex = -1
                For i = 0 To MyBase.Items.Count - 1
                    If Object.Equals(DataValueOf(MyBase.Items(i)), value) Then
                        SelectedIndex = i
                        Exit For
                    End If
                Next
            End Set
        End Property

        Private Function DataValueOf(item As Object) As Object
            Return If(String.IsNullOrEmpty(ValueMember), item, FilterItemOnProperty(item, ValueMember))
        End Function
    End Class

End Namespace
