Imports System.Data
Imports System.IO
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Infragistics.Win.UltraWinGrid
Imports talnotec.report8.gridprint.ultrawingrid
Imports Xunit

''' <summary>001 over 007: an UltraGrid printed as a report, on the CUPS-PDF queue and as a PDF.</summary>
Public Class GridPrintTests
    <Fact>
    Public Sub TheGridPrintsOnThePrinterAndAsPdf()
        Using grid = OrdersGrid()
            Dim report = GridReport(grid)
            Assert.Equal({"Customer", "City", "Amount", "Note"}, PageTexts(report).Take(4))
            Assert.Contains("Lahti Steel", PageTexts(report))

            Dim before = PrintedFiles()
            report.Document.Printer.Print()
            Dim printed = NextPrintedFile(before)
            Assert.NotNull(printed)
            Assert.Contains("Kaisa Korhonen", PdfText(printed))

            Dim pdf = Path.GetTempFileName()
            Using export As New PdfExport
                export.Export(report.Document, pdf)
            End Using
            Assert.Contains("Lahti Steel", PdfText(pdf))
        End Using
    End Sub

    ''' <summary>A grid report made without an orientation leaves it to the printer (it was written as -1).</summary>
    <Fact>
    Public Sub AnUnsetOrientationIsNotWritten()
        Using grid = OrdersGrid()
            Assert.Equal(Document.Section.PageOrientation.Default, GridReport(grid).PageSettings.Orientation)
        End Using
    End Sub

    ''' <summary>A hidden column is in the data but not printed, unless it is also kept out of the
    ''' column chooser (then it is left out); a group-by column heads a group for each of its values.</summary>
    <Fact>
    Public Sub HiddenAndGroupByColumns()
        Using grid = OrdersGrid()
            Dim band = grid.DisplayLayout.Bands(0)
            band.Columns("Note").Hidden = True
            band.Columns("Amount").Hidden = True
            band.Columns("Amount").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
            band.Columns("City").IsGroupByColumn = True
            Dim print As New clsBUltraWinGridPrint(grid, clsBUltraWinGridPrint.enuColumnCreateMode.eniScaleToPaper)
            Dim report = GridReport(grid, print)

            Dim table = print.DataSet.Tables(0)
            Assert.Equal({"Customer", "City", "Note"}, table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            Assert.Equal("note 3", table.Rows(2)("Note"))
            Dim header = report.Sections.OfType(Of GroupHeader)().Single()
            Assert.Equal("City", header.DataField)
            Assert.Equal({"Espoo", "City", "Customer", "Aalto Oy", "Kaisa Korhonen", "Lahti", "City", "Customer", "Lahti Steel"}, PageTexts(report))
        End Using
    End Sub

    ''' <summary>A column typed Object (any value) prints its values (it stopped the data build).</summary>
    <Fact>
    Public Sub AnObjectColumnPrintsItsValues()
        Dim table As New DataTable("Mixed")
        table.Columns.Add("Value", GetType(Object))
        table.Rows.Add("abc")
        table.Rows.Add(5)
        Using grid As New UltraGrid
            grid.SetDataBinding(table, "")
            Assert.Equal({"Value", "abc", "5"}, PageTexts(GridReport(grid)))
        End Using
    End Sub

    ''' <summary>A value-list column prints the display text of each value.</summary>
    <Fact>
    Public Sub AValueListColumnPrintsItsDisplayTexts()
        Dim table As New DataTable("States")
        table.Columns.Add("State", GetType(Integer))
        table.Rows.Add(2)
        table.Rows.Add(1)
        Using grid As New UltraGrid
            grid.SetDataBinding(table, "")
            Dim states As New Infragistics.Win.ValueList
            states.ValueListItems.Add(New Infragistics.Win.ValueListItem(1, "Open"))
            states.ValueListItems.Add(New Infragistics.Win.ValueListItem(2, "Closed"))
            grid.DisplayLayout.ValueLists.Add(states)
            grid.DisplayLayout.Bands(0).Columns("State").ValueList = states
            Assert.Equal({"State", "Closed", "Open"}, PageTexts(GridReport(grid)))
        End Using
    End Sub

    ''' <summary>A value-list column that shows images prints each value's image, also from a list
    ''' that is not among the layout's value lists.</summary>
    <Fact>
    Public Sub AnImageValueListColumnPrintsTheImageOfEachValue()
        Dim table As New DataTable("States")
        table.Columns.Add("State", GetType(Integer))
        table.Rows.Add(2)
        table.Rows.Add(1)
        Using grid As New UltraGrid, open As New Drawing.Bitmap(4, 4), closed As New Drawing.Bitmap(8, 8)
            grid.SetDataBinding(table, "")
            Dim states As New Infragistics.Win.ValueList With {.ShouldDisplayText = False, .ShouldDisplayImage = True}
            states.ValueListItems.Add(New Infragistics.Win.ValueListItem(1, "Open"))
            states.ValueListItems.Add(New Infragistics.Win.ValueListItem(2, "Closed"))
            states.ValueListItems(0).Appearance.Image = open
            states.ValueListItems(1).Appearance.Image = closed
            grid.DisplayLayout.Bands(0).Columns("State").ValueList = states
            Dim print As New clsBUltraWinGridPrint(grid, clsBUltraWinGridPrint.enuColumnCreateMode.eniScaleToPaper)
            GridReport(grid, print)
            Dim rows = print.DataSet.Tables(0).Rows
            Assert.Equal({8, 4}, rows.Cast(Of DataRow).Select(Function(r) DirectCast(r(1), Drawing.Image).Width))
        End Using
    End Sub
End Class
