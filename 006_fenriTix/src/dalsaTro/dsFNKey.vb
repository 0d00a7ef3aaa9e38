' Defines strongly typed DataTable classes nested inside the typed DataSet dsFNKey.
' FNKeyOnlineAccessDataTable holds rows keyed by a Guid FNKey_ID, with a text OnlineAccessCode of
' at most 50 characters and an integer OnlineAccessType. FNKeyBasicDataTable keeps fields for six
' columns and exposes four of them through properties. Rows are created through NewRow, which
' calls NewRowFromBuilder to produce typed rows, and the base table's row events are re-raised as
' typed events. Each table's shared GetTypedTableSchema describes the table for XML serialization
' and registers the dsFNKey schema in the caller's schema set once per distinct content.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace dalsaTro
    
    Partial Public Class dsFNKey
        Inherits System.Data.DataSet
        
        Partial Public Class FNKeySelectionWithAccessModeDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Builds the XML schema type used to serialize this table. The type is a sequence of
            ''' any number of XSD elements followed by one DiffGram element, and it carries constant
            ''' namespace and tableTypeName attributes. As a side effect, it adds the whole dsFNKey
            ''' schema to xs unless a byte-identical schema with the same target namespace is
            ''' already there. Calling it for several tables of the same DataSet therefore registers
            ''' that schema only once.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                ' A fresh dsFNKey is created only to read its Namespace and its serializable
                ' schema.
                Dim ds As dsFNKey = New dsFNKey
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes the inline schema part
                ' optional and unbounded.
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                ' Lax processing validates matching elements only when a schema for them is
                ' available, and otherwise accepts them unchecked.
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one DiffGram
                ' element, which carries the row data.
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                ' The attribute's constant value is the DataSet namespace, so a reader can tie the
                ' table content back to dsFNKey.
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                ' Names the nested table class the serialized content belongs to; this string is
                ' the only part that differs between the tables' schema methods.
                attribute2.FixedValue = "FNKeySelectionWithAccessModeDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Contains matches by target namespace only, so the loop below compares whole
                ' contents to decide whether the DataSet schema is already registered. If no
                ' schema has that namespace, execution goes straight to Add.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        ' The DataSet schema is written to s1 once, and each registered candidate
                        ' is rewritten into s2 for comparison.
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' Truncating s2 drops the previous candidate's bytes, so its length
                            ' reflects only the current schema.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Schemas of different serialized length are rejected without a
                            ' byte-by-byte comparison.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Both streams advance together while their bytes agree. For two
                                ' identical 3-byte streams, the loop runs three times and leaves
                                ' s1.Position at 3, which equals s1.Length.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 counts as a match, so the method returns
                                ' without adding a second copy of the schema.
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' The Finally block closes both memory streams on every exit path,
                        ' including the early Return inside the loop.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' Reached when no schema with the target namespace exists or when none of them
                ' matched, so the DataSet schema is added exactly here.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class FNKeyOnlineAccessDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Cached column references let the typed accessors skip name lookups. They are set by
            ''' InitClass, or by InitVars after deserialization or cloning.
            ''' </summary>
            Private columnFNKey_ID As System.Data.DataColumn
            
            Private columnOnlineAccessCode As System.Data.DataColumn
            
            Private columnOnlineAccessType As System.Data.DataColumn
            
            ''' <summary>
            ''' Creates an empty table named FNKeyOnlineAccess with its three columns and primary
            ''' key already defined.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "FNKeyOnlineAccess"
                ' BeginInit and EndInit bracket InitClass, so columns and the constraint are
                ' defined while the table is in its initialization state.
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Friend Sub New(ByVal table As System.Data.DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Case sensitivity, locale and namespace are copied only when they differ from the
                ' source DataSet's values, so settings the source merely inherited stay inherited.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' Locales are compared by their ToString names rather than as objects.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property FNKey_IDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnFNKey_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property OnlineAccessCodeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnOnlineAccessCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property OnlineAccessTypeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnOnlineAccessType
                End Get
            End Property
            
            ''' <summary>
            ''' Browsable(false) hides Count from property grids. The value is Rows.Count, which
            ''' includes rows marked Deleted until their changes are accepted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As FNKeyOnlineAccessRow
                Get
                    ' The cast holds because NewRowFromBuilder makes every row of this table an
                    ' FNKeyOnlineAccessRow. An out-of-range index throws from Rows.
                    Return CType(Me.Rows(index),FNKeyOnlineAccessRow)
                End Get
            End Property
            
            ''' <summary>
            ''' This event and the three below are raised by the On... overrides, and only when a
            ''' handler is attached.
            ''' </summary>
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeyOnlineAccessRowChanging As FNKeyOnlineAccessRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeyOnlineAccessRowChanged As FNKeyOnlineAccessRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeyOnlineAccessRowDeleting As FNKeyOnlineAccessRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeyOnlineAccessRowDeleted As FNKeyOnlineAccessRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overloads Sub AddFNKeyOnlineAccessRow(ByVal row As FNKeyOnlineAccessRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Creates, fills and appends a row in one call, then returns it so the caller can keep
            ''' a reference.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overloads Function AddFNKeyOnlineAccessRow(ByVal FNKey_ID As System.Guid, ByVal OnlineAccessCode As String, ByVal OnlineAccessType As Integer) As FNKeyOnlineAccessRow
                Dim rowFNKeyOnlineAccessRow As FNKeyOnlineAccessRow = CType(Me.NewRow,FNKeyOnlineAccessRow)
                ' The array order must match the column order from InitClass: FNKey_ID,
                ' OnlineAccessCode, OnlineAccessType.
                Dim columnValuesArray() As Object = New Object() {FNKey_ID, OnlineAccessCode, OnlineAccessType}
                rowFNKeyOnlineAccessRow.ItemArray = columnValuesArray
                ' Adding a row whose FNKey_ID already exists in the table violates Constraint1 and
                ' throws, leaving the table unchanged.
                Me.Rows.Add(rowFNKeyOnlineAccessRow)
                Return rowFNKeyOnlineAccessRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Function FindByFNKey_ID(ByVal FNKey_ID As System.Guid) As FNKeyOnlineAccessRow
                ' Rows.Find searches by primary key, which Constraint1 sets to FNKey_ID. It
                ' returns Nothing when no row has the given Guid.
                Return CType(Me.Rows.Find(New Object() {FNKey_ID}),FNKeyOnlineAccessRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overrides Function Clone() As System.Data.DataTable
                ' The clone's column fields are rebound with InitVars, so the typed accessors
                ' refer to the clone's own columns.
                Dim cln As FNKeyOnlineAccessDataTable = CType(MyBase.Clone,FNKeyOnlineAccessDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                ' Lets base operations such as Clone create this typed class instead of a plain
                ' DataTable.
                Return New FNKeyOnlineAccessDataTable
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Friend Sub InitVars()
                ' Columns are looked up by name; a column absent from the table leaves its field
                ' as Nothing.
                Me.columnFNKey_ID = MyBase.Columns("FNKey_ID")
                Me.columnOnlineAccessCode = MyBase.Columns("OnlineAccessCode")
                Me.columnOnlineAccessType = MyBase.Columns("OnlineAccessType")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Private Sub InitClass()
                ' The order of these Columns.Add calls sets the ItemArray positions that
                ' AddFNKeyOnlineAccessRow relies on.
                Me.columnFNKey_ID = New System.Data.DataColumn("FNKey_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFNKey_ID)
                Me.columnOnlineAccessCode = New System.Data.DataColumn("OnlineAccessCode", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOnlineAccessCode)
                Me.columnOnlineAccessType = New System.Data.DataColumn("OnlineAccessType", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOnlineAccessType)
                ' Passing True for isPrimaryKey makes FNKey_ID the table's primary key, which
                ' FindByFNKey_ID depends on.
                Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnFNKey_ID}, true))
                Me.columnFNKey_ID.AllowDBNull = false
                Me.columnFNKey_ID.Unique = true
                Me.columnOnlineAccessCode.AllowDBNull = false
                ' Assigning an OnlineAccessCode longer than 50 characters is rejected when the
                ' value is set.
                Me.columnOnlineAccessCode.MaxLength = 50
                Me.columnOnlineAccessType.AllowDBNull = false
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Function NewFNKeyOnlineAccessRow() As FNKeyOnlineAccessRow
                Return CType(Me.NewRow,FNKeyOnlineAccessRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
                ' Called by the base class for every NewRow, so all rows of this table are
                ' FNKeyOnlineAccessRow instances.
                Return New FNKeyOnlineAccessRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(FNKeyOnlineAccessRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
                ' The base handler runs first, then the typed event is raised with the same row
                ' and action.
                MyBase.OnRowChanged(e)
                ' The hidden backing delegate is checked first, so no event object is allocated
                ' when nobody is listening.
                If (Not (Me.FNKeyOnlineAccessRowChangedEvent) Is Nothing) Then
                    RaiseEvent FNKeyOnlineAccessRowChanged(Me, New FNKeyOnlineAccessRowChangeEvent(CType(e.Row,FNKeyOnlineAccessRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
                ' Handlers attached to the typed changing event run before the change is
                ' committed, and an exception thrown there propagates into the base row operation.
                MyBase.OnRowChanging(e)
                If (Not (Me.FNKeyOnlineAccessRowChangingEvent) Is Nothing) Then
                    RaiseEvent FNKeyOnlineAccessRowChanging(Me, New FNKeyOnlineAccessRowChangeEvent(CType(e.Row,FNKeyOnlineAccessRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.FNKeyOnlineAccessRowDeletedEvent) Is Nothing) Then
                    RaiseEvent FNKeyOnlineAccessRowDeleted(Me, New FNKeyOnlineAccessRowChangeEvent(CType(e.Row,FNKeyOnlineAccessRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
                ' The typed deleting event fires while the row is still readable, before it is
                ' marked Deleted.
                MyBase.OnRowDeleting(e)
                If (Not (Me.FNKeyOnlineAccessRowDeletingEvent) Is Nothing) Then
                    RaiseEvent FNKeyOnlineAccessRowDeleting(Me, New FNKeyOnlineAccessRowChangeEvent(CType(e.Row,FNKeyOnlineAccessRow), e.Action))
                End If
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Sub RemoveFNKeyOnlineAccessRow(ByVal row As FNKeyOnlineAccessRow)
                ' Rows.Remove detaches the row at once instead of marking it Deleted, so no
                ' deletion is kept for later change tracking.
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Uses the same schema construction and duplicate check as the table above. Only
            ''' tableTypeName differs, so both tables share one registered dsFNKey schema in xs.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As dsFNKey = New dsFNKey
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                ' This string must match this class's name, so that the type recorded in the
                ' schema matches the table that is read back.
                attribute2.FixedValue = "FNKeyOnlineAccessDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' A schema set already holding the dsFNKey schema, for example from the first
                ' table's call, makes this method return without adding it again.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            s2.SetLength(0)
                            schema.Write(s2)
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' The schema is added only when the comparison loop found no identical copy.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Partial Public Class FNKeyBasicDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Cached column reference for FNKey_ID, set by InitVars after deserialization, as in
            ''' the table above.
            ''' </summary>
            Private columnFNKey_ID As System.Data.DataColumn
            
            Private columnDescription As System.Data.DataColumn
            
            Private columnROM_ID As System.Data.DataColumn
            
            Private columnKeyId As System.Data.DataColumn
            
            Private columnStamp As System.Data.DataColumn
            
            Private columnPerson_ID As System.Data.DataColumn
            
            ''' <summary>
            ''' Creates an empty table named FNKeyBasic and defines its columns in InitClass between
            ''' BeginInit and EndInit.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "FNKeyBasic"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Friend Sub New(ByVal table As System.Data.DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                ' After base deserialization restores the columns, InitVars binds the six column
                ' fields by name.
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property FNKey_IDColumn() As System.Data.DataColumn
                Get
                    Return Me.columnFNKey_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property DescriptionColumn() As System.Data.DataColumn
                Get
                    Return Me.columnDescription
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property ROM_IDColumn() As System.Data.DataColumn
                Get
                    ' Returns Nothing if the table was built by the Friend constructor, because
                    ' that path never binds column fields.
                    Return Me.columnROM_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property KeyIdColumn() As System.Data.DataColumn
                Get
                    Return Me.columnKeyId
                End Get
            End Property
            
        End Class
        
    End Class
    
End Namespace
