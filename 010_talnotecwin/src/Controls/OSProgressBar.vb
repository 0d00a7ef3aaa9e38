Namespace Controls

    ''' <summary>
    ''' A progress bar that paints its own indicator block. Position (0-100) places the block; while
    ''' AutoProgress is True a timer moves it on by itself and starts over at the end, for work whose
    ''' length is unknown.
    ''' </summary>
    Public Class OSProgressBar
        Inherits Control

        ''' <summary>
        ''' Width of the indicator block as a percentage of the control's width; OnPaint derives the
        ''' block's pixel width from it on every paint.
        ''' </summary>
        Private Const BlockPercent As Integer = 20
        ''' <summary>
        ''' The timer starts disabled and drives AutoProgress. At 50 ms per tick and 2 percent per
        ''' step, a full sweep from 0 to 100 takes 50 ticks, about 2.5 seconds.
        ''' </summary>
        Private WithEvents _Timer As New System.Windows.Forms.Timer With {.Interval = 50}
        Private _IndicatorColor As Color = SystemColors.Highlight
        Private _Position As Integer

        Public Sub New()
            ' With UserPaint and AllPaintingInWmPaint, OnPaint draws the whole control, and double
            ' buffering keeps that from flickering. ResizeRedraw repaints on every resize because
            ' the block's width follows Width.
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Property IndicatorColor As Color
            Get
                Return _IndicatorColor
            End Get
            Set(value As Color)
                _IndicatorColor = value
                Invalidate()
            End Set
        End Property

        Public Property Position As Integer
            Get
                Return _Position
            End Get
            Set(value As Integer)
                ' Out-of-range values are clamped rather than rejected, so 150 becomes 100 and -5
                ' becomes 0; every change repaints.
                _Position = Math.Max(0, Math.Min(100, value))
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' There is no field behind this property: it reads and writes the timer's Enabled flag, so
        ''' setting it to False leaves the block where it stopped.
        ''' </summary>
        Public Property AutoProgress As Boolean
            Get
                Return _Timer.Enabled
            End Get
            Set(value As Boolean)
                _Timer.Enabled = value
            End Set
        End Property

        Private Sub _Timer_Tick(sender As Object, e As EventArgs) Handles _Timer.Tick
            ' The step goes through the Position setter so that each tick repaints. Counting in
            ' twos from 0 reaches exactly 100, and the next tick wraps back to 0.
            Position = If(_Position >= 100, 0, _Position + 2)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' The background is cleared with ForeColor, not BackColor.
            e.Graphics.Clear(ForeColor)
            Dim blockWidth As Integer = Width * BlockPercent \ 100
            ' Maps Position 0..100 onto a left edge from -blockWidth to Width, so the block enters
            ' from fully off the left and leaves fully off the right. For Width 200 the block is
            ' 40 wide: 0 gives -40, 50 gives 240*50\100-40 = 80, and 100 gives 200.
            Dim left As Integer = (Width + blockWidth) * _Position \ 100 - blockWidth
            Using brush As New SolidBrush(_IndicatorColor)
                e.Graphics.FillRectangle(brush, left, 0, blockWidth, Height)
            End Using
            ' The border is drawn last so that the block never covers it.
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _Timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
