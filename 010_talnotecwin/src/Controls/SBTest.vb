' Clicking Button1 moves it flush against its container's left edge.
Namespace Controls
Public Class SBTest

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Left is measured from the parent container, not the screen.
        Me.Button1.Left = 0
    End Sub
End Class
End Namespace
