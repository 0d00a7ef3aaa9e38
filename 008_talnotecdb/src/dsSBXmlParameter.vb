''' <summary>
''' Typed DataSet for XML ID-list parameters: table SBGuidList with one Guid column ID, the same
''' shape as the string list that clsBSBXmlParameter builds by hand.
''' </summary>
Public Class dsSBXmlParameter
    Inherits DataSet

    Public Class SBGuidListDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("SBGuidList")
            Columns.Add("ID", GetType(Guid))
        End Sub

        Public Sub AddSBGuidListRow(ByVal ID As Guid)
            Rows.Add(ID)
        End Sub
    End Class

End Class
