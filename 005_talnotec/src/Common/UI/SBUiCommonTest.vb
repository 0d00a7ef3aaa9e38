' Test shows a message box with a fixed text.
Imports System.Diagnostics.FileVersionInfo
Imports System.Reflection.Assembly
Namespace Common.UI
Public Class SBUiCommonTest
    Public Shared Sub Test()
        MsgBox("Testi")
    End Sub
End Class
End Namespace
