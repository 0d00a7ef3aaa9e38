Option Strict Off
Option Explicit On

Namespace dalsaTro
Partial Public Class dsFNKey
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FNKeySelectionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFNKey_ID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnLockGroup_ID As Global.System.Data.DataColumn
        
        Private columnPerson_ID As Global.System.Data.DataColumn
        
        Private columnKeyId As Global.System.Data.DataColumn
        
        Private columnHandOverDate As Global.System.Data.DataColumn
        
        Private columnReturnDate As Global.System.Data.DataColumn
        
        Private columnProgrammingNotDone As Global.System.Data.DataColumn
        
        Private columnProgrammingCount As Global.System.Data.DataColumn
        
        Private columnROM_ID As Global.System.Data.DataColumn
        
        Private columnPersonName As Global.System.Data.DataColumn
        
        Private columnInBlackList As Global.System.Data.DataColumn
        
        Private columnLatestLNKeyState As Global.System.Data.DataColumn
        
        Private columnAccessCount As Global.System.Data.DataColumn
        
        Private columnStamp As Global.System.Data.DataColumn
        
        Private columnExpireDate As Global.System.Data.DataColumn
        
        Private columnLatestLNKeyUserName As Global.System.Data.DataColumn
        
        Private columnLatestLNKeyTimeStampUtc As Global.System.Data.DataColumn
        
        Private columnExpired As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnTimeLimit As Global.System.Data.DataColumn
        
        Private columnErrorCode As Global.System.Data.DataColumn
        
        Private columnRealEstate_ID As Global.System.Data.DataColumn
        
        Private columnSAAVersionNr As Global.System.Data.DataColumn
        
        Private columnTimeLimitStartDate As Global.System.Data.DataColumn
        
        Private columnTimeLimitEndDate As Global.System.Data.DataColumn
        
        Private columnTagKey As Global.System.Data.DataColumn
        
        Private columnInfoText As Global.System.Data.DataColumn
        
        Private columnOnlineAccessCode As Global.System.Data.DataColumn
        
        Private columnCompanyName As Global.System.Data.DataColumn
        
        Private columnOnlineAccessType As Global.System.Data.DataColumn
        
        Private columnHasOnlineAccessCode As Global.System.Data.DataColumn
        
        Private columnTagKeyType As Global.System.Data.DataColumn
        
        Private columnStampSource As Global.System.Data.DataColumn
        
        Private columnTagKeySource As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FNKeySelectionRow
            Get
                Return CType(Me.Rows(index),FNKeySelectionRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FNKeySelectionRowChanging As FNKeySelectionRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FNKeySelectionRowChanged As FNKeySelectionRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FNKeySelectionRowDeleting As FNKeySelectionRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FNKeySelectionRowDeleted As FNKeySelectionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddFNKeySelectionRow(ByVal row As FNKeySelectionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddFNKeySelectionRow( _
                    ByVal FNKey_ID As System.Guid,  _
                    ByVal Description As String,  _
                    ByVal LockGroup_ID As System.Guid,  _
                    ByVal Person_ID As System.Guid,  _
                    ByVal KeyId As Short,  _
                    ByVal HandOverDate As Date,  _
                    ByVal ReturnDate As Date,  _
                    ByVal ProgrammingNotDone As Integer,  _
                    ByVal ProgrammingCount As Integer,  _
                    ByVal ROM_ID As String,  _
                    ByVal PersonName As String,  _
                    ByVal InBlackList As Boolean,  _
                    ByVal LatestLNKeyState As Short,  _
                    ByVal AccessCount As Integer,  _
                    ByVal Stamp As String,  _
                    ByVal ExpireDate As Date,  _
                    ByVal LatestLNKeyUserName As String,  _
                    ByVal LatestLNKeyTimeStampUtc As Date,  _
                    ByVal Expired As Boolean,  _
                    ByVal State As Short,  _
                    ByVal TimeLimit As Boolean,  _
                    ByVal ErrorCode As Short,  _
                    ByVal RealEstate_ID As System.Guid,  _
                    ByVal SAAVersionNr As Integer,  _
                    ByVal TimeLimitStartDate As Date,  _
                    ByVal TimeLimitEndDate As Date,  _
                    ByVal TagKey As String,  _
                    ByVal InfoText As String,  _
                    ByVal OnlineAccessCode As String,  _
                    ByVal CompanyName As String,  _
                    ByVal OnlineAccessType As Integer,  _
                    ByVal HasOnlineAccessCode As Boolean,  _
                    ByVal TagKeyType As Integer,  _
                    ByVal StampSource As Integer,  _
                    ByVal TagKeySource As Integer) As FNKeySelectionRow
            Dim rowFNKeySelectionRow As FNKeySelectionRow = CType(Me.NewRow,FNKeySelectionRow)
            Dim columnValuesArray() As Object = New Object() {FNKey_ID, Description, LockGroup_ID, Person_ID, KeyId, HandOverDate, ReturnDate, ProgrammingNotDone, ProgrammingCount, ROM_ID, PersonName, InBlackList, LatestLNKeyState, AccessCount, Stamp, ExpireDate, LatestLNKeyUserName, LatestLNKeyTimeStampUtc, Expired, State, TimeLimit, ErrorCode, RealEstate_ID, SAAVersionNr, TimeLimitStartDate, TimeLimitEndDate, TagKey, InfoText, OnlineAccessCode, CompanyName, OnlineAccessType, HasOnlineAccessCode, TagKeyType, StampSource, TagKeySource}
            rowFNKeySelectionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFNKeySelectionRow)
            Return rowFNKeySelectionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByFNKey_ID(ByVal FNKey_ID As System.Guid) As FNKeySelectionRow
            Return CType(Me.Rows.Find(New Object() {FNKey_ID}),FNKeySelectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FNKeySelectionDataTable = CType(MyBase.Clone,FNKeySelectionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FNKeySelectionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFNKey_ID = New Global.System.Data.DataColumn("FNKey_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFNKey_ID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLockGroup_ID = New Global.System.Data.DataColumn("LockGroup_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockGroup_ID)
            Me.columnPerson_ID = New Global.System.Data.DataColumn("Person_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerson_ID)
            Me.columnKeyId = New Global.System.Data.DataColumn("KeyId", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyId)
            Me.columnHandOverDate = New Global.System.Data.DataColumn("HandOverDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHandOverDate)
            Me.columnReturnDate = New Global.System.Data.DataColumn("ReturnDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnDate)
            Me.columnProgrammingNotDone = New Global.System.Data.DataColumn("ProgrammingNotDone", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammingNotDone)
            Me.columnProgrammingCount = New Global.System.Data.DataColumn("ProgrammingCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgrammingCount)
            Me.columnROM_ID = New Global.System.Data.DataColumn("ROM_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROM_ID)
            Me.columnPersonName = New Global.System.Data.DataColumn("PersonName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonName)
            Me.columnInBlackList = New Global.System.Data.DataColumn("InBlackList", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInBlackList)
            Me.columnLatestLNKeyState = New Global.System.Data.DataColumn("LatestLNKeyState", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLNKeyState)
            Me.columnAccessCount = New Global.System.Data.DataColumn("AccessCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccessCount)
            Me.columnStamp = New Global.System.Data.DataColumn("Stamp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStamp)
            Me.columnExpireDate = New Global.System.Data.DataColumn("ExpireDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpireDate)
            Me.columnLatestLNKeyUserName = New Global.System.Data.DataColumn("LatestLNKeyUserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLNKeyUserName)
            Me.columnLatestLNKeyTimeStampUtc = New Global.System.Data.DataColumn("LatestLNKeyTimeStampUtc", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatestLNKeyTimeStampUtc)
            Me.columnExpired = New Global.System.Data.DataColumn("Expired", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpired)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnTimeLimit = New Global.System.Data.DataColumn("TimeLimit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeLimit)
            Me.columnErrorCode = New Global.System.Data.DataColumn("ErrorCode", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorCode)
            Me.columnRealEstate_ID = New Global.System.Data.DataColumn("RealEstate_ID", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRealEstate_ID)
            Me.columnSAAVersionNr = New Global.System.Data.DataColumn("SAAVersionNr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSAAVersionNr)
            Me.columnTimeLimitStartDate = New Global.System.Data.DataColumn("TimeLimitStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeLimitStartDate)
            Me.columnTimeLimitEndDate = New Global.System.Data.DataColumn("TimeLimitEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeLimitEndDate)
            Me.columnTagKey = New Global.System.Data.DataColumn("TagKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTagKey)
            Me.columnInfoText = New Global.System.Data.DataColumn("InfoText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInfoText)
            Me.columnOnlineAccessCode = New Global.System.Data.DataColumn("OnlineAccessCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOnlineAccessCode)
            Me.columnCompanyName = New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyName)
            Me.columnOnlineAccessType = New Global.System.Data.DataColumn("OnlineAccessType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOnlineAccessType)
            Me.columnHasOnlineAccessCode = New Global.System.Data.DataColumn("HasOnlineAccessCode", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasOnlineAccessCode)
            Me.columnTagKeyType = New Global.System.Data.DataColumn("TagKeyType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTagKeyType)
            Me.columnStampSource = New Global.System.Data.DataColumn("StampSource", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStampSource)
            Me.columnTagKeySource = New Global.System.Data.DataColumn("TagKeySource", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTagKeySource)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFNKey_ID}, true))
            Me.columnFNKey_ID.AllowDBNull = false
            Me.columnFNKey_ID.Unique = true
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.DefaultValue = CType("",String)
            Me.columnDescription.MaxLength = 50
            Me.columnLockGroup_ID.AllowDBNull = false
            Me.columnKeyId.AllowDBNull = false
            Me.columnKeyId.DefaultValue = CType(0,Short)
            Me.columnProgrammingNotDone.DefaultValue = CType(0,Integer)
            Me.columnProgrammingCount.DefaultValue = CType(0,Integer)
            Me.columnROM_ID.AllowDBNull = false
            Me.columnROM_ID.DefaultValue = CType("",String)
            Me.columnROM_ID.MaxLength = 50
            Me.columnPersonName.DefaultValue = CType("",String)
            Me.columnPersonName.MaxLength = 101
            Me.columnInBlackList.AllowDBNull = false
            Me.columnInBlackList.DefaultValue = CType(false,Boolean)
            Me.columnLatestLNKeyState.AllowDBNull = false
            Me.columnLatestLNKeyState.DefaultValue = CType(0,Short)
            Me.columnAccessCount.AllowDBNull = false
            Me.columnAccessCount.DefaultValue = CType(0,Integer)
            Me.columnStamp.AllowDBNull = false
            Me.columnStamp.DefaultValue = CType("",String)
            Me.columnStamp.MaxLength = 10
            Me.columnLatestLNKeyUserName.DefaultValue = CType("",String)
            Me.columnLatestLNKeyUserName.MaxLength = 101
            Me.columnExpired.DefaultValue = CType(false,Boolean)
            Me.columnState.AllowDBNull = false
            Me.columnState.DefaultValue = CType(0,Short)
            Me.columnTimeLimit.DefaultValue = CType(false,Boolean)
            Me.columnErrorCode.DefaultValue = CType(0,Short)
            Me.columnRealEstate_ID.AllowDBNull = false
            Me.columnTimeLimitStartDate.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
            Me.columnTimeLimitEndDate.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
            Me.columnTagKey.AllowDBNull = false
            Me.columnTagKey.DefaultValue = CType("",String)
            Me.columnTagKey.MaxLength = 40
            Me.columnInfoText.AllowDBNull = false
            Me.columnInfoText.DefaultValue = CType("",String)
            Me.columnInfoText.MaxLength = 255
            Me.columnOnlineAccessCode.AllowDBNull = false
            Me.columnOnlineAccessCode.DefaultValue = CType("",String)
            Me.columnCompanyName.DefaultValue = CType("",String)
            Me.columnCompanyName.MaxLength = 255
            Me.columnOnlineAccessType.AllowDBNull = false
            Me.columnOnlineAccessType.DefaultValue = CType(0,Integer)
            Me.columnHasOnlineAccessCode.DefaultValue = CType(false,Boolean)
            Me.columnTagKeyType.AllowDBNull = false
            Me.columnTagKeyType.DefaultValue = CType(0,Integer)
            Me.columnStampSource.AllowDBNull = false
            Me.columnStampSource.DefaultValue = CType(0,Integer)
            Me.columnTagKeySource.AllowDBNull = false
            Me.columnTagKeySource.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFNKeySelectionRow() As FNKeySelectionRow
            Return CType(Me.NewRow,FNKeySelectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FNKeySelectionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FNKeySelectionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FNKeySelectionRowChangedEvent) Is Nothing) Then
                RaiseEvent FNKeySelectionRowChanged(Me, New FNKeySelectionRowChangeEvent(CType(e.Row,FNKeySelectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FNKeySelectionRowChangingEvent) Is Nothing) Then
                RaiseEvent FNKeySelectionRowChanging(Me, New FNKeySelectionRowChangeEvent(CType(e.Row,FNKeySelectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FNKeySelectionRowDeletedEvent) Is Nothing) Then
                RaiseEvent FNKeySelectionRowDeleted(Me, New FNKeySelectionRowChangeEvent(CType(e.Row,FNKeySelectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FNKeySelectionRowDeletingEvent) Is Nothing) Then
                RaiseEvent FNKeySelectionRowDeleting(Me, New FNKeySelectionRowChangeEvent(CType(e.Row,FNKeySelectionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFNKeySelectionRow(ByVal row As FNKeySelectionRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsFNKey = New dsFNKey()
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
            attribute2.FixedValue = "FNKeySelectionDataTable"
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
    Partial Public Class FNKeyIDAndDescDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnFNKey_ID As Global.System.Data.DataColumn
        
    End Class
    
End Class
End Namespace
