' Shows a modal progress dialog with an animated activity indicator and an optional cancel button,
' and reports cancel clicks to subscribers through the CancelWork event.
Namespace UI
Public Class SBInfragisticsProgressDialog
    Inherits System.Windows.Forms.Form
    Implements IProgressDialog

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    Public Event CancelWork(sender As Object, e As EventArgs) Implements IProgressDialog.CancelWork

    Public Function ShowProgressDialog(vWorkerSupportCancelation As Boolean) As Boolean Implements IProgressDialog.ShowProgressDialog
        UltraActivityIndicator1.Start(True)
        cmdCancel.Visible = vWorkerSupportCancelation
        ' ShowDialog blocks until the form closes, so CloseProgressDialog must be called by code
        ' that runs while the dialog is open.
        MyBase.ShowDialog()
    End Function

    Public Function CloseProgressDialog() As Boolean Implements IProgressDialog.CloseProgressDialog
        UltraActivityIndicator1.Stop()
        Me.Close()
    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' The dialog stays open here; whoever handles CancelWork decides when to call
        ' CloseProgressDialog.
        RaiseEvent CancelWork(Me, New EventArgs)
    End Sub
End Class
End Namespace
