Imports System.Windows.Forms
Imports talnotec.Common.Bus
Imports talnotec.win
Imports talnotec.win.Controls
Imports talnotec.win.UI
Imports Xunit

''' <summary>The modal progress dialogs with Cancel, the desktop alert and formatted text.</summary>
Public Class ProgressAlertTextTests
    ''' <summary>Shows the dialog; the given action runs while it is up and tells what it saw.</summary>
    Private Shared Function ShowProgress(dialog As IProgressDialog, cancellable As Boolean, whileShown As Func(Of Form, String)) As String
        ' The result is captured from inside the callback, because the dialog's own controls can
        ' only be inspected while it is up.
        Dim seen As String = Nothing
        ' The callback is registered before the show call. The dialog is modal, so that call
        ' returns only after the callback has made the dialog close. The filter makes sure the
        ' callback reacts to this dialog and no other form.
        WhenShown(Of Form)(Sub(f) seen = whileShown(f), which:=Function(f) f Is dialog)
        dialog.ShowProgressDialog(cancellable)
        Return seen
    End Function

    <Fact>
    Public Sub CancelAsksTheWorkToStopAndTheWorkClosesTheDialog()
        ' Both dialog types go through the same IProgressDialog steps, so each must behave the
        ' same way.
        For Each dialog As IProgressDialog In {New SBProgressDialog(), New SBInfragisticsProgressDialog()}
            Dim cancelled = 0
            ' The handler plays the part of the work: it counts the request and closes the dialog
            ' itself. That close is what ends the modal call.
            AddHandler dialog.CancelWork, Sub()
                                              cancelled += 1
                                              dialog.CloseProgressDialog()
                                          End Sub
            Dim seen = ShowProgress(dialog, True, Function(f)
                                                      Click(f, "cmdCancel")
                                                      Return "clicked"
                                                  End Function)
            Assert.Equal("clicked", seen)
            ' One Cancel click must raise CancelWork exactly once.
            Assert.Equal(1, cancelled)
            Assert.False(DirectCast(dialog, Form).Visible)
        Next
    End Sub

    <Fact>
    Public Sub WorkThatCannotBeCancelledGetsNoCancelButtonAndTheIndicatorRunsWhileShown()
        Dim plain As New SBProgressDialog()
        Assert.Equal("False|True", ShowProgress(plain, False, Function(f)
                                                                  ' The state is joined as "cancel button
                                                                  ' visible|indicator running". The expected
                                                                  ' "False|True" means a non-cancellable dialog hides
                                                                  ' Cancel and its progress bar animates while shown.
                                                                  Dim state = Find(Of Button)(f, "cmdCancel").Visible & "|" & Find(Of OSProgressBar)(f, "OsProgressBar1").AutoProgress
                                                                  plain.CloseProgressDialog()
                                                                  Return state
                                                              End Function))
        ' Closing the dialog turns the animation off again.
        Assert.False(Find(Of OSProgressBar)(plain, "OsProgressBar1").AutoProgress)

        Dim styled As New SBInfragisticsProgressDialog()
        ' The styled dialog shows activity through the bar's style instead: Marquee while shown,
        ' and Blocks after closing (checked below).
        Assert.Equal("False|Marquee", ShowProgress(styled, False, Function(f)
                                                                      Dim state = Find(Of Button)(f, "cmdCancel").Visible & "|" & Find(Of ProgressBar)(f, "UltraActivityIndicator1").Style.ToString()
                                                                      styled.CloseProgressDialog()
                                                                      Return state
                                                                  End Function))
        Assert.Equal(ProgressBarStyle.Blocks, Find(Of ProgressBar)(styled, "UltraActivityIndicator1").Style)
    End Sub

    <Fact>
    Public Sub DesktopAlertShowsTextOrErrorUnderTheTitle()
        Dim err As New SBErr
        err.SetError(42, "Disk full")
        SBDesktopAlert.ShowDesktopAlert("Backup done", "Backup")
        SBDesktopAlert.ShowDesktopAlert(err, "Backup errors")
        ' The alerts are picked out by their titles, which both start with "Backup". The expected
        ' pair in the next line relies on the open forms being listed in the order the alerts were
        ' shown.
        Dim alerts = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text.StartsWith("Backup")).ToList()
        Assert.Equal({"Backup done", err.ToString()}, alerts.Select(Function(f) f.Controls.OfType(Of Label)().Single().Text))
        Assert.True(alerts.All(Function(f) f.TopMost AndAlso f.Visible))
        ' The alerts are closed so they stay out of later tests.
        alerts.ForEach(Sub(f) f.Close())
    End Sub

    <Fact>
    Public Sub FormattedTextKeepsItsMarkupAndShowsItAsText()
        Using summary As New SBFormattedBasicSummary
            Dim editor = summary.Controls.OfType(Of SBFormattedTextEditor)().Single()
            ' The editor is read-only, but the Append methods still add text.
            Assert.True(editor.ReadOnly)
            editor.AppendPresetsTextLine(SBFormattedTextEditor.PresetsStyleEnum.eniHeader, "Summary")
            editor.AppendTextWithLinkTag("Press {0} to print.", "print", "here", True)
            editor.AppendTextWithLinkTag("No link.", "print", "here", False)
            editor.AppendFormattedText(-1, True, True, "a" & vbCrLf & "b")
            ' The header preset becomes a span with font-size 5. With True, "here" replaces {0}
            ' inside an anchor to "print"; with False, only the plain text is added. Index -1 with
            ' both flags makes a bold italic span, and the CrLf inside it becomes <br/>.
            Assert.Equal("<span style=""font-size:5;font-weight:normal;"">Summary<br/></span>Press <a href=""print"">here</a> to print.<br/>No link.<span style=""font-weight:bold;font-style:italic;"">a<br/>b</span>", editor.Value)
            ' In the plain text each <br/> becomes a line feed. "No link." and "a" run together
            ' because AppendFormattedText adds no break before its text.
            Assert.Equal("Summary" & vbLf & "Press here to print." & vbLf & "No link.a" & vbLf & "b", editor.Text)
            editor.Clear()
            Assert.Equal("", editor.Text)
        End Using
    End Sub
End Class
