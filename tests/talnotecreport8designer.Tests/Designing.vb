Imports System.Data
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Design
Imports talnotec.report8.gridprint.ultrawingrid
Imports AR = GrapeCity.ActiveReports.SectionReportModel

''' <summary>The report and data the tests design, and the user's hands on FrmDesigner: toolbar
''' buttons, clicks in the report explorer and on the design surface, and the file, colour and
''' message boxes answered from a timer (Mono's own dialogs keep their parts in private fields).
''' The example (examples/talnotecreport8/Designer.vb) uses it too.</summary>
Public Module Designing
    Public Function CityOrders() As DataTable
        Dim table As New DataTable("Orders")
        table.Columns.Add("City")
        table.Columns.Add("Name")
        table.Columns.Add("Amount", GetType(Decimal))
        table.Columns.Add("Paid", GetType(Boolean))
        table.Rows.Add("Oulu", "Anna", 12.5D, True)
        table.Rows.Add("Oulu", "Ben", 3D, False)
        table.Rows.Add("Turku", "Cai", 7D, True)
        Return table
    End Function

    ''' <summary>The orders by city: title, a group on City, the order's fields, a total in the group footer.</summary>
    Public Function CityOrdersReport() As SectionReport
        Dim report As New SectionReport With {.Name = "Orders"}
        For Each section In {Filled(New AR.PageHeader, "PageHeader1", New AR.Label With {.Name = "lblTitle", .Text = "Orders", .Width = 2, .Height = 0.3F}),
                             Filled(New AR.GroupHeader With {.DataField = "City"}, "GroupHeader1", New AR.TextBox With {.Name = "txtCity", .DataField = "City", .Text = "City"}),
                             Filled(New AR.Detail With {.Height = 0.5F}, "Detail1", New AR.TextBox With {.Name = "txtName", .DataField = "Name", .Text = "Name", .Left = 0.5F},
                                    New AR.TextBox With {.Name = "txtAmount", .DataField = "Amount", .Text = "Amount", .Left = 2, .Alignment = Document.Section.TextAlignment.Right},
                                    New AR.CheckBox With {.Name = "chkPaid", .DataField = "Paid", .Text = "Paid", .Left = 3.5F},
                                    New AR.Picture With {.Name = "picLogo", .Left = 5, .Width = 0.5F, .Height = 0.4F}),
                             Filled(New AR.GroupFooter, "GroupFooter1", New AR.TextBox With {.Name = "txtTotal", .DataField = "Amount", .Text = "Total", .Left = 2})}
            report.Sections.Add(section)
        Next
        Return report
    End Function

    Private Function Filled(section As AR.Section, name As String, ParamArray controls As AR.ARControl()) As AR.Section
        section.Name = name
        For Each control In controls
            section.Controls.Add(control)
        Next
        Return section
    End Function

    Public Function OpenDesigner(Optional report As SectionReport = Nothing) As FrmDesigner
        Dim form As New FrmDesigner With {.Size = New Size(1200, 800)}
        If report IsNot Nothing Then form.ActiveReport = report
        form.DataTable = CityOrders()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Iterator Function Descendants(control As Control) As IEnumerable(Of Control)
        For Each child As Control In control.Controls
            Yield child
            For Each grandChild In Descendants(child)
                Yield grandChild
            Next
        Next
    End Function

    Public Function Surface(form As Form) As Designer
        Return Find(Of Designer)(form, "Designer1")
    End Function

    Public Function ToolButton(form As Form, name As String) As ToolBarButton
        Return Descendants(form).OfType(Of ToolBar)().Select(Function(bar) bar.Buttons(name)).Single(Function(b) b IsNot Nothing)
    End Function

    ''' <summary>Clicks a toolbar button as the mouse does (a toggle button flips first).</summary>
    Public Sub Press(form As Form, name As String)
        Dim pressed = ToolButton(form, name)
        Perform(pressed.Parent, "UIAPerformClick", pressed)
    End Sub

    ''' <summary>Runs a control's protected handler of what the mouse or the window system does.</summary>
    Public Sub Perform(target As Object, method As String, ParamArray arguments As Object())
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, arguments)
    End Sub

    ''' <summary>Clicks the section or control of that name in the report explorer's tree.</summary>
    Public Sub Pick(form As Form, name As String)
        Dim tree = Descendants(Find(Of Control)(form, "ReportExplorer1")).OfType(Of TreeView)().Single()
        Dim node = AllNodes(tree.Nodes).First(Function(n) n.Text = name)
        Dim at = New Point(node.Bounds.Left + 2, node.Bounds.Top + node.Bounds.Height \ 2)
        Perform(tree, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0))
        Perform(tree, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0))
    End Sub

    Private Iterator Function AllNodes(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each node As TreeNode In nodes
            Yield node
            For Each child In AllNodes(node.Nodes)
                Yield child
            Next
        Next
    End Function

    ''' <summary>Drags on the design surface from a point to another, both in inches of the
    ''' surface (the stand-in puts a section's 0.2 in band over it, 0.25 in from the edges).</summary>
    Public Sub Drag(form As Form, fromX As Single, fromY As Single, toX As Single, toY As Single)
        Dim designer = Surface(form)
        Dim dpi = designer.CreateGraphics().DpiX * designer.Zoom
        Perform(designer, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, CInt((fromX + 0.25F) * dpi), CInt(fromY * dpi), 0))
        Perform(designer, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, CInt((toX + 0.25F) * dpi), CInt(toY * dpi), 0))
    End Sub

    ''' <summary>Answers the next dialog of type T: fills it in and presses the named button.</summary>
    Private Sub WhenAnswered(Of T As CommonDialog)(fill As Action(Of T), button As String)
        WhenDialogShown(Of T)(Sub(d)
                                  fill(d)
                                  Part(Of Windows.Forms.Button)(d, button).PerformClick()
                              End Sub)
    End Sub

    Public Sub WhenFileChosen(fileName As String)
        WhenAnswered(Of FileDialog)(Sub(d) Part(Of ComboBox)(d, "fileNameComboBox").Text = fileName, "openSaveButton")
    End Sub

    Public Sub WhenColourChosen(colour As Color)
        WhenAnswered(Of ColorDialog)(Sub(d) Part(Of Panel)(d, "selectedColorPanel").BackColor = colour, "okButton")
    End Sub

    ''' <summary>Answers the next message box with OK and keeps its text here.</summary>
    Public Function WhenMessageShown() As List(Of String)
        Dim texts As New List(Of String)
        WhenShown(Of Form)(Sub(f)
                               texts.Add(Part(Of String)(f, "msgbox_text"))
                               f.Controls.OfType(Of Windows.Forms.Button)().First().PerformClick()
                           End Sub, which:=Function(f) f.GetType().Name = "MessageBoxForm")
        Return texts
    End Function

    ''' <summary>Runs the designer's Preview and gives the texts of the pages it showed.</summary>
    Public Function Preview(form As Form) As List(Of String)
        Dim texts As New List(Of String)
        WhenShown(Of Form)(Sub(f)
                               Dim viewer = Descendants(f).OfType(Of Viewer.Win.Viewer)().Single()
                               texts.AddRange(viewer.Document.Pages.SelectMany(Function(p) p.Items).Select(Function(i) i.Text))
                               f.Close()
                           End Sub, which:=Function(f) Descendants(f).OfType(Of Viewer.Win.Viewer)().Any())
        Press(form, "tbbPreview")
        Return texts
    End Function

    ''' <summary>The report's layout as the file toolbar saves it.</summary>
    Public Function LayoutOf(report As SectionReport) As String
        Using text As New StringWriter, writer = XmlWriter.Create(text)
            report.SaveLayout(writer)
            writer.Flush()
            Return text.ToString()
        End Using
    End Function

    Public Function TempFile(extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function
End Module
