' Defines a typed DataSet for lock records, with tables whose columns carry fixed types and rules.
' FLockDataTable creates its columns in InitClass, with not-null rules, defaults, length limits
' and a primary key, and keeps each column in a field. InitVars only looks those fields up by name
' on a table whose columns already exist, which is how clones get bound. Rows are built as
' FLockRow through NewRowFromBuilder, and base row notifications are re-raised as typed events.
' GetTypedTableSchema describes the table for XML serialization and adds the dataset schema to a
' schema set unless an equal one is already there. FLockSelectionDataTable is a smaller table with
' its own constructors, column accessors and typed row events.
Option Strict Off
Option Explicit On

Namespace dalsaTro
Partial Public Class dsFLock
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FLockDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Copies the table structure and then rebinds the typed column fields, so the clone's
        ''' accessors refer to the clone's own columns rather than to this table's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone makes its copy through the overridden CreateInstance, which is why
            ' this cast to FLockDataTable holds.
            Dim cln As FLockDataTable = CType(MyBase.Clone,FLockDataTable)
            ' Without this step the copy's column fields would not point at the copy's Columns
            ' collection, and typed accessors on the clone would give the wrong column.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Factory the base class uses whenever it needs a fresh empty table of this kind, such as
        ''' during Clone, so copies stay FLockDataTable rather than a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FLockDataTable()
        End Function
        
        ''' <summary>
        ''' Binds every column field to the already existing column of the same name. Clone relies
        ''' on it, so it must run after the columns are in place. If a name is missing, the
        ''' collection indexer returns Nothing and that field stays Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            ' Lookup is by name only, so each string here must match the name used in InitClass
            ' exactly, including spelling such as ExtentionPiece.
            Me.columnFLock_ID = MyBase.Columns("FLock_ID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnSpace_ID = MyBase.Columns("Space_ID")
            Me.columnLockGroup_ID = MyBase.Columns("LockGroup_ID")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnHwVersion = MyBase.Columns("HwVersion")
            Me.columnSwVersion = MyBase.Columns("SwVersion")
            Me.columnManufacturingInfo = MyBase.Columns("ManufacturingInfo")
            ' Bound like the others; the column's rules, a required string with an empty default
            ' and a very large length limit, are set in InitClass.
            Me.columnSecret = MyBase.Columns("Secret")
            Me.columnLockCode = MyBase.Columns("LockCode")
            Me.columnLockSettings = MyBase.Columns("LockSettings")
            Me.columnState = MyBase.Columns("State")
            Me.columnMAC = MyBase.Columns("MAC")
            Me.columnExt = MyBase.Columns("Ext")
            Me.columnExtDescription = MyBase.Columns("ExtDescription")
            Me.columnLocationCode = MyBase.Columns("LocationCode")
            Me.columnDataVersion = MyBase.Columns("DataVersion")
            Me.columnMechVersion = MyBase.Columns("MechVersion")
            Me.columnLockState = MyBase.Columns("LockState")
            Me.columnKeyChamber = MyBase.Columns("KeyChamber")
            Me.columnDoorType = MyBase.Columns("DoorType")
            Me.columnMounting = MyBase.Columns("Mounting")
            Me.columnLockFramework = MyBase.Columns("LockFramework")
            Me.columnExtentionPiece = MyBase.Columns("ExtentionPiece")
            Me.columnDoorThickness = MyBase.Columns("DoorThickness")
            Me.columnLockFrameworkDepth = MyBase.Columns("LockFrameworkDepth")
            Me.columnOtherEquipment = MyBase.Columns("OtherEquipment")
            Me.columnLockingObject = MyBase.Columns("LockingObject")
            Me.columnStamp = MyBase.Columns("Stamp")
            Me.columnDirection = MyBase.Columns("Direction")
            Me.columnHanded = MyBase.Columns("Handed")
            Me.columnLocationPointX = MyBase.Columns("LocationPointX")
            Me.columnLocationPointY = MyBase.Columns("LocationPointY")
            Me.columnLocationPicture_ID = MyBase.Columns("LocationPicture_ID")
            Me.columnLockType = MyBase.Columns("LockType")
            Me.columnRealEstate_ID = MyBase.Columns("RealEstate_ID")
            Me.columnClockInstalled = MyBase.Columns("ClockInstalled")
            Me.columnClockInstalledDateUtc = MyBase.Columns("ClockInstalledDateUtc")
            ' Last binding. A column added to InitClass also needs a line here, or tables produced
            ' by Clone leave its field unset.
            Me.columnDefaultProgramStationFProgKey_ID = MyBase.Columns("DefaultProgramStationFProgKey_ID")
        End Sub
        
        ''' <summary>
        ''' Creates every column with its CLR type and element mapping, adds them in this order,
        ''' then sets the key, null rules, defaults and length limits. The add order decides each
        ''' column's ordinal, so ItemArray positions depend on it. Passing Nothing as the expression
        ''' makes each column a plain stored value rather than a computed one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' The record identifier is a Guid. It gets no default below, so callers must supply
            ' it.
            Me.columnFLock_ID = New Global.System.Data.DataColumn("FLock_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLock_ID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            ' Space_ID never has AllowDBNull turned off below, so it may hold DBNull, unlike
            ' LockGroup_ID. The same holds for LocationPicture_ID, RealEstate_ID,
            ' ClockInstalledDateUtc and DefaultProgramStationFProgKey_ID.
            Me.columnSpace_ID = New Global.System.Data.DataColumn("Space_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpace_ID)
            Me.columnLockGroup_ID = New Global.System.Data.DataColumn("LockGroup_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockGroup_ID)
            ' SerialNumber and the version columns that follow are Integer and default to 0 below,
            ' so a new row reads 0 until it is set.
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnHwVersion = New Global.System.Data.DataColumn("HwVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHwVersion)
            Me.columnSwVersion = New Global.System.Data.DataColumn("SwVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwVersion)
            Me.columnManufacturingInfo = New Global.System.Data.DataColumn("ManufacturingInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacturingInfo)
            ' Secret is a required string with an empty default. Its MaxLength is set to
            ' Integer.MaxValue below, which in practice means no length limit.
            Me.columnSecret = New Global.System.Data.DataColumn("Secret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecret)
            Me.columnLockCode = New Global.System.Data.DataColumn("LockCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockCode)
            Me.columnLockSettings = New Global.System.Data.DataColumn("LockSettings", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockSettings)
            ' State is a Short, and its default below is a Short zero so the value matches the
            ' column type.
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnMAC = New Global.System.Data.DataColumn("MAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAC)
            Me.columnExt = New Global.System.Data.DataColumn("Ext", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExt)
            Me.columnExtDescription = New Global.System.Data.DataColumn("ExtDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtDescription)
            Me.columnLocationCode = New Global.System.Data.DataColumn("LocationCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationCode)
            Me.columnDataVersion = New Global.System.Data.DataColumn("DataVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataVersion)
            Me.columnMechVersion = New Global.System.Data.DataColumn("MechVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMechVersion)
            Me.columnLockState = New Global.System.Data.DataColumn("LockState", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockState)
            Me.columnKeyChamber = New Global.System.Data.DataColumn("KeyChamber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyChamber)
            Me.columnDoorType = New Global.System.Data.DataColumn("DoorType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoorType)
            Me.columnMounting = New Global.System.Data.DataColumn("Mounting", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMounting)
            Me.columnLockFramework = New Global.System.Data.DataColumn("LockFramework", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockFramework)
            Me.columnExtentionPiece = New Global.System.Data.DataColumn("ExtentionPiece", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtentionPiece)
            Me.columnDoorThickness = New Global.System.Data.DataColumn("DoorThickness", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoorThickness)
            Me.columnLockFrameworkDepth = New Global.System.Data.DataColumn("LockFrameworkDepth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockFrameworkDepth)
            Me.columnOtherEquipment = New Global.System.Data.DataColumn("OtherEquipment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherEquipment)
            Me.columnLockingObject = New Global.System.Data.DataColumn("LockingObject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockingObject)
            Me.columnStamp = New Global.System.Data.DataColumn("Stamp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStamp)
            Me.columnDirection = New Global.System.Data.DataColumn("Direction", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDirection)
            Me.columnHanded = New Global.System.Data.DataColumn("Handed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHanded)
            ' The two location coordinates are Double and default to 0.0, so an unplaced lock
            ' reads as point (0, 0), not DBNull.
            Me.columnLocationPointX = New Global.System.Data.DataColumn("LocationPointX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationPointX)
            Me.columnLocationPointY = New Global.System.Data.DataColumn("LocationPointY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationPointY)
            Me.columnLocationPicture_ID = New Global.System.Data.DataColumn("LocationPicture_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationPicture_ID)
            Me.columnLockType = New Global.System.Data.DataColumn("LockType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockType)
            Me.columnRealEstate_ID = New Global.System.Data.DataColumn("RealEstate_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealEstate_ID)
            ' ClockInstalled is a required Boolean defaulting to False. Its companion date column
            ' is nullable and has no default.
            Me.columnClockInstalled = New Global.System.Data.DataColumn("ClockInstalled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockInstalled)
            Me.columnClockInstalledDateUtc = New Global.System.Data.DataColumn("ClockInstalledDateUtc", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockInstalledDateUtc)
            Me.columnDefaultProgramStationFProgKey_ID = New Global.System.Data.DataColumn("DefaultProgramStationFProgKey_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultProgramStationFProgKey_ID)
            ' The last argument marks the constraint as primary key, so FLock_ID becomes the
            ' table's key. Rows.Find then works by Guid, and adding a second row with the same
            ' Guid throws a ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFLock_ID}, true))
            ' Together with the primary key, a row whose FLock_ID is still DBNull cannot be added
            ' to the table, because the column has no default to fill it.
            Me.columnFLock_ID.AllowDBNull = false
            Me.columnFLock_ID.Unique = true
            ' Required string with an empty-string default, so NewFLockRow starts with "" rather
            ' than DBNull. With MaxLength 50, assigning a 51-character description throws an
            ' ArgumentException.
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType("",String)
            Me.columnDescription.MaxLength = 50
            ' Required but without a default, so, as with FLock_ID, the group Guid must be set
            ' before the row is added.
            Me.columnLockGroup_ID.AllowDBNull = false
            Me.columnSerialNumber.AllowDBNull = false
            Me.columnSerialNumber.DefaultValue = CType(0,Integer)
            Me.columnHwVersion.AllowDBNull = false
            Me.columnHwVersion.DefaultValue = CType(0,Integer)
            Me.columnSwVersion.AllowDBNull = false
            Me.columnSwVersion.DefaultValue = CType(0,Integer)
            ' Same pattern as Description: not null, default "", at most 50 characters.
            Me.columnManufacturingInfo.AllowDBNull = false
            Me.columnManufacturingInfo.DefaultValue = CType("",String)
            Me.columnManufacturingInfo.MaxLength = 50
            Me.columnSecret.AllowDBNull = false
            Me.columnSecret.DefaultValue = CType("",String)
            ' 2147483647 is Integer.MaxValue, so the table sets no practical length limit on this
            ' column.
            Me.columnSecret.MaxLength = 2147483647
            Me.columnLockCode.AllowDBNull = false
            Me.columnLockCode.DefaultValue = CType("",String)
            ' LockCode holds at most 4 characters, so "12345" is rejected when assigned while
            ' "1234" fits.
            Me.columnLockCode.MaxLength = 4
            Me.columnLockSettings.AllowDBNull = false
            Me.columnLockSettings.DefaultValue = CType("",String)
            ' LockSettings holds at most 2 characters.
            Me.columnLockSettings.MaxLength = 2
            Me.columnState.AllowDBNull = false
            ' The nested CType yields a Short zero, so the default has the same type as the Short
            ' column.
            Me.columnState.DefaultValue = CType(CType(0,Short),Short)
            Me.columnMAC.AllowDBNull = false
            Me.columnMAC.DefaultValue = CType("",String)
            ' MAC is limited to 20 characters and defaults to an empty string.
            Me.columnMAC.MaxLength = 20
            Me.columnExt.AllowDBNull = false
            Me.columnExt.DefaultValue = CType(CType(0,Short),Short)
            ' ExtDescription and LocationCode get an empty default but no MaxLength, so the table
            ' places no limit on their length.
            Me.columnExtDescription.AllowDBNull = false
            Me.columnExtDescription.DefaultValue = CType("",String)
            Me.columnLocationCode.AllowDBNull = false
            Me.columnLocationCode.DefaultValue = CType("",String)
            Me.columnDataVersion.AllowDBNull = false
            Me.columnDataVersion.DefaultValue = CType(0,Integer)
            Me.columnMechVersion.AllowDBNull = false
            Me.columnMechVersion.DefaultValue = CType(0,Integer)
            Me.columnLockState.AllowDBNull = false
            Me.columnLockState.DefaultValue = CType(0,Integer)
            ' From KeyChamber through Handed every descriptive column follows one rule set: not
            ' null, default "", at most 50 characters.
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
            Me.columnLockingObject.AllowDBNull = false
            Me.columnLockingObject.DefaultValue = CType("",String)
            Me.columnLockingObject.MaxLength = 50
            Me.columnStamp.AllowDBNull = false
            Me.columnStamp.DefaultValue = CType("",String)
            Me.columnStamp.MaxLength = 50
            Me.columnDirection.AllowDBNull = false
            Me.columnDirection.DefaultValue = CType("",String)
            Me.columnDirection.MaxLength = 50
            Me.columnHanded.AllowDBNull = false
            Me.columnHanded.DefaultValue = CType("",String)
            Me.columnHanded.MaxLength = 50
            Me.columnLocationPointX.AllowDBNull = false
            ' The R suffix makes the literal a Double, matching the column type.
            Me.columnLocationPointX.DefaultValue = CType(0R,Double)
            Me.columnLocationPointY.AllowDBNull = false
            Me.columnLocationPointY.DefaultValue = CType(0R,Double)
            ' LockType is a required Short defaulting to zero, like State and Ext.
            Me.columnLockType.AllowDBNull = false
            Me.columnLockType.DefaultValue = CType(CType(0,Short),Short)
            Me.columnClockInstalled.AllowDBNull = false
            Me.columnClockInstalled.DefaultValue = CType(false,Boolean)
            ' Unspecified mode stores and serializes these dates without a time-zone kind or
            ' offset adjustment. The table itself does not treat values as UTC; that meaning
            ' depends on what callers store.
            Me.columnClockInstalledDateUtc.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with the column defaults already filled in. It must still be
        ''' added to Rows, after FLock_ID and LockGroup_ID are set, before it belongs to the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFLockRow() As FLockRow
            ' NewRow builds the row through NewRowFromBuilder, so the cast to FLockRow holds.
            Return CType(Me.NewRow,FLockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The hook NewRow and row loading call to create rows, which makes every row created
            ' through it an FLockRow.
            Return New FLockRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Reports FLockRow as this table's row type to the base class.
            Return GetType(FLockRow)
        End Function
        
        ''' <summary>
        ''' The base method runs first and raises the untyped RowChanged event, so its handlers run
        ''' before the typed FLockRowChanged handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' FLockRowChangedEvent is the delegate field Visual Basic keeps behind the event. When
            ' it is Nothing nobody is subscribed, and the wrapper argument is not created.
            If (Not (Me.FLockRowChangedEvent) Is Nothing) Then
                ' The cast holds because rows of this table come from NewRowFromBuilder, and
                ' e.Action passes on the kind of change, such as Add, Change or Commit.
                RaiseEvent FLockRowChanged(Me, New FLockRowChangeEvent(CType(e.Row,FLockRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for the notification raised before a change is applied: base handlers
        ''' first, then the typed FLockRowChanging event if anyone subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FLockRowChangingEvent) Is Nothing) Then
                RaiseEvent FLockRowChanging(Me, New FLockRowChangeEvent(CType(e.Row,FLockRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Typed re-raise of the notification after a row has been deleted, guarded in the same
        ''' way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FLockRowDeletedEvent) Is Nothing) Then
                RaiseEvent FLockRowDeleted(Me, New FLockRowChangeEvent(CType(e.Row,FLockRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Typed re-raise of the notification before a row is deleted, guarded in the same way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FLockRowDeletingEvent) Is Nothing) Then
                RaiseEvent FLockRowDeleting(Me, New FLockRowChangeEvent(CType(e.Row,FLockRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out entirely, unlike calling Delete on the row, so no Deleted
        ''' row state is left for a later database update to act on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFLockRow(ByVal row As FLockRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type that describes this table during XML serialization, and makes
        ''' sure the schema set holds the dataset schema that type depends on. The type is a
        ''' sequence of wildcard elements plus two fixed attributes naming the dataset namespace and
        ''' the table type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway dataset instance, used only to read its Namespace and produce its
            ' schema.
            Dim ds As dsFLock = New dsFLock()
            ' The first wildcard allows zero to unbounded elements from the XML Schema namespace,
            ' so an inline schema may come before the data.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates wildcard content only when a matching schema is known and
            ' otherwise accepts it.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires exactly one element from the diffgram namespace;
            ' MinOccurs is 1 and MaxOccurs keeps its default of 1.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed attribute values let a reader check which dataset namespace and which table
            ' type the content belongs to.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FLockDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset's own schema, which is added to the set at the end unless an equal
            ' schema is found first.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Comparison is needed only when the set already holds schemas for this target
            ' namespace; otherwise the schema is added right away.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Writes the dataset schema to s1 once; each candidate is then written into
                    ' the reused s2 after SetLength(0) empties it.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first as a cheap filter. A 1200-byte candidate
                        ' against an 1180-byte dataset schema is skipped without reading any
                        ' bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads one byte from each stream per step and stops at the first
                            ' differing pair or when s1 runs out.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 is taken as a match, so the method returns
                            ' without adding the schema a second time.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both memory streams on the early return as well as
                    ' when an exception is thrown.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate counted as equal. Only then is
            ' the dataset schema registered.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FLockSelectionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Names the table FLockSelection and wraps InitClass in BeginInit and EndInit, so column
        ''' setup is handled as one initialization batch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FLockSelection"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table but not its columns or rows. The
        ''' source table must belong to a DataSet, because table.DataSet is read without a check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source overrides its
            ' dataset's value. Otherwise they are left alone and are picked up from the dataset
            ' this table joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Cultures are compared by their names; for example a table using a different culture
            ' name from its dataset passes its own Locale across.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whatever the dataset holds.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Constructor used during binary deserialization. The base restores the table from the
        ''' serialized data, and InitVars then binds the column fields to the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each accessor returns the cached column field, so it reflects whatever InitClass or
        ''' InitVars last bound and is Nothing before either has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FLock_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFLock_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LocationCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Space_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpace_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ExtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ExtDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property KeyChamberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyChamber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DoorTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoorType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MountingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMounting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LockFrameworkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLockFramework
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ExtentionPieceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtentionPiece
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DoorThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoorThickness
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LockFrameworkDepthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLockFrameworkDepth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OtherEquipmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherEquipment
            End Get
        End Property
        
        ''' <summary>
        ''' Accessor for the LatestLLockVersion column field, used as named, like the other
        ''' accessors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LatestLLockVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatestLLockVersion
            End Get
        End Property
        
        ''' <summary>
        ''' Accessor for the ProgrammingCount column field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ProgrammingCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProgrammingCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LockingObjectColumn() As Global.System.Data.DataColumn
            Get
                ' Last column accessor of the selection table, returning the cached LockingObject
                ' column.
                Return Me.columnLockingObject
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterpart to the base notification raised before a row changes, declared with
        ''' the selection table's own handler type so subscribers receive typed rows.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockSelectionRowChanging As FLockSelectionRowChangeEventHandler
        
        ''' <summary>
        ''' Typed counterpart to the after-change notification.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockSelectionRowChanged As FLockSelectionRowChangeEventHandler
        
        ''' <summary>
        ''' Typed counterpart to the before-delete notification.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockSelectionRowDeleting As FLockSelectionRowChangeEventHandler
        
        ''' <summary>
        ''' Typed counterpart to the after-delete notification.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockSelectionRowDeleted As FLockSelectionRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
