' Shows a modal themed dialog in place of MsgBox and returns the pressed button as a MsgBoxResult.
' Each shared Zalrorio method builds an instance from its settings, fills the title, text and
' MoreInfoText, calls ShowQuestion or ShowMessageBox inside a Using block, and reads
' MessageDialogResult after ShowDialog returns. VisibleButtons must run before the dialog is
' shown: it reduces the style to its button group, shows the matching buttons, presets the result
' and picks the button to focus. That button waits in proFocusButton until the Activated handler
' focuses it once.
Imports System.Drawing
Imports System.Drawing.Font
Imports Infragistics.Win
Imports Infragistics.Win.Misc


Namespace UI
''' <summary>
''' A themed replacement for MsgBox. The shared Zalrorio methods build, show and dispose one instance per
''' call.
''' </summary>
Public Class SBOffice2013MessageBox
    ''' <summary>
    ''' Kept so the Info button can open its detail dialog with the same settings as this one.
    ''' </summary>
    Private Property MessageBoxSettings As SBOffice2013MessageBoxSettings
    ' https://msdn.microsoft.com/fi-fi/vba/vba-language-reference-vba/articles/msgbox-function
    ' http://stackoverflow.com/questions/8948824/how-do-i-replicate-msgbox-with-particular-settings

    Public MoreInfoText As String = ""
    ''' <summary>
    ''' Preset by VisibleButtons to the dialog's default answer and overwritten by each button's
    ''' Click handler, so a dialog closed without a click keeps the preset value.
    ''' </summary>
    Public MessageDialogResult As MsgBoxResult

    ''' <summary>
    ''' A Nothing settings argument is replaced by a default instance, so later code and the Info
    ''' button never see Nothing.
    ''' </summary>
    Public Sub New(ByVal settings As SBOffice2013MessageBoxSettings)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If IsNothing(settings) Then settings = New SBOffice2013MessageBoxSettings
        Me.MessageBoxSettings = settings

        Me.Width = settings.MessageBoxWidth
        Me.Height = settings.MessageBoxHeight

        ' All eight buttons get the same minimum size, so a row of two or three buttons lines up
        ' evenly.
        Me.cmdCancel.MinimumSize = New System.Drawing.Size(settings.ButtonWidth, settings.ButtonHeight)
        Me.cmdInfo.MinimumSize = New System.Drawing.Size(settings.ButtonWidth, settings.ButtonHeight)
        Me.cmdNo.MinimumSize = New System.Drawing.Size(settings.ButtonWidth, settings.ButtonHeight)
        Me.cmdOk.MinimumSize = New System.Drawing.Size(settings.ButtonWidth, settings.ButtonHeight)
        Me.cmdYes.MinimumSize = New System.Drawing.Size(settings.ButtonWidth, settings.ButtonHeight)
        Me.cmdAbort.MinimumSize = New System.Drawing.Size(settings.ButtonWidth, settings.ButtonHeight)
        Me.cmdRetry.MinimumSize = New System.Drawing.Size(settings.ButtonWidth, settings.ButtonHeight)
        Me.cmdIgnore.MinimumSize = New System.Drawing.Size(settings.ButtonWidth, settings.ButtonHeight)

        Me.cmdCancel.StyleSetName = settings.CancelButtonStyleSetName
        Me.cmdInfo.StyleSetName = settings.InfoButtonStyleSetName
        Me.cmdNo.StyleSetName = settings.NoButtonStyleSetName
        Me.cmdOk.StyleSetName = settings.OKButtonStyleSetName
        Me.cmdYes.StyleSetName = settings.YesButtonStyleSetName

        Dim lStyleManager As New FormStyleManager(settings.OtherControlsStyleSetName)
        lStyleManager.InitializeStyles(Me, Me.UltraFormManager1)
    End Sub

    Public Shared Function ZalrorioAskQuestion(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByVal settings As SBOffice2013MessageBoxSettings) As MsgBoxResult
        ' tekeekö kysymyksen
        ' palauttaa käyttäjän valinnan
        Using lMessageBox As New SBOffice2013MessageBox(settings)
            lMessageBox.UltraTextEditor1.Text = vQuestionText
            lMessageBox.MoreInfoText = ""

            lMessageBox.Text = vTitle
            lMessageBox.ShowQuestion(vStyle)

            ' Read after ShowDialog returns but before End Using disposes the form.
            ZalrorioAskQuestion = lMessageBox.MessageDialogResult
        End Using

    End Function

    ''' <summary>
    ''' Works like ZalrorioAskQuestion but remembers a "do not show again" choice in
    ''' vrDoNotShowPropertyValue.
    ''' </summary>
    Public Shared Function ZalrorioAskQuestionWithDoNotShow(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByRef vrDoNotShowPropertyValue As Boolean, ByVal vDoNotShowReturnValue As MsgBoxResult, ByVal settings As SBOffice2013MessageBoxSettings) As MsgBoxResult
        ' tekeekö kysymyksen
        ' palauttaa käyttäjän valinnan
        If Not vrDoNotShowPropertyValue Then
            ' Reached only while the caller's flag is still False; once it is True the dialog is
            ' skipped entirely.
            Using lMessageBox As New SBOffice2013MessageBox(settings)
                lMessageBox.UltraTextEditor1.Text = vQuestionText
                lMessageBox.chkDoNotShow.Visible = True

                ' The checkbox caption names the button whose answer will be remembered; for any
                ' other result (for example Abort) the checkbox is hidden, so the flag cannot be
                ' set.
                Select Case vDoNotShowReturnValue
                    Case MsgBoxResult.Yes
                        lMessageBox.chkDoNotShow.Text = String.Format(My.Resources.UIString.WString10, My.Resources.UIString.cmdYes)
                    Case MsgBoxResult.Ok
                        lMessageBox.chkDoNotShow.Text = String.Format(My.Resources.UIString.WString10, My.Resources.UIString.cmdOk)
                    Case MsgBoxResult.Cancel
                        lMessageBox.chkDoNotShow.Text = String.Format(My.Resources.UIString.WString10, My.Resources.UIString.cmdCancel)
                    Case MsgBoxResult.No
                        lMessageBox.chkDoNotShow.Text = String.Format(My.Resources.UIString.WString10, My.Resources.UIString.cmdNo)
                    Case Else
                        lMessageBox.chkDoNotShow.Visible = False
                End Select

                lMessageBox.MoreInfoText = ""
                lMessageBox.Text = vTitle
                lMessageBox.ShowQuestion(vStyle)

                ZalrorioAskQuestionWithDoNotShow = lMessageBox.MessageDialogResult

                ' The flag is set only when the box is ticked and the user pressed the remembered
                ' button; ticking it and pressing a different button leaves the flag False.
                If lMessageBox.chkDoNotShow.Checked AndAlso ZalrorioAskQuestionWithDoNotShow = vDoNotShowReturnValue Then
                    vrDoNotShowPropertyValue = lMessageBox.chkDoNotShow.Checked
                End If

            End Using
        Else
            ' Returns the remembered answer without showing anything.
            ZalrorioAskQuestionWithDoNotShow = vDoNotShowReturnValue
        End If
    End Function

    Public Shared Sub ZalrorioShowError(ByVal vUserFriendlyMessageText As String, ByVal vErrorText As String, ByVal vTitle As String, ByVal settings As SBOffice2013MessageBoxSettings)
        ' näyttää käyttäjäystävällisen virheteksin ja mahdollisen järjestelmän virhetekstin
        Using lMessageBox As New SBOffice2013MessageBox(settings)
            lMessageBox.Text = vTitle
            ' Nothing and empty text take the same path: the system error text becomes the main
            ' message and no Info button appears.
            If IsNothing(vUserFriendlyMessageText) Then
                lMessageBox.MoreInfoText = ""
                lMessageBox.UltraTextEditor1.Text = vErrorText
            ElseIf vUserFriendlyMessageText.Length = 0 Then
                lMessageBox.MoreInfoText = ""
                lMessageBox.UltraTextEditor1.Text = vErrorText
            Else
                ' The friendly text is shown and the error text moves behind the Info button; a
                ' Nothing error text becomes empty, which keeps the Info button hidden.
                lMessageBox.MoreInfoText = If(vErrorText, "")
                lMessageBox.UltraTextEditor1.Text = vUserFriendlyMessageText
            End If

            lMessageBox.ShowMessageBox()
        End Using
    End Sub

    Public Shared Sub ZalrorioShowMessageWithDoNotShow(ByVal vMessage As String, ByVal vTitle As String, ByRef vrDoNotShowPropertyValue As Boolean, ByVal settings As SBOffice2013MessageBoxSettings)
        ' näyttää viestin
        If Not vrDoNotShowPropertyValue Then
            Using lMessageBox As New SBOffice2013MessageBox(settings)
                lMessageBox.chkDoNotShow.Visible = True
                lMessageBox.chkDoNotShow.Text = My.Resources.UIString.WString9
                lMessageBox.Text = vTitle
                lMessageBox.MoreInfoText = ""
                lMessageBox.UltraTextEditor1.Text = vMessage
                lMessageBox.ShowMessageBox()

                ' Overwrites the flag with the checkbox state; since this runs only when the flag
                ' was False, it either stays False or becomes True.
                vrDoNotShowPropertyValue = lMessageBox.chkDoNotShow.Checked
            End Using
        End If
    End Sub

    Public Shared Sub ZalrorioShowMessage(ByVal vMessage As String, ByVal vTitle As String, ByVal settings As SBOffice2013MessageBoxSettings)
        ' näyttää viestin
        Using lMessageBox As New SBOffice2013MessageBox(settings)
            lMessageBox.Text = vTitle
            lMessageBox.MoreInfoText = ""
            lMessageBox.UltraTextEditor1.Text = vMessage
            lMessageBox.ShowMessageBox()
        End Using
    End Sub


    ''' <summary>
    ''' Hides all buttons, then shows only those of the style's button group and makes the group's
    ''' last-listed safe choice both AcceptButton and CancelButton.
    ''' </summary>
    Public Sub VisibleButtons(ByVal vStyle As MsgBoxStyle)
        Dim lIntResult As Integer
        Dim lIntVbButtons As Integer

        Me.cmdInfo.Visible = False
        Me.cmdOk.Visible = False
        Me.cmdCancel.Visible = False
        Me.cmdYes.Visible = False
        Me.cmdNo.Visible = False
        Me.cmdAbort.Visible = False
        Me.cmdRetry.Visible = False
        Me.cmdIgnore.Visible = False

        ' The enum is copied into an Integer so the flag bits can be subtracted arithmetically.
        lIntVbButtons = vStyle

        lIntResult = MsgBoxStyle.MsgBoxRtlReading
        ' Strips every flag bit from MsgBoxRtlReading down to 8, leaving only the button group in the low
        ' three bits. Example: YesNo (4) + Question (32) + DefaultButton2 (256) = 292; 256 and 32
        ' are removed, leaving 4.
        Do While Not (lIntVbButtons < 8 And lIntResult < 8)
            If lIntVbButtons - lIntResult >= 0 Then
                lIntVbButtons = lIntVbButtons - lIntResult
            End If
            lIntResult = lIntResult / 2
        Loop
        ' The values are the MsgBoxStyle button groups: 0 OkOnly, 1 OkCancel, 2 AbortRetryIgnore,
        ' 3 YesNoCancel, 4 YesNo, 5 RetryCancel; for 6 or 7 no case matches, so no answer button
        ' is shown.
        Select Case lIntVbButtons
            Case 1
                Me.cmdOk.Visible = True
                Me.cmdCancel.Visible = True
                Me.AcceptButton = Me.cmdCancel
                Me.CancelButton = Me.cmdCancel
                MessageDialogResult = MsgBoxResult.Cancel
                SetFocusToButton(vStyle, cmdOk, cmdCancel, Nothing)
            Case 0
                Me.cmdOk.Visible = True
                Me.CancelButton = Me.cmdOk
                Me.AcceptButton = Me.cmdOk
                MessageDialogResult = MsgBoxResult.Ok
                SetFocusToButton(vStyle, cmdOk, Nothing, Nothing)
            Case 4
                Me.cmdYes.Visible = True
                Me.cmdNo.Visible = True
                Me.AcceptButton = Me.cmdNo
                Me.CancelButton = Me.cmdNo
                MessageDialogResult = MsgBoxResult.No
                SetFocusToButton(vStyle, cmdYes, cmdNo, Nothing)
            Case 3
                Me.cmdYes.Visible = True
                Me.cmdNo.Visible = True
                Me.cmdCancel.Visible = True
                Me.AcceptButton = Me.cmdCancel
                Me.CancelButton = Me.cmdCancel
                MessageDialogResult = MsgBoxResult.Cancel
                SetFocusToButton(vStyle, cmdYes, cmdNo, cmdCancel)
            Case 2
                Me.cmdAbort.Visible = True
                Me.cmdRetry.Visible = True
                Me.cmdIgnore.Visible = True
                Me.AcceptButton = Me.cmdAbort
                Me.CancelButton = Me.cmdAbort
                MessageDialogResult = MsgBoxResult.Abort
                SetFocusToButton(vStyle, cmdAbort, cmdRetry, cmdIgnore)
            Case 5
                Me.cmdRetry.Visible = True
                Me.cmdCancel.Visible = True
                Me.AcceptButton = Me.cmdCancel
                Me.CancelButton = Me.cmdCancel
                MessageDialogResult = MsgBoxResult.Cancel
                SetFocusToButton(vStyle, cmdRetry, cmdCancel, Nothing)
        End Select

        ' The Info button is added on top of whichever group was chosen.
        If MoreInfoText.Length > 0 Then
            Me.cmdInfo.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Stores, but does not yet focus, the button picked by the DefaultButton flags; DefaultButton3
    ''' wins over DefaultButton2, otherwise the first button is used. Example: YesNoCancel plus
    ''' DefaultButton2 is 259; 259 And 512 is 0, 259 And 256 is 256, so cmdNo is picked. A picked
    ''' Nothing button leaves focus unchanged.
    ''' </summary>
    Private Sub SetFocusToButton(ByVal vStyle As MsgBoxStyle, ByVal vButton1 As UltraButton, ByVal vButton2 As UltraButton, ByVal vButton3 As UltraButton)
        ' asettaa focusin määritellyn napin
        Dim lButtonFocusOn As Boolean = True

        If lButtonFocusOn = ((vStyle And MsgBoxStyle.DefaultButton3) <> 0) Then
            proFocusButton = vButton3
        ElseIf lButtonFocusOn = ((vStyle And MsgBoxStyle.DefaultButton2) <> 0) Then
            proFocusButton = vButton2
        Else
            proFocusButton = vButton1
        End If
    End Sub

    Public Sub ShowMessageBox()
        ' OkOnly is 0, so only the OK button is shown and the preset result is Ok.
        VisibleButtons(MsgBoxStyle.OkOnly)
        Me.ShowDialog()
    End Sub

    Public Sub ShowQuestion(ByVal vStyle As MsgBoxStyle)
        VisibleButtons(vStyle)
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each answer handler records its result and closes the form, which ends ShowDialog in the
    ''' shared method that opened it.
    ''' </summary>
    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        Me.MessageDialogResult = MsgBoxResult.Ok
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passes the stored detail text, this dialog's title and the same settings to
    ''' SBWinFormUIZalrorio.ZalrorioShowMessage; this dialog is not closed.
    ''' </summary>
    Private Sub cmdInfo_Click(sender As Object, e As EventArgs) Handles cmdInfo.Click
        SBWinFormUIZalrorio.ZalrorioShowMessage(MoreInfoText, Me.Text, SBWinFormUIZalrorio.pnuMessageFormStyle.eniOffice2013Form, Me.MessageBoxSettings)
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.MessageDialogResult = MsgBoxResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdYes_Click(sender As Object, e As EventArgs) Handles cmdYes.Click
        Me.MessageDialogResult = MsgBoxResult.Yes
        Me.Close()
    End Sub

    Private Sub cmdNo_Click(sender As Object, e As EventArgs) Handles cmdNo.Click
        Me.MessageDialogResult = MsgBoxResult.No
        Me.Close()
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Me.MessageDialogResult = MsgBoxResult.Abort
        Me.Close()
    End Sub

    Private Sub cmdRetry_Click(sender As Object, e As EventArgs) Handles cmdRetry.Click
        Me.MessageDialogResult = MsgBoxResult.Retry
        Me.Close()
    End Sub

    Private Sub cmdIgnore_Click(sender As Object, e As EventArgs) Handles cmdIgnore.Click
        Me.MessageDialogResult = MsgBoxResult.Ignore
        Me.Close()
    End Sub


    ''' <summary>
    ''' Button chosen by SetFocusToButton, waiting for the form's first activation.
    ''' </summary>
    Private proFocusButton As UltraButton

    ''' <summary>
    ''' Focus is set here because controls cannot take it before the form is shown; clearing the
    ''' field stops later activations, such as returning from the Info dialog, from moving focus
    ''' back.
    ''' </summary>
    Private Sub SBOffice2007MessageBox_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Not IsNothing(proFocusButton) Then
            proFocusButton.Focus()
            proFocusButton = Nothing
        End If
    End Sub
End Class
End Namespace
