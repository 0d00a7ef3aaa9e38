' Part of the report example: 001's report designer (FrmDesigner) opened on the grid's report with
' its data, as a program would show it. A moment after it shows, it is driven as a user would (a
' text box picked in the report explorer, a copy of it pasted and undone, zoomed in, the text box
' set bold), a screenshot of it is saved and it is closed. Uses Dialogs.vb and Designing.vb of the tests.
Imports System.Data
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports talnotec.report8.gridprint.ultrawingrid

Public Module ExampleDesigner
    Public Sub Run(report As SectionReport, table As DataTable, Optional folder As String = Nothing)
        Console.WriteLine("== The report designer (001 FrmDesigner) on the grid's report")
        Dim shot = Path.Combine(Path.GetFullPath(If(folder, Path.Combine("out", "talnotecreport8"))), "designer.png")
        Directory.CreateDirectory(Path.GetDirectoryName(shot))
        Using form As New FrmDesigner With {.Size = New Size(1200, 800)}
            form.ActiveReport = report
            ' FrmDesigner puts the table into a DataSet of its own, so it takes one that has none yet.
            form.DataTable = table.Copy()
            WhenShown(Of FrmDesigner)(Sub(f)
                                          Dim name = report.Sections.SelectMany(Function(s) s.Controls).OfType(Of SectionReportModel.TextBox)().First().Name
                                          Pick(f, name)
                                          For Each button In {"tbbCopy", "tbbPaste", "tbbUndo", "tbbZoomIn"}
                                              Press(f, button)
                                          Next
                                          Pick(f, name)
                                          Press(f, "tbbBold")
                                          Dim box = report.Sections.SelectMany(Function(s) s.Controls).OfType(Of SectionReportModel.TextBox)().First()
                                          Console.WriteLine("  sections: {0}", String.Join(", ", report.Sections.Select(Function(s) s.Name)))
                                          Console.WriteLine("  picked {0} (showing ""{1}"", bold {2}); zoom {3}; undo/redo enabled: {4}/{5}", box.Name, box.Text, box.Font.Bold,
                                                            Surface(f).Zoom, ToolButton(f, "tbbUndo").Enabled, ToolButton(f, "tbbRedo").Enabled)
                                          For i = 1 To 10
                                              Application.DoEvents()
                                              Threading.Thread.Sleep(30)
                                          Next
                                          Using image As New Bitmap(f.Width, f.Height), g = Graphics.FromImage(image)
                                              g.CopyFromScreen(f.Location, Point.Empty, f.Size)
                                              image.Save(shot, Imaging.ImageFormat.Png)
                                          End Using
                                          f.Close()
                                      End Sub, 500)
            form.ShowDialog()
        End Using
        Console.WriteLine("  screenshot: {0}", shot)
    End Sub
End Module
