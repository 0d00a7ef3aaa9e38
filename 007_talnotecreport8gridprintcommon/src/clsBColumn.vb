Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' One report column of a grid band: what clsBGridPrintBase reads from the grid for it (name,
''' type, data field, flags, positions, sizes in inches, alignments) and the report control and
''' header label it makes for it. A value-list grid column gives two of these: the "Value_" one
''' (HasValueList) with the underlying value, then its display partner.
''' </summary>
Public Class clsBColumn
    Public ReadOnly ClassName As String

    Public ColumnName As String
    Public DataType As Type
    Public Datafield As String
    Public HasValueList As Boolean
    Public IsGroupByColumn As Boolean
    Public Hidden As Boolean
    Public VisibleIndex As Integer
    Public IndexOnGrid As Integer
    Public Width_Inc As Single
    Public HeaderHeight_Inc As Single
    Public PictureAlignment As PictureAlignment
    Public TextAlignment As TextAlignment
    Public CheckAlignment As System.Drawing.ContentAlignment
    ''' <summary>Position among the band's sorted columns (-1 when not sorted); group-by columns
    ''' are sorted in the order they group.</summary>
    Public SortedColumnIndex As Integer
    Public Control As ARControl
    Public HeaderLabel As Label

    ''' <summary>vStyleClassName is the report style the column's controls take.</summary>
    Sub New(ByVal vStyleClassName As String)
        ClassName = vStyleClassName
    End Sub
End Class
