' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win.UltraWinForm): the
' form manager and its dock areas draw the form chrome there; here they only keep their settings
' and leave the ordinary window frame in place.

Namespace Infragistics.Win.UltraWinForm

    Public Enum UltraFormStyle
        [Default] = 0
        Office2013 = 8
    End Enum

    Public Enum DockedPosition
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
    End Enum

    Public Class FormStyleSettings
        Public Property Style As UltraFormStyle
    End Class

    Public Class UltraFormManager
        Inherits UltraStylableComponent

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Form As Form
        Public ReadOnly Property FormStyleSettings As New FormStyleSettings
    End Class

    Public Class UltraFormDockArea
        Inherits Control

        Public Property DockedPosition As DockedPosition
        Public Property FormManager As UltraFormManager
        Public Property InitialResizeAreaExtent As Integer
    End Class

End Namespace
