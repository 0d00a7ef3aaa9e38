Option Strict Off
Option Explicit On

Namespace dalsaTro
Partial Public Class dsFLock
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FLockSelectionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFLock_ID As Global.System.Data.DataColumn
        
        Private columnLocationCode As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnSpace_ID As Global.System.Data.DataColumn
        
        Private columnExt As Global.System.Data.DataColumn
        
        Private columnExtDescription As Global.System.Data.DataColumn
        
        Private columnKeyChamber As Global.System.Data.DataColumn
        
        Private columnDoorType As Global.System.Data.DataColumn
        
        Private columnMounting As Global.System.Data.DataColumn
        
        Private columnLockFramework As Global.System.Data.DataColumn
        
        Private columnExtentionPiece As Global.System.Data.DataColumn
        
        Private columnDoorThickness As Global.System.Data.DataColumn
        
        Private columnLockFrameworkDepth As Global.System.Data.DataColumn
        
        Private columnOtherEquipment As Global.System.Data.DataColumn
        
        Private columnLatestLLockVersion As Global.System.Data.DataColumn
        
        Private columnProgrammingCount As Global.System.Data.DataColumn
        
        Private columnLockingObject As Global.System.Data.DataColumn
        
        Private columnLockGroup_ID As Global.System.Data.DataColumn
        
        Private columnProgrammingNotDone As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnLatestLLockWorkType As Global.System.Data.DataColumn
        
        Private columnAccessCount As Global.System.Data.DataColumn
        
        Private columnStamp As Global.System.Data.DataColumn
        
        Private columnHanded As Global.System.Data.DataColumn
        
        Private columnDirection As Global.System.Data.DataColumn
        
        Private columnLocationPicture_ID As Global.System.Data.DataColumn
        
        Private columnLocationPictureName As Global.System.Data.DataColumn
        
        Private columnLatestLLockUserName As Global.System.Data.DataColumn
        
        Private columnHwVersion As Global.System.Data.DataColumn
        
        Private columnSwVersion As Global.System.Data.DataColumn
        
        Private columnHasVersionAccess As Global.System.Data.DataColumn
        
        Private columnLockType As Global.System.Data.DataColumn
        
        Private columnTimeLimit As Global.System.Data.DataColumn
        
        Private columnErrorCode As Global.System.Data.DataColumn
        
        Private columnRealEstate_ID As Global.System.Data.DataColumn
        
        Private columnClockInstalled As Global.System.Data.DataColumn
        
        Private columnClockInstalledDateUtc As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnLatestLLockTimeStampUTC As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFLock_ID = New Global.System.Data.DataColumn("FLock_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLock_ID)
            Me.columnLocationCode = New Global.System.Data.DataColumn("LocationCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationCode)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnSpace_ID = New Global.System.Data.DataColumn("Space_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpace_ID)
            Me.columnExt = New Global.System.Data.DataColumn("Ext", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExt)
            Me.columnExtDescription = New Global.System.Data.DataColumn("ExtDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtDescription)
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
            Me.columnLatestLLockVersion = New Global.System.Data.DataColumn("LatestLLockVersion", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLLockVersion)
            Me.columnProgrammingCount = New Global.System.Data.DataColumn("ProgrammingCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammingCount)
            Me.columnLockingObject = New Global.System.Data.DataColumn("LockingObject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockingObject)
            Me.columnLockGroup_ID = New Global.System.Data.DataColumn("LockGroup_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockGroup_ID)
            Me.columnProgrammingNotDone = New Global.System.Data.DataColumn("ProgrammingNotDone", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammingNotDone)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnLatestLLockWorkType = New Global.System.Data.DataColumn("LatestLLockWorkType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLLockWorkType)
            Me.columnAccessCount = New Global.System.Data.DataColumn("AccessCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessCount)
            Me.columnStamp = New Global.System.Data.DataColumn("Stamp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStamp)
            Me.columnHanded = New Global.System.Data.DataColumn("Handed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHanded)
            Me.columnDirection = New Global.System.Data.DataColumn("Direction", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDirection)
            Me.columnLocationPicture_ID = New Global.System.Data.DataColumn("LocationPicture_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationPicture_ID)
            Me.columnLocationPictureName = New Global.System.Data.DataColumn("LocationPictureName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationPictureName)
            Me.columnLatestLLockUserName = New Global.System.Data.DataColumn("LatestLLockUserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLLockUserName)
            Me.columnHwVersion = New Global.System.Data.DataColumn("HwVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHwVersion)
            Me.columnSwVersion = New Global.System.Data.DataColumn("SwVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwVersion)
            Me.columnHasVersionAccess = New Global.System.Data.DataColumn("HasVersionAccess", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasVersionAccess)
            Me.columnLockType = New Global.System.Data.DataColumn("LockType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockType)
            Me.columnTimeLimit = New Global.System.Data.DataColumn("TimeLimit", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeLimit)
            Me.columnErrorCode = New Global.System.Data.DataColumn("ErrorCode", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorCode)
            Me.columnRealEstate_ID = New Global.System.Data.DataColumn("RealEstate_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealEstate_ID)
            Me.columnClockInstalled = New Global.System.Data.DataColumn("ClockInstalled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockInstalled)
            Me.columnClockInstalledDateUtc = New Global.System.Data.DataColumn("ClockInstalledDateUtc", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClockInstalledDateUtc)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnLatestLLockTimeStampUTC = New Global.System.Data.DataColumn("LatestLLockTimeStampUTC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLLockTimeStampUTC)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFLock_ID}, true))
            Me.columnFLock_ID.AllowDBNull = false
            Me.columnFLock_ID.Unique = true
            Me.columnLocationCode.AllowDBNull = false
            Me.columnLocationCode.DefaultValue = CType("",String)
            Me.columnLocationCode.MaxLength = 50
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType("",String)
            Me.columnDescription.MaxLength = 50
            Me.columnExt.AllowDBNull = false
            Me.columnExt.DefaultValue = CType("1",Short)
            Me.columnExtDescription.AllowDBNull = false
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
            Me.columnLatestLLockVersion.DefaultValue = CType("0",Short)
            Me.columnProgrammingCount.DefaultValue = CType("0",Integer)
            Me.columnLockingObject.AllowDBNull = false
            Me.columnLockingObject.DefaultValue = CType("",String)
            Me.columnLockingObject.MaxLength = 50
            Me.columnLockGroup_ID.AllowDBNull = false
            Me.columnProgrammingNotDone.AllowDBNull = false
            Me.columnProgrammingNotDone.DefaultValue = CType("0",Integer)
            Me.columnSerialNumber.AllowDBNull = false
            Me.columnSerialNumber.DefaultValue = CType("0",Integer)
            Me.columnLatestLLockWorkType.AllowDBNull = false
            Me.columnLatestLLockWorkType.DefaultValue = CType("06",String)
            Me.columnLatestLLockWorkType.MaxLength = 2
            Me.columnAccessCount.DefaultValue = CType("0",Integer)
            Me.columnStamp.AllowDBNull = false
            Me.columnStamp.DefaultValue = CType("",String)
            Me.columnStamp.MaxLength = 50
            Me.columnHanded.AllowDBNull = false
            Me.columnHanded.DefaultValue = CType("",String)
            Me.columnHanded.MaxLength = 50
            Me.columnDirection.AllowDBNull = false
            Me.columnDirection.DefaultValue = CType("",String)
            Me.columnDirection.MaxLength = 50
            Me.columnLocationPictureName.Caption = "Name"
            Me.columnLocationPictureName.DefaultValue = CType("",String)
            Me.columnLocationPictureName.MaxLength = 50
            Me.columnLatestLLockUserName.DefaultValue = CType("",String)
            Me.columnLatestLLockUserName.MaxLength = 101
            Me.columnHwVersion.AllowDBNull = false
            Me.columnHwVersion.DefaultValue = CType("0",Integer)
            Me.columnSwVersion.AllowDBNull = false
            Me.columnSwVersion.DefaultValue = CType("0",Integer)
            Me.columnHasVersionAccess.AllowDBNull = false
            Me.columnHasVersionAccess.DefaultValue = CType("false",Boolean)
            Me.columnLockType.AllowDBNull = false
            Me.columnLockType.DefaultValue = CType("0",Short)
            Me.columnTimeLimit.AllowDBNull = false
            Me.columnTimeLimit.DefaultValue = CType("0",Short)
            Me.columnErrorCode.DefaultValue = CType("0",Short)
            Me.columnRealEstate_ID.AllowDBNull = false
            Me.columnClockInstalled.AllowDBNull = false
            Me.columnClockInstalled.DefaultValue = CType("false",Boolean)
            Me.columnClockInstalledDateUtc.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
            Me.columnState.AllowDBNull = false
            Me.columnState.DefaultValue = CType("0",Short)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFLockSelectionRow() As FLockSelectionRow
            Return CType(Me.NewRow,FLockSelectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FLockSelectionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FLockSelectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FLockSelectionRowChangedEvent) Is Nothing) Then
                RaiseEvent FLockSelectionRowChanged(Me, New FLockSelectionRowChangeEvent(CType(e.Row,FLockSelectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FLockSelectionRowChangingEvent) Is Nothing) Then
                RaiseEvent FLockSelectionRowChanging(Me, New FLockSelectionRowChangeEvent(CType(e.Row,FLockSelectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FLockSelectionRowDeletedEvent) Is Nothing) Then
                RaiseEvent FLockSelectionRowDeleted(Me, New FLockSelectionRowChangeEvent(CType(e.Row,FLockSelectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FLockSelectionRowDeletingEvent) Is Nothing) Then
                RaiseEvent FLockSelectionRowDeleting(Me, New FLockSelectionRowChangeEvent(CType(e.Row,FLockSelectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFLockSelectionRow(ByVal row As FLockSelectionRow)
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
            attribute2.FixedValue = "FLockSelectionDataTable"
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
