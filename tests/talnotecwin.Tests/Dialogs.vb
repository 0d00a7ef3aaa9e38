Imports System.Windows.Forms

''' <summary>Answers the dialogs the code under test opens: once a form of the given type is
''' shown, it runs the given action on it (from a timer of the dialog's own message loop).
''' The example (examples/talnotecwin) uses it too, with a longer delay.</summary>
Public Module Dialogs
    Public Function WhenShown(Of T As Form)(answer As Action(Of T), Optional delay As Integer = 50, Optional which As Func(Of T, Boolean) = Nothing) As Timer
        Dim timer As New Timer With {.Interval = delay}
        AddHandler timer.Tick, Sub()
                                   Dim shown = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(f) f.Visible AndAlso (which Is Nothing OrElse which(f)))
                                   If shown Is Nothing Then Return
                                   timer.Dispose()
                                   answer(shown)
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>The control with this name anywhere on the form.</summary>
    Public Function Find(Of T As Control)(form As Control, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Public Sub Click(form As Control, buttonName As String)
        Find(Of Button)(form, buttonName).PerformClick()
    End Sub

    ''' <summary>The text a message box shows.</summary>
    Public Function MessageOf(form As Form) As String
        Return Find(Of TextBox)(form, "UltraTextEditor1").Text
    End Function
End Module
