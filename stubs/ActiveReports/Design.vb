' Plain stand-in for the report engine: the design-side controls. The Designer holds a report and
' draws its sections (a named band over each) and their controls; a click selects a control or a
' section, Ctrl+click adds to the selection. The Toolbox lists the control types that can be
' placed, the ReportExplorer the report's sections and controls.

Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Model = GrapeCity.ActiveReports.SectionReportModel

Namespace GrapeCity.ActiveReports.Design
    ''' <summary>The designer's actions, by the numbers its callers pass.</summary>
    Public Enum DesignerAction
        EditCut = 3
        EditPaste = 4
        EditCopy = 5
        EditUndo = 6
        EditRedo = 7
        EditDelete = 8
        ViewGrid = 15
        SnapToGrid = 19
    End Enum

    ''' <summary>The selected controls and sections, in the order they were picked.</summary>
    Public Class Selection
        Implements IEnumerable
        Friend ReadOnly Items As New List(Of Object)

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return Items(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    ''' <summary>The design surface of one report. Cut, copy, paste, undo and redo are not done yet
    ''' (QueryActionEnabled says so); delete, grid and snap are.</summary>
    Public Class Designer
        Inherits UserControl
        Private Const Edge As Single = 0.25F
        Private Const BandHeight As Single = 0.2F
        Private _report As SectionReport
        Private _zoom As Single = 1
        Private _showGrid As Boolean = True
        Private _snapToGrid As Boolean = True

        Public ReadOnly Property Selection As New Selection
        Public Property Toolbox As Global.GrapeCity.ActiveReports.Design.Toolbox.Toolbox
        Public Property PropertyGrid As PropertyGrid
        Public Property ToolBoxItem As ToolboxItem
        Public Property IsDirty As Boolean
        Public Property LockControls As Boolean
        Public Property PreviewPages As Integer
        Public Property PromptUser As Boolean
        Public Property ReportTabsVisible As Boolean
        Public Property ShowDataSourceIcon As Boolean
        Public Event SelectionChanged As EventHandler
        ''' <summary>Raised when the report, zoom or a setting changes, or after an action.</summary>
        Public Event StatusChanged As EventHandler

        Public Sub New()
            DoubleBuffered = True
            AutoScroll = True
        End Sub

        Public Property Report As SectionReport
            Get
                Return _report
            End Get
            Set(value As SectionReport)
                _report = value
                Selection.Items.Clear()
                Changed()
                RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Zoom As Single
            Get
                Return _zoom
            End Get
            Set(value As Single)
                _zoom = Math.Max(0.1F, value)
                Changed()
            End Set
        End Property

        Public Function QueryActionEnabled(action As DesignerAction) As Boolean
            Select Case action
                Case DesignerAction.EditDelete
                    Return Selection.Items.OfType(Of ARControl)().Any()
                Case DesignerAction.ViewGrid, DesignerAction.SnapToGrid
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        Public Function QueryActionChecked(action As DesignerAction) As Boolean
            Return (action = DesignerAction.ViewGrid AndAlso _showGrid) OrElse (action = DesignerAction.SnapToGrid AndAlso _snapToGrid)
        End Function

        Public Sub ExecuteAction(action As DesignerAction)
            Select Case action
                Case DesignerAction.ViewGrid
                    _showGrid = Not _showGrid
                Case DesignerAction.SnapToGrid
                    _snapToGrid = Not _snapToGrid
                Case DesignerAction.EditDelete
                    For Each control In Selection.Items.OfType(Of ARControl)().ToList()
                        control.Parent?.Controls.Remove(control)
                    Next
                    SetSelection({})
                    IsDirty = True
            End Select
            Changed()
        End Sub

        ''' <summary>Selects these controls or sections (as the explorer and a click do).</summary>
        Friend Sub SetSelection(items As IEnumerable(Of Object))
            Selection.Items.Clear()
            Selection.Items.AddRange(items)
            Invalidate()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Changed()
            Dim height = If(_report Is Nothing, 0, _report.Sections.Sum(Function(s) s.Height + BandHeight))
            Dim width = If(_report Is Nothing, 0, _report.PrintWidth)
            Using g = CreateGraphics()
                AutoScrollMinSize = New Size(CInt((width + 2 * Edge) * g.DpiX * _zoom), CInt((height + 2 * Edge) * g.DpiY * _zoom))
            End Using
            Invalidate()
            RaiseEvent StatusChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Each section's top (of its area, below its band) in inches from the surface's origin.</summary>
        Private Iterator Function Areas() As IEnumerable(Of KeyValuePair(Of Section, Single))
            Dim top = Edge
            For Each section In _report.Sections
                Yield New KeyValuePair(Of Section, Single)(section, top + BandHeight)
                top += BandHeight + section.Height
            Next
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If _report Is Nothing Then Return
            Using g = CreateGraphics()
                Dim x = (e.X - AutoScrollPosition.X) / (g.DpiX * _zoom) - Edge
                Dim y = (e.Y - AutoScrollPosition.Y) / (g.DpiY * _zoom)
                For Each area In Areas()
                    If y < area.Value - BandHeight OrElse y > area.Value + area.Key.Height Then Continue For
                    Dim hit As Object = area.Key
                    For Each control In area.Key.Controls
                        If New RectangleF(control.Left, area.Value + control.Top, control.Width, control.Height).Contains(CSng(x), CSng(y)) Then hit = control
                    Next
                    Dim items = If(ModifierKeys.HasFlag(Keys.Control), Selection.Items.ToList(), New List(Of Object))
                    If Not items.Remove(hit) Then items.Add(hit)
                    SetSelection(items)
                    Return
                Next
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _report Is Nothing Then Return
            Dim g = e.Graphics
            Dim scale = g.DpiX * _zoom
            Dim at = Function(x As Single, y As Single, w As Single, h As Single) New RectangleF(AutoScrollPosition.X + (Edge + x) * scale, AutoScrollPosition.Y + y * scale, w * scale, h * scale)
            Using band As New Font("Arial", 7 * _zoom), grid As New Pen(Color.Gainsboro), selected As New Pen(Color.Blue, 2)
                For Each area In Areas()
                    Dim section = area.Key
                    Dim top = area.Value
                    Dim bar = at(0, top - BandHeight, _report.PrintWidth, BandHeight)
                    g.FillRectangle(If(Selection.Items.Contains(section), Brushes.LightSteelBlue, Brushes.Silver), bar)
                    g.DrawString(section.Name, band, Brushes.Black, bar.Location)
                    Using back As New SolidBrush(If(section.BackColor.A > 0, section.BackColor, Color.White))
                        g.FillRectangle(back, at(0, top, _report.PrintWidth, section.Height))
                    End Using
                    If _showGrid Then
                        For gridX = 0.25F To _report.PrintWidth Step 0.25F
                            Dim line = at(gridX, top, 0, section.Height)
                            g.DrawLine(grid, line.Left, line.Top, line.Left, line.Bottom)
                        Next
                    End If
                    For Each control In section.Controls
                        Dim box = at(control.Left, top + control.Top, control.Width, control.Height)
                        Dim text = TryCast(control, TextControl)
                        Dim picture = TryCast(control, Picture)
                        If text IsNot Nothing Then
                            Document.PageDrawing.DrawText(g, text.Text, text.Font, text.ForeColor, box, Document.Section.TextAlignment.Left, _zoom)
                        ElseIf picture IsNot Nothing AndAlso picture.Image IsNot Nothing Then
                            g.DrawImage(picture.Image, box)
                        ElseIf TypeOf control Is Line Then
                            g.DrawLine(Pens.Gray, box.Left, box.Top, box.Right, box.Bottom)
                        End If
                        g.DrawRectangle(If(Selection.Items.Contains(control), selected, Pens.Gray), box.X, box.Y, box.Width, box.Height)
                    Next
                Next
            End Using
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Design.Toolbox
    ''' <summary>The control types a designer can place, the report's own first.</summary>
    Public Class Toolbox
        Inherits UserControl
        Implements ISupportInitialize
        Private ReadOnly _list As New ListBox With {.Dock = DockStyle.Fill, .DisplayMember = "DisplayName"}

        Public Property DesignerHost As IDesignerHost
        ''' <summary>The category each item was added under.</summary>
        Public ReadOnly Property Categories As New Dictionary(Of ToolboxItem, String)

        Public Sub New()
            Controls.Add(_list)
            For Each type In {GetType(Model.Label), GetType(Model.TextBox), GetType(Model.CheckBox), GetType(Picture), GetType(Line), GetType(Shape), GetType(Model.RichTextBox), GetType(SubReport), GetType(ReportInfo)}
                AddToolboxItem(New ToolboxItem(type), "ActiveReports")
            Next
        End Sub

        Public ReadOnly Property Items As IEnumerable(Of ToolboxItem)
            Get
                Return _list.Items.Cast(Of ToolboxItem)()
            End Get
        End Property

        Public Sub AddToolboxItem(item As ToolboxItem, category As String)
            _list.Items.Add(item)
            Categories(item) = category
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Design.ReportExplorer
    ''' <summary>A tree of the report's sections and their controls; picking one selects it in the
    ''' designer. It follows the designer's report when that one is replaced.</summary>
    Public Class ReportExplorer
        Inherits UserControl
        Private ReadOnly _tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}
        Private _report As SectionReport
        Private _designer As Designer

        Public Property ReportSettingsVisible As Boolean

        Public Sub New()
            Controls.Add(_tree)
            AddHandler _tree.AfterSelect, Sub(sender, e) If _designer IsNot Nothing AndAlso e.Action <> TreeViewAction.Unknown AndAlso e.Node.Tag IsNot Nothing Then _designer.SetSelection({e.Node.Tag})
        End Sub

        Public Property Report As SectionReport
            Get
                Return _report
            End Get
            Set(value As SectionReport)
                _report = value
                _tree.Nodes.Clear()
                If value Is Nothing Then Return
                Dim root = _tree.Nodes.Add(value.Name)
                For Each section In value.Sections
                    Dim sectionNode = root.Nodes.Add(section.Name)
                    sectionNode.Tag = section
                    For Each control In section.Controls
                        sectionNode.Nodes.Add(control.Name).Tag = control
                    Next
                Next
                root.ExpandAll()
            End Set
        End Property

        Public Property ReportDesigner As Designer
            Get
                Return _designer
            End Get
            Set(value As Designer)
                If _designer IsNot Nothing Then RemoveHandler _designer.StatusChanged, AddressOf OnDesignerChanged
                _designer = value
                If value IsNot Nothing Then AddHandler value.StatusChanged, AddressOf OnDesignerChanged
            End Set
        End Property

        Private Sub OnDesignerChanged(sender As Object, e As EventArgs)
            Report = _designer.Report
        End Sub
    End Class
End Namespace
