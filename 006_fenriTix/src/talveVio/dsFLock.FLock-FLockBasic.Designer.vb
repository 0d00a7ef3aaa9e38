Namespace talveVio
Partial Public Class dsFLock
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FLockDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFLock_ID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnSpace_ID As Global.System.Data.DataColumn
        
        Private columnLockGroup_ID As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnHwVersion As Global.System.Data.DataColumn
        
        Private columnSwVersion As Global.System.Data.DataColumn
        
        Private columnManufacturingInfo As Global.System.Data.DataColumn
        
        Private columnSecret As Global.System.Data.DataColumn
        
        Private columnLockCode As Global.System.Data.DataColumn
        
        Private columnLockSettings As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnMAC As Global.System.Data.DataColumn
        
        Private columnExt As Global.System.Data.DataColumn
        
        Private columnExtDescription As Global.System.Data.DataColumn
        
        Private columnLocationCode As Global.System.Data.DataColumn
        
        Private columnDataVersion As Global.System.Data.DataColumn
        
        Private columnMechVersion As Global.System.Data.DataColumn
        
        Private columnLockState As Global.System.Data.DataColumn
        
        Private columnKeyChamber As Global.System.Data.DataColumn
        
        Private columnDoorType As Global.System.Data.DataColumn
        
        Private columnMounting As Global.System.Data.DataColumn
        
        Private columnLockFramework As Global.System.Data.DataColumn
        
        Private columnExtentionPiece As Global.System.Data.DataColumn
        
        Private columnDoorThickness As Global.System.Data.DataColumn
        
        Private columnLockFrameworkDepth As Global.System.Data.DataColumn
        
        Private columnOtherEquipment As Global.System.Data.DataColumn
        
        Private columnLockingObject As Global.System.Data.DataColumn
        
        Private columnStamp As Global.System.Data.DataColumn
        
        Private columnDirection As Global.System.Data.DataColumn
        
        Private columnHanded As Global.System.Data.DataColumn
        
        Private columnLocationPointX As Global.System.Data.DataColumn
        
        Private columnLocationPointY As Global.System.Data.DataColumn
        
        Private columnLocationPicture_ID As Global.System.Data.DataColumn
        
        Private columnLockType As Global.System.Data.DataColumn
        
        Private columnRealEstate_ID As Global.System.Data.DataColumn
        
        Private columnClockInstalled As Global.System.Data.DataColumn
        
        Private columnClockInstalledDateUtc As Global.System.Data.DataColumn
        
        Private columnDefaultProgramStationFProgKey_ID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFLock_ID = New Global.System.Data.DataColumn("FLock_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLock_ID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnSpace_ID = New Global.System.Data.DataColumn("Space_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpace_ID)
            Me.columnLockGroup_ID = New Global.System.Data.DataColumn("LockGroup_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockGroup_ID)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnHwVersion = New Global.System.Data.DataColumn("HwVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHwVersion)
            Me.columnSwVersion = New Global.System.Data.DataColumn("SwVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwVersion)
            Me.columnManufacturingInfo = New Global.System.Data.DataColumn("ManufacturingInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacturingInfo)
            Me.columnSecret = New Global.System.Data.DataColumn("Secret", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecret)
            Me.columnLockCode = New Global.System.Data.DataColumn("LockCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockCode)
            Me.columnLockSettings = New Global.System.Data.DataColumn("LockSettings", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockSettings)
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
            Me.columnClockInstalled = New Global.System.Data.DataColumn("ClockInstalled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockInstalled)
            Me.columnClockInstalledDateUtc = New Global.System.Data.DataColumn("ClockInstalledDateUtc", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockInstalledDateUtc)
            Me.columnDefaultProgramStationFProgKey_ID = New Global.System.Data.DataColumn("DefaultProgramStationFProgKey_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultProgramStationFProgKey_ID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFLock_ID}, true))
            Me.columnFLock_ID.AllowDBNull = false
            Me.columnFLock_ID.Unique = true
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType("", String)
            Me.columnDescription.MaxLength = 50
            Me.columnLockGroup_ID.AllowDBNull = false
            Me.columnSerialNumber.AllowDBNull = false
            Me.columnSerialNumber.DefaultValue = CType(0,Integer)
            Me.columnHwVersion.AllowDBNull = false
            Me.columnHwVersion.DefaultValue = CType(0,Integer)
            Me.columnSwVersion.AllowDBNull = false
            Me.columnSwVersion.DefaultValue = CType(0,Integer)
            Me.columnManufacturingInfo.AllowDBNull = false
            Me.columnManufacturingInfo.DefaultValue = CType("", String)
            Me.columnManufacturingInfo.MaxLength = 50
            Me.columnSecret.AllowDBNull = false
            Me.columnSecret.DefaultValue = CType("", String)
            Me.columnSecret.MaxLength = 2147483647
            Me.columnLockCode.AllowDBNull = false
            Me.columnLockCode.DefaultValue = CType("", String)
            Me.columnLockCode.MaxLength = 4
            Me.columnLockSettings.AllowDBNull = false
            Me.columnLockSettings.DefaultValue = CType("", String)
            Me.columnLockSettings.MaxLength = 2
            Me.columnState.AllowDBNull = false
            Me.columnState.DefaultValue = CType(0,Short)
            Me.columnMAC.AllowDBNull = false
            Me.columnMAC.DefaultValue = CType("", String)
            Me.columnMAC.MaxLength = 20
            Me.columnExt.AllowDBNull = false
            Me.columnExt.DefaultValue = CType(0,Short)
            Me.columnExtDescription.AllowDBNull = false
            Me.columnExtDescription.DefaultValue = CType("", String)
            Me.columnLocationCode.AllowDBNull = false
            Me.columnLocationCode.DefaultValue = CType("", String)
            Me.columnDataVersion.AllowDBNull = false
            Me.columnDataVersion.DefaultValue = CType(0,Integer)
            Me.columnMechVersion.AllowDBNull = false
            Me.columnMechVersion.DefaultValue = CType(0,Integer)
            Me.columnLockState.AllowDBNull = false
            Me.columnLockState.DefaultValue = CType(0,Integer)
            Me.columnKeyChamber.AllowDBNull = false
            Me.columnKeyChamber.DefaultValue = CType("", String)
            Me.columnKeyChamber.MaxLength = 50
            Me.columnDoorType.AllowDBNull = false
            Me.columnDoorType.DefaultValue = CType("", String)
            Me.columnDoorType.MaxLength = 50
            Me.columnMounting.AllowDBNull = false
            Me.columnMounting.DefaultValue = CType("", String)
            Me.columnMounting.MaxLength = 50
            Me.columnLockFramework.AllowDBNull = false
            Me.columnLockFramework.DefaultValue = CType("", String)
            Me.columnLockFramework.MaxLength = 50
            Me.columnExtentionPiece.AllowDBNull = false
            Me.columnExtentionPiece.DefaultValue = CType("", String)
            Me.columnExtentionPiece.MaxLength = 50
            Me.columnDoorThickness.AllowDBNull = false
            Me.columnDoorThickness.DefaultValue = CType("", String)
            Me.columnDoorThickness.MaxLength = 50
            Me.columnLockFrameworkDepth.AllowDBNull = false
            Me.columnLockFrameworkDepth.DefaultValue = CType("", String)
            Me.columnLockFrameworkDepth.MaxLength = 50
            Me.columnOtherEquipment.AllowDBNull = false
            Me.columnOtherEquipment.DefaultValue = CType("", String)
            Me.columnOtherEquipment.MaxLength = 50
            Me.columnLockingObject.AllowDBNull = false
            Me.columnLockingObject.DefaultValue = CType("", String)
            Me.columnLockingObject.MaxLength = 50
            Me.columnStamp.AllowDBNull = false
            Me.columnStamp.DefaultValue = CType("", String)
            Me.columnStamp.MaxLength = 50
            Me.columnDirection.AllowDBNull = false
            Me.columnDirection.DefaultValue = CType("", String)
            Me.columnDirection.MaxLength = 50
            Me.columnHanded.AllowDBNull = false
            Me.columnHanded.DefaultValue = CType("", String)
            Me.columnHanded.MaxLength = 50
            Me.columnLocationPointX.AllowDBNull = false
            Me.columnLocationPointX.DefaultValue = CType(0,Double)
            Me.columnLocationPointY.AllowDBNull = false
            Me.columnLocationPointY.DefaultValue = CType(0,Double)
            Me.columnLockType.AllowDBNull = false
            Me.columnLockType.DefaultValue = CType(0,Short)
            Me.columnClockInstalled.AllowDBNull = false
            Me.columnClockInstalled.DefaultValue = CType(false,Boolean)
            Me.columnClockInstalledDateUtc.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFLockRow() As FLockRow
            Return CType(Me.NewRow,FLockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FLockRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FLockRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FLockRowChangedEvent) Is Nothing) Then
                RaiseEvent FLockRowChanged(Me, New FLockRowChangeEvent(CType(e.Row,FLockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FLockRowChangingEvent) Is Nothing) Then
                RaiseEvent FLockRowChanging(Me, New FLockRowChangeEvent(CType(e.Row,FLockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FLockRowDeletedEvent) Is Nothing) Then
                RaiseEvent FLockRowDeleted(Me, New FLockRowChangeEvent(CType(e.Row,FLockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FLockRowDeletingEvent) Is Nothing) Then
                RaiseEvent FLockRowDeleting(Me, New FLockRowChangeEvent(CType(e.Row,FLockRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFLockRow(ByVal row As FLockRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsFLock = New dsFLock()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FLockDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FLockBasicDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFLock_ID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnLocationCode As Global.System.Data.DataColumn
        
        Private columnAccessCount As Global.System.Data.DataColumn
        
        Private columnExt As Global.System.Data.DataColumn
        
        Private columnLLockState As Global.System.Data.DataColumn
        
        Private columnLockingObject As Global.System.Data.DataColumn
        
        Private columnRealEstate_ID As Global.System.Data.DataColumn
        
        Private columnKeyChamber As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FLockBasic"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FLock_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFLock_ID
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
        Public ReadOnly Property LocationCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AccessCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccessCount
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
        Public ReadOnly Property LLockStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLLockState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LockingObjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLockingObject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RealEstate_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRealEstate_ID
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
        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FLockBasicRow
            Get
                Return CType(Me.Rows(index),FLockBasicRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockBasicRowChanging As FLockBasicRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockBasicRowChanged As FLockBasicRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FLockBasicRowDeleting As FLockBasicRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
