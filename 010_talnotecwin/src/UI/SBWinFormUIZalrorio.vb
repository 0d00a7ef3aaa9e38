' Routes error, message and question prompts to one of three presenters picked by a
' pnuMessageFormStyle value: the plain MsgBox, SBOffice2007MessageBox or SBOffice2013MessageBox.
' Each prompt family is a chain of overloads in which shorter forms fill in defaults (Nothing for
' settings, OkOnly as the default-button flag, or the Office 2007 style) until one final
' dispatcher per family selects the presenter. Error overloads first reduce an SBErr,
' SoapException or Exception to a user-friendly text and a detail text. Alongside these are a
' save-dialog wrapper, cursor swap helpers, and combo and checked list box helpers built on the
' ComboItem and CheckedListBoxItem classes.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports talnotec.Common.Bus

Namespace UI
Public NotInheritable Class SBWinFormUIZalrorio

    Private Sub New()
        '
        ' CA1053 staticholders should not have public constructors
        '
    End Sub

    ''' <summary>
    ''' Shows a modal save dialog owned by voOwner and returns the chosen path, or Nothing when the
    ''' user cancels or closes it. AddExtension appends DefaultExt to a name typed without one, so
    ''' "report" with vDefaultExt "txt" yields a path ending in report.txt. CheckPathExists warns
    ''' about folders that do not exist, and OverwritePrompt asks before an existing file is reused.
    ''' </summary>
    Public Shared Function SaveDialogBox(ByVal voOwner As System.Windows.Forms.IWin32Window, ByVal vCaption As String, ByVal vDefaultExt As String, ByVal vDefaultFileName As String, ByVal vFilter As String) As String

        Dim loSaveDialog As System.Windows.Forms.SaveFileDialog
        Dim lsFileName As String = Nothing

        loSaveDialog = New System.Windows.Forms.SaveFileDialog

        loSaveDialog.AddExtension = True
        loSaveDialog.CheckPathExists = True
        loSaveDialog.OverwritePrompt = True
        loSaveDialog.CreatePrompt = False
        loSaveDialog.Title = vCaption
        loSaveDialog.DefaultExt = vDefaultExt
        loSaveDialog.FileName = vDefaultFileName
        loSaveDialog.Filter = vFilter

        If loSaveDialog.ShowDialog(voOwner) = DialogResult.OK Then

            lsFileName = loSaveDialog.FileName

        End If

        Return lsFileName

    End Function

    ''' <summary>
    ''' Swaps Cursor.Current and returns the cursor that was current before, so a caller can set a
    ''' wait cursor and later pass the returned value back in to restore it.
    ''' </summary>
    Public Shared Function ZalrorioSetCursor(ByVal vCursor As Cursor) As Cursor

        ZalrorioSetCursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = vCursor

    End Function

    ''' <summary>
    ''' Each short overload passes Nothing for settings, because only the Office 2013 presenter
    ''' receives that argument.
    ''' </summary>
    Public Shared Sub ZalrorioShowError(ByVal voErr As SBErr, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle)
        ZalrorioShowError(voErr, vTitle, vMessageFormStyle, Nothing)
    End Sub
    Public Shared Sub ZalrorioShowError(ByVal voErr As SBErr, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        Dim lsErrorText As String
        ' Detail text is ErrorText, a line break, then ErrorInfo with the number in parentheses:
        ' ErrorText "Load failed", ErrorInfo "Timeout" and number 12 give "Load failed", a line
        ' break, then "Timeout(12)".
        lsErrorText = voErr.ErrorText & vbCrLf & voErr.ErrorInfo & "(" & voErr.ErrorNumber & ")"

        Call ZalrorioShowError(voErr.UserFriendlyMessageText, lsErrorText, vTitle, vMessageFormStyle, settings)
    End Sub

    Public Shared Sub ZalrorioShowError(ByVal vUserFriendlyMessageText As String, ByVal voSoapEx As System.Web.Services.Protocols.SoapException, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle)
        ZalrorioShowError(vUserFriendlyMessageText, voSoapEx, vTitle, vMessageFormStyle, Nothing)
    End Sub
    ''' <summary>
    ''' The first detail child is expected to be an element with both Code and Message attributes,
    ''' because an attribute lookup by a missing name yields Nothing before .Value is read.
    ''' </summary>
    Public Shared Sub ZalrorioShowError(ByVal vUserFriendlyMessageText As String, ByVal voSoapEx As System.Web.Services.Protocols.SoapException, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        Dim lsErrorText As String
        ' Example: a first detail child with Code "E1" and Message "Not found" gives "E1 Not
        ' found". Without a detail, or with an empty one, the exception's message is shown.
        lsErrorText = System.Convert.ToString(If(voSoapEx.Detail IsNot Nothing AndAlso voSoapEx.Detail.ChildNodes.Count > 0, voSoapEx.Detail.ChildNodes(0).Attributes("Code").Value & " " & voSoapEx.Detail.ChildNodes(0).Attributes("Message").Value, voSoapEx.Message))

        Call ZalrorioShowError(vUserFriendlyMessageText, lsErrorText, vTitle, vMessageFormStyle, settings)
    End Sub

    Public Shared Sub ZalrorioShowError(ByVal voSoapEx As System.Web.Services.Protocols.SoapException, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle)
        ZalrorioShowError(voSoapEx, vTitle, vMessageFormStyle, Nothing)
    End Sub
    Public Shared Sub ZalrorioShowError(ByVal voSoapEx As System.Web.Services.Protocols.SoapException, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        ' An empty user-friendly text makes the plain message box show the SOAP detail text
        ' itself.
        ZalrorioShowError("", voSoapEx, vTitle, vMessageFormStyle, settings)
    End Sub

    Public Shared Sub ZalrorioShowError(ByVal vUserFriendlyMessage As String, ByVal voEx As System.Exception, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle)
        ZalrorioShowError(vUserFriendlyMessage, voEx, vTitle, vMessageFormStyle, Nothing)
    End Sub
    Public Shared Sub ZalrorioShowError(ByVal vUserFriendlyMessage As String, ByVal voEx As System.Exception, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        Dim lsErrorText As String
        Dim lsInnerErrorText As String

        lsInnerErrorText = ""
        lsErrorText = ""

        If Not IsNothing(voEx.InnerException) Then
            lsInnerErrorText = voEx.InnerException.ToString()
        End If

        ' Example: Message "Boom" with no inner exception gives "Boom", a line break, "(", another
        ' line break, then the exception's full ToString (type, message and stack trace) and ")".
        ' An inner exception also appears inside the outer ToString, so its text is shown twice.
        lsErrorText = voEx.Message & vbCrLf & "(" & lsInnerErrorText & vbCrLf & voEx.ToString & ")"

        Call ZalrorioShowError(vUserFriendlyMessage, lsErrorText, vTitle, vMessageFormStyle, settings)
    End Sub
    Public Shared Sub ZalrorioShowError(ByVal voEx As System.Exception, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle)
        ZalrorioShowError(voEx, vTitle, vMessageFormStyle, Nothing)
    End Sub

    Public Shared Sub ZalrorioShowError(ByVal vErrorText As String, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle)
        ZalrorioShowError(vErrorText, vTitle, vMessageFormStyle, Nothing)
    End Sub
    Public Shared Sub ZalrorioShowError(ByVal voEx As System.Exception, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        ' The exception message doubles as the user-friendly text, so the plain message box shows
        ' only that message unless it is empty, while the composed details go to the Office
        ' presenters.
        ZalrorioShowError(voEx.Message, voEx, vTitle, vMessageFormStyle, settings)
    End Sub
    Public Shared Sub ZalrorioShowError(ByVal vErrorText As String, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        ' An empty user-friendly text makes the plain message box show vErrorText.
        ZalrorioShowError("", vErrorText, vTitle, vMessageFormStyle, settings)
    End Sub

    Public Shared Sub ZalrorioShowError(ByVal vUserFriendlyMessageText As String, ByVal vErrorText As String, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle)
        ZalrorioShowError(vUserFriendlyMessageText, vErrorText, vTitle, vMessageFormStyle, Nothing)
    End Sub
    ''' <summary>
    ''' Final dispatcher for every error overload. The cases use the literals 0, 1 and 3, which
    ''' equal eniMessageBox, eniOffice2007Form and eniOffice2013Form; styles 2 and 4 match no case,
    ''' and nothing is shown.
    ''' </summary>
    Public Shared Sub ZalrorioShowError(ByVal vUserFriendlyMessageText As String, ByVal vErrorText As String, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        Select Case vMessageFormStyle

            Case 0
                ' The plain box shows the friendly text when it is non-empty and the detail text
                ' otherwise; the text must not be Nothing, since its Length is read. Critical (16)
                ' plus OkOnly (0) gives a stop icon with one OK button.
                If vUserFriendlyMessageText.Length = 0 Then
                    Call MsgBox(vErrorText, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, vTitle)
                Else
                    Call MsgBox(vUserFriendlyMessageText, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, vTitle)
                End If

            Case 1
                SBOffice2007MessageBox.ZalrorioShowError(vUserFriendlyMessageText, vErrorText, vTitle)

            Case 3
                SBOffice2013MessageBox.ZalrorioShowError(vUserFriendlyMessageText, vErrorText, vTitle, settings)

        End Select

    End Sub

    Public Shared Sub ZalrorioShowMessage(ByVal vMessageText As String, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle)
        ZalrorioShowMessage(vMessageText, vTitle, vMessageFormStyle, Nothing)
    End Sub
    ''' <summary>
    ''' Case 0 is eniMessageBox; styles 2 and 4 show nothing here.
    ''' </summary>
    Public Shared Sub ZalrorioShowMessage(ByVal vMessageText As String, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        Select Case vMessageFormStyle

            Case 0
                Call MsgBox(vMessageText, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, vTitle)

            Case pnuMessageFormStyle.eniOffice2007Form
                SBOffice2007MessageBox.ZalrorioShowMessage(vMessageText, vTitle)

            Case pnuMessageFormStyle.eniOffice2013Form
                SBOffice2013MessageBox.ZalrorioShowMessage(vMessageText, vTitle, settings)

        End Select
    End Sub

    ''' <summary>
    ''' The short form always uses the Office 2007 presenter with no settings.
    ''' </summary>
    Public Shared Sub ZalrorioShowMessageWithDoNotShow(ByVal vMessageText As String, ByVal vTitle As String, ByRef vrDoNotShowPropertyValue As Boolean)
        ZalrorioShowMessageWithDoNotShow(vMessageText, vTitle, vrDoNotShowPropertyValue, pnuMessageFormStyle.eniOffice2007Form, Nothing)
    End Sub
    ''' <summary>
    ''' The plain MsgBox has no do-not-show option, so only styles 1 and 3 show anything; the flag
    ''' is passed by reference on to the chosen presenter.
    ''' </summary>
    Public Shared Sub ZalrorioShowMessageWithDoNotShow(ByVal vMessageText As String, ByVal vTitle As String, ByRef vrDoNotShowPropertyValue As Boolean, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings)
        Select Case vMessageFormStyle

            Case pnuMessageFormStyle.eniOffice2007Form
                Call SBOffice2007MessageBox.ZalrorioShowMessageWithDoNotShow(vMessageText, vTitle, vrDoNotShowPropertyValue)

            Case pnuMessageFormStyle.eniOffice2013Form
                Call SBOffice2013MessageBox.ZalrorioShowMessageWithDoNotShow(vMessageText, vTitle, vrDoNotShowPropertyValue, settings)

        End Select
    End Sub

    ''' <summary>
    ''' OkOnly is 0, so as the default-button argument it leaves vStyle unchanged when the two are
    ''' combined with Or.
    ''' </summary>
    Public Shared Function ZalrorioAskQuestion(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle) As MsgBoxResult
        Return ZalrorioAskQuestion(vQuestionText, vStyle, vTitle, vMessageFormStyle, MsgBoxStyle.OkOnly)
    End Function
    Public Shared Function ZalrorioAskQuestion(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings) As MsgBoxResult
        Return ZalrorioAskQuestion(vQuestionText, vStyle, vTitle, vMessageFormStyle, MsgBoxStyle.OkOnly, settings)
    End Function

    Public Shared Function ZalrorioAskQuestion(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal vDefaultButton As MsgBoxStyle) As MsgBoxResult
        Return ZalrorioAskQuestion(vQuestionText, vStyle, vTitle, vMessageFormStyle, vDefaultButton, Nothing)
    End Function
    Public Shared Function ZalrorioAskQuestion(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal vDefaultButton As MsgBoxStyle, ByVal settings As SBOffice2013MessageBoxSettings) As MsgBoxResult
        Select Case vMessageFormStyle

            Case pnuMessageFormStyle.eniMessageBox
                ' Button and default-button flags are merged with Or: YesNo (4) Or DefaultButton2
                ' (256) gives 260, a Yes/No box with No preselected. Styles 2 and 4 leave the
                ' result at its default of 0, which is no MsgBoxResult member.
                ZalrorioAskQuestion = MsgBox(vQuestionText, vStyle Or vDefaultButton, vTitle)

            Case pnuMessageFormStyle.eniOffice2007Form
                ZalrorioAskQuestion = SBOffice2007MessageBox.ZalrorioAskQuestion(vQuestionText, vStyle Or vDefaultButton, vTitle)

            Case pnuMessageFormStyle.eniOffice2013Form
                ZalrorioAskQuestion = SBOffice2013MessageBox.ZalrorioAskQuestion(vQuestionText, vStyle Or vDefaultButton, vTitle, settings)
        End Select
    End Function

    Public Shared Function ZalrorioAskQuestionWithDoNotShow(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByRef vrDoNotShowPropertyValue As Boolean, ByVal vDoNotShowReturnValue As MsgBoxResult) As MsgBoxResult
        ' OkOnly (0) adds no default-button flag, and the next overload picks the Office 2007
        ' presenter with no settings.
        Return ZalrorioAskQuestionWithDoNotShow(vQuestionText, vStyle, vTitle, vrDoNotShowPropertyValue, vDoNotShowReturnValue, MsgBoxStyle.OkOnly)
    End Function
    Public Shared Function ZalrorioAskQuestionWithDoNotShow(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByRef vrDoNotShowPropertyValue As Boolean, ByVal vDoNotShowReturnValue As MsgBoxResult, ByVal vMessageBoxStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings) As MsgBoxResult
        Return ZalrorioAskQuestionWithDoNotShow(vQuestionText, vStyle, vTitle, vrDoNotShowPropertyValue, vDoNotShowReturnValue, MsgBoxStyle.OkOnly, vMessageBoxStyle, settings)
    End Function

    Public Shared Function ZalrorioAskQuestionWithDoNotShow(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByRef vrDoNotShowPropertyValue As Boolean, ByVal vDoNotShowReturnValue As MsgBoxResult, ByVal vDefaultButton As MsgBoxStyle) As MsgBoxResult
        Return ZalrorioAskQuestionWithDoNotShow(vQuestionText, vStyle, vTitle, vrDoNotShowPropertyValue, vDoNotShowReturnValue, vDefaultButton, pnuMessageFormStyle.eniOffice2007Form, Nothing)
    End Function
    ''' <summary>
    ''' Only styles 1 and 3 return a presenter's answer; any other style falls through and returns
    ''' 0, which no button produces.
    ''' </summary>
    Public Shared Function ZalrorioAskQuestionWithDoNotShow(ByVal vQuestionText As String, ByVal vStyle As MsgBoxStyle, ByVal vTitle As String, ByRef vrDoNotShowPropertyValue As Boolean, ByVal vDoNotShowReturnValue As MsgBoxResult, ByVal vDefaultButton As MsgBoxStyle, ByVal vMessageBoxStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings) As MsgBoxResult
        Select Case vMessageBoxStyle

            Case pnuMessageFormStyle.eniOffice2007Form
                Return SBOffice2007MessageBox.ZalrorioAskQuestionWithDoNotShow(vQuestionText, vStyle Or vDefaultButton, vTitle, vrDoNotShowPropertyValue, vDoNotShowReturnValue)

            Case pnuMessageFormStyle.eniOffice2013Form
                Return SBOffice2013MessageBox.ZalrorioAskQuestionWithDoNotShow(vQuestionText, vStyle Or vDefaultButton, vTitle, vrDoNotShowPropertyValue, vDoNotShowReturnValue, settings)
        End Select

    End Function


    ''' <summary>
    ''' Boolean form: always asks with OK and Cancel buttons and maps the answer to True or False.
    ''' </summary>
    Public Shared Function ZalrorioAskQuestion(ByVal vQuestionText As String, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle) As Boolean
        Return ZalrorioAskQuestion(vQuestionText, vTitle, vMessageFormStyle, Nothing)
    End Function
    Public Shared Function ZalrorioAskQuestion(ByVal vQuestionText As String, ByVal vTitle As String, ByVal vMessageFormStyle As pnuMessageFormStyle, ByVal settings As SBOffice2013MessageBoxSettings) As Boolean
        Dim lnuMsgBoxResult As MsgBoxResult

        Select Case vMessageFormStyle

            Case pnuMessageFormStyle.eniMessageBox
                lnuMsgBoxResult = MsgBox(vQuestionText, MsgBoxStyle.OkCancel, vTitle)

            Case pnuMessageFormStyle.eniOffice2007Form
                ' Routed back through the MsgBoxResult overloads, which add OkOnly (0) as the
                ' default-button flag and, for 2007, Nothing for settings.
                lnuMsgBoxResult = ZalrorioAskQuestion(vQuestionText, MsgBoxStyle.OkCancel, vTitle, pnuMessageFormStyle.eniOffice2007Form)

            Case pnuMessageFormStyle.eniOffice2013Form
                lnuMsgBoxResult = ZalrorioAskQuestion(vQuestionText, MsgBoxStyle.OkCancel, vTitle, pnuMessageFormStyle.eniOffice2013Form, settings)
        End Select

        ' Affirmative buttons (OK, Yes, Retry, Ignore) give True, and negative ones (Cancel, No,
        ' Abort) give False. A style that matched no case leaves the result at 0, which reaches
        ' the final Return False. Example: clicking OK returns MsgBoxResult.Ok (1) and so True.
        Select Case lnuMsgBoxResult
            Case MsgBoxResult.Cancel, MsgBoxResult.Abort, MsgBoxResult.No
                Return False
            Case MsgBoxResult.Ignore, MsgBoxResult.Ok, MsgBoxResult.Retry, MsgBoxResult.Yes
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Same as ZalrorioSetCursor: returns the previous cursor for restoring.
    ''' </summary>
    Public Shared Function ZalrorioShowCursor(ByVal vCursor As Cursor) As Cursor

        ZalrorioShowCursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = vCursor

    End Function

    Public Shared Sub AddItemToDropdownList(ByVal vocombo As System.Windows.Forms.ComboBox, ByVal vTeksti As String, ByVal vValue As String, ByVal vIndex As Integer)

        Dim loComboItem As ComboItem
        loComboItem = New ComboItem(vTeksti, vValue)
        ' A position at or past the end, or -1, appends. With 3 items, vIndex 5 adds the item as
        ' the fourth, while vIndex 1 inserts it before the current second item; other negative
        ' values go to Insert, which rejects them.
        If vIndex >= vocombo.Items.Count Or vIndex = -1 Then
            vocombo.Items.Add((loComboItem))
        Else
            vocombo.Items.Insert((vIndex), (loComboItem))
        End If


    End Sub

    ''' <summary>
    ''' Linear scan that returns the index of the first item whose Value equals vValue, or -1 if
    ''' none does. Every item must be a ComboItem for the cast to succeed. VB string equality treats
    ''' Nothing and an empty string as equal.
    ''' </summary>
    Public Shared Function FindComboIndexWithValue(ByVal voCombo As ComboBox, ByVal vValue As String) As Integer
        Dim lnI As Integer
        Dim lnFound As Integer = -1

        For lnI = 0 To voCombo.Items.Count - 1
            If CType(voCombo.Items(lnI), ComboItem).Value = vValue Then
                Return lnI
            End If
        Next

        Return lnFound

    End Function

    Public Shared Sub AddItemToCheckedListBox(ByVal voListBox As System.Windows.Forms.CheckedListBox, ByVal vTeksti As String, ByVal vUniqueidentifierValue As System.Guid, ByVal vIndex As Integer)

        Dim loCheckedListBoxIte As CheckedListBoxItem
        loCheckedListBoxIte = New CheckedListBoxItem(vTeksti, vUniqueidentifierValue)
        ' Same positioning rule as AddItemToDropdownList: -1, or any index at or past the end,
        ' appends.
        If vIndex >= voListBox.Items.Count Or vIndex = -1 Then
            voListBox.Items.Add((loCheckedListBoxIte))
        Else
            voListBox.Items.Insert((vIndex), (loCheckedListBoxIte))
        End If


    End Sub

    ''' <summary>
    ''' Matches against the Guid's default text form (32 hex digits in hyphenated groups, no
    ''' braces), ignoring case. Uppercase input therefore matches, but a braced Guid string does
    ''' not. Returns the first match or -1, and every item must be a CheckedListBoxItem.
    ''' </summary>
    Public Shared Function FindCheckedListBoxIndexWithValue(ByVal voListBox As CheckedListBox, ByVal vValue As String) As Integer
        Dim lnI As Integer
        Dim lnFound As Integer = -1

        For lnI = 0 To voListBox.Items.Count - 1
            If String.Equals(CType(voListBox.Items(lnI), CheckedListBoxItem).UniqueidentifierValue.ToString, vValue, StringComparison.OrdinalIgnoreCase) Then
                Return lnI
            End If
        Next

        Return lnFound

    End Function

    ''' <summary>
    ''' Values 2 and 4 are matched by no Select in this class, so passing them to the show, ask or
    ''' do-not-show methods displays nothing; the do-not-show boxes are reached through the
    ''' WithDoNotShow methods with 1 or 3.
    ''' </summary>
    Public Enum pnuMessageFormStyle As Integer
        eniMessageBox = 0
        eniOffice2007Form = 1
        eniOffice2007FormWithDoNotShow = 2
        eniOffice2013Form = 3
        eniOffice2013FormWithDoNotShow = 4
        ' The names the report parts (009, 001) give the plain message box.
        Standard = eniMessageBox
        [Default] = eniMessageBox
        zalrorioMessageStyleClassic = eniMessageBox
        cnsMessageFormStyleFailure = eniMessageBox
    End Enum

    Friend Shared Sub RunFileWithUserConfirm(ByVal vFileName As String)

        ' Asks a Yes/No question with an empty title in the Office 2007 style. Only a Yes runs the
        ' file, and a failed run (ReturnValue False) shows the result's SBErr in the same style.
        If ZalrorioAskQuestion(My.Resources.UIString.WString7, MsgBoxStyle.YesNo, "", pnuMessageFormStyle.eniOffice2007Form) = MsgBoxResult.Yes Then

            Dim loRes As SBFunctionResult(Of Boolean) = SBFile.RunFile(vFileName)
            If Not loRes.ReturnValue Then
                SBWinFormUIZalrorio.ZalrorioShowError(loRes.SBErr, "", SBWinFormUIZalrorio.pnuMessageFormStyle.eniOffice2007Form)
            End If

        End If

    End Sub

End Class

''' <summary>
''' List item for a ComboBox: with no DisplayMember set, the box displays ToString, here Text, while
''' Value holds the key that FindComboIndexWithValue matches.
''' </summary>
Public Class ComboItem

    Public Text As String
    Public Value As String
    Public Overrides Function ToString() As String
        Return Text
    End Function

    Public Sub New(ByVal vText As String, ByVal vValue As String)

        Text = vText
        Value = vValue

    End Sub

End Class

''' <summary>
''' Same pattern for a CheckedListBox, keyed by a Guid that FindCheckedListBoxIndexWithValue
''' compares in text form.
''' </summary>
Public Class CheckedListBoxItem

    Public Text As String
    Public UniqueidentifierValue As System.Guid

    Public Overrides Function ToString() As String
        Return Text
    End Function

    Public Sub New(ByVal vText As String, ByVal vUniqueidentifierValue As System.Guid)

        Text = vText
        UniqueidentifierValue = vUniqueidentifierValue

    End Sub

End Class
End Namespace
