' Defines typed ADO.NET tables nested in the dsProgrammingPacket DataSet.
' spLockDataForProgrammingDataTable holds a wide row keyed by a Guid, where most columns become
' read-only once a row joins the table, and LLockIdListDataTable holds an LLock_ID column. Each
' table keeps its DataColumn objects in private fields. InitClass creates those columns and adds
' them to Columns, and InitVars later rebinds the fields by name, which Clone needs. Rows are
' created through NewRow, which the base class routes through NewRowFromBuilder so every row is
' the typed row class that the casts in the indexer, Find and the event hooks expect.
' GetTypedTableSchema supplies the XML schema for serialization and adds the DataSet schema to the
' caller's schema set only when no byte-identical copy is already there.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    Partial Public Class dsProgrammingPacket
        Inherits DataSet
        
        Partial Public Class spLockDataForProgrammingDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Each column field caches the DataColumn of the same name. InitClass assigns it when
            ''' it builds the columns, and InitVars reassigns it from Columns. Until one of them
            ''' runs, the field and its accessor hold Nothing.
            ''' </summary>
            Private columnFDesc As DataColumn
            
            Private columnSerialNumber As DataColumn
            
            Private columnWorkType As DataColumn
            
            Private columnFState As DataColumn
            
            Private columnWorkId As DataColumn
            
            Private columnLState As DataColumn
            
            Private columnLDataVersion As DataColumn
            
            Private columnKeyValue As DataColumn
            
            ''' <summary>
            ''' This Guid column is the table's primary key through Constraint1, so it must be
            ''' non-null and unique. Unlike most columns here, it is not made read-only.
            ''' </summary>
            Private columnSecurityAccess_ID As DataColumn
            
            Private columnSAType As DataColumn
            
            Private columnSAValue As DataColumn
            
            Private columnSAStatus As DataColumn
            
            Private columnSAExt As DataColumn
            
            ''' <summary>
            ''' llock_id must be non-null but can still be written after a row is added, and it
            ''' carries no unique constraint, so several rows may share one value.
            ''' </summary>
            Private columnllock_id As DataColumn
            
            Private columnLLSAVersionNr As DataColumn
            
            Private columnLTimeLimit As DataColumn
            
            Private columnLTimeLimitHighSecurity As DataColumn
            
            Private columnKeyChamber As DataColumn
            
            Private columnRelayQuasarMode As DataColumn
            
            Private columnRelayMode As DataColumn
            
            Private columnRelayK1Delay As DataColumn
            
            Private columnRelayK2Delay As DataColumn
            
            Private columnRelayQuasarDelay As DataColumn
            
            Private columnLLSARelayMask As DataColumn
            
            Private columnSwVersion As DataColumn
            
            ''' <summary>
            ''' The column accessors return the cached fields, so callers can write
            ''' row(table.RelayModeColumn) instead of a string name. Renaming a column in InitClass
            ''' does not break these callers.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property RelayQuasarModeColumn() As DataColumn
                Get
                    Return Me.columnRelayQuasarMode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property RelayModeColumn() As DataColumn
                Get
                    Return Me.columnRelayMode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property RelayK1DelayColumn() As DataColumn
                Get
                    Return Me.columnRelayK1Delay
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property RelayK2DelayColumn() As DataColumn
                Get
                    Return Me.columnRelayK2Delay
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property RelayQuasarDelayColumn() As DataColumn
                Get
                    Return Me.columnRelayQuasarDelay
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property LLSARelayMaskColumn() As DataColumn
                Get
                    Return Me.columnLLSARelayMask
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property SwVersionColumn() As DataColumn
                Get
                    Return Me.columnSwVersion
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' Gives the same value as Rows.Count. Browsable(false) keeps it out of
                    ' designer property grids.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As spLockDataForProgrammingRow
                Get
                    ' Rows(index) throws for an index outside 0 to Count - 1. The cast succeeds
                    ' because NewRowFromBuilder makes every row in this table the typed row class.
                    Return CType(Me.Rows(index),spLockDataForProgrammingRow)
                End Get
            End Property
            
            ''' <summary>
            ''' The four typed events are raised by the On... overrides below, each after the base
            ''' DataTable has raised its untyped event.
            ''' </summary>
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event spLockDataForProgrammingRowChanging As spLockDataForProgrammingRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event spLockDataForProgrammingRowChanged As spLockDataForProgrammingRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event spLockDataForProgrammingRowDeleting As spLockDataForProgrammingRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event spLockDataForProgrammingRowDeleted As spLockDataForProgrammingRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overloads Sub AddspLockDataForProgrammingRow(ByVal row As spLockDataForProgrammingRow)
                ' Rows.Add throws if the row already belongs to a table, or if it breaks the
                ' SecurityAccess_ID constraint with a null or duplicate key. When it throws, the
                ' row stays detached.
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overloads Function AddspLockDataForProgrammingRow(ByVal FDesc As String, ByVal SerialNumber As Integer, ByVal WorkType As String, ByVal FState As Short, ByVal WorkId As Integer, ByVal LState As Short, ByVal LDataVersion As Short, ByVal KeyValue As Integer, ByVal SecurityAccess_ID As System.Guid, ByVal SAType As Short, ByVal SAValue As Integer, ByVal SAStatus As Short, ByVal SAExt As Short, ByVal llock_id As System.Guid, ByVal LLSAVersionNr As Integer, ByVal LTimeLimit As Short, ByVal LTimeLimitHighSecurity As Short, ByVal KeyChamber As String, ByVal RelayQuasarMode As Short, ByVal RelayMode As Short, ByVal RelayK1Delay As Integer, ByVal RelayK2Delay As Integer, ByVal RelayQuasarDelay As Integer, ByVal LLSARelayMask As Integer, ByVal SwVersion As Integer) As spLockDataForProgrammingRow
                ' The new row is detached at this point, so the read-only columns still accept
                ' values. This is why the values are set before the row is added, not after.
                Dim rowspLockDataForProgrammingRow As spLockDataForProgrammingRow = CType(Me.NewRow,spLockDataForProgrammingRow)
                ' Values are assigned by position, so this array must follow the column order that
                ' InitClass adds. Inserting a column there without updating this list shifts every
                ' later value into the wrong column or type.
                Dim columnValuesArray() As Object = New Object() {FDesc, SerialNumber, WorkType, FState, WorkId, LState, LDataVersion, KeyValue, SecurityAccess_ID, SAType, SAValue, SAStatus, SAExt, llock_id, LLSAVersionNr, LTimeLimit, LTimeLimitHighSecurity, KeyChamber, RelayQuasarMode, RelayMode, RelayK1Delay, RelayK2Delay, RelayQuasarDelay, LLSARelayMask, SwVersion}
                ' Assigning the array applies each column's checks. For example, a WorkType of
                ' "AB" fits its MaxLength of 2, but "ABC" makes this line throw before the row
                ' reaches the table.
                rowspLockDataForProgrammingRow.ItemArray = columnValuesArray
                ' A SecurityAccess_ID already present in the table makes this Add fail with a
                ' constraint error, and the half-built row is then discarded rather than returned.
                Me.Rows.Add(rowspLockDataForProgrammingRow)
                Return rowspLockDataForProgrammingRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Function FindBySecurityAccess_ID(ByVal SecurityAccess_ID As System.Guid) As spLockDataForProgrammingRow
                ' Rows.Find searches on the primary key set by Constraint1 and returns Nothing
                ' when no row has this Guid. No exception is thrown for a missing key.
                Return CType(Me.Rows.Find(New Object() {SecurityAccess_ID}),spLockDataForProgrammingRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' The enumerator yields DataRow objects, so For Each over the table can declare
                ' the loop variable as the typed row and rely on the implicit cast.
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overrides Function Clone() As DataTable
                ' MyBase.Clone builds the copy through CreateInstance, so the result can be cast
                ' to this class.
                Dim cln As spLockDataForProgrammingDataTable = CType(MyBase.Clone,spLockDataForProgrammingDataTable)
                ' Rebinds the copy's column fields to the copy's own Columns by name. Without this
                ' step, the typed accessors on the clone would not point at the clone's columns.
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function CreateInstance() As DataTable
                ' The base DataTable calls this when it clones or copies. Returning the typed
                ' class is what lets Clone cast its result.
                Return New spLockDataForProgrammingDataTable()
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Friend Sub InitVars()
                ' A name lookup in Columns returns Nothing when no column has that name. Each
                ' string here must match the name InitClass gives, or the matching accessor
                ' silently yields Nothing.
                Me.columnFDesc = MyBase.Columns("FDesc")
                Me.columnSerialNumber = MyBase.Columns("SerialNumber")
                Me.columnWorkType = MyBase.Columns("WorkType")
                Me.columnFState = MyBase.Columns("FState")
                Me.columnWorkId = MyBase.Columns("WorkId")
                Me.columnLState = MyBase.Columns("LState")
                Me.columnLDataVersion = MyBase.Columns("LDataVersion")
                Me.columnKeyValue = MyBase.Columns("KeyValue")
                Me.columnSecurityAccess_ID = MyBase.Columns("SecurityAccess_ID")
                Me.columnSAType = MyBase.Columns("SAType")
                Me.columnSAValue = MyBase.Columns("SAValue")
                Me.columnSAStatus = MyBase.Columns("SAStatus")
                Me.columnSAExt = MyBase.Columns("SAExt")
                Me.columnllock_id = MyBase.Columns("llock_id")
                Me.columnLLSAVersionNr = MyBase.Columns("LLSAVersionNr")
                Me.columnLTimeLimit = MyBase.Columns("LTimeLimit")
                Me.columnLTimeLimitHighSecurity = MyBase.Columns("LTimeLimitHighSecurity")
                Me.columnKeyChamber = MyBase.Columns("KeyChamber")
                Me.columnRelayQuasarMode = MyBase.Columns("RelayQuasarMode")
                Me.columnRelayMode = MyBase.Columns("RelayMode")
                Me.columnRelayK1Delay = MyBase.Columns("RelayK1Delay")
                Me.columnRelayK2Delay = MyBase.Columns("RelayK2Delay")
                Me.columnRelayQuasarDelay = MyBase.Columns("RelayQuasarDelay")
                Me.columnLLSARelayMask = MyBase.Columns("LLSARelayMask")
                Me.columnSwVersion = MyBase.Columns("SwVersion")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Private Sub InitClass()
                ' Columns are added in the order the positional array in
                ' AddspLockDataForProgrammingRow assumes. MappingType.Element writes each one as a
                ' child element in XML output.
                Me.columnFDesc = New DataColumn("FDesc", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFDesc)
                Me.columnSerialNumber = New DataColumn("SerialNumber", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSerialNumber)
                Me.columnWorkType = New DataColumn("WorkType", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWorkType)
                Me.columnFState = New DataColumn("FState", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFState)
                Me.columnWorkId = New DataColumn("WorkId", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWorkId)
                Me.columnLState = New DataColumn("LState", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLState)
                Me.columnLDataVersion = New DataColumn("LDataVersion", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLDataVersion)
                Me.columnKeyValue = New DataColumn("KeyValue", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnKeyValue)
                Me.columnSecurityAccess_ID = New DataColumn("SecurityAccess_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSecurityAccess_ID)
                Me.columnSAType = New DataColumn("SAType", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSAType)
                Me.columnSAValue = New DataColumn("SAValue", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSAValue)
                Me.columnSAStatus = New DataColumn("SAStatus", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSAStatus)
                Me.columnSAExt = New DataColumn("SAExt", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSAExt)
                Me.columnllock_id = New DataColumn("llock_id", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnllock_id)
                Me.columnLLSAVersionNr = New DataColumn("LLSAVersionNr", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLLSAVersionNr)
                Me.columnLTimeLimit = New DataColumn("LTimeLimit", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLTimeLimit)
                Me.columnLTimeLimitHighSecurity = New DataColumn("LTimeLimitHighSecurity", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLTimeLimitHighSecurity)
                Me.columnKeyChamber = New DataColumn("KeyChamber", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnKeyChamber)
                Me.columnRelayQuasarMode = New DataColumn("RelayQuasarMode", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRelayQuasarMode)
                Me.columnRelayMode = New DataColumn("RelayMode", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRelayMode)
                Me.columnRelayK1Delay = New DataColumn("RelayK1Delay", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRelayK1Delay)
                Me.columnRelayK2Delay = New DataColumn("RelayK2Delay", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRelayK2Delay)
                Me.columnRelayQuasarDelay = New DataColumn("RelayQuasarDelay", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRelayQuasarDelay)
                Me.columnLLSARelayMask = New DataColumn("LLSARelayMask", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLLSARelayMask)
                Me.columnSwVersion = New DataColumn("SwVersion", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSwVersion)
                ' The final True makes SecurityAccess_ID the table's PrimaryKey.
                ' FindBySecurityAccess_ID depends on that key, and adding a row with a repeated
                ' Guid fails.
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnSecurityAccess_ID}, true))
                ' A read-only column can be given values only while a row is detached. Once the
                ' row is in the table, assigning FDesc or any other read-only column here throws.
                Me.columnFDesc.ReadOnly = true
                ' MaxLength counts characters. A 51-character FDesc is rejected when it is
                ' assigned.
                Me.columnFDesc.MaxLength = 50
                Me.columnSerialNumber.ReadOnly = true
                Me.columnWorkType.ReadOnly = true
                Me.columnWorkType.MaxLength = 2
                Me.columnFState.ReadOnly = true
                Me.columnWorkId.ReadOnly = true
                Me.columnLState.ReadOnly = true
                Me.columnLDataVersion.ReadOnly = true
                Me.columnKeyValue.ReadOnly = true
                ' Rows with DBNull in SecurityAccess_ID are refused when added, which keeps every
                ' row findable by its key.
                Me.columnSecurityAccess_ID.AllowDBNull = false
                Me.columnSecurityAccess_ID.Unique = true
                Me.columnSAType.ReadOnly = true
                Me.columnSAValue.ReadOnly = true
                Me.columnSAStatus.ReadOnly = true
                Me.columnSAExt.ReadOnly = true
                ' A missing llock_id is rejected the same way, although the column stays writable
                ' afterwards.
                Me.columnllock_id.AllowDBNull = false
                Me.columnLLSAVersionNr.ReadOnly = true
                Me.columnLTimeLimit.ReadOnly = true
                Me.columnLTimeLimitHighSecurity.ReadOnly = true
                Me.columnKeyChamber.ReadOnly = true
                ' KeyChamber shares the 50-character limit of FDesc.
                Me.columnKeyChamber.MaxLength = 50
                Me.columnRelayQuasarMode.ReadOnly = true
                Me.columnRelayMode.ReadOnly = true
                Me.columnRelayK1Delay.ReadOnly = true
                Me.columnRelayK2Delay.ReadOnly = true
                Me.columnRelayQuasarDelay.ReadOnly = true
                Me.columnLLSARelayMask.ReadOnly = true
                Me.columnSwVersion.ReadOnly = true
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Function NewspLockDataForProgrammingRow() As spLockDataForProgrammingRow
                ' The returned row is detached. It has no effect on the table until it is passed
                ' to AddspLockDataForProgrammingRow(row), and before that its read-only columns
                ' can still be filled.
                Return CType(Me.NewRow,spLockDataForProgrammingRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                ' DataTable.NewRow and data loading both create rows through this override, which
                ' guarantees the typed row class that the casts elsewhere in the table expect.
                Return New spLockDataForProgrammingRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function GetRowType() As System.Type
                ' Tells the base class which row type this table produces, so it agrees with
                ' NewRowFromBuilder.
                Return GetType(spLockDataForProgrammingRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                ' The base call comes first, so handlers of the untyped RowChanged event run
                ' before the typed event. The row action is passed through unchanged.
                MyBase.OnRowChanged(e)
                RaiseEvent spLockDataForProgrammingRowChanged(Me, New spLockDataForProgrammingRowChangeEvent(CType(e.Row,spLockDataForProgrammingRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                ' An exception thrown by a handler of this event propagates to the code that is
                ' making the change.
                RaiseEvent spLockDataForProgrammingRowChanging(Me, New spLockDataForProgrammingRowChangeEvent(CType(e.Row,spLockDataForProgrammingRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                ' By the time this event is raised, the row is in the Deleted state. Handlers must
                ' read its values with DataRowVersion.Original, because current values are no
                ' longer accessible.
                RaiseEvent spLockDataForProgrammingRowDeleted(Me, New spLockDataForProgrammingRowChangeEvent(CType(e.Row,spLockDataForProgrammingRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                ' This event is raised before the delete takes effect, so the row's current values
                ' can still be read here.
                RaiseEvent spLockDataForProgrammingRowDeleting(Me, New spLockDataForProgrammingRowChangeEvent(CType(e.Row,spLockDataForProgrammingRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Sub RemovespLockDataForProgrammingRow(ByVal row As spLockDataForProgrammingRow)
                ' Remove takes the row out of the collection at once, instead of marking it
                ' Deleted as row.Delete does. A removed row therefore leaves no pending deletion
                ' for a later update.
                Me.Rows.Remove(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                ' The schema type is built from a sequence and two fixed attributes. The
                ' attributes carry the DataSet namespace and this table's type name, so a reader
                ' can map the XML back to this typed table.
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
                Dim ds As dsProgrammingPacket = New dsProgrammingPacket()
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                ' The first wildcard allows zero or more elements from the XML Schema namespace.
                ' Lax processing validates them only where a matching declaration is known.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                any1.MaxOccurs = Decimal.MaxValue
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
                ' The second wildcard requires at least one diffgram element, because the table's
                ' data travels as a diffgram.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "spLockDataForProgrammingDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' dsSchema is the schema of the whole DataSet. It is what gets added to the
                ' caller's set, not just this table's part.
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                ' When the set already holds schemas for the same target namespace, each one is
                ' serialized and compared byte by byte with dsSchema, so an identical schema is
                ' not added a second time.
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        ' dsSchema is written to s1 once, while s2 is reused for every candidate
                        ' schema.
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            ' Truncating s2 before each write keeps bytes from the previous
                            ' candidate out of the comparison.
                            s2.SetLength(0)
                            schema.Write(s2)
                            ' Different lengths rule out a match, so the byte loop runs only for
                            ' candidates of equal size.
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                ' Both streams advance together until a byte differs or s1 is
                                ' exhausted. For example, two 100-byte schemas that first differ
                                ' at byte 40 stop with s1.Position at 41.
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                ' Reaching the end of s1 counts as a match. The type is then
                                ' returned without adding dsSchema again, and the Finally block
                                ' still closes both streams.
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        ' The Finally block runs on the early Return and on exceptions from
                        ' writing the schemas, so neither memory stream is left open.
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                ' This is reached when the namespace was absent or no candidate matched byte for
                ' byte. The DataSet schema is then added before the type is returned.
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.Serializable(),  _
         System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Partial Public Class LLockIdListDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' This is the only column field of this table. It is cached in the same way as the
            ''' fields of spLockDataForProgrammingDataTable.
            ''' </summary>
            Private columnLLock_ID As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Sub New()
                MyBase.New
                ' TableName is set before the column setup, so the table already has the name
                ' LLockIdList while initialization runs.
                Me.TableName = "LLockIdList"
                ' BeginInit and EndInit bracket InitClass. The table's initialization state is
                ' therefore open while the columns are built, and EndInit closes it before the
                ' constructor returns.
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
        End Class
        
    End Class
    
End Namespace
