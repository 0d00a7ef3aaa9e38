' What the typed DataSets of this library share: the XML schema their XmlSchemaProvider methods hand to the
' XmlSerializer, the binding of a table's column fields, reading a DataSet with the schema that comes with its data,
' and the bases of the DataSets and tables that no file held.
Friend Module TypedData

    ' The serializable schema of a DataSet, as a generated GetSchemaSerializable returns it.
    Function Schema(ds As DataSet) As System.Xml.Schema.XmlSchema
        Dim ms As New System.IO.MemoryStream()
        ds.WriteXmlSchema(New System.Xml.XmlTextWriter(ms, Nothing))
        ms.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(ms), Nothing)
    End Function

    ' GetTypedDataSetSchema: any element of the DataSet's namespace, whose schema goes into xs.
    Function DataSetSchema(ds As DataSet, xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As New System.Xml.Schema.XmlSchemaSequence()
        sequence.Items.Add(New System.Xml.Schema.XmlSchemaAny() With {.Namespace = ds.Namespace})
        AddSchema(ds, xs)
        Return New System.Xml.Schema.XmlSchemaComplexType() With {.Particle = sequence}
    End Function

    ' GetTypedTableSchema: an inline schema then one diffgram, with the DataSet's namespace and the table's type
    ' name as fixed attributes.
    Function TableSchema(ds As DataSet, tableTypeName As String, xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As New System.Xml.Schema.XmlSchemaSequence()
        sequence.Items.Add(New System.Xml.Schema.XmlSchemaAny() With {.Namespace = System.Xml.Schema.XmlSchema.Namespace, .MinOccurs = 0,
            .MaxOccurs = Decimal.MaxValue, .ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax})
        sequence.Items.Add(New System.Xml.Schema.XmlSchemaAny() With {.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1",
            .MinOccurs = 1, .ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax})
        Dim type As New System.Xml.Schema.XmlSchemaComplexType() With {.Particle = sequence}
        type.Attributes.Add(New System.Xml.Schema.XmlSchemaAttribute() With {.Name = "namespace", .FixedValue = ds.Namespace})
        type.Attributes.Add(New System.Xml.Schema.XmlSchemaAttribute() With {.Name = "tableTypeName", .FixedValue = tableTypeName})
        AddSchema(ds, xs)
        Return type
    End Function

    ' Adds the DataSet's schema to xs unless the same schema is there already.
    Private Sub AddSchema(ds As DataSet, xs As System.Xml.Schema.XmlSchemaSet)
        Dim dsSchema = Schema(ds)
        Dim text = SchemaText(dsSchema)
        For Each present As System.Xml.Schema.XmlSchema In xs.Schemas(dsSchema.TargetNamespace)
            If SchemaText(present) = text Then Return
        Next
        xs.Add(dsSchema)
    End Sub

    Private Function SchemaText(s As System.Xml.Schema.XmlSchema) As String
        Dim w As New System.IO.StringWriter()
        s.Write(w)
        Return w.ToString()
    End Function

    ' InitVars of a typed table: points each field "columnX" or "XColumn" at the table's column X.
    Sub BindColumns(table As DataTable)
        For Each f In table.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If f.FieldType Is GetType(DataColumn) Then f.SetValue(table, table.Columns(f.Name.Replace("column", "").Replace("Column", "")))
        Next
    End Sub

    ' A typed table that takes its columns from another copy of it.
    Sub AddColumnsOf(table As DataTable, source As DataTable)
        For Each c As DataColumn In source.Columns
            table.Columns.Add(c.ColumnName, c.DataType)
        Next
        BindColumns(table)
    End Sub

    ' What a typed table takes from the table a typed DataSet reads from a schema: its name, and the settings
    ' where they differ from its DataSet.
    Sub CopySettings(typed As DataTable, table As DataTable)
        typed.TableName = table.TableName
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then typed.CaseSensitive = table.CaseSensitive
        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then typed.Locale = table.Locale
        If table.Namespace <> table.DataSet.Namespace Then typed.Namespace = table.Namespace
        typed.Prefix = table.Prefix
        typed.MinimumCapacity = table.MinimumCapacity
    End Sub

    ' The setters of the "…_Nullable" row properties: Nothing stores DBNull.
    Sub SetNullable(Of T As Structure)(row As DataRow, column As String, value As T?)
        row(column) = If(value.HasValue, CObj(value.Value), DBNull.Value)
    End Sub

    ' A typed DataSet's name and namespace follow its class name; its tables are added in order.
    Sub InitDataSet(ds As DataSet, ParamArray tables As DataTable())
        ds.DataSetName = ds.GetType().Name
        ds.Namespace = "http://tempuri.org/" & ds.DataSetName & ".xsd"
        ds.Tables.AddRange(tables)
    End Sub

    ' ReadXmlSerializable of a typed DataSet: its tables take the columns of the schema that comes with the data.
    Sub ReadWithSchema(ds As DataSet, reader As System.Xml.XmlReader)
        Dim read As New DataSet()
        read.ReadXml(reader)
        ds.Merge(read, False, MissingSchemaAction.Add)
    End Sub

    ' ReadXmlSerializable of a typed table: a table sent inside its DataSet (as a proxy's result is) comes in the
    ' DataSet's namespace, which a table read on its own must take from the schema that comes with the data, or
    ' read passes its rows over.
    Sub ReadTable(table As DataTable, reader As System.Xml.XmlReader, read As Action(Of System.Xml.XmlReader))
        Dim data = CType(System.Xml.Linq.XNode.ReadFrom(reader), System.Xml.Linq.XElement)
        Dim schema = data.Element(System.Xml.Linq.XName.Get("schema", System.Xml.Schema.XmlSchema.Namespace))
        If schema IsNot Nothing Then table.Namespace = If(CStr(schema.Attribute("targetNamespace")), "")
        read(data.CreateReader())
    End Sub
End Module

' A typed DataSet that no file holds.
Public MustInherit Class TypedDataSet
    Inherits DataSet

    Protected Sub New(ParamArray tables As DataTable())
        InitDataSet(Me, tables)
    End Sub

    Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
        ReadWithSchema(Me, reader)
    End Sub
End Class

' A typed table that no file gives columns: named after its class (without "DataTable").
Public MustInherit Class TypedTable
    Inherits DataTable

    Protected Sub New()
        TableName = Me.GetType().Name.Substring(0, Me.GetType().Name.Length - "DataTable".Length)
    End Sub

    Protected Sub New(table As DataTable)
        CopySettings(Me, table)
    End Sub

    Friend Sub InitVars()
        BindColumns(Me)
    End Sub

    Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
        ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
    End Sub
End Class

' The event data of a typed table's row events.
Public Class TypedRowChangeEvent(Of TRow As DataRow)
    Inherits EventArgs

    Public Sub New(row As TRow, action As DataRowAction)
        Me.Row = row
        Me.Action = action
    End Sub

    Public ReadOnly Property Row As TRow
    Public ReadOnly Property Action As DataRowAction
End Class
