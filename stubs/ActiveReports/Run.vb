' Plain stand-in for the report engine: running a report. The rows come from DataSource and
' DataMember; the sections are repeated over them into the pages of Document.vb.

Imports System.Data
Imports System.Globalization
Imports System.Xml.Linq
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace GrapeCity.ActiveReports
    ''' <summary>
    ''' A run prints the report header once, then for each row the group headers from the outermost
    ''' one whose DataField value changed (a header without DataField never changes), then the
    ''' detail; before a change the footers of the groups that end print, innermost first, bound to
    ''' the group's last row (the k-th group footer closes the k-th group header counted from the
    ''' innermost). The group footers and the report footer end the data. Page header and footer go
    ''' on every page. Each printed section is bound (DataField values, "param:Key" parameter values,
    ''' summaries), its Format event is raised, and if it is still Visible its visible controls are
    ''' copied into the page as items; a section that doesn't fit below starts a new page. Without a
    ''' DataSource the detail prints once.
    ''' </summary>
    Friend Class ReportRun
        Private ReadOnly _report As SectionReport
        Private ReadOnly _pages As New List(Of Page)
        Private ReadOnly _pageCountItems As New List(Of PageItem)
        Private ReadOnly _groupStart As New Dictionary(Of GroupHeader, Integer)
        Private ReadOnly _runTime As Date = Date.Now
        Private _headers As List(Of GroupHeader)
        Private _rows As IList
        Private _fields As PropertyDescriptorCollection
        Private _row As Integer = -1
        Private _page As Page
        Private _pageFirstRow As Integer
        Private _y, _bodyTop As Single
        Private _pageHeader, _pageFooter As Section

        Private Sub New(report As SectionReport)
            _report = report
        End Sub

        ''' <summary>The bound controls hold each row's values in turn; afterwards they get back
        ''' what they held before the run (their field names, in a designer).</summary>
        Friend Shared Sub Run(report As SectionReport)
            Dim run As New ReportRun(report)
            Dim bound = report.Sections.SelectMany(Function(s) s.Controls).Where(Function(c) c.DataField <> "" OrElse TypeOf c Is TextBox AndAlso DirectCast(c, TextBox).SummaryType <> SummaryType.None).ToDictionary(Function(c) c, Function(c) Layout.Attributes(New XElement("Control"), c))
            run.Lay()
            For Each control In bound
                If TypeOf control.Key Is Picture AndAlso control.Value.Attribute("Image") Is Nothing Then DirectCast(control.Key, Picture).Image = Nothing
                Layout.SetFrom(control.Value, control.Key)
            Next
            report.Document.SetPages(run._pages)
        End Sub

        Private Sub Lay()
            Dim sections = _report.Sections.ToList()
            Dim find = Function(type As SectionType) sections.FirstOrDefault(Function(s) s.Type = type)
            Dim footers = sections.Where(Function(s) s.Type = SectionType.GroupFooter).ToList()
            _headers = sections.OfType(Of GroupHeader)().ToList()
            _pageHeader = find(SectionType.PageHeader)
            _pageFooter = find(SectionType.PageFooter)
            Dim footerOf = Function(k As Integer) If(_headers.Count - 1 - k < footers.Count, footers(_headers.Count - 1 - k), Nothing)
            _rows = DataRows()
            If _rows IsNot Nothing Then _fields = ListBindingHelperFields(_rows)

            NewPage()
            Print(find(SectionType.ReportHeader))
            Dim count = If(_rows Is Nothing, 1, _rows.Count)
            For r = 0 To count - 1
                Dim level = _headers.Count
                For k = 0 To _headers.Count - 1
                    If r = 0 OrElse Not Equals(Key(_headers(k), r), Key(_headers(k), r - 1)) Then
                        level = k
                        Exit For
                    End If
                Next
                _row = r - 1
                If r > 0 Then
                    For k = _headers.Count - 1 To level Step -1
                        Print(footerOf(k))
                    Next
                End If
                _row = If(_rows Is Nothing, -1, r)
                For k = level To _headers.Count - 1
                    _groupStart(_headers(k)) = r
                    Print(_headers(k))
                Next
                Print(find(SectionType.Detail))
            Next
            If count > 0 Then
                For k = _headers.Count - 1 To 0 Step -1
                    Print(footerOf(k))
                Next
            End If
            Print(find(SectionType.ReportFooter))
            EndPage()
            For Each item In _pageCountItems
                item.Text = item.Text.Replace("{PageCount}", _pages.Count.ToString())
            Next
        End Sub

#Region "Data"
        ''' <summary>The rows: a DataSet's table named by DataMember (else its first), or any list.</summary>
        Private Function DataRows() As IList
            Dim source = _report.DataSource
            If source Is Nothing Then Return Nothing
            Dim dataSet = TryCast(source, DataSet)
            If dataSet IsNot Nothing Then
                source = If(dataSet.Tables.Contains(_report.DataMember), dataSet.Tables(_report.DataMember), If(dataSet.Tables.Count > 0, dataSet.Tables(0), Nothing))
            End If
            Return TryCast(System.Windows.Forms.ListBindingHelper.GetList(source), IList)
        End Function

        Private Shared Function ListBindingHelperFields(rows As IList) As PropertyDescriptorCollection
            Return System.Windows.Forms.ListBindingHelper.GetListItemProperties(rows)
        End Function

        Private Function TryField(row As Integer, name As String, ByRef value As Object) As Boolean
            Dim field = If(_fields Is Nothing OrElse row < 0, Nothing, _fields.Find(name, True))
            If field Is Nothing Then Return False
            value = field.GetValue(_rows(row))
            Return True
        End Function

        Private Function Key(header As GroupHeader, row As Integer) As Object
            Dim value As Object = Nothing
            If header.DataField <> "" Then TryField(row, header.DataField, value)
            Return value
        End Function
#End Region

#Region "Pages"
        Private ReadOnly Property Margins As Margins
            Get
                Return _report.PageSettings.Margins
            End Get
        End Property

        Private Sub NewPage()
            Dim size = _report.PageSettings.PageSize
            _page = New Page With {.Width = size.Width, .Height = size.Height}
            _pages.Add(_page)
            _pageFirstRow = Math.Max(_row, 0)
            _y = Margins.Top
            If _pageHeader IsNot Nothing AndAlso Format(_pageHeader) Then
                Place(_pageHeader, _y)
                _y += Extent(_pageHeader)
            End If
            _bodyTop = _y
        End Sub

        Private Sub EndPage()
            If _pageFooter IsNot Nothing AndAlso Format(_pageFooter) Then Place(_pageFooter, _page.Height - Margins.Bottom - Extent(_pageFooter))
        End Sub

        Private Function Bottom() As Single
            Return _page.Height - Margins.Bottom - If(_pageFooter IsNot Nothing AndAlso _pageFooter.Visible, Extent(_pageFooter), 0)
        End Function

        Private Sub Print(section As Section)
            If section Is Nothing OrElse Not Format(section) Then Return
            Dim height = Extent(section)
            If _y + height > Bottom() AndAlso _y > _bodyTop Then
                EndPage()
                NewPage()
            End If
            Place(section, _y)
            _y += height
        End Sub

        ''' <summary>Binds the section, raises Format and tells whether it is still to be printed.</summary>
        Private Function Format(section As Section) As Boolean
            Bind(section)
            section.OnFormat()
            Return section.Visible
        End Function

        ''' <summary>The section's height; one that can grow reaches down to its lowest visible control.</summary>
        Private Shared Function Extent(section As Section) As Single
            Dim height = section.Height
            If section.CanGrow Then
                For Each control In section.Controls
                    If control.Visible Then height = Math.Max(height, control.Top + control.Height)
                Next
            End If
            Return height
        End Function

        Private Sub Place(section As Section, top As Single)
            If section.BackColor.A > 0 Then _page.Items.Add(New PageItem With {.Kind = PageItemKind.Box, .Left = Margins.Left, .Top = top, .Width = _report.PrintWidth, .Height = Extent(section), .BackColor = section.BackColor, .ForeColor = Color.Transparent})
            For Each control In section.Controls
                If control.Visible Then AddItems(control, Margins.Left + control.Left, top + control.Top)
            Next
        End Sub

        Private Sub AddItems(control As ARControl, left As Single, top As Single)
            Dim item As New PageItem With {.Left = left, .Top = top, .Width = control.Width, .Height = control.Height, .BackColor = control.BackColor}
            Dim text = TryCast(control, TextControl)
            If text IsNot Nothing Then
                item.Kind = PageItemKind.Text
                item.Text = text.Text
                item.Font = text.Font
                item.ForeColor = text.ForeColor
                If TypeOf control Is AlignedTextControl Then item.Alignment = DirectCast(control, AlignedTextControl).Alignment
                If TypeOf control Is RichTextBox Then item.Alignment = DirectCast(control, RichTextBox).SelectionAlignment
                If TypeOf control Is CheckBox Then item.Text = If(DirectCast(control, CheckBox).Checked, "[X] ", "[ ] ") & text.Text
                Dim info = TryCast(control, ReportInfo)
                If info IsNot Nothing Then item.Text = info.FormatString.Replace("{RunDateTime}", _runTime.ToString(CultureInfo.CurrentCulture))
                item.Text = item.Text.Replace("{PageNumber}", _pages.Count.ToString())
                If item.Text.Contains("{PageCount}") Then _pageCountItems.Add(item)
            ElseIf TypeOf control Is Picture Then
                item.Kind = PageItemKind.Image
                item.Image = DirectCast(control, Picture).Image
            ElseIf TypeOf control Is Line Then
                item.Kind = PageItemKind.Line
                item.ForeColor = DirectCast(control, Line).LineColor
            ElseIf TypeOf control Is Shape Then
                item.Kind = PageItemKind.Box
                item.ForeColor = DirectCast(control, Shape).LineColor
            ElseIf TypeOf control Is SubReport Then
                AddSubReport(DirectCast(control, SubReport).Report, left, top)
                Return
            End If
            _page.Items.Add(item)
            If control.Border.BottomStyle <> BorderLineStyle.None Then
                _page.Items.Add(New PageItem With {.Kind = PageItemKind.Line, .Left = left, .Top = top + control.Height, .Width = control.Width, .ForeColor = control.Border.BottomColor})
            End If
        End Sub

        ''' <summary>A subreport is run on its own and its first page's body is put where it stands.</summary>
        Private Sub AddSubReport(report As SectionReport, left As Single, top As Single)
            If report Is Nothing Then Return
            report.Run()
            If report.Document.Pages.Count = 0 Then Return
            Dim margins = report.PageSettings.Margins
            For Each item In report.Document.Pages(0).Items
                item.Left += left - margins.Left
                item.Top += top - margins.Top
                _page.Items.Add(item)
            Next
        End Sub
#End Region

#Region "Binding and summaries"
        Private Sub Bind(section As Section)
            For Each control In section.Controls
                Dim box = TryCast(control, TextBox)
                Dim summarised = box IsNot Nothing AndAlso box.SummaryType <> SummaryType.None
                If String.IsNullOrEmpty(control.DataField) Then
                    ' A summary needs no DataField (Count over none counts the rows, PageCount the pages).
                    If summarised Then SetValue(control, Summary(box))
                    Continue For
                End If
                Dim value As Object = Nothing
                If control.DataField.StartsWith("param:", StringComparison.OrdinalIgnoreCase) Then
                    Dim parameter = _report.Parameters(control.DataField.Substring(6))
                    If parameter Is Nothing Then Continue For
                    value = parameter.Value
                ElseIf Not TryField(_row, control.DataField, value) Then
                    Continue For
                End If
                If summarised Then value = Summary(box)
                SetValue(control, value)
            Next
        End Sub

        Private Shared Sub SetValue(control As ARControl, value As Object)
            If IsDBNull(value) Then value = Nothing
            Dim text = If(value Is Nothing, "", Convert.ToString(value, CultureInfo.CurrentCulture))
            If TypeOf control Is TextBox Then DirectCast(control, TextBox).Value = value
            If TypeOf control Is CheckBox Then
                Dim flag As Boolean
                DirectCast(control, CheckBox).Checked = value IsNot Nothing AndAlso Boolean.TryParse(text, flag) AndAlso flag
            ElseIf TypeOf control Is TextControl Then
                DirectCast(control, TextControl).Text = text
            ElseIf TypeOf control Is Picture Then
                Dim bytes = TryCast(value, Byte())
                DirectCast(control, Picture).Image = If(bytes Is Nothing, TryCast(value, Image), Image.FromStream(New IO.MemoryStream(bytes)))
            End If
        End Sub

        ''' <summary>
        ''' The summary of the text box's DataField over its rows: the whole data (GrandTotal), its
        ''' group (SubTotal, the group header named SummaryGroup, else the innermost) or its page
        ''' (PageTotal); running summaries stop at the current row. PageCount counts pages. The D
        ''' functions take one row per distinct value of DistinctField. Without a DataField, Count
        ''' counts the rows.
        ''' </summary>
        Private Function Summary(box As TextBox) As Object
            If box.SummaryType = SummaryType.PageCount Then Return If(box.SummaryRunning = SummaryRunning.None, "{PageCount}", _pages.Count.ToString())
            If _rows Is Nothing OrElse _row < 0 Then Return Nothing
            Dim first = 0, last = _rows.Count - 1
            If box.SummaryType = SummaryType.SubTotal AndAlso _headers.Count > 0 Then
                Dim header = If(_headers.FirstOrDefault(Function(h) h.Name = box.SummaryGroup), _headers.Last())
                Dim depth = _headers.IndexOf(header)
                first = If(_groupStart.ContainsKey(header), _groupStart(header), 0)
                last = _row
                While last + 1 < _rows.Count AndAlso Enumerable.Range(0, depth + 1).All(Function(k) Equals(Key(_headers(k), last + 1), Key(_headers(k), _row)))
                    last += 1
                End While
            ElseIf box.SummaryType = SummaryType.PageTotal Then
                first = _pageFirstRow
                last = _row
            End If
            If box.SummaryRunning <> SummaryRunning.None Then last = _row
            Dim rows = Enumerable.Range(first, Math.Max(last - first + 1, 0))
            If box.SummaryFunc.ToString().StartsWith("D") Then
                rows = rows.GroupBy(Function(r) Field(r, box.DistinctField)).Select(Function(g) g.First())
            End If
            If box.DataField = "" AndAlso box.SummaryFunc.ToString().EndsWith("Count") Then Return rows.Count()
            Dim values = rows.Select(Function(r) Field(r, box.DataField)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
            Return Aggregate(box.SummaryFunc.ToString().TrimStart("D"c), values)
        End Function

        Private Function Field(row As Integer, name As String) As Object
            Dim value As Object = Nothing
            TryField(row, name, value)
            Return value
        End Function

        ''' <summary>Count counts values, Min/Max compare them; the others need numbers (else Nothing).</summary>
        Private Shared Function Aggregate(name As String, values As List(Of Object)) As Object
            If name = "Count" Then Return values.Count
            If values.Count = 0 Then Return Nothing
            If name = "Min" Then Return values.Min()
            If name = "Max" Then Return values.Max()
            Dim numbers As New List(Of Double)
            For Each value In values
                Dim number As Double
                If Not Double.TryParse(Convert.ToString(value, CultureInfo.InvariantCulture), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return Nothing
                numbers.Add(number)
            Next
            Dim mean = numbers.Average()
            Dim squares = numbers.Sum(Function(n) (n - mean) * (n - mean))
            Select Case name
                Case "Sum" : Return numbers.Sum()
                Case "Avg" : Return mean
                Case "Var" : Return If(numbers.Count > 1, squares / (numbers.Count - 1), 0)
                Case "VarP" : Return squares / numbers.Count
                Case "StdDev" : Return Math.Sqrt(If(numbers.Count > 1, squares / (numbers.Count - 1), 0))
                Case Else : Return Math.Sqrt(squares / numbers.Count)
            End Select
        End Function
#End Region
    End Class
End Namespace
