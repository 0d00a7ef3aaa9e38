' Plain stand-in for the report engine: a run's document (its pages of placed texts, lines, boxes
' and images), the Printer that prints them as a PrintDocument, and the drawing of a page that the
' printer and the viewer share.

Imports System.Drawing.Printing
Imports System.Xml.Linq

Namespace GrapeCity.ActiveReports.Document
    Public Enum PageItemKind
        Text = 0
        Line = 1
        Box = 2
        Image = 3
    End Enum

    ''' <summary>One thing on a page, placed in inches from the page's top left. A line runs from the
    ''' top left to the bottom right of its box; a box is filled with BackColor and framed in ForeColor.</summary>
    Public Class PageItem
        Public Property Kind As PageItemKind
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Transparent
        Public Property Alignment As Section.TextAlignment
        Public Property Image As Image
    End Class

    Public Class Page
        Public Property Width As Single
        Public Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)
    End Class

    ''' <summary>The pages of a run, or of a document file (.rdf: the stand-in's own XML of pages and items).</summary>
    Public Class SectionDocument
        Private _printer As Section.Printer

        Public Property Name As String
        Public ReadOnly Property Pages As New List(Of Page)
        ''' <summary>Raised when a run or Load has replaced the pages.</summary>
        Public Event PagesChanged As EventHandler

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Printer As Section.Printer
            Get
                If _printer Is Nothing Then _printer = New Section.Printer(Me)
                Return _printer
            End Get
        End Property

        Friend Sub SetPages(pages As IEnumerable(Of Page))
            Me.Pages.Clear()
            Me.Pages.AddRange(pages)
            RaiseEvent PagesChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub Save(fileName As String)
            Dim root As New XElement("Document", New XAttribute("Name", If(Name, "")))
            For Each page In Pages
                Dim pageElement = Layout.Attributes(New XElement("Page"), page)
                For Each item In page.Items
                    pageElement.Add(Layout.Attributes(New XElement("Item"), item))
                Next
                root.Add(pageElement)
            Next
            root.Save(fileName)
        End Sub

        Public Sub Load(fileName As String)
            Dim root = XElement.Load(fileName)
            Name = CStr(root.Attribute("Name"))
            SetPages(root.Elements("Page").Select(Function(pageElement)
                                                      Dim page = Layout.SetFrom(pageElement, New Page)
                                                      page.Items.AddRange(pageElement.Elements("Item").Select(Function(e) Layout.SetFrom(e, New PageItem)))
                                                      Return page
                                                  End Function).ToList())
        End Sub
    End Class

    Friend Module PageDrawing
        ''' <summary>
        ''' Draws a page's items with its top left at origin, scale graphics units an inch (pixels
        ''' times the zoom on screen, points on a printer); texts keep their point size times zoom.
        ''' Texts aren't clipped to their box (Mono's printing graphics would clip them all away).
        ''' </summary>
        Friend Sub Draw(g As Graphics, page As Page, origin As PointF, scale As Single, zoom As Single)
            For Each item In page.Items
                Dim box As New RectangleF(origin.X + item.Left * scale, origin.Y + item.Top * scale, item.Width * scale, item.Height * scale)
                If item.BackColor.A > 0 AndAlso item.Kind <> PageItemKind.Line Then
                    Using brush As New SolidBrush(item.BackColor)
                        g.FillRectangle(brush, box)
                    End Using
                End If
                Using pen As New Pen(item.ForeColor)
                    Select Case item.Kind
                        Case PageItemKind.Text
                            DrawText(g, item.Text, item.Font, item.ForeColor, box, item.Alignment, zoom)
                        Case PageItemKind.Line
                            g.DrawLine(pen, box.Left, box.Top, box.Right, box.Bottom)
                        Case PageItemKind.Box
                            If item.ForeColor.A > 0 Then g.DrawRectangle(pen, box.X, box.Y, box.Width, box.Height)
                        Case PageItemKind.Image
                            If item.Image IsNot Nothing Then
                                Dim fit = Math.Min(box.Width / item.Image.Width, box.Height / item.Image.Height)
                                g.DrawImage(item.Image, box.X, box.Y, item.Image.Width * fit, item.Image.Height * fit)
                            End If
                    End Select
                End Using
            Next
        End Sub

        Friend Sub DrawText(g As Graphics, text As String, font As Font, color As Color, box As RectangleF, alignment As Section.TextAlignment, zoom As Single)
            Dim source = If(font, SystemFonts.DefaultFont)
            Using sized As New Font(source.FontFamily, source.SizeInPoints * zoom, source.Style, GraphicsUnit.Point), brush As New SolidBrush(color),
                  format As New StringFormat With {.Alignment = Aligned(alignment), .Trimming = StringTrimming.Character, .FormatFlags = StringFormatFlags.NoClip}
                g.DrawString(text, sized, brush, box, format)
            End Using
        End Sub
        Private Function Aligned(alignment As Section.TextAlignment) As StringAlignment
            Select Case alignment
                Case Section.TextAlignment.Center : Return StringAlignment.Center
                Case Section.TextAlignment.Right : Return StringAlignment.Far
                Case Else : Return StringAlignment.Near
            End Select
        End Function
    End Module
End Namespace

Namespace GrapeCity.ActiveReports.Document.Section
    ''' <summary>The document's printer: a PrintDocument that prints its pages, each turned as it was
    ''' laid out, on the printer's paper of the first page's size where it has one (Mono takes the
    ''' paper of a print from DefaultPageSettings alone; they are given back at its end).</summary>
    Public Class Printer
        Inherits PrintDocument
        Private ReadOnly _document As SectionDocument
        Private _next As Integer
        Private _defaults As System.Drawing.Printing.PageSettings

        Friend Sub New(document As SectionDocument)
            _document = document
            DocumentName = If(document.Name, "")
        End Sub

        Public Property PrinterName As String
            Get
                Return PrinterSettings.PrinterName
            End Get
            Set(value As String)
                PrinterSettings.PrinterName = value
            End Set
        End Property

        Public ReadOnly Property PaperSizes As PrinterSettings.PaperSizeCollection
            Get
                Return PrinterSettings.PaperSizes
            End Get
        End Property

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            _next = 0
            e.Cancel = e.Cancel OrElse _document.Pages.Count = 0
            If e.Cancel Then Return
            _defaults = DirectCast(DefaultPageSettings.Clone(), System.Drawing.Printing.PageSettings)
            Dim page = _document.Pages(0)
            Dim sides = {Math.Min(page.Width, page.Height) * 100, Math.Max(page.Width, page.Height) * 100}
            Dim paper = PrinterSettings.PaperSizes.Cast(Of PaperSize)().FirstOrDefault(Function(p) Math.Abs(Math.Min(p.Width, p.Height) - sides(0)) <= 2 AndAlso Math.Abs(Math.Max(p.Width, p.Height) - sides(1)) <= 2)
            If paper IsNot Nothing Then DefaultPageSettings.PaperSize = paper
            DefaultPageSettings.Landscape = page.Width > page.Height
        End Sub

        Protected Overrides Sub OnEndPrint(e As PrintEventArgs)
            MyBase.OnEndPrint(e)
            If _defaults IsNot Nothing Then DefaultPageSettings = _defaults
            _defaults = Nothing
        End Sub

        Protected Overrides Sub OnQueryPageSettings(e As QueryPageSettingsEventArgs)
            MyBase.OnQueryPageSettings(e)
            Dim page = _document.Pages(_next)
            e.PageSettings.Landscape = page.Width > page.Height
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            ' In points: Mono's printing graphics measure in points whatever the PageUnit.
            e.Graphics.PageUnit = GraphicsUnit.Point
            PageDrawing.Draw(e.Graphics, _document.Pages(_next), New PointF(-e.PageSettings.HardMarginX * 0.72F, -e.PageSettings.HardMarginY * 0.72F), 72, 1)
            _next += 1
            e.HasMorePages = _next < _document.Pages.Count
        End Sub
    End Class
End Namespace
