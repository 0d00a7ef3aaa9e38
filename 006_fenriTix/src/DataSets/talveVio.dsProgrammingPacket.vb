' talveVio.dsProgrammingPacket: the DataSet body, which no file holds, its tables that only the proxies name, and the
' members its table fragments (talveVio/dsProgrammingPacket.vb) call or name and do not hold.
Namespace talveVio
    Partial Public Class dsProgrammingPacket

        Public Sub New()
            ' Construction matches dsFNKey: six new tables go to InitDataSet after the base
            ' class's parameterless constructor has run.
            InitDataSet(Me, New spLockDataForProgrammingDataTable(), New LLockIdListDataTable(), New KeyProgrammingPacketDataTable(),
                        New spLockAckPacketDataTable(), New spLockProgrammingPacketHeaderDataTable(), New spLockProgrammingPacketVer2DataTable())
        End Sub

        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Return Schema(Me)
        End Function

        Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
            ' ReadWithSchema replaces the base DataSet reading, and MyBase is not called.
            ReadWithSchema(Me, reader)
        End Sub

        Partial Public Class spLockDataForProgrammingDataTable
            Public Sub New()
                ' TableName is the class name without the DataTable suffix; it is set before
                ' InitClass runs.
                TableName = "spLockDataForProgramming"
                InitClass()
            End Sub

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ' Uses the same base-delegate pattern as LLockIdListDataTable's reader.
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class LLockIdListDataTable
            Private Sub InitClass()
                ' This is the table's only column, LLock_ID, of type Guid. A second InitClass call
                ' on the same table would throw DuplicateNameException.
                columnLLock_ID = Columns.Add("LLock_ID", GetType(Guid))
            End Sub

            Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' For Each over the table yields its DataRow objects in Rows order.
                Return Rows.GetEnumerator()
            End Function

            Public Shared Function GetTypedTableSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Return TableSchema(New dsProgrammingPacket(), "LLockIdListDataTable", xs)
            End Function

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        ''' <summary>
        ''' The four packet tables are complete here and carry no members beyond TypedTable.
        ''' </summary>
        Public Class KeyProgrammingPacketDataTable
            Inherits TypedTable
        End Class

        Public Class spLockAckPacketDataTable
            Inherits TypedTable
        End Class

        Public Class spLockProgrammingPacketHeaderDataTable
            Inherits TypedTable
        End Class

        Public Class spLockProgrammingPacketVer2DataTable
            Inherits TypedTable
        End Class
    End Class
End Namespace
