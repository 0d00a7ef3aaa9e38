' Example of the WinForms library (010_talnotecwin): opens its message boxes, progress dialogs,
' desktop alert and formatted text from their real classes the way a program would, and answers
' each dialog itself after a moment (a timer clicks the button), so it runs unattended. It prints
' what comes back. Run it under xvfb-run (see the README).
Imports System.ComponentModel
Imports System.Globalization
Imports System.Web.Services.Protocols
Imports System.Windows.Forms
Imports System.Xml
Imports talnotec.win
Imports talnotec.win.UI
Imports Style = talnotec.win.UI.SBWinFormUIZalrorio.pnuMessageFormStyle

Module Program
    ''' <summary>After a moment (Dialogs.vb, shared with the tests), answers the newest shown form of type T.</summary>
    Private Sub Answer(Of T As Form)(action As Action(Of T))
        ' Every answer here uses the same delay, and it has to be armed before the call that shows
        ' the dialog, since that call blocks until it is answered.
        WhenShown(action, 600)
    End Sub

    ''' <summary>Clicks a button of the form and tells which, with the text the form shows.</summary>
    Private Sub Press(form As Form, name As String)
        ' Prints the text of the form's UltraTextEditor1 if it has one; ?. turns a missing control
        ' into Nothing, which prints as an empty string.
        Console.WriteLine("  [{0}] ""{1}"" -> {2}", form.GetType().Name, form.Controls.Find("UltraTextEditor1", True).FirstOrDefault()?.Text, name)
        Click(form, name)
    End Sub

    ''' <summary>
    ''' WinForms dialogs need a single-threaded apartment on the main thread.
    ''' </summary>
    <STAThread>
    Sub Main()
        Messages()
        Progress()
        AlertAndText()
        Language()
        ExamplePart2.Run()
        ' Element 0 of the command line is the program itself, so Skip(1) takes the first real
        ' argument. Without one, a relative default folder is made absolute against the working
        ' directory.
        Dim folder = IO.Path.GetFullPath(If(Environment.GetCommandLineArgs().Skip(1).FirstOrDefault(), "out/talnotecwin-example"))
        ' CreateDirectory does nothing if the folder already exists.
        IO.Directory.CreateDirectory(folder)
        ExamplePart3.Run(folder)
    End Sub

    Private Sub Messages()
        Console.WriteLine("== Messages, errors and questions")
        ' The plain box is only known as a Form, so its first Button is clicked, whatever its
        ' text.
        Answer(Of Form)(Sub(f) f.Controls.OfType(Of Button)().First().PerformClick())
        SBWinFormUIZalrorio.ZalrorioShowMessage("Saved.", "Plain box", Style.eniMessageBox)
        Console.WriteLine("  plain box closed")
        Answer(Of SBOffice2007MessageBox)(Sub(f) Press(f, "cmdOk"))
        SBWinFormUIZalrorio.ZalrorioShowMessage("Saved.", "Office 2007", Style.eniOffice2007Form)

        Answer(Of SBOffice2007MessageBox)(Sub(f) Press(f, "cmdYes"))
        Console.WriteLine("  answer: {0}", SBWinFormUIZalrorio.ZalrorioAskQuestion("Save changes?", MsgBoxStyle.YesNo, "Office 2007", Style.eniOffice2007Form))
        Answer(Of SBOffice2013MessageBox)(Sub(f) Press(f, "cmdCancel"))
        Console.WriteLine("  answer: {0}", SBWinFormUIZalrorio.ZalrorioAskQuestion("Save changes?", MsgBoxStyle.YesNoCancel, "Office 2013", Style.eniOffice2013Form))

        ' An error with its details behind the Info button: the details open in a second box.
        Dim detail = New XmlDocument().CreateElement("detail")
        ' Inside the first answer, a second one is armed for the details box before Info is
        ' pressed, since that press opens it. OK on the error box follows once the details box is
        ' closed.
        Answer(Of SBOffice2013MessageBox)(Sub(f)
                                              Answer(Of SBOffice2013MessageBox)(Sub(info) Press(info, "cmdOk"))
                                              Press(f, "cmdInfo")
                                              Press(f, "cmdOk")
                                          End Sub)
        SBWinFormUIZalrorio.ZalrorioShowError("The order could not be saved.", New SoapException("Lock server refused the order", SoapException.ServerFaultCode, "", detail), "Office 2013", Style.eniOffice2013Form)

        Dim dontAsk As Boolean = False
        Answer(Of SBOffice2013MessageBox)(Sub(f)
                                              ' The do-not-show box is ticked before Yes, so the
                                              ' choice is handed back through dontAsk.
                                              DirectCast(f.Controls.Find("chkDoNotShow", True)(0), CheckBox).Checked = True
                                              Press(f, "cmdYes")
                                          End Sub)
        Dim first = SBWinFormUIZalrorio.ZalrorioAskQuestionWithDoNotShow("Open the file?", MsgBoxStyle.YesNo, "Office 2013", dontAsk, MsgBoxResult.Yes, Style.eniOffice2013Form, Nothing)
        ' Only one answer is armed for these two calls; the second runs with dontAsk as the first
        ' call left it.
        Dim second = SBWinFormUIZalrorio.ZalrorioAskQuestionWithDoNotShow("Open the file?", MsgBoxStyle.YesNo, "Office 2013", dontAsk, MsgBoxResult.Yes, Style.eniOffice2013Form, Nothing)
        Console.WriteLine("  don't ask again: first answer {0}, remembered {1}, second answer {2} (no box shown)", first, dontAsk, second)
    End Sub

    Private Sub Progress()
        Console.WriteLine("== Progress dialogs")
        ' Both dialog types are driven only through IProgressDialog, so they go through identical
        ' steps.
        For Each dialog As IProgressDialog In {New SBProgressDialog(), New SBInfragisticsProgressDialog()}
            Dim worker As New BackgroundWorker With {.WorkerSupportsCancellation = True}
            ' The work only waits, checking every 50 ms for a cancel request, and then marks
            ' itself cancelled.
            AddHandler worker.DoWork, Sub(s, e)
                                          While Not worker.CancellationPending
                                              Threading.Thread.Sleep(50)
                                          End While
                                          e.Cancel = True
                                      End Sub
            ' Cancel asks the worker to stop, waits for it with a limit of 5, and only then closes
            ' the dialog, so the printout below can tell whether the work is still busy.
            AddHandler dialog.CancelWork, Sub()
                                              Console.WriteLine("  {0}: Cancel clicked, work asked to stop", dialog.GetType().Name)
                                              worker.CancelAsync()
                                              SBWinHelper.WaitUntilBackgroundWorkDoneOrCancelled(worker, 5)
                                              dialog.CloseProgressDialog()
                                          End Sub
            Answer(Of Form)(Sub(f) Press(f, "cmdCancel"))
            ' The worker starts before ShowProgressDialog, which blocks until the dialog is closed
            ' from CancelWork.
            worker.RunWorkerAsync()
            dialog.ShowProgressDialog(True)
            Console.WriteLine("  {0} closed; work still running: {1}", dialog.GetType().Name, worker.IsBusy)
        Next
    End Sub

    Private Sub AlertAndText()
        Console.WriteLine("== Desktop alert and formatted text")
        SBDesktopAlert.ShowDesktopAlert("Backup done: 12 files.", "Backup")
        ' The alert is taken to be the newest open form.
        Dim alert = Application.OpenForms.Cast(Of Form)().Last()
        Console.WriteLine("  alert ""{0}"": {1}", alert.Text, alert.Controls.OfType(Of Label)().Single().Text)
        Dim until = Date.Now.AddSeconds(10)
        ' Messages are pumped with DoEvents so the alert can close itself; the loop gives up after
        ' 10 s.
        While alert.Visible AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Console.WriteLine("  alert closed by itself: {0}", Not alert.Visible)

        Using form As New Form With {.Text = "Summary", .Width = 500, .Height = 300}, summary As New SBFormattedBasicSummary With {.Dock = DockStyle.Fill}
            form.Controls.Add(summary)
            ' The summary control holds a single SBFormattedTextEditor, and Single throws
            ' otherwise.
            Dim editor = summary.Controls.OfType(Of SBFormattedTextEditor)().Single()
            editor.AppendPresetsTextLine(SBFormattedTextEditor.PresetsStyleEnum.eniHeader, "Order 17")
            editor.AppendFormattedTextLine(-1, True, False, "3 rows, 2 changed")
            ' {0} in the text is where the link "here", tagged "print", goes.
            editor.AppendTextWithLinkTag("Press {0} to print.", "print", "here", True)
            ' Closes the form as soon as it shows, so ShowDialog returns and the editor can be
            ' read.
            Answer(Of Form)(Sub(f) f.Close())
            form.ShowDialog()
            Console.WriteLine("  markup: {0}", editor.Value)
            ' Line breaks are replaced with " / " so the shown text prints on one line.
            Console.WriteLine("  shown:  {0}", editor.Text.Replace(vbLf, " / "))
        End Using
    End Sub

    Private Sub Language()
        Console.WriteLine("== Infragistics strings for a culture")
        ' Two strings from different Infragistics components are printed to show the strings
        ' chosen for the fi-FI culture.
        SBInfragisticsLanguage.SetCustomizedStrings(New CultureInfo("fi-FI"))
        Console.WriteLine("  grid string AccessibleName_AddNewBoxArea = ""{0}""", Infragistics.Win.UltraWinGrid.Resources.Customizer.GetCustomizedString("AccessibleName_AddNewBoxArea"))
        Console.WriteLine("  tab string AddTabTransaction = ""{0}""", Infragistics.Win.UltraWinTabControl.Resources.Customizer.GetCustomizedString("AddTabTransaction"))
    End Sub
End Module
