Imports System.Web.Services.Protocols
Imports System.Windows.Forms
Imports System.Xml
Imports talnotec.win.UI
Imports Xunit
Imports Style = talnotec.win.UI.SBWinFormUIZalrorio.pnuMessageFormStyle

''' <summary>Messages, errors and questions as a plain box, the Office 2007 form and the
''' Office 2013 form, with "don't show again".</summary>
Public Class MessageBoxTests
    ''' <summary>
    ''' For each style, the button clicked in the open box must be the value that
    ''' ZalrorioAskQuestion returns.
    ''' </summary>
    <Fact>
    Public Sub TheClickedAnswerComesBackFromEachStyle()
        ' The plain style shows an ordinary Form, so which: picks it by its caption "Plain";
        ' removing "&" lets "&Yes" and "Yes" both match.
        WhenShown(Of Form)(Sub(f) f.Controls.OfType(Of Button)().Single(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick(), which:=Function(f) f.Text = "Plain")
        Assert.Equal(MsgBoxResult.Yes, SBWinFormUIZalrorio.ZalrorioAskQuestion("Save?", MsgBoxStyle.YesNo, "Plain", Style.eniMessageBox))

        ' shown keeps what the box displayed while it was open, so it can be asserted after the
        ' call returns.
        Dim shown As String = Nothing
        WhenShown(Of SBOffice2007MessageBox)(Sub(f)
                                                 ' A Yes/No box must hide OK, so the expected text is
                                                 ' "Save?|False".
                                                 shown = MessageOf(f) & "|" & Find(Of Button)(f, "cmdOk").Visible
                                                 Click(f, "cmdYes")
                                             End Sub)
        ' The handler is registered before this call, and the call returns only after the handler
        ' has clicked cmdYes.
        Assert.Equal(MsgBoxResult.Yes, SBWinFormUIZalrorio.ZalrorioAskQuestion("Save?", MsgBoxStyle.YesNo, "T", Style.eniOffice2007Form))
        Assert.Equal("Save?|False", shown)

        WhenShown(Of SBOffice2013MessageBox)(Sub(f) Click(f, "cmdNo"))
        ' The Question flag is combined with YesNoCancel; clicking cmdNo gives No, not Cancel.
        Assert.Equal(MsgBoxResult.No, SBWinFormUIZalrorio.ZalrorioAskQuestion("Save?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "T", Style.eniOffice2013Form))

        ' The OK/Cancel form of the question reduces the answer to True or False.
        WhenShown(Of SBOffice2013MessageBox)(Sub(f) Click(f, "cmdOk"))
        ' This overload takes no MsgBoxStyle and returns a Boolean; cmdOk gives True.
        Assert.True(SBWinFormUIZalrorio.ZalrorioAskQuestion("Go on?", "T", Style.eniOffice2013Form))
    End Sub

    ''' <summary>
    ''' Closing without a button gives No for Yes/No and False for the OK/Cancel overload.
    ''' </summary>
    <Fact>
    Public Sub ClosingWithoutAClickGivesTheSafeAnswer()
        WhenShown(Of SBOffice2007MessageBox)(Sub(f) f.Close())
        Assert.Equal(MsgBoxResult.No, SBWinFormUIZalrorio.ZalrorioAskQuestion("Delete?", MsgBoxStyle.YesNo, "T", Style.eniOffice2007Form))
        WhenShown(Of SBOffice2013MessageBox)(Sub(f) f.Close())
        Assert.False(SBWinFormUIZalrorio.ZalrorioAskQuestion("Go on?", "T", Style.eniOffice2013Form))
    End Sub

    ''' <summary>The friendly text is shown and the technical one sits behind the Info button.</summary>
    Private Shared Function ShowErrorAndReadDetails(Of T As Form)(show As Action) As String()
        ' texts(0) gets the main box's text, texts(1) the text of the second box that Info opens.
        Dim texts(1) As String
        WhenShown(Of T)(Sub(f)
                            texts(0) = MessageOf(f)
                            ' The inner handler is registered inside the outer one and before
                            ' cmdInfo is clicked, so it catches the details box and not the main
                            ' box, which is already open.
                            WhenShown(Of T)(Sub(info)
                                                texts(1) = MessageOf(info)
                                                Click(info, "cmdOk")
                                            End Sub)
                            ' Info comes before OK, because OK closes the main box and ends the
                            ' exchange.
                            Click(f, "cmdInfo")
                            Click(f, "cmdOk")
                        End Sub)
        ' Both handlers run during this call, so texts is filled by the time it returns.
        show()
        Return texts
    End Function

    <Fact>
    Public Sub ErrorsShowTheFriendlyTextWithTheDetailsBehindInfo()
        Dim doc As New XmlDocument
        Dim detail = doc.CreateElement("detail")
        ' detail has no child yet, which is the empty case.
        Dim emptyDetail As New SoapException("Server said no", SoapException.ServerFaultCode, "", detail)
        ' An empty SOAP detail falls back to the exception's message.
        Assert.Equal({"Could not save", "Server said no"}, ShowErrorAndReadDetails(Of SBOffice2013MessageBox)(
            Sub() SBWinFormUIZalrorio.ZalrorioShowError("Could not save", emptyDetail, "T", Style.eniOffice2013Form)))

        ' The same detail element is reused; appending fault makes it non-empty, and the box shows
        ' Code and Message joined by a space: "E1 Not found".
        Dim fault = doc.CreateElement("fault")
        fault.SetAttribute("Code", "E1")
        fault.SetAttribute("Message", "Not found")
        detail.AppendChild(fault)
        Dim withDetail As New SoapException("Server said no", SoapException.ServerFaultCode, "", detail)
        Assert.Equal({"Could not save", "E1 Not found"}, ShowErrorAndReadDetails(Of SBOffice2007MessageBox)(
            Sub() SBWinFormUIZalrorio.ZalrorioShowError("Could not save", withDetail, "T", Style.eniOffice2007Form)))
    End Sub

    <Fact>
    Public Sub AnErrorWithoutFriendlyTextShowsTheErrorItselfWithNoInfoButton()
        ' The overload with only a message uses it as the main text and hides cmdInfo: "disk
        ' full|False".
        Dim shown As String = Nothing
        WhenShown(Of SBOffice2007MessageBox)(Sub(f)
                                                 shown = MessageOf(f) & "|" & Find(Of Button)(f, "cmdInfo").Visible
                                                 Click(f, "cmdOk")
                                             End Sub)
        SBWinFormUIZalrorio.ZalrorioShowError("disk full", "T", Style.eniOffice2007Form)
        Assert.Equal("disk full|False", shown)
    End Sub

    <Fact>
    Public Sub AnErrorWithoutDetailsShowsTheFriendlyTextWithNoInfoButton()
        ' Both form styles are checked; the handler matches a generic Form, so which: picks it by
        ' the caption "T".
        For Each formStyle In {Style.eniOffice2007Form, Style.eniOffice2013Form}
            Dim shown As String = Nothing
            Using WhenShown(Of Form)(Sub(f)
                                         shown = MessageOf(f) & "|" & Find(Of Button)(f, "cmdInfo").Visible
                                         Click(f, "cmdOk")
                                     End Sub, which:=Function(f) f.Text = "T")
                ' CStr(Nothing) selects the overload whose details are a String and passes no
                ' details.
                SBWinFormUIZalrorio.ZalrorioShowError("Could not save", CStr(Nothing), "T", formStyle)
            End Using
            Assert.Equal("Could not save|False", shown)
        Next
    End Sub

    <Fact>
    Public Sub ARightToLeftQuestionKeepsItsButtons()
        ' Right alignment and right-to-left reading are added to YesNo; laying out the buttons
        ' must still end and keep No as the preset.
        Dim style = MsgBoxStyle.YesNo Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading
        Using box2007 As New SBOffice2007MessageBox, box2013 As New SBOffice2013MessageBox(Nothing)
            ' On a thread of its own, so that a button loop that never ends fails the case.
            Dim buttons As New Threading.Thread(Sub()
                                                    ' VisibleButtons is called on boxes that are never
                                                    ' shown, so no dialog opens.
                                                    box2007.VisibleButtons(style)
                                                    box2013.VisibleButtons(style)
                                                End Sub) With {.IsBackground = True}
            buttons.Start()
            ' Join returns False if the thread is still running after 10 seconds, and IsBackground
            ' lets the process exit even then.
            Assert.True(buttons.Join(10000))
            ' A Yes/No box presets No and takes No for Enter and Escape.
            Assert.Equal({"No", "cmdNo"}, {box2007.MessageDialogResult.ToString(), CType(box2007.AcceptButton, Control).Name})
            ' Both styles preset No, so Enter also answers No.
            Assert.Equal({"No", "cmdNo"}, {box2013.MessageDialogResult.ToString(), CType(box2013.AcceptButton, Control).Name})
        End Using
    End Sub

    <Fact>
    Public Sub RetryQuestionsShowRetryAndPresetTheAnswerThatStops()
        ' AbortRetryIgnore presets Abort in both styles, and in the 2013 box Escape, through
        ' CancelButton, is cmdAbort.
        Using box2007 As New SBOffice2007MessageBox, box2013 As New SBOffice2013MessageBox(Nothing)
            box2007.VisibleButtons(MsgBoxStyle.AbortRetryIgnore)
            box2013.VisibleButtons(MsgBoxStyle.AbortRetryIgnore)
            Assert.Equal({MsgBoxResult.Abort, MsgBoxResult.Abort}, {box2007.MessageDialogResult, box2013.MessageDialogResult})
            Assert.Same(Find(Of Button)(box2013, "cmdAbort"), box2013.CancelButton)
        End Using
        WhenShown(Of SBOffice2013MessageBox)(Sub(f) Click(f, "cmdRetry"))
        ' RetryCancel shows cmdRetry in both styles, and clicking it returns Retry.
        Assert.Equal(MsgBoxResult.Retry, SBWinFormUIZalrorio.ZalrorioAskQuestion("Again?", MsgBoxStyle.RetryCancel, "T", Style.eniOffice2013Form))
        WhenShown(Of SBOffice2007MessageBox)(Sub(f) Click(f, "cmdRetry"))
        Assert.Equal(MsgBoxResult.Retry, SBWinFormUIZalrorio.ZalrorioAskQuestion("Again?", MsgBoxStyle.RetryCancel, "T", Style.eniOffice2007Form))
    End Sub

    ''' <summary>
    ''' remembered is set only when the box is ticked and the clicked answer equals the answer to
    ''' remember, which here is MsgBoxResult.Yes.
    ''' </summary>
    <Fact>
    Public Sub DoNotShowAgainIsRememberedForItsOwnAnswerOnly()
        Dim remembered As Boolean = False
        ' Ticked, but answered No while Yes is the answer to remember: nothing is remembered.
        WhenShown(Of SBOffice2007MessageBox)(Sub(f)
                                                 Find(Of CheckBox)(f, "chkDoNotShow").Checked = True
                                                 Click(f, "cmdNo")
                                             End Sub)
        ' No differs from Yes, so the ByRef remembered stays False.
        Assert.Equal(MsgBoxResult.No, SBWinFormUIZalrorio.ZalrorioAskQuestionWithDoNotShow("Open?", MsgBoxStyle.YesNo, "T", remembered, MsgBoxResult.Yes))
        Assert.False(remembered)

        WhenShown(Of SBOffice2013MessageBox)(Sub(f)
                                                 Find(Of CheckBox)(f, "chkDoNotShow").Checked = True
                                                 Click(f, "cmdYes")
                                             End Sub)
        ' Yes matches the answer to remember, so remembered becomes True.
        Assert.Equal(MsgBoxResult.Yes, SBWinFormUIZalrorio.ZalrorioAskQuestionWithDoNotShow("Open?", MsgBoxStyle.YesNo, "T", remembered, MsgBoxResult.Yes, Style.eniOffice2013Form, Nothing))
        Assert.True(remembered)

        ' Once remembered, no box opens and the remembered answer comes back.
        Dim opened As Boolean = False
        ' Any form captioned "T" would set opened; it must stay False because both calls skip the
        ' box once remembered is True.
        Using WhenShown(Of Form)(Sub(f)
                                     opened = True
                                     f.Close()
                                 End Sub, which:=Function(f) f.Text = "T")
            Assert.Equal(MsgBoxResult.Yes, SBWinFormUIZalrorio.ZalrorioAskQuestionWithDoNotShow("Open?", MsgBoxStyle.YesNo, "T", remembered, MsgBoxResult.Yes, Style.eniOffice2013Form, Nothing))
            SBWinFormUIZalrorio.ZalrorioShowMessageWithDoNotShow("Hi", "T", remembered)
        End Using
        Assert.False(opened)

        ' A message box writes the box's state back, ticked or not.
        Dim hide As Boolean = False
        WhenShown(Of SBOffice2007MessageBox)(Sub(f)
                                                 Find(Of CheckBox)(f, "chkDoNotShow").Checked = True
                                                 Click(f, "cmdOk")
                                             End Sub)
        ' hide starts False and ends True: the message variant copies the tick back whatever was
        ' clicked.
        SBWinFormUIZalrorio.ZalrorioShowMessageWithDoNotShow("Hi", "T", hide)
        Assert.True(hide)
    End Sub

    ''' <summary>
    ''' 300 characters in a 520-wide box: the text box's right edge must lie within 10 pixels of the
    ''' table's width.
    ''' </summary>
    <Fact>
    Public Sub ANarrowBoxKeepsItsTextInside()
        Dim text As Control = Nothing, table As Control = Nothing
        WhenShown(Of SBOffice2013MessageBox)(Sub(f)
                                                 text = Find(Of TextBox)(f, "UltraTextEditor1")
                                                 table = Find(Of TableLayoutPanel)(f, "TableLayoutPanel1")
                                                 Click(f, "cmdOk")
                                             End Sub)
        SBWinFormUIZalrorio.ZalrorioShowMessage(New String("x"c, 300), "T", Style.eniOffice2013Form, New SBOffice2013MessageBoxSettings With {.MessageBoxWidth = 520})
        Assert.InRange(text.Right, table.Width - 10, table.Width)
    End Sub
End Class
