Namespace DB
    ''' <summary>
    ''' Defines a two-column value/text table shape and exposes its column names as shared
    ''' properties, so the same strings name the columns wherever they are read.
    ''' </summary>
    Public Class SBSimpleDictionaryDT

        Public Shared ReadOnly Property SimpleDictionaryDataValueColumnName() As String
            Get
                Return "DataValue"
            End Get
        End Property

        Public Shared ReadOnly Property SimpleDictionaryDataTextColumnName() As String
            Get
                Return "DataText"
            End Get
        End Property

        ''' <summary>
        ''' Returns a new empty table. Columns.Add with only a name creates String columns.
        ''' </summary>
        Public Shared Function GetSimpleDictionaryDT() As DataTable
            Dim loaPalaute As New DataTable()
            ' The order of these adds sets the column positions: the value column is index 0 and
            ' the text column is index 1.
            loaPalaute.Columns.Add(SimpleDictionaryDataValueColumnName)
            loaPalaute.Columns.Add(SimpleDictionaryDataTextColumnName)
            Return loaPalaute
        End Function

    End Class
End Namespace
