Imports System.Drawing
Imports System.Threading
Imports System.Windows.Forms

''' <summary>Real mouse and key input for the Xvfb display the tests and the example run in: the
''' events are made by the X server's XTEST extension (libXtst) on a second connection, so each
''' goes to the window under the pointer as a user's would, while this thread keeps handling
''' window messages (a drag runs the runtime's own drag loop).</summary>
Public Module XInput
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XFlush Lib "libX11.so.6" (display As IntPtr) As Integer
    Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (display As IntPtr, keysym As IntPtr) As Byte
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (display As IntPtr, screen As Integer, x As Integer, y As Integer, delay As ULong) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (display As IntPtr, button As UInteger, press As Boolean, delay As ULong) As Integer
    Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (display As IntPtr, keycode As UInteger, press As Boolean, delay As ULong) As Integer

    Public Const KeyUp = &HFF52, KeyDown = &HFF54, KeyShift = &HFFE1

    Private Sub Send(steps As Action(Of IntPtr))
        Dim done = False
        Dim worker As New Thread(Sub()
                                     Dim display = XOpenDisplay(IntPtr.Zero)
                                     Try
                                         steps(display)
                                     Finally
                                         XCloseDisplay(display)
                                         done = True
                                     End Try
                                 End Sub)
        worker.Start()
        While Not done
            Application.DoEvents()
            Thread.Sleep(5)
        End While
        For i = 1 To 5
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    Private Sub Pause(display As IntPtr)
        XFlush(display)
        Thread.Sleep(60)
    End Sub

    Private Sub MoveTo(display As IntPtr, point As Point)
        XTestFakeMotionEvent(display, -1, point.X, point.Y, 0)
        Pause(display)
    End Sub

    Private Sub Button(display As IntPtr, down As Boolean)
        XTestFakeButtonEvent(display, 1, down, 0)
        Pause(display)
    End Sub

    ''' <summary>The middle of the control, or the given point of it, on the screen.</summary>
    Private Function OnScreen(control As Control, point As Point?) As Point
        Return control.PointToScreen(If(point, New Point(control.Width \ 2, control.Height \ 2)))
    End Function

    ''' <summary>The middle of a grid cell (row -1: a column header; column -1: the first shown column).</summary>
    Public Function CellPoint(grid As DataGridView, row As Integer, Optional column As Integer = -1) As Point
        If column < 0 Then column = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First().Index
        Dim cell = grid.GetCellDisplayRectangle(column, row, False)
        Return New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2)
    End Function

    Private _lastClick As Date

    ''' <summary>Clicks (twice: a double click) with the left button, a double-click time after the
    ''' last click, so that separate clicks stay separate; a modifier key (keysym) is held meanwhile.</summary>
    Public Sub MouseClick(control As Control, Optional point As Point? = Nothing, Optional times As Integer = 1, Optional modifier As Integer = 0)
        Dim target = OnScreen(control, point)
        While Date.Now < _lastClick.AddMilliseconds(SystemInformation.DoubleClickTime + 50)
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        _lastClick = Date.Now
        Send(Sub(d)
                 MoveTo(d, target)
                 If modifier <> 0 Then XTestFakeKeyEvent(d, XKeysymToKeycode(d, New IntPtr(modifier)), True, 0)
                 For i = 1 To times
                     Button(d, True)
                     Button(d, False)
                 Next
                 If modifier <> 0 Then XTestFakeKeyEvent(d, XKeysymToKeycode(d, New IntPtr(modifier)), False, 0)
             End Sub)
    End Sub

    ''' <summary>Presses the left button on one point, moves to the other in steps and lets go.</summary>
    Public Sub MouseDrag(source As Control, sourcePoint As Point, target As Control, targetPoint As Point)
        Dim start = OnScreen(source, sourcePoint), finish = OnScreen(target, targetPoint)
        Send(Sub(d)
                 MoveTo(d, start)
                 Button(d, True)
                 For i = 1 To 8
                     MoveTo(d, New Point(start.X + (finish.X - start.X) * i \ 8, start.Y + (finish.Y - start.Y) * i \ 8))
                 Next
                 Button(d, False)
             End Sub)
    End Sub

    ''' <summary>Types one key (an X keysym: a character's code, or KeyUp/KeyDown) into the control.</summary>
    Public Sub TypeKey(control As Control, keysym As Integer)
        Dim target = OnScreen(control, Nothing)
        Send(Sub(d)
                 MoveTo(d, target)
                 Dim code = XKeysymToKeycode(d, New IntPtr(keysym))
                 XTestFakeKeyEvent(d, code, True, 0)
                 XTestFakeKeyEvent(d, code, False, 0)
                 Pause(d)
             End Sub)
    End Sub
End Module
