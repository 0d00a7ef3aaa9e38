' Plain stand-in for the report engine: the design-side controls. The Designer holds a report and
' draws its sections (a named band over each) and their controls; a click selects a control or a
' section, Ctrl+click adds to the selection, a drag moves it; cut, copy, paste, delete, undo and
' redo work on the controls. The Toolbox lists the control types that can be placed, the
' ReportExplorer the report's sections and controls.

Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports LayoutFile = GrapeCity.ActiveReports.Layout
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

    ''' <summary>
    ''' The design surface of one report. A click selects, Ctrl+click adds or removes; dragging the
    ''' selected controls moves them (onto the grid while snap is on). Cut and copy take the selected
    ''' controls (to a clipboard all designers share), paste puts copies into the selected section or
    ''' the section of the selected control, renamed where their name is taken. Every change to the
    ''' report that the designer sees (its actions, a drag, the property grid, or the caller's code
    ''' before it calls Refresh) is one step that undo takes back and redo does again.
    ''' </summary>
    Public Class Designer
        Inherits UserControl
        Private Const Edge As Single = 0.25F
        Private Const BandHeight As Single = 0.2F
        Private Const GridStep As Single = 0.25F
        Private Shared ReadOnly Clipboard As New List(Of Tuple(Of Type, XElement))
        Private ReadOnly _undo As New Stack(Of XElement), _redo As New Stack(Of XElement)
        Private _saved As XElement
        Private _report As SectionReport
        Private _zoom As Single = 1
        Private _showGrid As Boolean = True
        Private _snapToGrid As Boolean = True
        Private _dragFrom As PointF?
        Private _propertyGrid As PropertyGrid

        Public ReadOnly Property Selection As New Selection
        Public Property Toolbox As Global.GrapeCity.ActiveReports.Design.Toolbox.Toolbox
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
                If _report IsNot Nothing Then RemoveHandler _report.LayoutLoaded, AddressOf OnLayoutLoaded
                _report = value
                If value IsNot Nothing Then AddHandler value.LayoutLoaded, AddressOf OnLayoutLoaded
                OnLayoutLoaded(value, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The grid whose edits are changes to the report.</summary>
        Public Property PropertyGrid As PropertyGrid
            Get
                Return _propertyGrid
            End Get
            Set(value As PropertyGrid)
                If _propertyGrid IsNot Nothing Then RemoveHandler _propertyGrid.PropertyValueChanged, AddressOf OnEdited
                _propertyGrid = value
                If value IsNot Nothing Then AddHandler value.PropertyValueChanged, AddressOf OnEdited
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
                Case DesignerAction.EditCut, DesignerAction.EditCopy, DesignerAction.EditDelete
                    Return Selection.Items.OfType(Of ARControl)().Any()
                Case DesignerAction.EditPaste
                    Return Clipboard.Count > 0 AndAlso _report IsNot Nothing AndAlso _report.Sections.Count > 0
                Case DesignerAction.EditUndo
                    Return _undo.Count > 0
                Case DesignerAction.EditRedo
                    Return _redo.Count > 0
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
            If Not QueryActionEnabled(action) Then Return
            Checkpoint()
            Dim controls = Selection.Items.OfType(Of ARControl)().ToList()
            Select Case action
                Case DesignerAction.ViewGrid
                    _showGrid = Not _showGrid
                Case DesignerAction.SnapToGrid
                    _snapToGrid = Not _snapToGrid
                Case DesignerAction.EditCopy, DesignerAction.EditCut
                    Clipboard.Clear()
                    Clipboard.AddRange(controls.Select(Function(c) Tuple.Create(c.GetType(), LayoutFile.Attributes(LayoutFile.Attributes(New XElement("Control"), c), c.Border, "Border."))))
                    If action = DesignerAction.EditCut Then Delete(controls)
                Case DesignerAction.EditDelete
                    Delete(controls)
                Case DesignerAction.EditPaste
                    Paste()
                Case DesignerAction.EditUndo, DesignerAction.EditRedo
                    Dim undo = action = DesignerAction.EditUndo
                    Dim other = If(undo, _redo, _undo)
                    other.Push(_saved)
                    _saved = If(undo, _undo, _redo).Pop()
                    LayoutFile.Load(_report, _saved)
                    SetSelection({})
            End Select
            Checkpoint()
            Changed()
        End Sub

        Private Sub Delete(controls As IEnumerable(Of ARControl))
            For Each control In controls
                control.Parent?.Controls.Remove(control)
            Next
            SetSelection({})
        End Sub

        ''' <summary>Copies of the clipboard's controls into the selected section (or the selected
        ''' control's, else the detail); a copy whose name is taken gets the next free number and
        ''' stands one grid step to the right.</summary>
        Private Sub Paste()
            Dim target = If(Selection.Items.OfType(Of Section)().FirstOrDefault(), If(Selection.Items.OfType(Of ARControl)().Select(Function(c) c.Parent).FirstOrDefault(),
                            If(_report.Sections.FirstOrDefault(Function(s) s.Type = Document.Section.SectionType.Detail), _report.Sections(0))))
            Dim names = New HashSet(Of String)(_report.Sections.SelectMany(Function(s) s.Controls).Select(Function(c) c.Name))
            Dim pasted As New List(Of Object)
            For Each item In Clipboard
                Dim control = LayoutFile.SetFrom(item.Item2, DirectCast(Activator.CreateInstance(item.Item1), ARControl))
                If names.Contains(control.Name) Then
                    Dim stem = control.Name.TrimEnd("0123456789".ToCharArray())
                    Dim number = 1
                    While names.Contains(stem & number)
                        number += 1
                    End While
                    control.Name = stem & number
                    control.Left += GridStep
                End If
                names.Add(control.Name)
                target.Controls.Add(control)
                pasted.Add(control)
            Next
            SetSelection(pasted)
        End Sub

        ''' <summary>The layout to compare and go back to (DataMember left out: binding data is no design step).</summary>
        Private Function Snapshot() As XElement
            Dim layout = LayoutFile.Save(_report)
            layout.SetAttributeValue("DataMember", Nothing)
            Return layout
        End Function

        ''' <summary>Takes note of a change to the report since the last one seen: the layout before it
        ''' becomes an undo step.</summary>
        Private Sub Checkpoint()
            If _report Is Nothing Then Return
            Dim now = Snapshot()
            If XNode.DeepEquals(now, _saved) Then Return
            _undo.Push(_saved)
            _redo.Clear()
            _saved = now
            IsDirty = True
        End Sub

        ''' <summary>A report set or loaded starts over: no selection, nothing to undo.</summary>
        Private Sub OnLayoutLoaded(sender As Object, e As EventArgs)
            _undo.Clear()
            _redo.Clear()
            _saved = If(_report Is Nothing, Nothing, Snapshot())
            SetSelection({})
            Changed()
        End Sub

        Private Sub OnEdited(sender As Object, e As PropertyValueChangedEventArgs)
            Checkpoint()
            Changed()
        End Sub

        ''' <summary>Shows the report as it is now, taking note of what the caller changed in it.</summary>
        Public Overrides Sub Refresh()
            Checkpoint()
            Changed()
            MyBase.Refresh()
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
            _propertyGrid?.Refresh()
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

        ''' <summary>A point of the surface in inches (x from the sections' left edge, y from the top).</summary>
        Private Function Inches(point As Point) As PointF
            Using g = CreateGraphics()
                Return New PointF(CSng((point.X - AutoScrollPosition.X) / (g.DpiX * _zoom) - Edge), CSng((point.Y - AutoScrollPosition.Y) / (g.DpiY * _zoom)))
            End Using
        End Function

        ''' <summary>A click selects the control or section under it; on a selected control it keeps the
        ''' selection and starts a drag.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If _report Is Nothing Then Return
            Dim at = Inches(e.Location)
            For Each area In Areas()
                If at.Y < area.Value - BandHeight OrElse at.Y > area.Value + area.Key.Height Then Continue For
                Dim hit As Object = area.Key
                For Each control In area.Key.Controls
                    If New RectangleF(control.Left, area.Value + control.Top, control.Width, control.Height).Contains(at) Then hit = control
                Next
                Dim adding = ModifierKeys.HasFlag(Keys.Control)
                Dim items = If(adding OrElse Selection.Items.Contains(hit), Selection.Items.ToList(), New List(Of Object))
                If adding Then
                    If Not items.Remove(hit) Then items.Add(hit)
                ElseIf Not items.Contains(hit) Then
                    items.Add(hit)
                End If
                SetSelection(items)
                _dragFrom = If(TypeOf hit Is ARControl AndAlso items.Contains(hit) AndAlso Not LockControls, at, New PointF?)
                Return
            Next
        End Sub

        ''' <summary>A drag ends: the selected controls move by its distance, onto the grid while snap is on.</summary>
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If Not _dragFrom.HasValue Then Return
            Dim at = Inches(e.Location)
            Dim dx = at.X - _dragFrom.Value.X, dy = at.Y - _dragFrom.Value.Y
            _dragFrom = Nothing
            If Math.Abs(dx) < 0.02 AndAlso Math.Abs(dy) < 0.02 Then Return
            Dim snap = Function(v As Single) If(_snapToGrid, CSng(Math.Round(v / GridStep) * GridStep), v)
            For Each control In Selection.Items.OfType(Of ARControl)()
                control.Location = New PointF(Math.Max(0, snap(control.Left + dx)), Math.Max(0, snap(control.Top + dy)))
            Next
            Checkpoint()
            Changed()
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
                        For gridX = GridStep To _report.PrintWidth Step GridStep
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
    ''' designer. It follows the designer's report when that one is replaced, and shows the
    ''' designer's (first) selected section or control however it was picked.</summary>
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
                If _designer IsNot Nothing Then
                    RemoveHandler _designer.StatusChanged, AddressOf OnDesignerChanged
                    RemoveHandler _designer.SelectionChanged, AddressOf OnSelectionChanged
                End If
                _designer = value
                If value IsNot Nothing Then
                    AddHandler value.StatusChanged, AddressOf OnDesignerChanged
                    AddHandler value.SelectionChanged, AddressOf OnSelectionChanged
                End If
            End Set
        End Property

        Private Sub OnDesignerChanged(sender As Object, e As EventArgs)
            Report = _designer.Report
            OnSelectionChanged(sender, e)
        End Sub

        Private Sub OnSelectionChanged(sender As Object, e As EventArgs)
            Dim selected = _designer.Selection.Items.FirstOrDefault()
            Dim nodes = _tree.Nodes.Cast(Of TreeNode)().SelectMany(Function(root) root.Nodes.Cast(Of TreeNode)()).SelectMany(Function(s) {s}.Concat(s.Nodes.Cast(Of TreeNode)()))
            _tree.SelectedNode = nodes.FirstOrDefault(Function(n) selected IsNot Nothing AndAlso n.Tag Is selected)
        End Sub
    End Class
End Namespace
