''' <summary>
''' Exposes an embedded report designer so callers can read or replace its section report and bind a
''' table to it as the data source, while the cancel handler closes the form as a dialog with a
''' Cancel result.
''' </summary>
Public Class FrmDesigner
    Private Sub CancelToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ReadOnly Property ActiveReportsDesigner() As talnotec.report8.gridprint.ultrawingrid.Designer.ActiveReportsDesigner
        Get
            Return ActiveReportsDesigner1
        End Get
    End Property

    Public Property ActiveReport() As GrapeCity.ActiveReports.SectionReport
        Get
            Return ActiveReportsDesigner1.ActiveReport
        End Get
        Set(value As GrapeCity.ActiveReports.SectionReport)
            ActiveReportsDesigner1.ActiveReport = value
        End Set
    End Property
    Public WriteOnly Property DataTable As DataTable
        Set(value As DataTable)
            ' The table is wrapped in a new DataSet and named as DataMember so the report binds to
            ' it by name; Tables.Add throws if the table already belongs to another DataSet.
            Dim ds As New DataSet
            ds.Tables.Add(value)

            ActiveReportsDesigner1.ReportExplorer1.Report.DataSource = ds
            ActiveReportsDesigner1.ReportExplorer1.Report.DataMember = value.TableName
        End Set
    End Property
End Class
