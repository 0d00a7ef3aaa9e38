' An UltraLabel whose constructor turns on AutoSizeHeightOnly, so autosizing changes only its
' height.
Imports Infragistics.Win.Misc

Public Class SBUltraLabel
    Inherits UltraLabel

    Public Sub New()
        AutoSizeHeightOnly = True
    End Sub

End Class
