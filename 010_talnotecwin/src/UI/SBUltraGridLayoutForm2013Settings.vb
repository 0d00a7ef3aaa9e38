' Holds size and style defaults for a grid layout form: a 700 by 400 form, 89 by 24 buttons, and
' empty style set names for the save button, close button and other controls, all as plain
' settable properties without validation.
Imports System.Windows.Forms
Imports talnotec.win.resources


Namespace UI
    Public Class SBUltraGridLayoutForm2013Settings

        Public Sub New()
            FormWidth = 700
            FormHeight = 400

            ButtonHeight = 24
            ButtonWidth = 89

            SaveButtonStyleSetName = ""
            CloseButtonStyleSetName = ""
            OtherControlsStyleSetName = ""
        End Sub

        Public Property FormWidth As Integer
        Public Property FormHeight As Integer

        Public Property ButtonHeight As Integer
        Public Property ButtonWidth As Integer


        Public Property SaveButtonStyleSetName As String
        Public Property CloseButtonStyleSetName As String
        Public Property OtherControlsStyleSetName As String

    End Class
End Namespace
