' Runs a modal progress dialog for the IProgressDialog contract. ShowProgressDialog starts the
' bar's automatic animation and blocks in ShowDialog until CloseProgressDialog stops it and closes
' the form. The Cancel button, shown only when the worker supports cancelling, raises CancelWork
' and leaves stopping the work to the handler.
Imports talnotec.win.UI

Namespace UI
Public Class SBProgressDialog
    Implements IProgressDialog

    Public Event CancelWork As IProgressDialog.CancelWorkEventHandler Implements IProgressDialog.CancelWork

    Public Function ShowProgressDialog(vWorkerSupportCancelation As Boolean) As Boolean Implements IProgressDialog.ShowProgressDialog
        OsProgressBar1.AutoProgress = True
        Me.cmdCancel.Visible = vWorkerSupportCancelation
        ' ShowDialog does not return until the form closes. The Nothing returned after it converts
        ' to False.
        Me.ShowDialog()

        Return Nothing
    End Function

    Public Function CloseProgressDialog() As Boolean Implements IProgressDialog.CloseProgressDialog
        OsProgressBar1.AutoProgress = False
        Me.Close()

        Return Nothing
    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        RaiseEvent CancelWork(Me, New EventArgs())
    End Sub

    Public Sub New(vFormBackColor As Color, vProgressForeColor As Color, vProgressIndicatorColor As Color)
        InitializeComponent()
        Me.BackColor = vFormBackColor
        OsProgressBar1.ForeColor = vProgressForeColor
        OsProgressBar1.IndicatorColor = vProgressIndicatorColor
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
