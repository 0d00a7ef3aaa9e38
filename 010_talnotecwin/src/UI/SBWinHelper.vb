' Static WinForms helpers that show a Shortcut value as menu text and that wait, with a timeout,
' on a BackgroundWorker after asking it to cancel.
Imports System.ComponentModel

Namespace UI
    Public Class SBWinHelper

        Public Shared Function ParseShortCutEnumNameToUIText(ByVal vShorcut As Shortcut) As String

            If vShorcut = Shortcut.None Then
                Return ""
            End If

            Dim lsText As String

            lsText = vShorcut.ToString

            ' Example: CtrlShiftS becomes Ctrl+Shift+S, while F5 passes through unchanged.
            lsText = lsText.Replace("Ctrl", "Ctrl+")
            lsText = lsText.Replace("Alt", "Alt+")
            lsText = lsText.Replace("Shift", "Shift+")

            Return lsText

        End Function

        Public Shared Sub WaitUntilBackgroundWorkDoneOrCancelled(ByVal voBW As BackgroundWorker, ByVal vTimeoutSec As Integer)

            If voBW.IsBusy Then

                If voBW.WorkerSupportsCancellation Then
                    voBW.CancelAsync()
                End If

                Dim ldtLoopUntil As DateTime = Now.AddSeconds(vTimeoutSec)

                ' DoEvents keeps the UI thread pumping messages so the worker can finish; the loop
                ' exits at the timeout even if the worker is still busy.
                While voBW.IsBusy And Now < ldtLoopUntil
                    Application.DoEvents()
                End While

            End If

        End Sub

    End Class
End Namespace
