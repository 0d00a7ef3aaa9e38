Imports System.Data
Imports System.IO
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports Xunit

Public Class DataSetTests

    ' Every typed DataSet of the library, and every typed table nested in one.
    Private Shared ReadOnly DataSetKinds As Type() = GetType(TypedTable).Assembly.GetTypes().
        Where(Function(t) t.IsSubclassOf(GetType(DataSet)) AndAlso Not t.IsAbstract).ToArray()
    ''' <summary>
    ''' Only types nested directly in each DataSet type are gathered, and IsSubclassOf leaves out
    ''' DataTable itself. Only the schema-provider test uses this list.
    ''' </summary>
    Private Shared ReadOnly TableKinds As Type() = DataSetKinds.SelectMany(Function(t) t.GetNestedTypes()).
        Where(Function(t) t.IsSubclassOf(GetType(DataTable))).ToArray()

    ' One row of sample values; a table that carries no columns of its own gets the one a server's schema would bring.
    Private Shared Sub Fill(table As DataTable)
        If table.Columns.Count = 0 Then table.Columns.Add("Value", GetType(String))
        Dim row = table.NewRow()
        For Each c As DataColumn In table.Columns
            ' Each column gets a value of its own type: "x" for strings, a new Guid, a fixed date,
            ' and for any other type the integer 1 passed through ChangeType (True for Boolean,
            ' for example). A column type that 1 cannot convert to, such as Byte(), makes
            ' ChangeType throw.
            row(c) = If(c.DataType Is GetType(String), "x", If(c.DataType Is GetType(Guid), CObj(Guid.NewGuid()),
                     If(c.DataType Is GetType(Date), CObj(New Date(2024, 5, 6, 7, 8, 9)), Convert.ChangeType(1, c.DataType))))
        Next
        table.Rows.Add(row)
    End Sub

    ' The table's type, name and rows as text, so that a difference names its table.
    Private Shared Function Describe(table As DataTable) As String
        ' Values are joined with "," and rows with "; ", so two tables compare equal only if their
        ' row order and column order also agree.
        Return table.GetType().FullName & " " & table.TableName & ": " &
            String.Join("; ", table.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    <Fact>
    Public Sub EachTypedDataSetIsFilledWrittenToXmlAndReadBack()
        ' This count pins the number of typed DataSets found by reflection. Adding a DataSet to
        ' the library, or removing one, fails here until the number is changed.
        Assert.Equal(30, DataSetKinds.Length)
        For Each kind In DataSetKinds
            Dim ds = CType(Activator.CreateInstance(kind), DataSet)
            For Each table As DataTable In ds.Tables
                Fill(table)
            Next
            Dim serializer As New XmlSerializer(kind)
            Dim xml As New StringWriter()
            serializer.Serialize(xml, ds)
            ' The tables of the copy are looked up by name. A table lost in the round trip gives
            ' Nothing there, and Describe then throws.
            Dim back = CType(serializer.Deserialize(New StringReader(xml.ToString())), DataSet)
            Assert.Equal(ds.DataSetName, back.DataSetName)
            For Each table As DataTable In ds.Tables
                Assert.Equal(Describe(table), Describe(back.Tables(table.TableName)))
            Next
        Next
    End Sub

    ' What a proxy does with a typed table it sends or receives: the table travels in its DataSet's namespace.
    <Fact>
    Public Sub EachTypedTableTravelsThroughTheXmlSerializer()
        For Each kind In DataSetKinds
            Dim ds = CType(Activator.CreateInstance(kind), DataSet)
            For Each table As DataTable In ds.Tables
                Fill(table)
                ' A serializer is built for each typed table's own type, the way a proxy builds
                ' one for a table parameter or result.
                Dim serializer As New XmlSerializer(table.GetType())
                Dim xml As New StringWriter()
                serializer.Serialize(xml, table)
                Dim back = CType(serializer.Deserialize(New StringReader(xml.ToString())), DataTable)
                Assert.Equal(Describe(table), Describe(back))
            Next
        Next
    End Sub

    ' The methods that XmlSchemaProvider attributes name give a type and add their DataSet's schema once.
    <Fact>
    Public Sub SchemaProvidersAddTheirDataSetSchemaOnce()
        For Each kind In DataSetKinds.Concat(TableKinds)
            Dim provider = CType(Attribute.GetCustomAttribute(kind, GetType(XmlSchemaProviderAttribute), False), XmlSchemaProviderAttribute)
            If provider Is Nothing Then Continue For
            Dim getSchema = kind.GetMethod(provider.MethodName, {GetType(XmlSchemaSet)})
            Assert.True(getSchema IsNot Nothing, kind.FullName)
            Dim xs As New XmlSchemaSet()
            ' The method is invoked with Nothing as its target, so it must be Shared, and its
            ' result must be a complex type.
            Assert.IsType(Of XmlSchemaComplexType)(getSchema.Invoke(Nothing, {xs}))
            ' This second call on the same set checks repeat calls. After Compile exactly one
            ' schema must remain, so a provider that adds its DataSet's schema again fails here.
            getSchema.Invoke(Nothing, {xs})
            xs.Compile()
            Assert.Equal(1, xs.Count)
        Next
    End Sub

    <Fact>
    Public Sub NullableSettersStoreNothingAsDBNull()
        Dim table As New talveVio.dsFNKey.FNKeySelectionWithAccessModeDataTable()
        Dim personId = Guid.NewGuid()
        ' Arguments passed as Nothing must end up as DBNull in their columns, while given values
        ' such as personId and the return date are stored unchanged.
        Dim row = table.AddFNKeySelectionWithAccessModeRow_HandleNull(Guid.NewGuid(), "key", Guid.NewGuid(), personId, 1, Nothing, New Date(2024, 1, 2),
            0, 0, "rom", "person", False, 0, 0, "", Nothing, "", Nothing, False, 0, False, 0, Guid.NewGuid(), Nothing, Nothing, Nothing, "", "", "", "", 0, 0, 0, 0)
        Assert.Equal(personId, row("Person_ID"))
        Assert.Equal(New Date(2024, 1, 2), row("ReturnDate"))
        Assert.True(row.IsNull("HandOverDate"))
        Assert.True(row.IsNull("SAAVersionNr"))
    End Sub
End Class
