' Defines, inside the dsFLock data set, a typed in-memory table of lock selection records and a
' typed row for lock properties. The table's InitClass builds every column in a fixed order, then
' applies the key constraint, not-null rules, defaults and length limits that each added row must
' meet. Rows are created through NewRow and the NewRowFromBuilder override, so callers get
' FLockSelectionRow objects. Each row event goes to the base handler first and then to the
' matching typed event. GetTypedTableSchema describes the table for XML schema consumers and adds
' the data set's schema to the caller's set unless a matching copy is found there. The properties
' row reads and writes its fields through cached column objects; reading a nullable field that
' holds DBNull raises StrongTypingException, except through ReadingDate_Nullable, which returns an
' empty Nullable.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports talnotec.Common.Bus

Namespace talveVio
Partial Public Class dsFLock
    Inherits DataSet
    
    Partial Public Class FLockSelectionDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields are assigned only in InitClass, which must run before any of them is read;
        ''' the order of the Add calls there fixes each column's ordinal position.
        ''' </summary>
        Private columnFLock_ID As DataColumn
        
        Private columnLocationCode As DataColumn
        
        Private columnDescription As DataColumn
        
        Private columnSpace_ID As DataColumn
        
        Private columnExt As DataColumn
        
        ''' <summary>
        ''' ExtDescription is the one text column whose default is a single space instead of an
        ''' empty string.
        ''' </summary>
        Private columnExtDescription As DataColumn
        
        Private columnKeyChamber As DataColumn
        
        Private columnDoorType As DataColumn
        
        Private columnMounting As DataColumn
        
        Private columnLockFramework As DataColumn
        
        Private columnExtentionPiece As DataColumn
        
        Private columnDoorThickness As DataColumn
        
        Private columnLockFrameworkDepth As DataColumn
        
        Private columnOtherEquipment As DataColumn
        
        Private columnLatestLLockVersion As DataColumn
        
        Private columnProgrammingCount As DataColumn
        
        Private columnLockingObject As DataColumn
        
        ''' <summary>
        ''' LockGroup_ID must be non-null but gets no default, so a caller has to set it before the
        ''' row is added.
        ''' </summary>
        Private columnLockGroup_ID As DataColumn
        
        Private columnProgrammingNotDone As DataColumn
        
        Private columnSerialNumber As DataColumn
        
        ''' <summary>
        ''' Holds at most two characters, so a three-character value such as "123" is rejected when
        ''' assigned.
        ''' </summary>
        Private columnLatestLLockWorkType As DataColumn
        
        Private columnAccessCount As DataColumn
        
        Private columnStamp As DataColumn
        
        Private columnHanded As DataColumn
        
        Private columnDirection As DataColumn
        
        Private columnLocationPicture_ID As DataColumn
        
        Private columnLocationPictureName As DataColumn
        
        ''' <summary>
        ''' The only text column limited to 101 characters rather than 50, and one of the few that
        ''' may hold DBNull.
        ''' </summary>
        Private columnLatestLLockUserName As DataColumn
        
        Private columnHwVersion As DataColumn
        
        Private columnSwVersion As DataColumn
        
        Private columnHasVersionAccess As DataColumn
        
        Private columnLockType As DataColumn
        
        Private columnTimeLimit As DataColumn
        
        ''' <summary>
        ''' ErrorCode has a default of zero but, unlike the other Short columns, still accepts
        ''' DBNull.
        ''' </summary>
        Private columnErrorCode As DataColumn
        
        ''' <summary>
        ''' RealEstate_ID, like FLock_ID and LockGroup_ID, is a required Guid with no default.
        ''' </summary>
        Private columnRealEstate_ID As DataColumn
        
        Private columnClockInstalled As DataColumn
        
        ''' <summary>
        ''' The one column set to DataSetDateTime.Unspecified, so its values pass through DataSet
        ''' serialization without local-time offset handling; LatestLLockTimeStampUTC keeps the
        ''' default mode.
        ''' </summary>
        Private columnClockInstalledDateUtc As DataColumn
        
        Private columnState As DataColumn
        
        Private columnLatestLLockTimeStampUTC As DataColumn
        
        ''' <summary>
        ''' OptionTypeMask is the only required Integer column with no default, so rows built
        ''' through NewFLockSelectionRow must have it set explicitly.
        ''' </summary>
        Private columnOptionTypeMask As DataColumn
        
        ''' <summary>
        ''' Raised from OnRowChanging after the base DataTable handler has run, with the row already
        ''' cast to FLockSelectionRow.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockSelectionRowChanging As FLockSelectionRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged once the base handler has finished, so handlers see the change
        ''' already applied to the row.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockSelectionRowChanged As FLockSelectionRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting before the row is marked deleted, after the base handler has
        ''' run.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockSelectionRowDeleting As FLockSelectionRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted; by then the row is in the deleted state, so reading its
        ''' current values through the row throws.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockSelectionRowDeleted As FLockSelectionRowChangeEventHandler
        
        ''' <summary>
        ''' Builds the column set and then its rules; the columns are added before any constraint or
        ''' property refers to them, and nothing else in this table works until this has run.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' FLock_ID is a Guid and acts as the table's key through the constraint added below.
            Me.columnFLock_ID = New DataColumn("FLock_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLock_ID)
            Me.columnLocationCode = New DataColumn("LocationCode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationCode)
            Me.columnDescription = New DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnSpace_ID = New DataColumn("Space_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpace_ID)
            Me.columnExt = New DataColumn("Ext", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExt)
            Me.columnExtDescription = New DataColumn("ExtDescription", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtDescription)
            Me.columnKeyChamber = New DataColumn("KeyChamber", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyChamber)
            Me.columnDoorType = New DataColumn("DoorType", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoorType)
            Me.columnMounting = New DataColumn("Mounting", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMounting)
            Me.columnLockFramework = New DataColumn("LockFramework", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockFramework)
            Me.columnExtentionPiece = New DataColumn("ExtentionPiece", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtentionPiece)
            Me.columnDoorThickness = New DataColumn("DoorThickness", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoorThickness)
            Me.columnLockFrameworkDepth = New DataColumn("LockFrameworkDepth", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockFrameworkDepth)
            Me.columnOtherEquipment = New DataColumn("OtherEquipment", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherEquipment)
            Me.columnLatestLLockVersion = New DataColumn("LatestLLockVersion", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLLockVersion)
            Me.columnProgrammingCount = New DataColumn("ProgrammingCount", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammingCount)
            Me.columnLockingObject = New DataColumn("LockingObject", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockingObject)
            Me.columnLockGroup_ID = New DataColumn("LockGroup_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockGroup_ID)
            Me.columnProgrammingNotDone = New DataColumn("ProgrammingNotDone", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammingNotDone)
            Me.columnSerialNumber = New DataColumn("SerialNumber", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnLatestLLockWorkType = New DataColumn("LatestLLockWorkType", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLLockWorkType)
            Me.columnAccessCount = New DataColumn("AccessCount", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessCount)
            Me.columnStamp = New DataColumn("Stamp", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStamp)
            Me.columnHanded = New DataColumn("Handed", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHanded)
            Me.columnDirection = New DataColumn("Direction", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDirection)
            Me.columnLocationPicture_ID = New DataColumn("LocationPicture_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationPicture_ID)
            Me.columnLocationPictureName = New DataColumn("LocationPictureName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationPictureName)
            Me.columnLatestLLockUserName = New DataColumn("LatestLLockUserName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLLockUserName)
            Me.columnHwVersion = New DataColumn("HwVersion", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHwVersion)
            Me.columnSwVersion = New DataColumn("SwVersion", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwVersion)
            Me.columnHasVersionAccess = New DataColumn("HasVersionAccess", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasVersionAccess)
            Me.columnLockType = New DataColumn("LockType", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockType)
            Me.columnTimeLimit = New DataColumn("TimeLimit", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeLimit)
            Me.columnErrorCode = New DataColumn("ErrorCode", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorCode)
            Me.columnRealEstate_ID = New DataColumn("RealEstate_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealEstate_ID)
            Me.columnClockInstalled = New DataColumn("ClockInstalled", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockInstalled)
            Me.columnClockInstalledDateUtc = New DataColumn("ClockInstalledDateUtc", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockInstalledDateUtc)
            Me.columnState = New DataColumn("State", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnLatestLLockTimeStampUTC = New DataColumn("LatestLLockTimeStampUTC", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLLockTimeStampUTC)
            Me.columnOptionTypeMask = New DataColumn("OptionTypeMask", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOptionTypeMask)
            ' The final True makes this unique constraint the primary key, so FLock_ID becomes
            ' what Rows.Find looks up, and adding a second row with the same Guid throws
            ' ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnFLock_ID}, true))
            ' A key may not be DBNull; having no default, FLock_ID must be set before the row is
            ' added or Rows.Add throws NoNullAllowedException.
            Me.columnFLock_ID.AllowDBNull = false
            Me.columnFLock_ID.Unique = true
            Me.columnLocationCode.AllowDBNull = false
            ' An empty-string default lets a new row meet the not-null rule without the caller
            ' filling this field.
            Me.columnLocationCode.DefaultValue = CType("",String)
            ' MaxLength applies to each assignment: a 51-character string throws
            ' ArgumentException, while 50 characters are accepted.
            Me.columnLocationCode.MaxLength = 50
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType("",String)
            Me.columnDescription.MaxLength = 50
            Me.columnExt.AllowDBNull = false
            ' Ext starts at 1, unlike the other numeric columns here, which start at 0 or have no
            ' default.
            Me.columnExt.DefaultValue = CType(1,Short)
            Me.columnExtDescription.AllowDBNull = false
            ' The default is one space, not an empty string; code that tests for an empty
            ' ExtDescription will not treat a fresh row as empty.
            Me.columnExtDescription.DefaultValue = CType(" ",String)
            Me.columnExtDescription.MaxLength = 50
            Me.columnKeyChamber.AllowDBNull = false
            Me.columnKeyChamber.DefaultValue = CType("",String)
            Me.columnKeyChamber.MaxLength = 50
            Me.columnDoorType.AllowDBNull = false
            Me.columnDoorType.DefaultValue = CType("",String)
            Me.columnDoorType.MaxLength = 50
            Me.columnMounting.AllowDBNull = false
            Me.columnMounting.DefaultValue = CType("",String)
            Me.columnMounting.MaxLength = 50
            Me.columnLockFramework.AllowDBNull = false
            Me.columnLockFramework.DefaultValue = CType("",String)
            Me.columnLockFramework.MaxLength = 50
            Me.columnExtentionPiece.AllowDBNull = false
            Me.columnExtentionPiece.DefaultValue = CType("",String)
            Me.columnExtentionPiece.MaxLength = 50
            Me.columnDoorThickness.AllowDBNull = false
            Me.columnDoorThickness.DefaultValue = CType("",String)
            Me.columnDoorThickness.MaxLength = 50
            Me.columnLockFrameworkDepth.AllowDBNull = false
            Me.columnLockFrameworkDepth.DefaultValue = CType("",String)
            Me.columnLockFrameworkDepth.MaxLength = 50
            Me.columnOtherEquipment.AllowDBNull = false
            Me.columnOtherEquipment.DefaultValue = CType("",String)
            Me.columnOtherEquipment.MaxLength = 50
            Me.columnLatestLLockVersion.AllowDBNull = false
            Me.columnLatestLLockVersion.DefaultValue = CType(0,Short)
            Me.columnProgrammingCount.AllowDBNull = false
            Me.columnProgrammingCount.DefaultValue = CType(0,Integer)
            Me.columnLockingObject.AllowDBNull = false
            Me.columnLockingObject.DefaultValue = CType("",String)
            Me.columnLockingObject.MaxLength = 50
            ' No default is given, so a detached row from NewFLockSelectionRow holds DBNull here
            ' until it is assigned.
            Me.columnLockGroup_ID.AllowDBNull = false
            Me.columnProgrammingNotDone.AllowDBNull = false
            Me.columnProgrammingNotDone.DefaultValue = CType(0,Integer)
            Me.columnSerialNumber.AllowDBNull = false
            Me.columnSerialNumber.DefaultValue = CType(0,Integer)
            Me.columnLatestLLockWorkType.AllowDBNull = false
            ' The two-character default fits the MaxLength of 2 set just below.
            Me.columnLatestLLockWorkType.DefaultValue = CType("06",String)
            Me.columnLatestLLockWorkType.MaxLength = 2
            Me.columnAccessCount.AllowDBNull = false
            Me.columnAccessCount.DefaultValue = CType(0,Integer)
            Me.columnStamp.AllowDBNull = false
            Me.columnStamp.DefaultValue = CType("",String)
            Me.columnStamp.MaxLength = 50
            Me.columnHanded.AllowDBNull = false
            Me.columnHanded.DefaultValue = CType("",String)
            Me.columnHanded.MaxLength = 50
            Me.columnDirection.AllowDBNull = false
            Me.columnDirection.DefaultValue = CType("",String)
            Me.columnDirection.MaxLength = 50
            ' The caption differs from the column name, so bound controls that show captions
            ' display "Name" while code still looks the column up by "LocationPictureName".
            Me.columnLocationPictureName.Caption = "Name"
            Me.columnLocationPictureName.DefaultValue = CType("",String)
            Me.columnLocationPictureName.MaxLength = 50
            ' LatestLLockUserName and LocationPictureName have defaults but no AllowDBNull rule,
            ' so they may also be set to DBNull explicitly.
            Me.columnLatestLLockUserName.DefaultValue = CType("",String)
            Me.columnLatestLLockUserName.MaxLength = 101
            Me.columnHwVersion.AllowDBNull = false
            Me.columnHwVersion.DefaultValue = CType(0,Integer)
            Me.columnSwVersion.AllowDBNull = false
            Me.columnSwVersion.DefaultValue = CType(0,Integer)
            Me.columnHasVersionAccess.AllowDBNull = false
            Me.columnHasVersionAccess.DefaultValue = CType(false,Boolean)
            Me.columnLockType.AllowDBNull = false
            Me.columnLockType.DefaultValue = CType(0,Short)
            Me.columnTimeLimit.AllowDBNull = false
            Me.columnTimeLimit.DefaultValue = CType(0,Short)
            ' Only a default is set here; AllowDBNull stays at its default of True.
            Me.columnErrorCode.DefaultValue = CType(0,Short)
            Me.columnRealEstate_ID.AllowDBNull = false
            Me.columnClockInstalled.AllowDBNull = false
            Me.columnClockInstalled.DefaultValue = CType(false,Boolean)
            ' ClockInstalledDateUtc may hold DBNull, since no AllowDBNull rule is set for it.
            Me.columnClockInstalledDateUtc.DateTimeMode = System.Data.DataSetDateTime.Unspecified
            Me.columnState.AllowDBNull = false
            Me.columnState.DefaultValue = CType(0,Short)
            ' Required with no default: a row reaching Rows.Add without an OptionTypeMask value
            ' fails with NoNullAllowedException.
            Me.columnOptionTypeMask.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' Returns a detached row whose defaults are already filled in; it joins the table only
        ''' when passed to Rows.Add, where the not-null rules are checked.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFLockSelectionRow() As FLockSelectionRow
            ' NewRow calls the NewRowFromBuilder override below, so the cast to FLockSelectionRow
            ' always succeeds for rows of this table.
            Return CType(Me.NewRow,FLockSelectionRow)
        End Function
        
        ''' <summary>
        ''' DataTable calls this for every row it creates, including rows loaded by Fill, Merge or
        ''' ReadXml, so all rows in the table are FLockSelectionRow instances.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FLockSelectionRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the typed row class to DataTable, which uses it when it needs the row type
        ''' without building a row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FLockSelectionRow)
        End Function
        
        ''' <summary>
        ''' Each of the four row-event overrides calls the base method first and only then raises
        ''' its typed event, so untyped RowChanged handlers run before the typed ones.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The cast assumes e.Row belongs to this table, which NewRowFromBuilder guarantees.
            RaiseEvent FLockSelectionRowChanged(Me, New FLockSelectionRowChangeEvent(CType(e.Row,FLockSelectionRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FLockSelectionRowChanging(Me, New FLockSelectionRowChangeEvent(CType(e.Row,FLockSelectionRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FLockSelectionRowDeleted(Me, New FLockSelectionRowChangeEvent(CType(e.Row,FLockSelectionRow), e.Action))
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FLockSelectionRowDeleting(Me, New FLockSelectionRowChangeEvent(CType(e.Row,FLockSelectionRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Removes the row from the collection outright instead of marking it deleted, so the
        ''' removal does not show up as a deletion in GetChanges or in a later update.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFLockSelectionRow(ByVal row As FLockSelectionRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type that describes this table as a standalone serializable object
        ''' and makes sure the data set's own schema is in the caller's schema set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
            ' A throwaway dsFLock is created only to read its Namespace and its serializable
            ' schema.
            Dim ds As dsFLock = New dsFLock()
            ' The first wildcard allows zero or more elements from the XML Schema namespace, with
            ' MaxOccurs set to Decimal.MaxValue to mean unbounded, so an inline schema can come
            ' before the data.
            Dim any1 As XmlSchemaAny = New XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires at least one element from the diffgram namespace, which
            ' carries the row data; MaxOccurs is left at its default of one.
            Dim any2 As XmlSchemaAny = New XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Both attributes have fixed values, so a serialized table must state exactly this
            ' data set's namespace and this table type name.
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FLockSelectionDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema is added to xs only if no matching schema is already registered under the
            ' same target namespace, which stops it being added twice.
            Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 holds the data set schema written once; s2 is reused for each candidate
                ' schema found under the same namespace.
                Dim s1 As MemoryStream = New MemoryStream()
                Dim s2 As MemoryStream = New MemoryStream()
                Try 
                    Dim schema As XmlSchema = Nothing
                    ' s1 is written before the loop so that each candidate is compared against the
                    ' same bytes.
                    dsSchema.Write(s1)
                    Dim schemas As IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,XmlSchema)
                        ' Truncating s2 before every write removes the bytes of the previous
                        ' candidate, whose length could otherwise change the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first, so candidates of a different size are
                        ' skipped without reading bytes; for example, 1200 bytes against 1180
                        ' bytes moves on at once.
                        If (s1.Length = s2.Length) Then
                            ' Both streams are rewound because writing left their positions at the
                            ' end.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams a byte at a time, continuing until s1 runs out or
                            ' a byte pair differs.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When the loop has read s1 to its end, the candidate counts as a
                            ' match and the type is returned without adding dsSchema again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block also runs on the early return above, so both memory
                    ' streams are closed on every path out of the Try.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs had no schema for the target namespace or when no candidate matched
            ' in the comparison.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class FLockPropertiesRow
        Inherits DataRow
        
        ''' <summary>
        ''' Points to the owning table, whose column objects are used by every accessor below; it is
        ''' set once in the constructor.
        ''' </summary>
        Private tableFLockProperties As FLockPropertiesDataTable
        
        ''' <summary>
        ''' Only DataTable creates these rows, through a DataRowBuilder; the cast assumes the
        ''' builder's table is a FLockPropertiesDataTable.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableFLockProperties = CType(Me.Table,FLockPropertiesDataTable)
        End Sub
        
        ''' <summary>
        ''' Required fields such as this one have no Try block: a DBNull value makes the CType throw
        ''' a plain InvalidCastException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FLock_ID() As System.Guid
            Get
                Return CType(Me(Me.tableFLockProperties.FLock_IDColumn),System.Guid)
            End Get
            Set
                Me(Me.tableFLockProperties.FLock_IDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LocationCode() As String
            Get
                Return CType(Me(Me.tableFLockProperties.LocationCodeColumn),String)
            End Get
            Set
                Me(Me.tableFLockProperties.LocationCodeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Description() As String
            Get
                Return CType(Me(Me.tableFLockProperties.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableFLockProperties.DescriptionColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SerialNumber() As Integer
            Get
                Return CType(Me(Me.tableFLockProperties.SerialNumberColumn),Integer)
            End Get
            Set
                Me(Me.tableFLockProperties.SerialNumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value raises InvalidCastException in the cast, which is rethrown as
        ''' StrongTypingException with the original exception kept as the inner exception; call
        ''' IsAccessCountNull first to avoid it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AccessCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFLockProperties.AccessCountColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AccessCount' in table 'FLockProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFLockProperties.AccessCountColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like AccessCount, reading this while it holds DBNull throws StrongTypingException;
        ''' IsLocationPictureNameNull tells whether a value is there.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LocationPictureName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFLockProperties.LocationPictureNameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LocationPictureName' in table 'FLockProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFLockProperties.LocationPictureNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wraps ReadingDate so callers can work with Nothing instead of catching
        ''' StrongTypingException or checking IsReadingDateNull first.
        ''' </summary>
        Public Property ReadingDate_Nullable() As System.Nullable(Of System.DateTime)
            Get
                ' Checking for DBNull first avoids the exception that reading ReadingDate directly
                ' would raise.
                If Me.IsReadingDateNull Then
                    Return New System.Nullable(Of System.DateTime)
                Else
                    Return New System.Nullable(Of System.DateTime)(Me.ReadingDate)
                End If
            End Get
            Set
                ' A value is passed through SBFormat.RecoToBus_Date before it is stored; Nothing
                ' clears the field to DBNull instead of storing a date.
                If value.HasValue Then
                    Me.ReadingDate = SBFormat.RecoToBus_Date(value)
                Else
                    Me.SetReadingDateNull
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reading this while it holds DBNull throws StrongTypingException; ReadingDate_Nullable is
        ''' the non-throwing way to read it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ReadingDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFLockProperties.ReadingDateColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ReadingDate' in table 'FLockProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFLockProperties.ReadingDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' LogCounter follows the same DBNull rule: read IsLogCounterNull before this getter or be
        ''' ready for StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LogCounter() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFLockProperties.LogCounterColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LogCounter' in table 'FLockProperties' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFLockProperties.LogCounterColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LockingObject() As String
            Get
                Return CType(Me(Me.tableFLockProperties.LockingObjectColumn),String)
            End Get
            Set
                Me(Me.tableFLockProperties.LockingObjectColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No Try block here, so a DBNull TimeLimit comes out as InvalidCastException, not
        ''' StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TimeLimit() As Short
            Get
                Return CType(Me(Me.tableFLockProperties.TimeLimitColumn),Short)
            End Get
            Set
                Me(Me.tableFLockProperties.TimeLimitColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each Is...Null and Set...Null pair works directly on the column value: the test uses
        ''' DataRow.IsNull, and the setter stores DBNull, which the matching typed getter then
        ''' refuses to return.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsAccessCountNull() As Boolean
            Return Me.IsNull(Me.tableFLockProperties.AccessCountColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetAccessCountNull()
            Me(Me.tableFLockProperties.AccessCountColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsLocationPictureNameNull() As Boolean
            Return Me.IsNull(Me.tableFLockProperties.LocationPictureNameColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetLocationPictureNameNull()
            Me(Me.tableFLockProperties.LocationPictureNameColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsReadingDateNull() As Boolean
            Return Me.IsNull(Me.tableFLockProperties.ReadingDateColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetReadingDateNull()
            Me(Me.tableFLockProperties.ReadingDateColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsLogCounterNull() As Boolean
            Return Me.IsNull(Me.tableFLockProperties.LogCounterColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetLogCounterNull()
            Me(Me.tableFLockProperties.LogCounterColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Class
End Namespace
