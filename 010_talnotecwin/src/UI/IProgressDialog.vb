' Contract for a progress dialog that is shown and closed around work and raises CancelWork;
' ShowProgressDialog's flag tells whether the worker accepts cancelling.
Imports talnotec.win.Controls

Namespace UI

    Public Interface IProgressDialog
        Event CancelWork(ByVal sender As Object, ByVal e As System.EventArgs)

        Function ShowProgressDialog(ByVal vWorkerSupportCancelation As Boolean) As Boolean
        Function CloseProgressDialog() As Boolean
    End Interface
End Namespace
