' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Win.Misc): button,
' label, group box, panel and desktop alert on top of the System.Windows.Forms controls.

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxViewStyle
        [Default] = 0
        Office2007 = 1
    End Enum

    ''' <summary>A Button (so an IButtonControl for AcceptButton/CancelButton) with a style set.</summary>
    Public Class UltraButton
        Inherits Button
        Implements UltraControlBase

        Public Property StyleSetName As String Implements UltraControlBase.StyleSetName
        Public Property StyleLibraryName As String Implements UltraControlBase.StyleLibraryName

        Private ReadOnly Property ChildControls As ControlCollection Implements UltraControlBase.Controls
            Get
                Return Controls
            End Get
        End Property
    End Class

    Public Class UltraLabel
        Inherits Label

        Private _autoSizeHeightOnly As Boolean

        ''' <summary>The height follows the wrapped text while the width stays as laid out.</summary>
        Public Property AutoSizeHeightOnly As Boolean
            Get
                Return _autoSizeHeightOnly
            End Get
            Set(value As Boolean)
                _autoSizeHeightOnly = value
                FitHeight()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            FitHeight()
        End Sub

        Private Sub FitHeight()
            If Not _autoSizeHeightOnly OrElse Width <= 0 Then Return
            Dim wanted = TextRenderer.MeasureText(Text, Font, New Size(Width - Padding.Horizontal, Integer.MaxValue), TextFormatFlags.WordBreak).Height + Padding.Vertical
            If Height <> wanted Then Height = wanted
        End Sub
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property ContentPadding As New Margins
        Public Property ViewStyle As GroupBoxViewStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A Panel whose children go into ClientArea, a panel filling it.</summary>
    Public Class UltraPanel
        Inherits Panel

        Public ReadOnly Property ClientArea As New IGPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(ClientArea)
        End Sub
    End Class

    Public Class UltraDesktopAlertShowWindowInfo
        Public Property Caption As String
        Public Property Text As String
        Public Property Image As Image
    End Class

    ''' <summary>Shows each alert as a small top-most window at the bottom right of the screen
    ''' that closes itself after five seconds.</summary>
    Public Class UltraDesktopAlert
        Inherits Component

        Private Const AutoCloseDelay As Integer = 5000

        ''' <summary>
        ''' Each call opens a plain window at the same spot above the bottom-right corner, so alerts
        ''' shown together overlap, where the real desktop alert animates its windows and stacks
        ''' several that are open at once.
        ''' </summary>
        Public Sub Show(info As UltraDesktopAlertShowWindowInfo)
            Dim window As New Form With {
                .Text = info.Caption, .TopMost = True, .ShowInTaskbar = False,
                .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.Manual,
                .Size = New Size(320, 120)}
            Dim label As New Label With {.Text = info.Text, .Dock = DockStyle.Fill, .Padding = New Padding(8)}
            window.Controls.Add(label)
            If info.Image IsNot Nothing Then
                window.Controls.Add(New PictureBox With {.Image = info.Image, .Dock = DockStyle.Left, .SizeMode = PictureBoxSizeMode.CenterImage, .Width = info.Image.Width + 16})
            End If
            Dim area = Screen.PrimaryScreen.WorkingArea
            window.Location = New Point(area.Right - window.Width - 8, area.Bottom - window.Height - 8)
            Dim timer As New Timer With {.Interval = AutoCloseDelay}
            AddHandler timer.Tick, Sub()
                                       timer.Dispose()
                                       window.Close()
                                   End Sub
            AddHandler window.FormClosed, Sub() timer.Dispose()
            window.Show()
            timer.Start()
        End Sub
    End Class

End Namespace
