' Places a secondary form relative to a primary form, either inside the primary form's bounds or
' on another monitor. VideoScreenList holds the monitors captured by the constructor, and every
' monitor number used here is an index into it. Each Rectangle overload computes the bounds. Its
' Form overload feeds in the form's current bounds and applies the result. TwoScreenMode uses
' GetMonitor to find the primary form's monitor and then picks monitor 0 or 1.
Imports System.Windows.Forms

Namespace UI
Public Class SBScreen
    ''' <summary>
    ''' Filled from Screen.AllScreens in the constructor and not re-read by any method here, so its
    ''' order fixes what each monitor number means.
    ''' </summary>
    Public VideoScreenList() As Screen

    ''' <summary>
    ''' Returns bounds docked inside the primary form. A positive vSecondaryFormSize scales the
    ''' primary form's size; zero or a negative value keeps the given rectangle's size. Example:
    ''' primary Left 100, Top 50, 800x600, size 0.5, BottomRight gives 400x300 at Top 50+600-300=350
    ''' and Left 100+800-400=500.
    ''' </summary>
    Public Function OneScreenMode(vofPrimaryForm As Form, vofSecondaryFormRect As Rectangle, vSecondaryFormLocation As ContentAlignment, vSecondaryFormSize As Double) As Rectangle
        Dim oTop As Integer
        Dim oLeft As Integer
        Dim oWidth As Integer
        Dim oHeight As Integer

        If vSecondaryFormSize > 0 Then
            oWidth = CInt(vofPrimaryForm.Width * vSecondaryFormSize)
            oHeight = CInt(vofPrimaryForm.Height * vSecondaryFormSize)
        Else
            oWidth = vofSecondaryFormRect.Width
            oHeight = vofSecondaryFormRect.Height
        End If

        ' The alignment's row sets the top and its column sets the left. A value that matches none
        ' of the nine cases leaves that coordinate at 0.
        Select Case vSecondaryFormLocation
            Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                oTop = vofPrimaryForm.Top + vofPrimaryForm.Height - oHeight
            Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                ' Centres vertically. With Height 600, oHeight 300 and Top 50, this gives
                ' 300-150+50=200. CInt rounds a .5 result to the nearest even number.
                oTop = CInt(vofPrimaryForm.Height / 2 - oHeight / 2 + vofPrimaryForm.Top)
            Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                oTop = vofPrimaryForm.Top
        End Select

        Select Case vSecondaryFormLocation
            Case ContentAlignment.BottomRight, ContentAlignment.MiddleRight, ContentAlignment.TopRight
                oLeft = vofPrimaryForm.Left + vofPrimaryForm.Width - oWidth
            Case ContentAlignment.BottomCenter, ContentAlignment.MiddleCenter, ContentAlignment.TopCenter
                oLeft = CInt(vofPrimaryForm.Width / 2 - oWidth / 2 + vofPrimaryForm.Left)
            Case ContentAlignment.BottomLeft, ContentAlignment.MiddleLeft, ContentAlignment.TopLeft
                oLeft = vofPrimaryForm.Left
        End Select


        Return New Rectangle(oLeft, oTop, oWidth, oHeight)
    End Function

    ''' <summary>
    ''' Moves and resizes the form without touching its WindowState, and always returns True.
    ''' </summary>
    Public Function OneScreenMode(vofPrimaryForm As Form, vofSecondaryForm As Form, vSecondaryFormLocation As ContentAlignment, vSecondaryFormSize As Double) As Boolean
        Dim oNewFormRect As Rectangle

        oNewFormRect = OneScreenMode(vofPrimaryForm, New Rectangle(vofSecondaryForm.Left, vofSecondaryForm.Top, vofSecondaryForm.Width, vofSecondaryForm.Height), vSecondaryFormLocation, vSecondaryFormSize)
        vofSecondaryForm.Top = oNewFormRect.Top
        vofSecondaryForm.Left = oNewFormRect.Left
        vofSecondaryForm.Width = oNewFormRect.Width
        vofSecondaryForm.Height = oNewFormRect.Height

        Return True
    End Function

    ''' <summary>
    ''' Returns the working area of a monitor other than the primary form's. That is monitor 1 when
    ''' the form is on monitor 0 and monitor 0 otherwise, so with three or more screens a form on
    ''' monitor 2 sends the secondary form to monitor 0.
    ''' </summary>
    Public Function TwoScreenMode(vofPrimaryForm As Form, vofSecondaryFormRect As Rectangle) As Rectangle
        Dim oMonitorNumero As Integer
        Dim oSecondaryMonitor As Integer

        If Me.VideoScreenList.Length > 1 Then
            oMonitorNumero = GetMonitor(vofPrimaryForm)

            ' A form outside every working area is treated as being on monitor 0.
            If oMonitorNumero = -1 Then
                oMonitorNumero = 0
            End If

            If oMonitorNumero = 0 Then
                oSecondaryMonitor = 1
            Else
                oSecondaryMonitor = 0
            End If

            Return New Rectangle(Me.VideoScreenList(oSecondaryMonitor).WorkingArea.Left, Me.VideoScreenList(oSecondaryMonitor).WorkingArea.Top, Me.VideoScreenList(oSecondaryMonitor).WorkingArea.Width, Me.VideoScreenList(oSecondaryMonitor).WorkingArea.Height)
        Else
            ' With a single screen, Nothing yields the default Rectangle(0,0,0,0). The Form
            ' overload detects it through IsEmpty.
            Return Nothing
        End If
    End Function

    Public Function TwoScreenMode(vofPrimaryForm As Form, vofSecondaryForm As Form) As Boolean
        Dim oNewFormRect As Rectangle

        oNewFormRect = TwoScreenMode(vofPrimaryForm, New Rectangle(vofSecondaryForm.Left, vofSecondaryForm.Top, vofSecondaryForm.Width, vofSecondaryForm.Height))
        ' On a single screen the form is left where it is and False is returned.
        If Not oNewFormRect.IsEmpty Then
            SetFormLocation(vofSecondaryForm, oNewFormRect)
        Else
            Return False
        End If

        Return True
    End Function

    Public Sub SetFormLocation(vofForm As Form, voLocation As Rectangle, Optional vMaximize As Boolean = True)
        ' The form goes back to Normal before the bounds are set, so the new bounds become its
        ' normal bounds. Maximizing afterwards then fills the monitor that holds them.
        vofForm.WindowState = System.Windows.Forms.FormWindowState.Normal
        vofForm.Top = voLocation.Top
        vofForm.Left = voLocation.Left
        vofForm.Width = voLocation.Width
        vofForm.Height = voLocation.Height
        If vMaximize Then
            vofForm.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If
    End Sub

    Public Sub MaximizeFormToMonitor(vofForm As Form, vMonitorNro As Integer)
        vofForm.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' vMonitorNro must be a valid index into VideoScreenList, or the array access throws.
        vofForm.Top = VideoScreenList(vMonitorNro).WorkingArea.Top
        vofForm.Left = VideoScreenList(vMonitorNro).WorkingArea.Left
        vofForm.Width = VideoScreenList(vMonitorNro).WorkingArea.Width
        vofForm.Height = VideoScreenList(vMonitorNro).WorkingArea.Height
        vofForm.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

    'Monitorin numero(valinen). -1 jos Form on näytön ulkopuolella.
    Public Function GetMonitor(voForm As Form) As Integer
        Dim oMonitorNro As Integer
        Dim oForm_Left As Integer

        Dim oVar As Integer = -1

        oForm_Left = voForm.Left

        For oMonitorNro = 0 To VideoScreenList.Length - 1
            ' Only the form's Left edge is tested, against the working area's horizontal span
            ' shifted 50 px left; Top is ignored. Example: monitors spanning 0-1920 and 1920-3840
            ' with Left 1900 fail monitor 0 (1870<1900) and match monitor 1. The first match wins.
            If VideoScreenList(oMonitorNro).WorkingArea.Left - 50 <= oForm_Left And VideoScreenList(oMonitorNro).WorkingArea.Left + VideoScreenList(oMonitorNro).WorkingArea.Width - 50 >= oForm_Left Then
                oVar = oMonitorNro
                Exit For
            End If
        Next

        Return oVar
    End Function

    Public Sub New()
        VideoScreenList = System.Windows.Forms.Screen.AllScreens()
    End Sub
End Class
End Namespace
