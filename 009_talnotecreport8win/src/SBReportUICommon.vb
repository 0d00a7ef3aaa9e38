''' <summary>
''' Runs a section report after SetDefaultPaperSizeIFSelectedNotSupported, showing a message when
''' that call returns True. It returns False after showing any exception from the check or the run.
''' </summary>
Public Class SBReportUICommon

    Public Shared Function ARRunWithCheckPaperSize(ByVal voAR As GrapeCity.ActiveReports.SectionReport) As Boolean
        Try
            If talnotec.report8.Bus.SBReportCommon.SetDefaultPaperSizeIFSelectedNotSupported(voAR) Then
                talnotec.win.UI.SBWinFormUIZalrorio.ZalrorioShowMessage(My.Resources.UIString.WString13, "", talnotec.win.UI.SBWinFormUIZalrorio.pnuMessageFormStyle.Standard)
            End If
            voAR.Run()
            Return True
        Catch ex As Exception
            talnotec.win.UI.SBWinFormUIZalrorio.ZalrorioShowError(ex, "", talnotec.win.UI.SBWinFormUIZalrorio.pnuMessageFormStyle.Standard)
            Return False
        End Try
    End Function
End Class
