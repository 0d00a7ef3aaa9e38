' A popup form that lets the user pick one of nine alignment positions for a report designer
' control. The constructor looks at the exact type of the control it receives. For a Picture it
' disables the four edge-middle buttons and marks the button for the current PictureAlignment. For
' a CheckBox it marks the button for the current CheckAlignment. A button click stores the chosen
' alignment, a 16x16 icon and a tag string in the public fields, then closes the form. Losing
' focus also closes it, without touching those fields.
Namespace Designer
Friend Class FrmAlignmentChooser
    Public proContentAlignment As System.Drawing.ContentAlignment
    ''' <summary>
    ''' Only the four corner buttons and the center button assign this field. A click on any other
    ''' button leaves its previous value in place.
    ''' </summary>
    Public proPictureAlignment As GrapeCity.ActiveReports.SectionReportModel.PictureAlignment
    Public proImage As System.Drawing.Bitmap
    Public prImageTag As String

    ''' <summary>
    ''' GetType Is compares exact runtime types, so subclasses of Picture or CheckBox match neither
    ''' branch. Any other control keeps every button enabled and unmarked.
    ''' </summary>
    Public Sub New(ByVal voDesignerControl As GrapeCity.ActiveReports.SectionReportModel.ARControl)
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Icons ändern
        If voDesignerControl.GetType Is GetType(GrapeCity.ActiveReports.SectionReportModel.Picture) Then
            ' The current alignment only decides which button gets the 32x32 shadow icon. It does
            ' not preset the result fields.
            Dim loPictureAlignment As GrapeCity.ActiveReports.SectionReportModel.PictureAlignment

            loPictureAlignment = CType(voDesignerControl, GrapeCity.ActiveReports.SectionReportModel.Picture).PictureAlignment

            'Picture kann nur Links und Rechts ausgerichtet werden
            BtnMiddleLeft.Enabled = False
            ' These four buttons have no PictureAlignment counterpart in the click handlers below.
            ' Disabling them means a picture can only receive one of the five values those
            ' handlers assign.
            BtnMiddleRight.Enabled = False
            BtnTopCenter.Enabled = False
            BtnBottomCenter.Enabled = False

            Select Case loPictureAlignment
                Case GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.BottomLeft
                    BtnBottomLeft.Image = My.Resources.layout_southwest_32x32_shadow
                Case GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.BottomRight
                    BtnBottomRight.Image = My.Resources.layout_southeast_32x32_shadow
                Case GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.TopLeft
                    BtnTopLeft.Image = My.Resources.layout_northwest_32x32_shadow
                Case GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.TopRight
                    BtnTopRight.Image = My.Resources.layout_northeast_32x32_shadow
                ' Every PictureAlignment value not listed above marks the center button, including
                ' Center itself.
                Case Else
                    BtnMiddleCenter.Image = My.Resources.layout_center_32x32_shadow
            End Select
        ElseIf voDesignerControl.GetType Is GetType(GrapeCity.ActiveReports.SectionReportModel.CheckBox) Then
            Dim loContentAlignment As System.Drawing.ContentAlignment

            loContentAlignment = CType(voDesignerControl, GrapeCity.ActiveReports.SectionReportModel.CheckBox).CheckAlignment

            ' ContentAlignment has nine members, and each one maps to the button at the same grid
            ' position.
            Select Case loContentAlignment
                Case System.Drawing.ContentAlignment.BottomCenter
                    BtnBottomCenter.Image = My.Resources.layout_south_32x32_shadow
                Case System.Drawing.ContentAlignment.BottomLeft
                    BtnBottomLeft.Image = My.Resources.layout_southwest_32x32_shadow
                Case System.Drawing.ContentAlignment.BottomRight
                    BtnBottomRight.Image = My.Resources.layout_southeast_32x32_shadow
                Case System.Drawing.ContentAlignment.MiddleCenter
                    BtnMiddleCenter.Image = My.Resources.layout_center_32x32_shadow
                Case System.Drawing.ContentAlignment.MiddleLeft
                    BtnMiddleLeft.Image = My.Resources.layout_west_32x32_shadow
                Case System.Drawing.ContentAlignment.MiddleRight
                    BtnMiddleRight.Image = My.Resources.layout_east_32x32_shadow
                Case System.Drawing.ContentAlignment.TopCenter
                    BtnTopCenter.Image = My.Resources.layout_north_32x32_shadow
                Case System.Drawing.ContentAlignment.TopLeft
                    BtnTopLeft.Image = My.Resources.layout_northwest_32x32_shadow
                Case System.Drawing.ContentAlignment.TopRight
                    BtnTopRight.Image = My.Resources.layout_northeast_32x32_shadow
                ' This branch is reached only if the value is outside the nine named members. It
                ' falls back to marking the center button.
                Case Else
                    BtnMiddleCenter.Image = My.Resources.layout_center_32x32_shadow
            End Select
        End If

    End Sub

    ''' <summary>
    ''' The corner and center handlers set both alignment fields, so the result suits either control
    ''' type. The edge-middle handlers set only proContentAlignment.
    ''' </summary>
    Private Sub BtnTopLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTopLeft.Click
        proContentAlignment = ContentAlignment.TopLeft
        proPictureAlignment = GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.TopLeft

        proImage = My.Resources.layout_northwest_16x16_plain
        prImageTag = "top_left_16"

        CloseForm()
    End Sub

    ''' <summary>
    ''' This handler is reachable only for non-Picture controls, because the constructor disables
    ''' this button for pictures.
    ''' </summary>
    Private Sub BtnTopCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTopCenter.Click
        proContentAlignment = ContentAlignment.TopCenter

        proImage = My.Resources.layout_north_16x16_plain
        prImageTag = "top_16"

        CloseForm()
    End Sub

    Private Sub BtnTopRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTopRight.Click
        proContentAlignment = ContentAlignment.TopRight
        proPictureAlignment = GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.TopRight

        ' The tag string gives a plain name for the chosen icon, next to the bitmap itself.
        proImage = My.Resources.layout_northeast_png16x16_16x16_16x16_plain
        prImageTag = "top_right_16"

        CloseForm()
    End Sub

    ''' <summary>
    ''' This handler copies the same resource used by BtnMiddleRight into a new Bitmap and mirrors
    ''' the copy horizontally. The two edge buttons therefore get mirror-image icons, and the
    ''' resource image is left untouched.
    ''' </summary>
    Private Sub BtnMiddleLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMiddleLeft.Click
        proContentAlignment = ContentAlignment.MiddleLeft

        proImage = New System.Drawing.Bitmap(My.Resources.layout_east_png16x16_16x16_16x16_plain)
        proImage.RotateFlip(System.Drawing.RotateFlipType.RotateNoneFlipX)
        prImageTag = "left_16"

        CloseForm()
    End Sub

    Private Sub BtnMiddleCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMiddleCenter.Click
        proContentAlignment = ContentAlignment.MiddleCenter
        proPictureAlignment = GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.Center

        proImage = My.Resources.layout_center_16x16_plain
        prImageTag = "middle_16"

        CloseForm()
    End Sub

    Private Sub BtnMiddleRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMiddleRight.Click
        proContentAlignment = ContentAlignment.MiddleRight

        proImage = My.Resources.layout_east_png16x16_16x16_16x16_plain
        prImageTag = "right_16"

        CloseForm()
    End Sub

    Private Sub BtnBottomLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBottomLeft.Click
        proContentAlignment = ContentAlignment.BottomLeft
        proPictureAlignment = GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.BottomLeft

        proImage = My.Resources.layout_southwest_16x16_plain
        prImageTag = "bottom_left_16"

        CloseForm()
    End Sub

    Private Sub BtnBottomCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBottomCenter.Click
        proContentAlignment = ContentAlignment.BottomCenter

        proImage = My.Resources.layout_south_16x16_plain
        prImageTag = "bottom_16"

        CloseForm()
    End Sub

    Private Sub BtnBottomRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBottomRight.Click
        proContentAlignment = ContentAlignment.BottomRight
        proPictureAlignment = GrapeCity.ActiveReports.SectionReportModel.PictureAlignment.BottomRight

        proImage = My.Resources.layout_southeast_16x16_plain
        prImageTag = "bottom_right_16"

        CloseForm()
    End Sub

    ''' <summary>
    ''' Every click handler funnels through here after all result fields are set. The fields are
    ''' complete by the time the form closes.
    ''' </summary>
    Private Sub CloseForm()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking outside the popup dismisses it like a cancel. The result fields keep whatever they
    ''' held before, which is their default values if no button was pressed.
    ''' </summary>
    Private Sub ContentAlignmentChooser_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Me.Close()
    End Sub
End Class
End Namespace
