' Stand-in for the Infragistics WinForms controls (namespace
' Infragistics.Win.UltraActivityIndicator): a ProgressBar that runs as a marquee while started.

Namespace Infragistics.Win.UltraActivityIndicator

    Public Class UltraActivityIndicator
        Inherits ProgressBar

        Public Sub Start(resetPosition As Boolean)
            If resetPosition Then Value = Minimum
            MarqueeAnimationSpeed = 30
            Style = ProgressBarStyle.Marquee
        End Sub

        Public Sub [Stop]()
            Style = ProgressBarStyle.Blocks
        End Sub
    End Class

End Namespace
