Imports System.IO
Imports NPOI.HSSF.UserModel

''' <summary>An .xls file as text, read back with NPOI: each sheet as "name:row/row", cells joined
''' by commas. The tests and the example (examples/talnotecwin) use it.</summary>
Public Module XlsText
    Public Function Sheets(stream As Stream) As String
        Dim book As New HSSFWorkbook(stream)
        Return String.Join(" ", Enumerable.Range(0, book.NumberOfSheets).Select(Function(i) book.GetSheetAt(i)).Select(
            Function(sheet) sheet.SheetName & ":" & String.Join("/", Enumerable.Range(0, sheet.LastRowNum + 1).Select(
                Function(r) String.Join(",", sheet.GetRow(r).Cells.Select(Function(c) c.ToString()))))))
    End Function
End Module
