' Shows an Infragistics desktop alert window with a caption and message text, optionally with an
' image or with the text of an SBErr. Each overload builds its own show-info object and a new
' alert component on every call, so calls share no state and can come in any order.
Imports talnotec.Common.Bus

Namespace UI

Public Class SBDesktopAlert


    Public Shared Sub ShowDesktopAlert(ByVal vText As String, ByVal vAppTitle As String)

        Dim moDesktopAlertInfo As New Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo
        Dim moDesktopAlert As New Infragistics.Win.Misc.UltraDesktopAlert

        moDesktopAlertInfo.Caption = vAppTitle
        moDesktopAlertInfo.Text = vText

        moDesktopAlert.Show(moDesktopAlertInfo)

        moDesktopAlertInfo = Nothing

    End Sub

    Public Shared Sub ShowDesktopAlert(ByVal vText As String, ByVal vAppTitle As String, ByVal vImage As System.Drawing.Image)

        Dim moDesktopAlertInfo As New Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo
        Dim moDesktopAlert As New Infragistics.Win.Misc.UltraDesktopAlert

        moDesktopAlertInfo.Caption = vAppTitle
        moDesktopAlertInfo.Text = vText
        moDesktopAlertInfo.Image = vImage

        moDesktopAlert.Show(moDesktopAlertInfo)

        moDesktopAlertInfo = Nothing

    End Sub

    ''' <summary>
    ''' The message is whatever the error object's ToString produces, so the alert's wording follows
    ''' that method's formatting.
    ''' </summary>
    Public Shared Sub ShowDesktopAlert(ByVal voErr As SBErr, ByVal vAppTitle As String)

        Dim moDesktopAlertInfo As New Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo
        Dim moDesktopAlert As New Infragistics.Win.Misc.UltraDesktopAlert

        moDesktopAlertInfo.Caption = vAppTitle
        moDesktopAlertInfo.Text = voErr.ToString

        moDesktopAlert.Show(moDesktopAlertInfo)

        moDesktopAlertInfo = Nothing

    End Sub


End Class

End Namespace
