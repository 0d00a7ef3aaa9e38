Imports System.Data

Namespace logwriter

    ''' <summary>
    ''' The typed DataSet that SBLogWriterToDataset writes into: one table Log, a row per entry with
    ''' its text and its value.
    ''' </summary>
    Public Class dsLog
        Inherits DataSet

        Private ReadOnly _Log As New LogDataTable

        Public Sub New()
            Me.DataSetName = "dsLog"
            Me.Tables.Add(_Log)
        End Sub

        Public ReadOnly Property Log As LogDataTable
            Get
                Return _Log
            End Get
        End Property

        Public Class LogDataTable
            Inherits DataTable

            Public Sub New()
                MyBase.New("Log")
                Me.Columns.Add("Text", GetType(String))
                Me.Columns.Add("Value", GetType(String))
            End Sub

            Public Function AddLogRow(ByVal Text As String, ByVal Value As String) As DataRow
                Return Me.Rows.Add(Text, Value)
            End Function
        End Class

    End Class

End Namespace
