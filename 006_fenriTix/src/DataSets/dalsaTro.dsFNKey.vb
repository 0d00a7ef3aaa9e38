' dalsaTro.dsFNKey: the DataSet body, which no file holds, and the members its table fragments (dalsaTro/dsFNKey.vb,
' dalsaTro.asmx.Designer.vb, wsReportServer.asmx.designer.vb) call or name and do not hold.
Namespace dalsaTro
    Partial Public Class dsFNKey

        ''' <summary>
        ''' InitDataSet names the DataSet dsFNKey after its class, builds its namespace from that
        ''' name and adds the five tables in this order.
        ''' </summary>
        Public Sub New()
            InitDataSet(Me, New FNKeySelectionDataTable(), New FNKeySelectionWithAccessModeDataTable(), New FNKeyOnlineAccessDataTable(),
                        New FNKeyBasicDataTable(), New FNKeyIDAndDescDataTable())
        End Sub

        ''' <summary>
        ''' Schema writes the DataSet's schema to a memory stream and reads it back as an XmlSchema.
        ''' </summary>
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            Return Schema(Me)
        End Function

        ''' <summary>
        ''' The data is first read into a plain DataSet with the schema that comes with it, then
        ''' merged in with MissingSchemaAction.Add, so tables and columns the data brings are added
        ''' and incoming values replace current ones.
        ''' </summary>
        Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
            ReadWithSchema(Me, reader)
        End Sub

        Partial Public Class FNKeySelectionDataTable
            Public Sub New()
                TableName = "FNKeySelection"
                InitClass()
            End Sub

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class FNKeySelectionWithAccessModeDataTable
            Public Sub New()
                TableName = "FNKeySelectionWithAccessMode"
                InitClass()
            End Sub

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class FNKeyOnlineAccessDataTable
            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class FNKeyBasicDataTable
            ''' <summary>
            ''' Six columns, each field assigned from Columns.Add; KeyId is a Short and the two IDs
            ''' are Guids.
            ''' </summary>
            Private Sub InitClass()
                columnFNKey_ID = Columns.Add("FNKey_ID", GetType(Guid))
                columnDescription = Columns.Add("Description", GetType(String))
                columnROM_ID = Columns.Add("ROM_ID", GetType(String))
                columnKeyId = Columns.Add("KeyId", GetType(Short))
                columnStamp = Columns.Add("Stamp", GetType(String))
                columnPerson_ID = Columns.Add("Person_ID", GetType(Guid))
            End Sub

            ''' <summary>
            ''' BindColumns finds the same columns by name again, e.g. columnROM_ID to ROM_ID, so
            ''' each field points at the column of that name now in the table, or Nothing if there
            ''' is none.
            ''' </summary>
            Friend Sub InitVars()
                BindColumns(Me)
            End Sub

            Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Rows.GetEnumerator()
            End Function

            Public Shared Function GetTypedTableSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                ' As for FNKeyIDAndDesc, with FNKeyBasicDataTable as the fixed type name.
                Return TableSchema(New dsFNKey(), "FNKeyBasicDataTable", xs)
            End Function

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class FNKeyIDAndDescDataTable
            ''' <summary>
            ''' This constructor adds its two columns itself instead of calling InitClass.
            ''' </summary>
            Public Sub New()
                TableName = "FNKeyIDAndDesc"
                columnFNKey_ID = Columns.Add("FNKey_ID", GetType(Guid))
                columnDescription = Columns.Add("Description", GetType(String))
            End Sub

            Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Rows.GetEnumerator()
            End Function

            ''' <summary>
            ''' Each call constructs a full dsFNKey with all five tables just to take its schema;
            ''' tableTypeName is fixed to FNKeyIDAndDescDataTable.
            ''' </summary>
            Public Shared Function GetTypedTableSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Return TableSchema(New dsFNKey(), "FNKeyIDAndDescDataTable", xs)
            End Function

            ''' <summary>
            ''' Reads as the other tables do, taking its namespace from the schema in the data.
            ''' </summary>
            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class
    End Class
End Namespace
