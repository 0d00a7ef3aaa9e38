' Holds a single routine that shows a plain message box.
Namespace UI
Public Class SBWinUICommonTest

    Shared Sub Test()
        MsgBox("Testi")
    End Sub

End Class
End Namespace
