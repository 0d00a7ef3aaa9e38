' Shows a modal dialog in which the user picks the visible columns of a caller-supplied grid
' through a column chooser, then saves or discards that layout. ShowUltraGridLayout must be used
' to open it: it stores the layout file path and binds the chooser to the grid before the dialog
' blocks. OK writes the grid layout to that path and closes only if the write succeeds. The
' restore button deletes the same file.
#Region "Imports"
Imports talnotec.Common.UI
Imports talnotec.Common.Bus
Imports talnotec.Common.VB
Imports System.IO
#End Region

Namespace UI
Public Class SBUltraGridLayoutForm2013

#Region " Member Variables "
    ''' <summary>
    ''' Layout file path set by FormInitialize and read by both SaveLayout and the restore handler.
    ''' It stays Nothing until ShowUltraGridLayout runs.
    ''' </summary>
    Private prFileName As String
    Public Property SBOffice2013MessageBoxSettings As SBOffice2013MessageBoxSettings
    Public Property MessageFormStyle As SBWinFormUIZalrorio.pnuMessageFormStyle = SBWinFormUIZalrorio.pnuMessageFormStyle.eniOffice2013Form
#End Region

#Region "Sub New"
    ''' <summary>
    ''' Nothing for either settings argument is replaced with a default instance, so the settings
    ''' are never null after this point.
    ''' </summary>
    Public Sub New(ByVal settings As SBUltraGridLayoutForm2013Settings, ByVal messageBoxSettings As SBOffice2013MessageBoxSettings, ByVal canRestoreDefaultSettings As Boolean)

        InitializeComponent()

        'Define default settings if parameter is Nothing
        If settings Is Nothing Then settings = New SBUltraGridLayoutForm2013Settings
        If messageBoxSettings Is Nothing Then messageBoxSettings = New SBOffice2013MessageBoxSettings
        Me.SBOffice2013MessageBoxSettings = messageBoxSettings

        'Set form controls according to settings
        Me.Width = settings.FormWidth
        Me.Height = settings.FormHeight

        Me.OK_Button.MinimumSize = New Size(settings.ButtonWidth, settings.ButtonHeight)
        Me.Cancel_Button.MinimumSize = New Size(settings.ButtonWidth, settings.ButtonHeight)

        Me.OK_Button.StyleSetName = settings.SaveButtonStyleSetName
        Me.Cancel_Button.StyleSetName = settings.CloseButtonStyleSetName

        Dim styleMgr As New FormStyleManager(settings.OtherControlsStyleSetName)
        styleMgr.InitializeStyles(Me, Me.UltraFormManager1)

        ' The restore button shows only when the caller allows it, and it reuses the close
        ' button's style set and size.
        Me.btnRestoreDefaultSettings.Visible = canRestoreDefaultSettings
        Me.btnRestoreDefaultSettings.StyleSetName = settings.CloseButtonStyleSetName
        Me.btnRestoreDefaultSettings.MinimumSize = New Size(settings.ButtonWidth, settings.ButtonHeight)

    End Sub

#End Region

#Region " Interface "
    ''' <summary>
    ''' Returns OK only after a successful save and Cancel from the Cancel button. Closing the
    ''' window by other means leaves the result to ShowDialog.
    ''' </summary>
    Public Function ShowUltraGridLayout(ByVal voUltraGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal vFileName As String) As System.Windows.Forms.DialogResult
        Me.FormInitialize(voUltraGrid, vFileName)
        Me.ShowDialog()
        Return Me.DialogResult
    End Function
#End Region

#Region "FormInitialize"
    Private Function FormInitialize(ByVal voUltraGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal vFileName As String) As Boolean
        Me.prFileName = vFileName
        Me.UltraGridColumnChooser1.SourceGrid = voUltraGrid
        Return True
    End Function
#End Region

#Region " Controls' Event Handles "
    Private Sub Cancel_Button_Click(sender As Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog stays open after a failed save, so the user can see the error and retry or
    ''' cancel.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As System.EventArgs) Handles OK_Button.Click
        If SaveLayout() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Function SaveLayout() As Boolean
        Dim ret As Boolean = False

        Dim voUltraGrid As New SBUltraGrid
        If voUltraGrid.SaveLayout(CType(Me.UltraGridColumnChooser1.SourceGrid, Infragistics.Win.UltraWinGrid.UltraGrid), Me.prFileName) Then
            ret = True
        Else
            ' If the save fails, the error taken from the saving SBUltraGrid instance is shown
            ' using this form's message style and box settings.
            SBWinFormUIZalrorio.ZalrorioShowError(voUltraGrid.SBErr, "", Me.MessageFormStyle, Me.SBOffice2013MessageBoxSettings)
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Removes any saved layout file and swallows all exceptions. The dialog stays open and its
    ''' result is unchanged.
    ''' </summary>
    Private Sub btnRestoreDefaultSettings_Click(sender As Object, e As System.EventArgs) Handles btnRestoreDefaultSettings.Click
        Try
            If SBFile.FileExists(Me.prFileName) Then
                File.Delete(Me.prFileName)
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
End Namespace
