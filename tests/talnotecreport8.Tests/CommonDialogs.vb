Imports System.Reflection
Imports System.Windows.Forms

''' <summary>Answers Mono's own common dialogs (save file, page setup, print) from a timer, as
''' Dialogs.vb does for forms: the form such a dialog shows holds the dialog in its "owner" field,
''' and the dialog's controls are its private fields. The example (examples/talnotecreport8) uses it too.</summary>
Public Module CommonDialogs
    Public Function WhenDialogShown(Of T As CommonDialog)(answer As Action(Of T), Optional delay As Integer = 50) As Timer
        Return WhenShown(Of Form)(Sub(f) answer(DirectCast(OwnerOf(f), T)), delay, Function(f) TypeOf OwnerOf(f) Is T)
    End Function

    Private Function OwnerOf(form As Form) As Object
        Return form.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(form)
    End Function

    ''' <summary>The dialog's (or form's) control or value held in the private field of that name.</summary>
    Public Function Part(Of T)(dialog As Object, name As String) As T
        Dim type = dialog.GetType()
        While type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            type = type.BaseType
        End While
        Return DirectCast(type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), T)
    End Function

    ''' <summary>Types the file name into a save dialog and presses Save.</summary>
    Public Sub SaveAs(dialog As SaveFileDialog, fileName As String)
        Part(Of ComboBox)(dialog, "fileNameComboBox").Text = fileName
        Part(Of Button)(dialog, "openSaveButton").PerformClick()
    End Sub
End Module
