' Defines a typed DataSet whose two nested DataTable classes hold key records in a fixed, strongly
' typed column layout; the second table adds an IsTrueAccess column. A table gets its columns in
' one of two ways. InitClass creates them with types, defaults, length limits and a primary key on
' FNKey_ID. InitVars only re-reads columns that already exist by name, which keeps the private
' column fields in step with the Columns collection. Row creation and row events are routed
' through overrides so the base DataTable machinery builds and reports FNKeySelectionRow objects,
' and GetTypedTableSchema describes the table for XML serialization while adding the dataset
' schema to a schema set without repeating an identical copy.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    Partial Public Class dsFNKey
        Inherits DataSet
        
        Partial Public Class FNKeySelectionDataTable
            Inherits DataTable
            
            ''' <summary>
            ''' DataTable.Clone and Copy call CreateInstance to get an empty table of the right
            ''' type. Returning FNKeySelectionDataTable here keeps clones typed instead of turning
            ''' them into plain DataTable objects.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New FNKeySelectionDataTable()
            End Function
            
            ''' <summary>
            ''' Rebinds each private column field to a column already in the Columns collection,
            ''' looking it up by name. Nothing is created here. If a name is missing from the
            ''' collection, the indexer yields Nothing, and that field stays Nothing until something
            ''' rebinds it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Friend Sub InitVars()
                ' Every name string here must match the name InitClass gives the same column.
                ' Renaming a column in only one of the two places leaves its field unbound after
                ' deserialization while fresh tables still work.
                Me.columnFNKey_ID = MyBase.Columns("FNKey_ID")
                Me.columnDescription = MyBase.Columns("Description")
                Me.columnLockGroup_ID = MyBase.Columns("LockGroup_ID")
                Me.columnPerson_ID = MyBase.Columns("Person_ID")
                Me.columnKeyId = MyBase.Columns("KeyId")
                Me.columnHandOverDate = MyBase.Columns("HandOverDate")
                Me.columnReturnDate = MyBase.Columns("ReturnDate")
                Me.columnProgrammingNotDone = MyBase.Columns("ProgrammingNotDone")
                Me.columnProgrammingCount = MyBase.Columns("ProgrammingCount")
                Me.columnROM_ID = MyBase.Columns("ROM_ID")
                Me.columnPersonName = MyBase.Columns("PersonName")
                Me.columnInBlackList = MyBase.Columns("InBlackList")
                Me.columnLatestLNKeyState = MyBase.Columns("LatestLNKeyState")
                Me.columnAccessCount = MyBase.Columns("AccessCount")
                Me.columnStamp = MyBase.Columns("Stamp")
                Me.columnExpireDate = MyBase.Columns("ExpireDate")
                Me.columnLatestLNKeyUserName = MyBase.Columns("LatestLNKeyUserName")
                Me.columnLatestLNKeyTimeStampUtc = MyBase.Columns("LatestLNKeyTimeStampUtc")
                Me.columnExpired = MyBase.Columns("Expired")
                Me.columnState = MyBase.Columns("State")
                Me.columnTimeLimit = MyBase.Columns("TimeLimit")
                Me.columnErrorCode = MyBase.Columns("ErrorCode")
                Me.columnRealEstate_ID = MyBase.Columns("RealEstate_ID")
                Me.columnSAAVersionNr = MyBase.Columns("SAAVersionNr")
                Me.columnTimeLimitStartDate = MyBase.Columns("TimeLimitStartDate")
                Me.columnTimeLimitEndDate = MyBase.Columns("TimeLimitEndDate")
                Me.columnTagKey = MyBase.Columns("TagKey")
                Me.columnInfoText = MyBase.Columns("InfoText")
                Me.columnOnlineAccessCode = MyBase.Columns("OnlineAccessCode")
                Me.columnCompanyName = MyBase.Columns("CompanyName")
                Me.columnOnlineAccessType = MyBase.Columns("OnlineAccessType")
                Me.columnHasOnlineAccessCode = MyBase.Columns("HasOnlineAccessCode")
                Me.columnTagKeyType = MyBase.Columns("TagKeyType")
                Me.columnStampSource = MyBase.Columns("StampSource")
                Me.columnTagKeySource = MyBase.Columns("TagKeySource")
            End Sub
            
            ''' <summary>
            ''' Builds the full schema of a new table: 35 columns, then the key constraint, then
            ''' per-column null rules, defaults and length limits. The order of the Columns.Add
            ''' calls fixes each column's ordinal, so anything that reads or fills rows by position
            ''' depends on this order staying unchanged.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Private Sub InitClass()
                ' MappingType.Element makes this column, like every column added here, serialize
                ' as a child element of the row rather than as an XML attribute.
                Me.columnFNKey_ID = New DataColumn("FNKey_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFNKey_ID)
                Me.columnDescription = New DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDescription)
                Me.columnLockGroup_ID = New DataColumn("LockGroup_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLockGroup_ID)
                Me.columnPerson_ID = New DataColumn("Person_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPerson_ID)
                ' KeyId, LatestLNKeyState, State and ErrorCode are Short columns, so values
                ' assigned to them must fit in -32768 to 32767 or the conversion fails on
                ' assignment.
                Me.columnKeyId = New DataColumn("KeyId", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnKeyId)
                Me.columnHandOverDate = New DataColumn("HandOverDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnHandOverDate)
                Me.columnReturnDate = New DataColumn("ReturnDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReturnDate)
                Me.columnProgrammingNotDone = New DataColumn("ProgrammingNotDone", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProgrammingNotDone)
                Me.columnProgrammingCount = New DataColumn("ProgrammingCount", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProgrammingCount)
                Me.columnROM_ID = New DataColumn("ROM_ID", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnROM_ID)
                Me.columnPersonName = New DataColumn("PersonName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPersonName)
                Me.columnInBlackList = New DataColumn("InBlackList", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnInBlackList)
                Me.columnLatestLNKeyState = New DataColumn("LatestLNKeyState", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLatestLNKeyState)
                Me.columnAccessCount = New DataColumn("AccessCount", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAccessCount)
                Me.columnStamp = New DataColumn("Stamp", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnStamp)
                Me.columnExpireDate = New DataColumn("ExpireDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnExpireDate)
                Me.columnLatestLNKeyUserName = New DataColumn("LatestLNKeyUserName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLatestLNKeyUserName)
                Me.columnLatestLNKeyTimeStampUtc = New DataColumn("LatestLNKeyTimeStampUtc", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLatestLNKeyTimeStampUtc)
                Me.columnExpired = New DataColumn("Expired", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnExpired)
                Me.columnState = New DataColumn("State", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnState)
                Me.columnTimeLimit = New DataColumn("TimeLimit", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTimeLimit)
                Me.columnErrorCode = New DataColumn("ErrorCode", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnErrorCode)
                Me.columnRealEstate_ID = New DataColumn("RealEstate_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRealEstate_ID)
                Me.columnSAAVersionNr = New DataColumn("SAAVersionNr", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSAAVersionNr)
                Me.columnTimeLimitStartDate = New DataColumn("TimeLimitStartDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTimeLimitStartDate)
                Me.columnTimeLimitEndDate = New DataColumn("TimeLimitEndDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTimeLimitEndDate)
                Me.columnTagKey = New DataColumn("TagKey", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTagKey)
                Me.columnInfoText = New DataColumn("InfoText", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnInfoText)
                Me.columnOnlineAccessCode = New DataColumn("OnlineAccessCode", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOnlineAccessCode)
                Me.columnCompanyName = New DataColumn("CompanyName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCompanyName)
                Me.columnOnlineAccessType = New DataColumn("OnlineAccessType", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOnlineAccessType)
                Me.columnHasOnlineAccessCode = New DataColumn("HasOnlineAccessCode", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnHasOnlineAccessCode)
                Me.columnTagKeyType = New DataColumn("TagKeyType", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTagKeyType)
                Me.columnStampSource = New DataColumn("StampSource", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnStampSource)
                Me.columnTagKeySource = New DataColumn("TagKeySource", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTagKeySource)
                ' Passing True as the last argument makes this constraint the table's primary key.
                ' Rows.Find can then look rows up by FNKey_ID, and adding a second row with the
                ' same Guid raises a ConstraintException.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnFNKey_ID}, true))
                ' A row whose FNKey_ID is DBNull is rejected when it is added to the table,
                ' because the primary key may not hold nulls.
                Me.columnFNKey_ID.AllowDBNull = false
                Me.columnFNKey_ID.Unique = true
                ' Description must not be null, and its default is an empty string. A row created
                ' through NewFNKeySelectionRow therefore passes the non-null rule even if
                ' Description is never assigned.
                Me.columnDescription.AllowDBNull = false
                Me.columnDescription.DefaultValue = CType("", String)
                ' Assigning a Description longer than 50 characters throws an ArgumentException at
                ' assignment time, before the row is committed. For example, a 51-character string
                ' is refused while a 50-character one is accepted.
                Me.columnDescription.MaxLength = 50
                ' LockGroup_ID has no default and must not be null, so a new row needs an explicit
                ' value here before it is added. Otherwise the add fails with a
                ' NoNullAllowedException.
                Me.columnLockGroup_ID.AllowDBNull = false
                Me.columnKeyId.AllowDBNull = false
                Me.columnKeyId.DefaultValue = CType(0,Short)
                ' ProgrammingNotDone and ProgrammingCount default to 0 but still allow DBNull, so
                ' code reading them must be ready for a null value as well as a number.
                Me.columnProgrammingNotDone.DefaultValue = CType(0,Integer)
                Me.columnProgrammingCount.DefaultValue = CType(0,Integer)
                ' ROM_ID follows the same pattern as Description: it is not null, defaults to an
                ' empty string and is capped at 50 characters.
                Me.columnROM_ID.AllowDBNull = false
                Me.columnROM_ID.DefaultValue = CType("", String)
                Me.columnROM_ID.MaxLength = 50
                ' PersonName allows null but starts as an empty string and accepts up to 101
                ' characters.
                Me.columnPersonName.DefaultValue = CType("", String)
                Me.columnPersonName.MaxLength = 101
                ' InBlackList, LatestLNKeyState and AccessCount are not null and carry defaults of
                ' False, 0 and 0. New rows are valid for these columns without any assignment.
                Me.columnInBlackList.AllowDBNull = false
                Me.columnInBlackList.DefaultValue = CType(false,Boolean)
                Me.columnLatestLNKeyState.AllowDBNull = false
                Me.columnLatestLNKeyState.DefaultValue = CType(0,Short)
                Me.columnAccessCount.AllowDBNull = false
                Me.columnAccessCount.DefaultValue = CType(0,Integer)
                ' Stamp is not null, defaults to an empty string and accepts at most 10
                ' characters, so an 11-character stamp throws on assignment.
                Me.columnStamp.AllowDBNull = false
                Me.columnStamp.DefaultValue = CType("", String)
                Me.columnStamp.MaxLength = 10
                Me.columnLatestLNKeyUserName.DefaultValue = CType("", String)
                Me.columnLatestLNKeyUserName.MaxLength = 101
                Me.columnExpired.DefaultValue = CType(false,Boolean)
                ' State must be set or left at its default of 0, because DBNull is rejected for
                ' this column.
                Me.columnState.AllowDBNull = false
                Me.columnState.DefaultValue = CType(0,Short)
                Me.columnTimeLimit.DefaultValue = CType(false,Boolean)
                Me.columnErrorCode.DefaultValue = CType(0,Short)
                ' RealEstate_ID, like LockGroup_ID, is a non-null Guid without a default and must
                ' be filled in before the row is added.
                Me.columnRealEstate_ID.AllowDBNull = false
                ' The two time-limit date columns use DateTimeMode Unspecified, so their values
                ' are serialized without a local time-zone offset. The other date columns keep the
                ' default UnspecifiedLocal mode.
                Me.columnTimeLimitStartDate.DateTimeMode = System.Data.DataSetDateTime.Unspecified
                Me.columnTimeLimitEndDate.DateTimeMode = System.Data.DataSetDateTime.Unspecified
                ' TagKey is not null, defaults to an empty string and is limited to 40 characters.
                Me.columnTagKey.AllowDBNull = false
                Me.columnTagKey.DefaultValue = CType("", String)
                Me.columnTagKey.MaxLength = 40
                ' InfoText is not null, defaults to an empty string and may hold up to 255
                ' characters.
                Me.columnInfoText.AllowDBNull = false
                Me.columnInfoText.DefaultValue = CType("", String)
                Me.columnInfoText.MaxLength = 255
                ' OnlineAccessCode must not be null and defaults to an empty string. No MaxLength
                ' is set on it, so its length is not checked by the table.
                Me.columnOnlineAccessCode.AllowDBNull = false
                Me.columnOnlineAccessCode.DefaultValue = CType("", String)
                ' CompanyName allows null, starts as an empty string and is capped at 255
                ' characters.
                Me.columnCompanyName.DefaultValue = CType("", String)
                Me.columnCompanyName.MaxLength = 255
                ' OnlineAccessType, TagKeyType, StampSource and TagKeySource are non-null integers
                ' that default to 0. Rows that never set them store 0 rather than DBNull.
                Me.columnOnlineAccessType.AllowDBNull = false
                Me.columnOnlineAccessType.DefaultValue = CType(0,Integer)
                ' HasOnlineAccessCode defaults to False but, unlike OnlineAccessType, still
                ' accepts DBNull.
                Me.columnHasOnlineAccessCode.DefaultValue = CType(false,Boolean)
                Me.columnTagKeyType.AllowDBNull = false
                Me.columnTagKeyType.DefaultValue = CType(0,Integer)
                Me.columnStampSource.AllowDBNull = false
                Me.columnStampSource.DefaultValue = CType(0,Integer)
                Me.columnTagKeySource.AllowDBNull = false
                Me.columnTagKeySource.DefaultValue = CType(0,Integer)
            End Sub
            
            ''' <summary>
            ''' NewRow builds the row through NewRowFromBuilder, so the cast to FNKeySelectionRow
            ''' succeeds. The returned row carries the column defaults but stays detached until it
            ''' is added to Rows.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Function NewFNKeySelectionRow() As FNKeySelectionRow
                Return CType(Me.NewRow,FNKeySelectionRow)
            End Function
            
            ''' <summary>
            ''' The base DataTable calls this factory whenever it needs a row object, during NewRow,
            ''' loading and merging. Returning the typed row here is what makes every row in the
            ''' table an FNKeySelectionRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New FNKeySelectionRow(builder)
            End Function
            
            ''' <summary>
            ''' Reports the typed row class to the base table, so rows are created with the matching
            ''' type when the table creates its storage arrays.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(FNKeySelectionRow)
            End Function
            
            ''' <summary>
            ''' The base handler runs first so the standard RowChanged event fires before the typed
            ''' one. The typed event is raised only when a handler is attached, which the implicit
            ''' event backing field shows by being non-Nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                If (Not (Me.FNKeySelectionRowChangedEvent) Is Nothing) Then
                    ' The cast of e.Row is valid because NewRowFromBuilder creates every row of
                    ' this table as FNKeySelectionRow. The action, such as Add or Change, is
                    ' passed through unchanged.
                    RaiseEvent FNKeySelectionRowChanged(Me, New FNKeySelectionRowChangeEvent(CType(e.Row,FNKeySelectionRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Raised before a change is applied, after the base RowChanging event. Handlers see
            ''' the typed row together with the proposed action.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.FNKeySelectionRowChangingEvent) Is Nothing) Then
                    RaiseEvent FNKeySelectionRowChanging(Me, New FNKeySelectionRowChangeEvent(CType(e.Row,FNKeySelectionRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Fires after a row has been deleted, following the base RowDeleted event. The row is
            ''' then in the Deleted state, so reading its current values from a handler fails.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.FNKeySelectionRowDeletedEvent) Is Nothing) Then
                    RaiseEvent FNKeySelectionRowDeleted(Me, New FNKeySelectionRowChangeEvent(CType(e.Row,FNKeySelectionRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Fires before deletion, following the base RowDeleting event, while the row's values
            ''' can still be read.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.FNKeySelectionRowDeletingEvent) Is Nothing) Then
                    RaiseEvent FNKeySelectionRowDeleting(Me, New FNKeySelectionRowChangeEvent(CType(e.Row,FNKeySelectionRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Rows.Remove detaches the row at once, the same as Delete followed by AcceptChanges.
            ''' Unlike row.Delete, it leaves no deleted-state row behind for a later update to act
            ''' on.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Sub RemoveFNKeySelectionRow(ByVal row As FNKeySelectionRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Acts as the XmlSchemaProvider entry point. It returns a complex type describing the
            ''' table's XML wrapper and makes sure the dataset's own schema is present in xs. The
            ''' schema is added only if no schema already registered under the same target namespace
            ''' serializes to the same bytes.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                ' A throwaway dsFNKey instance is created only to read the dataset namespace and
                ' its serializable schema.
                Dim ds As dsFNKey = New dsFNKey()
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                ' The first wildcard admits zero or more elements from the XML Schema namespace,
                ' which is where an inline schema can appear ahead of the data.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                ' The second wildcard requires at least one element from the diffgram namespace,
                ' which carries the row data with its change state. Lax processing validates its
                ' content only where a matching schema is known.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                ' Two fixed attributes name the dataset namespace and the typed table class, so a
                ' reader of the schema can map the wrapper back to FNKeySelectionDataTable.
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "FNKeySelectionDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' Comparison happens only when the set already holds schemas for this target
                ' namespace. Otherwise control falls through to add dsSchema directly.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        ' The candidate schema is written once into s1. Each registered schema
                        ' under the same namespace is then written into s2 for a byte comparison.
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' Truncating s2 before each write stops bytes from a longer, earlier
                            ' candidate from lingering and distorting the comparison.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Unequal lengths rule out a match cheaply, so the byte loop runs only
                            ' for candidates of the same size.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' The loop advances both streams in step while s1 has bytes left
                                ' and the two bytes read agree. It stops at the first differing
                                ' byte or at the end of s1.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 is treated as a match. The type is
                                ' returned without adding dsSchema, so the set never gains a
                                ' second copy of that schema.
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
                ' Reached when no schema exists under the namespace or no candidate matched.
                ' Adding dsSchema then gives the returned type a schema to resolve against.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Partial Public Class FNKeySelectionWithAccessModeDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Each private field caches one column of this table so accessors and rows avoid name
            ''' lookups. The constructors set them, through InitClass for a new table or through
            ''' InitVars after deserialization.
            ''' </summary>
            Private columnFNKey_ID As DataColumn
            
            Private columnDescription As DataColumn
            
            Private columnLockGroup_ID As DataColumn
            
            Private columnPerson_ID As DataColumn
            
            Private columnKeyId As DataColumn
            
            Private columnHandOverDate As DataColumn
            
            Private columnReturnDate As DataColumn
            
            Private columnProgrammingNotDone As DataColumn
            
            Private columnProgrammingCount As DataColumn
            
            Private columnROM_ID As DataColumn
            
            Private columnPersonName As DataColumn
            
            Private columnInBlackList As DataColumn
            
            Private columnLatestLNKeyState As DataColumn
            
            Private columnAccessCount As DataColumn
            
            Private columnStamp As DataColumn
            
            Private columnExpireDate As DataColumn
            
            Private columnLatestLNKeyUserName As DataColumn
            
            Private columnLatestLNKeyTimeStampUtc As DataColumn
            
            Private columnExpired As DataColumn
            
            Private columnState As DataColumn
            
            Private columnTimeLimit As DataColumn
            
            Private columnErrorCode As DataColumn
            
            Private columnRealEstate_ID As DataColumn
            
            Private columnSAAVersionNr As DataColumn
            
            Private columnTimeLimitStartDate As DataColumn
            
            Private columnTimeLimitEndDate As DataColumn
            
            Private columnTagKey As DataColumn
            
            Private columnInfoText As DataColumn
            
            Private columnOnlineAccessCode As DataColumn
            
            Private columnCompanyName As DataColumn
            
            Private columnOnlineAccessType As DataColumn
            
            Private columnHasOnlineAccessCode As DataColumn
            
            Private columnTagKeyType As DataColumn
            
            Private columnStampSource As DataColumn
            
            Private columnTagKeySource As DataColumn
            
            ''' <summary>
            ''' IsTrueAccess is the one column this table has beyond the FNKeySelection layout. It
            ''' makes 36 columns in all.
            ''' </summary>
            Private columnIsTrueAccess As DataColumn
            
            ''' <summary>
            ''' Adds a row from values where several columns may be absent. It first calls the
            ''' positional AddFNKeySelectionWithAccessModeRow with placeholders in those places,
            ''' then overwrites them through the matching _Nullable properties. OnlineAccessType and
            ''' HasOnlineAccessCode get no parameter and are always passed as 0 and False.
            ''' </summary>
            Public Overloads Function AddFNKeySelectionWithAccessModeRow_HandleNull( _
                        ByVal FNKey_ID As System.Guid,  _
                        ByVal Description As String,  _
                        ByVal LockGroup_ID As System.Guid,  _
                        ByVal Person_ID As System.Nullable(Of System.Guid),  _
                        ByVal KeyId As Short,  _
                        ByVal HandOverDate As System.Nullable(Of Date),  _
                        ByVal ReturnDate As System.Nullable(Of Date),  _
                        ByVal ProgrammingNotDone As Integer,  _
                        ByVal ProgrammingCount As Integer,  _
                        ByVal ROM_ID As String,  _
                        ByVal PersonName As String,  _
                        ByVal InBlackList As Boolean,  _
                        ByVal LatestLNKeyState As Short,  _
                        ByVal AccessCount As Integer,  _
                        ByVal Stamp As String,  _
                        ByVal ExpireDate As System.Nullable(Of Date),  _
                        ByVal LatestLNKeyUserName As String,  _
                        ByVal LatestLNKeyTimeStampUtc As System.Nullable(Of Date),  _
                        ByVal Expired As Boolean,  _
                        ByVal State As Short,  _
                        ByVal TimeLimit As Boolean,  _
                        ByVal ErrorCode As Short,  _
                        ByVal RealEstate_ID As System.Guid,  _
                        ByVal SAAVersionNr As System.Nullable(Of Integer),  _
                        ByVal TimeLimitStartDate As System.Nullable(Of Date),  _
                        ByVal TimeLimitEndDate As System.Nullable(Of Date),  _
                        ByVal TagKey As String,  _
                        ByVal InfoText As String,  _
                        ByVal OnlineAccessCode As String,  _
                        ByVal CompanyName As String,  _
                        ByVal TagKeyType As Integer,  _
                        ByVal StampSource As Integer,  _
                        ByVal TagKeySource As Integer,  _
                        ByVal IsTrueAccess As Short) As FNKeySelectionWithAccessModeRow
                Dim rowFNKeySelectionWithAccessModeRow As FNKeySelectionWithAccessModeRow = Me.AddFNKeySelectionWithAccessModeRow(FNKey_ID, Description, LockGroup_ID, System.Guid.Empty, KeyId, Date.MinValue, Date.MinValue, ProgrammingNotDone, ProgrammingCount, ROM_ID, PersonName, InBlackList, LatestLNKeyState, AccessCount, Stamp, Date.MinValue, LatestLNKeyUserName, Date.MinValue, Expired, State, TimeLimit, ErrorCode, System.Guid.Empty, 0, Date.MinValue, Date.MinValue, TagKey, InfoText, OnlineAccessCode, CompanyName, 0, false, TagKeyType, StampSource, TagKeySource, IsTrueAccess)
                ' These assignments must follow the positional call, because they work on the row
                ' it returns. Moving them earlier would leave the placeholders in place.
                rowFNKeySelectionWithAccessModeRow.Person_ID_Nullable = Person_ID
                rowFNKeySelectionWithAccessModeRow.HandOverDate_Nullable = HandOverDate
                rowFNKeySelectionWithAccessModeRow.ReturnDate_Nullable = ReturnDate
                rowFNKeySelectionWithAccessModeRow.ExpireDate_Nullable = ExpireDate
                rowFNKeySelectionWithAccessModeRow.LatestLNKeyTimeStampUtc_Nullable = LatestLNKeyTimeStampUtc
                ' RealEstate_ID arrives as a plain Guid but still goes through its _Nullable
                ' setter, which replaces the Guid.Empty placeholder with the caller's value.
                rowFNKeySelectionWithAccessModeRow.RealEstate_ID_Nullable = RealEstate_ID
                rowFNKeySelectionWithAccessModeRow.SAAVersionNr_Nullable = SAAVersionNr
                rowFNKeySelectionWithAccessModeRow.TimeLimitStartDate_Nullable = TimeLimitStartDate
                rowFNKeySelectionWithAccessModeRow.TimeLimitEndDate_Nullable = TimeLimitEndDate
                Return rowFNKeySelectionWithAccessModeRow
            End Function
            
            ''' <summary>
            ''' TableName is set before the columns are built. BeginInit and EndInit bracket
            ''' InitClass so the table's initialization-time settings take effect together once the
            ''' schema is complete.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "FNKeySelectionWithAccessMode"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Copies table-level settings from an existing table without creating any columns.
            ''' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
            ''' dataset's values, so matching values keep following the dataset. The source table
            ''' must belong to a DataSet, or reading table.DataSet fails.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                ' The locales are compared by their ToString text, so two culture objects with the
                ' same name count as equal.
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                ' Prefix and MinimumCapacity are copied every time, whatever the owning dataset
                ' holds.
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            ''' <summary>
            ''' Deserialization constructor. The base constructor restores the columns and rows from
            ''' the serialized data, and InitVars then binds the private fields to those restored
            ''' columns by name instead of building new ones.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            
            ''' <summary>
            ''' Column accessors return the cached DataColumn objects. Callers can use them for
            ''' row(column) indexing without string lookups, and each is Nothing until a constructor
            ''' has bound it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property FNKey_IDColumn() As DataColumn
                Get
                    Return Me.columnFNKey_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property DescriptionColumn() As DataColumn
                Get
                    Return Me.columnDescription
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property LockGroup_IDColumn() As DataColumn
                Get
                    Return Me.columnLockGroup_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property Person_IDColumn() As DataColumn
                Get
                    Return Me.columnPerson_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property KeyIdColumn() As DataColumn
                Get
                    Return Me.columnKeyId
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property HandOverDateColumn() As DataColumn
                Get
                    Return Me.columnHandOverDate
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property ReturnDateColumn() As DataColumn
                Get
                    Return Me.columnReturnDate
                End Get
            End Property
            
            ''' <summary>
            ''' ProgrammingNotDoneColumn and the accessors after it follow the same pattern: each
            ''' hands out the field bound at construction, so its value reflects whatever InitClass
            ''' or InitVars assigned.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property ProgrammingNotDoneColumn() As DataColumn
                Get
                    Return Me.columnProgrammingNotDone
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property ProgrammingCountColumn() As DataColumn
                Get
                    Return Me.columnProgrammingCount
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property ROM_IDColumn() As DataColumn
                Get
                    Return Me.columnROM_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property PersonNameColumn() As DataColumn
                Get
                    Return Me.columnPersonName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property InBlackListColumn() As DataColumn
                Get
                    Return Me.columnInBlackList
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property LatestLNKeyStateColumn() As DataColumn
                Get
                    Return Me.columnLatestLNKeyState
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property AccessCountColumn() As DataColumn
                Get
                    Return Me.columnAccessCount
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property StampColumn() As DataColumn
                Get
                    ' Returns the cached Stamp column, the last accessor here. Like the others, it
                    ' is valid only after a constructor has run InitClass or InitVars.
                    Return Me.columnStamp
                End Get
            End Property
            
        End Class
        
    End Class
    
End Namespace
