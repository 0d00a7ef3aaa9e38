' Stand-in for the Infragistics WinForms controls (namespace Infragistics.Documents.Excel): a
' workbook of sheets, rows and cells, saved as a real .xls (BIFF8) file through the NPOI package.

Imports System.IO
Imports NPOI.HSSF.UserModel

Namespace Infragistics.Documents.Excel

    ''' <summary>
    ''' Each cell keeps only its value: this stub has no cell formats, formulas or merged regions,
    ''' unlike the real workbook, which has all of them.
    ''' </summary>
    Public Class WorksheetCell
        Public Property Value As Object
    End Class

    ''' <summary>Rows of a sheet or cells of a row by number; each is made when first asked for.</summary>
    Public Class WorksheetItems(Of T As New)
        Friend ReadOnly Items As New SortedDictionary(Of Integer, T)

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Dim found As T = Nothing
                If Not Items.TryGetValue(index, found) Then
                    found = New T
                    Items(index) = found
                End If
                Return found
            End Get
        End Property
    End Class

    Public Class WorksheetRow
        Public ReadOnly Property Cells As New WorksheetItems(Of WorksheetCell)
    End Class

    Public Class Worksheet
        Public ReadOnly Property Name As String
        Public ReadOnly Property Rows As New WorksheetItems(Of WorksheetRow)

        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class WorksheetCollection
        Inherits System.Collections.ObjectModel.Collection(Of Worksheet)

        Public Shadows Function Add(name As String) As Worksheet
            Dim sheet As New Worksheet(name)
            MyBase.Add(sheet)
            Return sheet
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New WorksheetCollection

        Public Sub Save(fileName As String)
            Using stream As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                Save(stream)
            End Using
        End Sub

        Public Sub Save(stream As Stream)
            Dim book As New HSSFWorkbook
            For Each sheet In Worksheets
                Dim target = book.CreateSheet(sheet.Name)
                For Each row In sheet.Rows.Items
                    Dim targetRow = target.CreateRow(row.Key)
                    For Each cell In row.Value.Cells.Items
                        WriteValue(targetRow.CreateCell(cell.Key), cell.Value.Value)
                    Next
                Next
            Next
            book.Write(stream, True)
        End Sub

        Private Shared Sub WriteValue(cell As NPOI.SS.UserModel.ICell, value As Object)
            Select Case True
                Case value Is Nothing OrElse TypeOf value Is DBNull
                Case TypeOf value Is Boolean
                    cell.SetCellValue(CBool(value))
                Case TypeOf value Is DateTime
                    cell.SetCellValue(CDate(value))
                Case TypeOf value Is String
                    cell.SetCellValue(CStr(value))
                Case TypeOf value Is IConvertible AndAlso Not TypeOf value Is Char
                    cell.SetCellValue(Convert.ToDouble(value))
                Case Else
                    cell.SetCellValue(value.ToString())
            End Select
        End Sub
    End Class

End Namespace
