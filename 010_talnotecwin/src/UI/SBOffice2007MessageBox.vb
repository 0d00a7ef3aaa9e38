Imports Infragistics.Win.UltraWinEditors
Imports talnotec.win.UI

Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars

Namespace UI
''' <summary>
''' This form is used when ever the old Visual Basic Net MessageBox-method
''' is not suitable.
''' </summary>
Public Class SBOffice2007MessageBox

    ''' <summary>
    ''' This can be used to
    ''' show an Info button on this form. The value is to be shown
    ''' on the form if it has a value with a length > 0 at the model time,
    ''' leave the value as an empty string in which case the info button will
    ''' not be visible.
    ''' </summary>
    ''' <remarks></remarks>
    Public MoreInfoText As String = ""

    ''' <summary>
    ''' VisibleButtons presets this field and the button handlers overwrite it. It is read after
    ''' ShowDialog returns and before Dispose.
    ''' </summary>
    Public MessageDialogResult As MsgBoxResult

    ''' <summary>
    ''' This shows a modal question with the buttons and default from vStyle and returns the button
    ''' chosen. No Info button is shown because MoreInfoText is empty.
    ''' </summary>
    Public Shared Function ZalrorioAskQuestion(ByVal vQuestionText As String, _
                    ByVal vStyle As MsgBoxStyle, ByVal vTitle As String) _
            As MsgBoxResult
        '
        '
        Dim objMessageBox As SBOffice2007MessageBox
        Dim enuMessageBoxResult As MsgBoxResult
        '
        objMessageBox = New SBOffice2007MessageBox()
        objMessageBox.UltraTextEditor1.Text = vQuestionText
        objMessageBox.MoreInfoText = ""
        objMessageBox.Text = vTitle
        objMessageBox.ShowQuestion(vStyle)
        ' The result is copied before Dispose, because the form is not used after that.
        enuMessageBoxResult = objMessageBox.MessageDialogResult
        objMessageBox.Dispose()
        '
        Return enuMessageBoxResult
        '
    End Function
    ''' <summary>
    ''' This function can be used to show a message and a Do Not Show -
    ''' checkbox. The function returns a value which corresponds
    ''' to the message box result of the default message box, unless the 
    ''' Do Not Show option has been selected in the message box. In this case
    ''' the return value depends from the value that has been set. In practice
    ''' only one of the buttons (Yes, No, Ok or Cancel) can
    ''' be selected for a specific message, the value of this parameter will
    ''' depend on the implemented buttons. The program will set the Do Not Show 
    ''' flag to value true if this options was selected AND the buttons was 
    ''' selected before pressing Ok. Otherwise the flag will be left "False".
    ''' </summary>
    ''' <param name="vQuestionText"></param>
    ''' <param name="vStyle"></param>
    ''' <param name="vTitle"></param>
    ''' <param name="vrDoNotShowPropertyValue">
    ''' The program uses key / value pairs in property
    ''' files. This is the value that will be returned via this parameter as an ByRef.
    ''' </param>
    ''' <param name="vDoNotShowReturnValue">This is a value from MsgBoxResult. The value
    ''' corresponds to one of the buttons on the message box, a message box
    ''' can always have max one of the Yes, No, Ok / Cancel - buttons.
    ''' </param>
    ''' <returns>In case the "Don't show"-option is not checked, the function 
    ''' return the MsgBoxResult of the selected button. In case the "Don't show" 
    ''' was checked, value will correspond to the value invoked with
    ''' vDoNotShowReturnValue-parameter.</returns>
    ''' <remarks></remarks>
    Public Shared Function ZalrorioAskQuestionWithDoNotShow(ByVal vQuestionText As String, _
                    ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, _
                    ByRef vrDoNotShowPropertyValue As Boolean, _
                    ByVal vDoNotShowReturnValue As MsgBoxResult) As MsgBoxResult
        '
        '
        Dim objMessageBox As SBOffice2007MessageBox
        ' If the flag is already True, the dialog is skipped and vDoNotShowReturnValue is returned
        ' without asking.
        Dim enuMessageBoxResult As MsgBoxResult
        '
        If vrDoNotShowPropertyValue Then
            '
            ' This has already been selected
            '
            Return vDoNotShowReturnValue
            '
        End If
        '
        objMessageBox = New SBOffice2007MessageBox()
        objMessageBox.UltraTextEditor1.Text = vQuestionText
        objMessageBox.chkDoNotShow.Visible = True
        Select Case vDoNotShowReturnValue
            Case MsgBoxResult.Yes
                ' WString10 is formatted with the caption of the button whose answer will be
                ' remembered.
                objMessageBox.chkDoNotShow.Text = String.Format(My.Resources.UIString.WString10, My.Resources.UIString.cmdYes)
            Case MsgBoxResult.Ok
                objMessageBox.chkDoNotShow.Text = String.Format(My.Resources.UIString.WString10, My.Resources.UIString.cmdOk)
            Case MsgBoxResult.Cancel
                objMessageBox.chkDoNotShow.Text = String.Format(My.Resources.UIString.WString10, My.Resources.UIString.cmdCancel)
            Case MsgBoxResult.No
                objMessageBox.chkDoNotShow.Text = String.Format(My.Resources.UIString.WString10, My.Resources.UIString.cmdNo)
            Case Else
                ' Any other result value hides the checkbox, so the flag can never be set for it.
                objMessageBox.chkDoNotShow.Visible = False
        End Select
        objMessageBox.MoreInfoText = ""
        objMessageBox.Text = vTitle
        objMessageBox.ShowQuestion(vStyle)
        enuMessageBoxResult = objMessageBox.MessageDialogResult
        ' The flag is set only when the box is checked and the chosen button matches
        ' vDoNotShowReturnValue. Example: return value Yes, box checked, user presses No, so the
        ' flag stays False. This function never sets the flag back to False.
        If objMessageBox.chkDoNotShow.Checked Then
            If enuMessageBoxResult = vDoNotShowReturnValue Then
                vrDoNotShowPropertyValue = objMessageBox.chkDoNotShow.Checked
            End If
        End If
        objMessageBox.Dispose()
        objMessageBox = Nothing
        '
        Return enuMessageBoxResult
        '
    End Function

    Public Shared Sub ZalrorioShowError(ByVal vUserFriendlyMessageText As String, _
                        ByVal vErrorText As String, _
                        ByVal vTitle As String)
        '
        '---------------------------------------------------------------
        '
        Dim objMessageBox As SBOffice2007MessageBox
        '
        '---------------------------------------------------------------
        '
        objMessageBox = New SBOffice2007MessageBox()
        '
        '---------------------------------------------------------------
        '
        With objMessageBox
            .Text = vTitle
            ' Nothing and empty user-friendly text are treated alike. The error text becomes the
            ' main text and no Info button appears. Otherwise the error text goes behind the Info
            ' button.
            If IsNothing(vUserFriendlyMessageText) Then
                .MoreInfoText = ""
                .UltraTextEditor1.Text = vErrorText
            ElseIf vUserFriendlyMessageText.Length = 0 Then
                .MoreInfoText = ""
                .UltraTextEditor1.Text = vErrorText
            Else
                .MoreInfoText = If(vErrorText, "")
                .UltraTextEditor1.Text = vUserFriendlyMessageText
                'set also the old style text to the info button thingie
            End If
            '
            '---------------------------------------------------------------
            '
            .ShowMessageBox()
            '
            '---------------------------------------------------------------
            '
            .Dispose()
            '
        End With
        '
        '---------------------------------------------------------------
        '
        objMessageBox = Nothing
        '
        '---------------------------------------------------------------
        '
    End Sub


    ''' <summary>
    ''' This can be used to show a message with a Do Not Show -
    ''' checkbox. This works fully like ZalrorioShowMessage-procedure, except that
    ''' uses a byref parameter that indicates if the message should be shown
    ''' or not. This parameter is set to the state of the checkbox when
    ''' processing the message box has been completed.
    ''' </summary>
    ''' <param name="vMessage">Message text.</param>
    ''' <param name="vTitle">Text to be displayed at the window header.</param>
    ''' <param name="vrDoNotShowPropertyValue">A ByRef -value
    ''' that indicates if the message box should be shown or not.</param>
    ''' <remarks></remarks>
    Public Shared Sub ZalrorioShowMessageWithDoNotShow(ByVal vMessage As String, _
                            ByVal vTitle As String, _
                            ByRef vrDoNotShowPropertyValue As Boolean)
        '
        '---------------------------------------------------------------
        '
        Dim objMessageBox As SBOffice2007MessageBox
        '
        '---------------------------------------------------------------
        '
        'Check if the user-specific user preferences show that this type 
        'of message should be shown if it is still needed to be shown
        If vrDoNotShowPropertyValue Then Exit Sub
        '
        '---------------------------------------------------------------
        '
        objMessageBox = New SBOffice2007MessageBox()
        '
        '---------------------------------------------------------------
        '
        With objMessageBox
            '
            'Set visibility of checkbox
            '
            .chkDoNotShow.Visible = True
            .chkDoNotShow.Text = My.Resources.UIString.WString9
            .Text = vTitle
            .MoreInfoText = ""
            .UltraTextEditor1.Text = vMessage
            ' After the dialog closes, the ByRef flag is overwritten with the checkbox state, so
            ' an unchecked box writes False.
            .ShowMessageBox()
            '
            'Save to user specific settings that this type of message
            'should / should not be shown. One can change this setting
            'later.
            '
            vrDoNotShowPropertyValue = .chkDoNotShow.Checked
            '
            .Dispose()
            '
        End With
        '
        '---------------------------------------------------------------
        '
        objMessageBox = Nothing
        '
        '---------------------------------------------------------------
        '
    End Sub

    ''' <summary>
    ''' Shows a message in the ordinary way on the screen
    ''' (Namely, it acts pretty much like MessageBox.Show), but in the
    ''' Office 2007 style form instead of the normal Windows style 
    ''' you get with just MessageBox.Show.
    ''' </summary>
    ''' <param name="vMessage">The message to be shown.</param>
    ''' <param name="vTitle">The text to be shown as the title 
    ''' of the form.</param>
    ''' <remarks></remarks>
    Public Shared Sub ZalrorioShowMessage(ByVal vMessage As String, _
                        ByVal vTitle As String)
        '
        '---------------------------------------------------------------
        '
        Dim objMessageBox As SBOffice2007MessageBox
        '
        '---------------------------------------------------------------
        '
        objMessageBox = New SBOffice2007MessageBox()
        '
        '---------------------------------------------------------------
        '
        objMessageBox.Text = vTitle
        objMessageBox.MoreInfoText = ""
        objMessageBox.UltraTextEditor1.Text = vMessage
        objMessageBox.ShowMessageBox()
        objMessageBox.Dispose()
        '
        '---------------------------------------------------------------
        '
    End Sub

    ''' <summary>
    ''' This sets according to the style which buttons should be visible.
    ''' This also sets the focus to the properly chosen button and assign
    ''' escape button. In addition, this sets MessageDialogResult to the proper
    ''' default result that would result if we didn't show any message box
    ''' at all but only the default button would be selected by the user.
    ''' </summary>
    ''' <param name="vStyle"></param>
    ''' <remarks></remarks>
    Public Sub VisibleButtons(ByVal vStyle As MsgBoxStyle)
        '
        '---------------------------------------------------------------
        '
        'Check in any case that unwanted buttons are not visible
        cmdInfo.Visible = False
        ' All buttons are hidden first, so a style that matches no case below shows no answer
        ' button.
        cmdOk.Visible = False
        cmdCancel.Visible = False
        cmdYes.Visible = False
        cmdNo.Visible = False
        cmdAbort.Visible = False
        cmdRetry.Visible = False
        cmdIgnore.Visible = False
        '
        '---------------------------------------------------------------
        '
        'Look at the vbStyle and then set the buttons visible which
        'should be visible.
        '
        '---------------------------------------------------------------
        '
        Dim intReminder As Integer
        Dim intDivider As Integer

        ' The loop strips flag bits from 262144 down to 8, one power of two at a time, leaving the
        ' button set in the low three bits. Example: YesNo (4) + Question (32) + DefaultButton2
        ' (256) = 292; 256 and 32 are subtracted and 4 remains.
        intDivider = 262144
        ' Flag bits above the divider are dropped before the loop.
        intReminder = CInt(vStyle) And (intDivider * 2 - 1)

        ' The loop runs until both the remainder and the divider are below 8; powers of two halve
        ' exactly down to 4, so the divider never skips a bit in that range.
        While intReminder >= 8 Or intDivider >= 8
            If (intReminder - intDivider) >= 0 Then
                intReminder = intReminder - intDivider
                intDivider = CInt(intDivider / 2)
            Else
                intDivider = CInt(intDivider / 2)
            End If
        End While

        Select Case intReminder
            Case MsgBoxStyle.OkCancel
                cmdOk.Visible = True
                cmdCancel.Visible = True
                ' Enter and Escape both map to the non-committing button. The highlighted default
                ' is chosen separately through focus.
                Me.AcceptButton = cmdCancel
                Me.CancelButton = cmdCancel
                ' This preset is what callers read if the form closes without a button click, for
                ' example through the title bar close box.
                MessageDialogResult = MsgBoxResult.Cancel
                SetFocusToButton(vStyle, cmdOk, cmdCancel, Nothing)
            Case MsgBoxStyle.OkOnly
                cmdOk.Visible = True
                Me.CancelButton = cmdOk
                Me.AcceptButton = cmdOk
                MessageDialogResult = MsgBoxResult.Ok
                SetFocusToButton(vStyle, cmdOk, Nothing, Nothing)
            Case MsgBoxStyle.YesNo
                cmdYes.Visible = True
                cmdNo.Visible = True
                Me.AcceptButton = cmdNo
                Me.CancelButton = cmdNo
                MessageDialogResult = MsgBoxResult.No
                SetFocusToButton(vStyle, cmdYes, cmdNo, Nothing)
            Case MsgBoxStyle.YesNoCancel
                cmdYes.Visible = True
                cmdNo.Visible = True
                cmdCancel.Visible = True
                Me.AcceptButton = cmdCancel
                Me.CancelButton = cmdCancel
                MessageDialogResult = MsgBoxResult.Cancel
                SetFocusToButton(vStyle, cmdYes, cmdNo, cmdCancel)
            Case MsgBoxStyle.AbortRetryIgnore
                cmdAbort.Visible = True
                cmdRetry.Visible = True
                cmdIgnore.Visible = True
                Me.AcceptButton = cmdAbort
                Me.CancelButton = cmdAbort
                MessageDialogResult = MsgBoxResult.Abort
                SetFocusToButton(vStyle, cmdAbort, cmdRetry, cmdIgnore)
            Case MsgBoxStyle.RetryCancel
                cmdRetry.Visible = True
                cmdCancel.Visible = True
                Me.AcceptButton = cmdCancel
                Me.CancelButton = cmdCancel
                MessageDialogResult = MsgBoxResult.Cancel
                SetFocusToButton(vStyle, cmdRetry, cmdCancel, Nothing)
        End Select
        '
        '---------------------------------------------------------------
        '
        'Remember to make info button visible if applies
        If MoreInfoText.Length > 0 Then
            cmdInfo.Visible = True
        End If
        '
        '---------------------------------------------------------------
        '
    End Sub

    ''' <summary>
    ''' This only records the button to focus. The focus itself is applied in the Activated handler.
    ''' </summary>
    Private Sub SetFocusToButton(ByVal vStyle As MsgBoxStyle, _
                                 ByVal vButton1 As System.Windows.Forms.Button, _
                                 ByVal vButton2 As System.Windows.Forms.Button, _
                                 ByVal vButton3 As System.Windows.Forms.Button)
        '
        '---------------------------------------------------------------
        '
        'According to vbStyle set the focus to button on the screen which
        'is the default button. (First, second or third button).
        '
        Dim blnIsOn As Boolean
        blnIsOn = True
        '
        '---------------------------------------------------------------
        '
        Select Case blnIsOn
            ' Select Case on True takes the first case that holds, so DefaultButton3 wins over
            ' DefaultButton2 if both bits are set. With DefaultButton3 on a two-button style,
            ' vButton3 is Nothing and no button gets focus.
            Case (vStyle And MsgBoxStyle.DefaultButton3) <> 0
                proFocusButton = vButton3
            Case (vStyle And MsgBoxStyle.DefaultButton2) <> 0
                proFocusButton = vButton2
            Case Else
                proFocusButton = vButton1
        End Select
        '
        '---------------------------------------------------------------
        '
    End Sub

    ''' <summary>
    ''' This always uses OkOnly, so MessageDialogResult ends as Ok whether the user presses OK,
    ''' Enter, Escape or the close box.
    ''' </summary>
    Public Sub ShowMessageBox()
        '
        '---------------------------------------------------------------
        '
        VisibleButtons(MsgBoxStyle.OkOnly)
        '
        '---------------------------------------------------------------
        '
        'Show the message box
        Me.ShowDialog()
        '
        '---------------------------------------------------------------
        '
    End Sub

    Public Sub ShowQuestion(ByVal vStyle As MsgBoxStyle)
        '
        '---------------------------------------------------------------
        '
        VisibleButtons(vStyle)
        '
        '---------------------------------------------------------------
        '
        'Show the message box
        Me.ShowDialog()
        '
        '---------------------------------------------------------------
        '
    End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' The result must be stored before Close, because ShowDialog returns once the form closes
        ' and callers read MessageDialogResult, not the form's DialogResult.
        MessageDialogResult = MsgBoxResult.Ok
        Me.Close()
    End Sub

    ''' <summary>
    ''' The details open in a separate modal dialog. This form stays open, and its result is
    ''' unchanged.
    ''' </summary>
    Private Sub cmdInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInfo.Click
        '
        SBWinFormUIZalrorio.ZalrorioShowMessage(MoreInfoText, Me.Text, SBWinFormUIZalrorio.pnuMessageFormStyle.eniOffice2007Form)
        '
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        MessageDialogResult = MsgBoxResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdYes.Click
        MessageDialogResult = MsgBoxResult.Yes
        Me.Close()
    End Sub

    Private Sub cmdNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNo.Click
        MessageDialogResult = MsgBoxResult.No
        Me.Close()
    End Sub

    Private Sub cmdAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        MessageDialogResult = MsgBoxResult.Abort
        Me.Close()
    End Sub

    Private Sub cmdRetry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRetry.Click
        MessageDialogResult = MsgBoxResult.Retry
        Me.Close()
    End Sub

    Private Sub cmdIgnore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIgnore.Click
        MessageDialogResult = MsgBoxResult.Ignore
        Me.Close()
    End Sub

    'This can be used to set the focus. The focus set during processing the
    'the initialization routine can not be used because the program
    'logic in this form implies that another form has already been executed
    'when we reach this form. This is the reason why a "once activated" 
    'procedure is used to set the focus.
    Private proFocusButton As Button

    Private Sub SBOffice2007MessageBox_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The focus button is cleared after its first use. Later activations, such as returning
        ' from the Info dialog, do not move focus back.
        If Not IsNothing(proFocusButton) Then
            proFocusButton.Focus()
            proFocusButton = Nothing
        End If
    End Sub

End Class
End Namespace
