Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace dalsaTro
    
    Partial Public Class dsFNKey
        Inherits DataSet
        
        Partial Public Class FNKeySelectionWithAccessModeDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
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
            
            Private columnIsTrueAccess As DataColumn
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property StampSourceColumn() As DataColumn
                Get
                    Return Me.columnStampSource
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property TagKeySourceColumn() As DataColumn
                Get
                    Return Me.columnTagKeySource
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property IsTrueAccessColumn() As DataColumn
                Get
                    Return Me.columnIsTrueAccess
                End Get
            End Property
            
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
            Public Default ReadOnly Property Item(ByVal index As Integer) As FNKeySelectionWithAccessModeRow
                Get
                    Return CType(Me.Rows(index),FNKeySelectionWithAccessModeRow)
                End Get
            End Property
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeySelectionWithAccessModeRowChanging As FNKeySelectionWithAccessModeRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeySelectionWithAccessModeRowChanged As FNKeySelectionWithAccessModeRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeySelectionWithAccessModeRowDeleting As FNKeySelectionWithAccessModeRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeySelectionWithAccessModeRowDeleted As FNKeySelectionWithAccessModeRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overloads Sub AddFNKeySelectionWithAccessModeRow(ByVal row As FNKeySelectionWithAccessModeRow)
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overloads Function AddFNKeySelectionWithAccessModeRow( _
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
                        ByVal TagKeySource As Integer,  _
                        ByVal IsTrueAccess As Short) As FNKeySelectionWithAccessModeRow
                Dim rowFNKeySelectionWithAccessModeRow As FNKeySelectionWithAccessModeRow = CType(Me.NewRow,FNKeySelectionWithAccessModeRow)
                Dim columnValuesArray() As Object = New Object() {FNKey_ID, Description, LockGroup_ID, Person_ID, KeyId, HandOverDate, ReturnDate, ProgrammingNotDone, ProgrammingCount, ROM_ID, PersonName, InBlackList, LatestLNKeyState, AccessCount, Stamp, ExpireDate, LatestLNKeyUserName, LatestLNKeyTimeStampUtc, Expired, State, TimeLimit, ErrorCode, RealEstate_ID, SAAVersionNr, TimeLimitStartDate, TimeLimitEndDate, TagKey, InfoText, OnlineAccessCode, CompanyName, OnlineAccessType, HasOnlineAccessCode, TagKeyType, StampSource, TagKeySource, IsTrueAccess}
                rowFNKeySelectionWithAccessModeRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowFNKeySelectionWithAccessModeRow)
                Return rowFNKeySelectionWithAccessModeRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Function FindByFNKey_ID(ByVal FNKey_ID As System.Guid) As FNKeySelectionWithAccessModeRow
                Return CType(Me.Rows.Find(New Object() {FNKey_ID}),FNKeySelectionWithAccessModeRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As FNKeySelectionWithAccessModeDataTable = CType(MyBase.Clone,FNKeySelectionWithAccessModeDataTable)
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New FNKeySelectionWithAccessModeDataTable()
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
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
                Me.columnIsTrueAccess = MyBase.Columns("IsTrueAccess")
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Private Sub InitClass()
                Me.columnFNKey_ID = New DataColumn("FNKey_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFNKey_ID)
                Me.columnDescription = New DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDescription)
                Me.columnLockGroup_ID = New DataColumn("LockGroup_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLockGroup_ID)
                Me.columnPerson_ID = New DataColumn("Person_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPerson_ID)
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
                Me.columnIsTrueAccess = New DataColumn("IsTrueAccess", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIsTrueAccess)
                Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnFNKey_ID}, true))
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
                Me.columnTimeLimit.DefaultValue = CType(false,Boolean)
                Me.columnErrorCode.ReadOnly = true
                Me.columnErrorCode.DefaultValue = CType(0,Short)
                Me.columnTimeLimitStartDate.DateTimeMode = System.Data.DataSetDateTime.Unspecified
                Me.columnTimeLimitEndDate.DateTimeMode = System.Data.DataSetDateTime.Unspecified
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
                Me.columnIsTrueAccess.ReadOnly = true
                Me.columnIsTrueAccess.DefaultValue = CType(1,Short)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Function NewFNKeySelectionWithAccessModeRow() As FNKeySelectionWithAccessModeRow
                Return CType(Me.NewRow,FNKeySelectionWithAccessModeRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New FNKeySelectionWithAccessModeRow(builder)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(FNKeySelectionWithAccessModeRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                RaiseEvent FNKeySelectionWithAccessModeRowChanged(Me, New FNKeySelectionWithAccessModeRowChangeEvent(CType(e.Row,FNKeySelectionWithAccessModeRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                RaiseEvent FNKeySelectionWithAccessModeRowChanging(Me, New FNKeySelectionWithAccessModeRowChangeEvent(CType(e.Row,FNKeySelectionWithAccessModeRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                RaiseEvent FNKeySelectionWithAccessModeRowDeleted(Me, New FNKeySelectionWithAccessModeRowChangeEvent(CType(e.Row,FNKeySelectionWithAccessModeRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                RaiseEvent FNKeySelectionWithAccessModeRowDeleting(Me, New FNKeySelectionWithAccessModeRowChangeEvent(CType(e.Row,FNKeySelectionWithAccessModeRow), e.Action))
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Sub RemoveFNKeySelectionWithAccessModeRow(ByVal row As FNKeySelectionWithAccessModeRow)
                Me.Rows.Remove(row)
            End Sub
            
        End Class
        
    End Class
    
End Namespace
