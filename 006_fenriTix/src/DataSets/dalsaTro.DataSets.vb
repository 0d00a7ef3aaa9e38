' The typed DataSets of the raldanexReportService (dalsaTro) proxy that no file holds, with the tables the proxy names. No file reads a column of
' these tables, so they carry none of their own: the columns come from the XML schema they are read with.

Namespace dalsaTro
    Public Class dsAdapter
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New PacketHeaderDataWithL_IDDataTable())
        End Sub

        Public Class PacketHeaderDataWithL_IDDataTable
            Inherits TypedTable
        End Class
    End Class

    Public Class dsPersonKeys
        Inherits TypedDataSet
    End Class

    Public Class dsStartPage
        Inherits TypedDataSet
    End Class

    Public Class dsZalrorioReportText
        Inherits TypedDataSet

        Public Sub New()
            MyBase.New(New ZalrorioReportTextDataTable())
        End Sub

        Public Class ZalrorioReportTextDataTable
            Inherits TypedTable
        End Class
    End Class
End Namespace
