' Plain stand-in for the report engine: the viewer control, a toolbar (its first button prints)
' over the document's pages drawn one under the other.

Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.Document

Namespace GrapeCity.Viewer.Common.Model
    Public Enum ViewType
        SinglePage = 0
        Continuous = 1
        Multipage = 2
    End Enum
End Namespace

Namespace GrapeCity.ActiveReports.Viewer.Win
    ''' <summary>Shows its Document's pages; LoadCompleted is raised whenever the document gets its pages.</summary>
    Public Class Viewer
        Inherits UserControl
        Private ReadOnly _view As New PagesView
        Private _document As SectionDocument

        Public ReadOnly Property Toolbar As New ViewerToolbar
        Public ReadOnly Property ReportViewer As New ReportViewerSettings(_view)
        Public ReadOnly Property TableOfContents As New TableOfContentsSettings
        Public Property TabTitleLength As Integer
        Public Event LoadCompleted As EventHandler

        Public Sub New()
            _view.Dock = DockStyle.Fill
            Toolbar.ToolStrip.Dock = DockStyle.Top
            ' In this stub the toolbar has only this Print button, which does nothing while the
            ' document has no pages, unlike the ActiveReports viewer, whose toolbar also offers
            ' page navigation, zoom and other commands.
            Toolbar.ToolStrip.Items.Add("Print", Nothing, Sub() If _document IsNot Nothing AndAlso _document.Pages.Count > 0 Then _document.Printer.Print())
            Controls.Add(_view)
            Controls.Add(Toolbar.ToolStrip)
        End Sub

        Public Property Document As SectionDocument
            Get
                Return _document
            End Get
            Set(value As SectionDocument)
                If _document IsNot Nothing Then RemoveHandler _document.PagesChanged, AddressOf OnPagesChanged
                _document = value
                If value IsNot Nothing Then AddHandler value.PagesChanged, AddressOf OnPagesChanged
                _view.Document = value
                If value IsNot Nothing AndAlso value.Pages.Count > 0 Then RaiseEvent LoadCompleted(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub OnPagesChanged(sender As Object, e As EventArgs)
            _view.Document = _document
            RaiseEvent LoadCompleted(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ViewerToolbar
        Public ReadOnly Property ToolStrip As New ToolStrip

        Public Property Font As Font
            Get
                Return ToolStrip.Font
            End Get
            Set(value As Font)
                ToolStrip.Font = value
            End Set
        End Property
    End Class

    ''' <summary>The page area's settings; the pages are always shown one under the other.</summary>
    Public Class ReportViewerSettings
        Private ReadOnly _view As Control
        ''' <summary>
        ''' CurrentPage, MultiplePageCols, MultiplePageRows and ViewType are only stored in this
        ''' stub and change nothing on screen: PagesView always draws every page one under the
        ''' other, whereas the ActiveReports viewer uses these settings to move to a page and to
        ''' choose single, continuous or multi-page layout.
        ''' </summary>
        Public Property CurrentPage As Integer
        Public Property MultiplePageCols As Integer
        Public Property MultiplePageRows As Integer
        Public Property ViewType As Global.GrapeCity.Viewer.Common.Model.ViewType

        Friend Sub New(view As Control)
            _view = view
        End Sub

        Public Property BackColor As Color
            Get
                Return _view.BackColor
            End Get
            Set(value As Color)
                _view.BackColor = value
            End Set
        End Property
    End Class

    Public Class TableOfContentsSettings
        Public Property Text As String
        Public Property Width As Integer
    End Class

    ''' <summary>The pages drawn at screen size, a quarter inch apart, scrolled as one.</summary>
    Friend Class PagesView
        Inherits Panel
        Private Const Gap As Single = 0.25F
        Private _document As SectionDocument

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
        End Sub

        Public Property Document As SectionDocument
            Get
                Return _document
            End Get
            Set(value As SectionDocument)
                _document = value
                Dim pages = If(value Is Nothing, New List(Of Page), value.Pages)
                Using g = CreateGraphics()
                    AutoScrollMinSize = New Size(CInt((pages.Select(Function(p) p.Width).DefaultIfEmpty(0).Max() + 2 * Gap) * g.DpiX),
                                                 CInt(pages.Sum(Function(p) p.Height + Gap) * g.DpiY + Gap * g.DpiY))
                End Using
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _document Is Nothing Then Return
            Dim g = e.Graphics
            Dim dpi = g.DpiX
            Dim top = AutoScrollPosition.Y + Gap * dpi
            For Each page In _document.Pages
                Dim origin As New PointF(AutoScrollPosition.X + Gap * dpi, top)
                g.FillRectangle(Brushes.White, origin.X, origin.Y, page.Width * dpi, page.Height * dpi)
                g.DrawRectangle(Pens.Gray, origin.X, origin.Y, page.Width * dpi, page.Height * dpi)
                PageDrawing.Draw(g, page, origin, dpi, 1)
                top += (page.Height + Gap) * dpi
            Next
        End Sub
    End Class
End Namespace
