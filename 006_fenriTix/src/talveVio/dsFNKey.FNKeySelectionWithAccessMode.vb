' Holds an in-memory table of records keyed by FNKey_ID, with typed access to its columns and
' rows. InitClass builds the 36 columns in a fixed order, sets their nullability, defaults,
' lengths and the primary key, and keeps each column in a field that the column properties return.
' The add methods, FindByFNKey_ID, Item, Count and the enumerator all go through the base Rows
' collection, so the base DataTable enforces the rules InitClass sets. Clone uses CreateInstance
' to get a copy of this same table type, then calls InitVars so the copy's column fields point at
' its own columns, found by name.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace talveVio
    
    Partial Public Class dsFNKey
        Inherits System.Data.DataSet
        
        Partial Public Class FNKeySelectionWithAccessModeDataTable
            Inherits System.Data.DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Each column property returns the DataColumn kept in its field, which InitClass
            ''' creates and InitVars re-reads by name. Going through these properties instead of
            ''' string lookups ties callers to the same column objects that carry the constraints,
            ''' defaults and lengths set in InitClass. If InitVars ran on a schema without this
            ''' column, the property returns Nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property ExpireDateColumn() As System.Data.DataColumn
                Get
                    ' ExpireDate is a nullable Date with no default, so a new row starts with
                    ' DBNull here until a value is given.
                    Return Me.columnExpireDate
                End Get
            End Property
            
            ''' <summary>
            ''' LatestLNKeyUserName allows DBNull, defaults to an empty string and has a MaxLength
            ''' of 101, so assigning a 102-character name raises an ArgumentException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property LatestLNKeyUserNameColumn() As System.Data.DataColumn
                Get
                    Return Me.columnLatestLNKeyUserName
                End Get
            End Property
            
            ''' <summary>
            ''' No DateTimeMode is set for this column, so it keeps the DataTable default rather
            ''' than the Unspecified mode given to the two time-limit dates. Nothing in the column
            ''' converts or checks that values are UTC.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property LatestLNKeyTimeStampUtcColumn() As System.Data.DataColumn
                Get
                    Return Me.columnLatestLNKeyTimeStampUtc
                End Get
            End Property
            
            ''' <summary>
            ''' Expired is a nullable Boolean that defaults to False. The column has no expression,
            ''' so its value is never derived from ExpireDate and must be set by the caller.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property ExpiredColumn() As System.Data.DataColumn
                Get
                    Return Me.columnExpired
                End Get
            End Property
            
            ''' <summary>
            ''' State has AllowDBNull set to false but no DefaultValue. A row built from NewRow must
            ''' therefore be given a State before it is added, or Rows.Add throws
            ''' NoNullAllowedException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property StateColumn() As System.Data.DataColumn
                Get
                    Return Me.columnState
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property TimeLimitColumn() As System.Data.DataColumn
                Get
                    ' TimeLimit is a nullable Boolean defaulting to False. The table does not link
                    ' it to the TimeLimitStartDate or TimeLimitEndDate values.
                    Return Me.columnTimeLimit
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property ErrorCodeColumn() As System.Data.DataColumn
                Get
                    ' ErrorCode is marked ReadOnly with a default of 0, so once a row is in the
                    ' table, assigning this column raises a ReadOnlyException.
                    Return Me.columnErrorCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property RealEstate_IDColumn() As System.Data.DataColumn
                Get
                    ' RealEstate_ID is a nullable Guid with no default, so rows start with DBNull
                    ' here.
                    Return Me.columnRealEstate_ID
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property SAAVersionNrColumn() As System.Data.DataColumn
                Get
                    ' SAAVersionNr is a nullable Integer with no default.
                    Return Me.columnSAAVersionNr
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property TimeLimitStartDateColumn() As System.Data.DataColumn
                Get
                    ' TimeLimitStartDate and TimeLimitEndDate use DataSetDateTime.Unspecified, so
                    ' their values are stored and serialized without any local time-zone offset.
                    ' This differs from the other Date columns.
                    Return Me.columnTimeLimitStartDate
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property TimeLimitEndDateColumn() As System.Data.DataColumn
                Get
                    Return Me.columnTimeLimitEndDate
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property TagKeyColumn() As System.Data.DataColumn
                Get
                    ' TagKey is required, defaults to an empty string and is limited to 40
                    ' characters, so a new row passes the null check even if no tag is given.
                    Return Me.columnTagKey
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property InfoTextColumn() As System.Data.DataColumn
                Get
                    ' InfoText is required, defaults to an empty string and allows up to 255
                    ' characters.
                    Return Me.columnInfoText
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property OnlineAccessCodeColumn() As System.Data.DataColumn
                Get
                    ' OnlineAccessCode is required and defaults to an empty string, but no
                    ' MaxLength is set, so any length is accepted.
                    Return Me.columnOnlineAccessCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property CompanyNameColumn() As System.Data.DataColumn
                Get
                    Return Me.columnCompanyName
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property OnlineAccessTypeColumn() As System.Data.DataColumn
                Get
                    ' OnlineAccessType is a required Integer that defaults to 0.
                    Return Me.columnOnlineAccessType
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property HasOnlineAccessCodeColumn() As System.Data.DataColumn
                Get
                    ' HasOnlineAccessCode is a nullable Boolean that defaults to False. The table
                    ' keeps it separate from OnlineAccessCode, so the two can disagree.
                    Return Me.columnHasOnlineAccessCode
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property TagKeyTypeColumn() As System.Data.DataColumn
                Get
                    Return Me.columnTagKeyType
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property StampSourceColumn() As System.Data.DataColumn
                Get
                    ' StampSource is a required Integer that defaults to 0.
                    Return Me.columnStampSource
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property TagKeySourceColumn() As System.Data.DataColumn
                Get
                    ' TagKeySource is required but has no DefaultValue, unlike StampSource and
                    ' TagKeyType. A row must get an explicit value here before Rows.Add, or the
                    ' add fails with NoNullAllowedException.
                    Return Me.columnTagKeySource
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public ReadOnly Property IsTrueAccessColumn() As System.Data.DataColumn
                Get
                    ' IsTrueAccess is a Short rather than a Boolean. It is ReadOnly with a default
                    ' of 1, so rows start at 1 and cannot be changed through the indexer once they
                    ' are in the table.
                    Return Me.columnIsTrueAccess
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
             System.ComponentModel.Browsable(false)>  _
            Public ReadOnly Property Count() As Integer
                Get
                    ' Counts every entry in Rows, including rows marked Deleted that have not yet
                    ' been removed by AcceptChanges. With 3 rows and 1 deleted, the count is still
                    ' 3.
                    Return Me.Rows.Count
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As FNKeySelectionWithAccessModeRow
                Get
                    ' Indexes Rows by position and casts the result to the row type. An index
                    ' outside 0 to Count-1 throws IndexOutOfRangeException, and a row marked
                    ' Deleted is still returned at its index.
                    Return CType(Me.Rows(index),FNKeySelectionWithAccessModeRow)
                End Get
            End Property
            
            ''' <summary>
            ''' The Changing and Changed pair passes the typed row through
            ''' FNKeySelectionWithAccessModeRowChangeEventHandler, so handlers do not need to cast
            ''' from DataRow.
            ''' </summary>
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeySelectionWithAccessModeRowChanging As FNKeySelectionWithAccessModeRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeySelectionWithAccessModeRowChanged As FNKeySelectionWithAccessModeRowChangeEventHandler
            
            ''' <summary>
            ''' The Deleting and Deleted pair uses the same typed handler for row removal.
            ''' </summary>
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeySelectionWithAccessModeRowDeleting As FNKeySelectionWithAccessModeRowChangeEventHandler
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Event FNKeySelectionWithAccessModeRowDeleted As FNKeySelectionWithAccessModeRowChangeEventHandler
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overloads Sub AddFNKeySelectionWithAccessModeRow(ByVal row As FNKeySelectionWithAccessModeRow)
                ' Rows.Add rejects a row that already belongs to this or another table with an
                ' ArgumentException. It also checks the FNKey_ID primary key and the non-null
                ' columns, so a duplicate key raises ConstraintException.
                Me.Rows.Add(row)
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overloads Function AddFNKeySelectionWithAccessModeRow(ByVal FNKey_ID As System.Guid, ByVal Description As String, ByVal LockGroup_ID As System.Guid, ByVal Person_ID As System.Guid, ByVal KeyId As Short, ByVal HandOverDate As Date, ByVal ReturnDate As Date, ByVal ProgrammingNotDone As Integer, ByVal ProgrammingCount As Integer, ByVal ROM_ID As String, ByVal PersonName As String, ByVal InBlackList As Boolean, ByVal LatestLNKeyState As Short, ByVal AccessCount As Integer, ByVal Stamp As String, ByVal ExpireDate As Date, ByVal LatestLNKeyUserName As String, ByVal LatestLNKeyTimeStampUtc As Date, ByVal Expired As Boolean, ByVal State As Short, ByVal TimeLimit As Boolean, ByVal ErrorCode As Short, ByVal RealEstate_ID As System.Guid, ByVal SAAVersionNr As Integer, ByVal TimeLimitStartDate As Date, ByVal TimeLimitEndDate As Date, ByVal TagKey As String, ByVal InfoText As String, ByVal OnlineAccessCode As String, ByVal CompanyName As String, ByVal OnlineAccessType As Integer, ByVal HasOnlineAccessCode As Boolean, ByVal TagKeyType As Integer, ByVal StampSource As Integer, ByVal TagKeySource As Integer, ByVal IsTrueAccess As Short) As FNKeySelectionWithAccessModeRow
                ' NewRow gives a detached row of this table's schema that is already filled with
                ' the column defaults from InitClass.
                Dim rowFNKeySelectionWithAccessModeRow As FNKeySelectionWithAccessModeRow = CType(Me.NewRow,FNKeySelectionWithAccessModeRow)
                ' Values are matched to columns only by position, so this array order must match
                ' the order in which InitClass adds the 36 columns. Moving either one alone shifts
                ' every later value into the wrong column.
                Dim columnValuesArray() As Object = New Object() {FNKey_ID, Description, LockGroup_ID, Person_ID, KeyId, HandOverDate, ReturnDate, ProgrammingNotDone, ProgrammingCount, ROM_ID, PersonName, InBlackList, LatestLNKeyState, AccessCount, Stamp, ExpireDate, LatestLNKeyUserName, LatestLNKeyTimeStampUtc, Expired, State, TimeLimit, ErrorCode, RealEstate_ID, SAAVersionNr, TimeLimitStartDate, TimeLimitEndDate, TagKey, InfoText, OnlineAccessCode, CompanyName, OnlineAccessType, HasOnlineAccessCode, TagKeyType, StampSource, TagKeySource, IsTrueAccess}
                ' Assigning ItemArray converts each value to its column type and applies
                ' MaxLength. For example, a 51-character Description throws here before the row is
                ' added. A Nothing element leaves that column at its default, so passing Nothing
                ' for Description keeps the empty string.
                rowFNKeySelectionWithAccessModeRow.ItemArray = columnValuesArray
                ' The row is filled before it is added, so the key, uniqueness and null checks run
                ' once on the complete values. A failure here leaves the row detached and the
                ' table unchanged.
                Me.Rows.Add(rowFNKeySelectionWithAccessModeRow)
                ' Returns the same row that is now in the table, so later edits to it are tracked
                ' as changes to an added row.
                Return rowFNKeySelectionWithAccessModeRow
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Function FindByFNKey_ID(ByVal FNKey_ID As System.Guid) As FNKeySelectionWithAccessModeRow
                ' Rows.Find works only because InitClass makes FNKey_ID the primary key. It
                ' returns Nothing when no row has that Guid, and a row marked Deleted is not
                ' found.
                Return CType(Me.Rows.Find(New Object() {FNKey_ID}),FNKeySelectionWithAccessModeRow)
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                ' Enumerates the base Rows collection. For Each over the table yields each row as
                ' Object, so callers cast to FNKeySelectionWithAccessModeRow, and changing Rows
                ' during the loop invalidates the enumerator.
                Return Me.Rows.GetEnumerator
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Public Overrides Function Clone() As System.Data.DataTable
                ' The base Clone copies only the schema and constraints, with no rows. It builds
                ' the copy through CreateInstance, which is why this cast to the typed table
                ' succeeds.
                Dim cln As FNKeySelectionWithAccessModeDataTable = CType(MyBase.Clone,FNKeySelectionWithAccessModeDataTable)
                ' The clone has its own DataColumn objects. InitVars makes its column fields refer
                ' to those columns, so its properties and row accessors do not reach back into
                ' this table's columns.
                cln.InitVars
                Return cln
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Protected Overrides Function CreateInstance() As System.Data.DataTable
                ' DataTable.Clone and Copy call this to create the new table. Returning this type
                ' keeps copies typed. A plain DataTable here would make the cast in Clone throw
                ' InvalidCastException.
                Return New FNKeySelectionWithAccessModeDataTable()
            End Function
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
             System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
            Friend Sub InitVars()
                ' Looks up each field by column name in the existing Columns collection instead of
                ' creating columns, so it suits a table whose schema already exists, such as a
                ' clone. A name that is not present sets that field to Nothing.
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
                ' Creates each column with no expression and with MappingType.Element, so each one
                ' is written as an XML element. The order of the Columns.Add calls sets each
                ' column's ordinal, which the ItemArray in AddFNKeySelectionWithAccessModeRow
                ' depends on.
                Me.columnFNKey_ID = New System.Data.DataColumn("FNKey_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFNKey_ID)
                Me.columnDescription = New System.Data.DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDescription)
                Me.columnLockGroup_ID = New System.Data.DataColumn("LockGroup_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLockGroup_ID)
                Me.columnPerson_ID = New System.Data.DataColumn("Person_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPerson_ID)
                Me.columnKeyId = New System.Data.DataColumn("KeyId", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnKeyId)
                Me.columnHandOverDate = New System.Data.DataColumn("HandOverDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnHandOverDate)
                Me.columnReturnDate = New System.Data.DataColumn("ReturnDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReturnDate)
                Me.columnProgrammingNotDone = New System.Data.DataColumn("ProgrammingNotDone", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProgrammingNotDone)
                Me.columnProgrammingCount = New System.Data.DataColumn("ProgrammingCount", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnProgrammingCount)
                Me.columnROM_ID = New System.Data.DataColumn("ROM_ID", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnROM_ID)
                Me.columnPersonName = New System.Data.DataColumn("PersonName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPersonName)
                Me.columnInBlackList = New System.Data.DataColumn("InBlackList", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnInBlackList)
                Me.columnLatestLNKeyState = New System.Data.DataColumn("LatestLNKeyState", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLatestLNKeyState)
                Me.columnAccessCount = New System.Data.DataColumn("AccessCount", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnAccessCount)
                Me.columnStamp = New System.Data.DataColumn("Stamp", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnStamp)
                Me.columnExpireDate = New System.Data.DataColumn("ExpireDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnExpireDate)
                Me.columnLatestLNKeyUserName = New System.Data.DataColumn("LatestLNKeyUserName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLatestLNKeyUserName)
                Me.columnLatestLNKeyTimeStampUtc = New System.Data.DataColumn("LatestLNKeyTimeStampUtc", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLatestLNKeyTimeStampUtc)
                Me.columnExpired = New System.Data.DataColumn("Expired", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnExpired)
                Me.columnState = New System.Data.DataColumn("State", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnState)
                Me.columnTimeLimit = New System.Data.DataColumn("TimeLimit", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTimeLimit)
                Me.columnErrorCode = New System.Data.DataColumn("ErrorCode", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnErrorCode)
                Me.columnRealEstate_ID = New System.Data.DataColumn("RealEstate_ID", GetType(System.Guid), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnRealEstate_ID)
                Me.columnSAAVersionNr = New System.Data.DataColumn("SAAVersionNr", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSAAVersionNr)
                Me.columnTimeLimitStartDate = New System.Data.DataColumn("TimeLimitStartDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTimeLimitStartDate)
                Me.columnTimeLimitEndDate = New System.Data.DataColumn("TimeLimitEndDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTimeLimitEndDate)
                Me.columnTagKey = New System.Data.DataColumn("TagKey", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTagKey)
                Me.columnInfoText = New System.Data.DataColumn("InfoText", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnInfoText)
                Me.columnOnlineAccessCode = New System.Data.DataColumn("OnlineAccessCode", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOnlineAccessCode)
                Me.columnCompanyName = New System.Data.DataColumn("CompanyName", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCompanyName)
                Me.columnOnlineAccessType = New System.Data.DataColumn("OnlineAccessType", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOnlineAccessType)
                Me.columnHasOnlineAccessCode = New System.Data.DataColumn("HasOnlineAccessCode", GetType(Boolean), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnHasOnlineAccessCode)
                Me.columnTagKeyType = New System.Data.DataColumn("TagKeyType", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTagKeyType)
                Me.columnStampSource = New System.Data.DataColumn("StampSource", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnStampSource)
                Me.columnTagKeySource = New System.Data.DataColumn("TagKeySource", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnTagKeySource)
                Me.columnIsTrueAccess = New System.Data.DataColumn("IsTrueAccess", GetType(Short), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIsTrueAccess)
                ' The last argument marks this constraint as the primary key, which sets
                ' PrimaryKey to FNKey_ID. FindByFNKey_ID and the duplicate-key check in Rows.Add
                ' rely on this.
                Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnFNKey_ID}, true))
                ' These settings repeat what the primary-key constraint already requires: every
                ' row needs a FNKey_ID Guid, and no two rows may share one.
                Me.columnFNKey_ID.AllowDBNull = false
                Me.columnFNKey_ID.Unique = true
                ' Description is required but defaults to an empty string, so a new row passes the
                ' null check without a description. Its 50-character limit is checked when the
                ' value is set.
                Me.columnDescription.AllowDBNull = false
                Me.columnDescription.DefaultValue = CType("",String)
                Me.columnDescription.MaxLength = 50
                ' LockGroup_ID is required and has no default, so like State and TagKeySource it
                ' must be set explicitly before a row can be added. Person_ID, declared just
                ' before it, stays nullable.
                Me.columnLockGroup_ID.AllowDBNull = false
                Me.columnKeyId.AllowDBNull = false
                Me.columnKeyId.DefaultValue = CType(0,Short)
                ' ProgrammingNotDone and ProgrammingCount default to 0 but still allow DBNull, so
                ' a caller can clear them.
                Me.columnProgrammingNotDone.DefaultValue = 0
                Me.columnProgrammingCount.DefaultValue = 0
                ' ROM_ID is required, defaults to an empty string and is limited to 50 characters.
                Me.columnROM_ID.AllowDBNull = false
                Me.columnROM_ID.DefaultValue = CType("",String)
                Me.columnROM_ID.MaxLength = 50
                Me.columnPersonName.DefaultValue = CType("",String)
                ' PersonName allows 101 characters, the same limit as LatestLNKeyUserName.
                Me.columnPersonName.MaxLength = 101
                Me.columnInBlackList.DefaultValue = CType(false,Boolean)
                ' LatestLNKeyState and AccessCount are required and default to 0, so new rows are
                ' valid without setting them.
                Me.columnLatestLNKeyState.AllowDBNull = false
                Me.columnLatestLNKeyState.DefaultValue = CType(0,Short)
                Me.columnAccessCount.AllowDBNull = false
                Me.columnAccessCount.DefaultValue = 0
                Me.columnStamp.AllowDBNull = false
                Me.columnStamp.DefaultValue = CType("",String)
                ' Stamp is required and limited to 10 characters, so an 11-character stamp is
                ' rejected when assigned.
                Me.columnStamp.MaxLength = 10
                Me.columnLatestLNKeyUserName.DefaultValue = CType("",String)
                Me.columnLatestLNKeyUserName.MaxLength = 101
                Me.columnExpired.DefaultValue = CType(false,Boolean)
                Me.columnState.AllowDBNull = false
                Me.columnTimeLimit.DefaultValue = CType(false,Boolean)
                ' Marking ErrorCode ReadOnly blocks edits through the row once it is in the table,
                ' so its value comes from the default of 0 or from values loaded into the table.
                Me.columnErrorCode.ReadOnly = true
                Me.columnErrorCode.DefaultValue = CType(0,Short)
                ' Unspecified mode stores these dates without time-zone adjustment. Changing the
                ' mode after rows exist is limited by DataColumn rules, so it is set here while
                ' the table is still empty.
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
                ' The required Integer columns OnlineAccessType, TagKeyType and StampSource each
                ' default to 0 so new rows pass the null check.
                Me.columnOnlineAccessType.AllowDBNull = false
                Me.columnOnlineAccessType.DefaultValue = CType(0,Integer)
                Me.columnHasOnlineAccessCode.DefaultValue = CType(false,Boolean)
                Me.columnTagKeyType.AllowDBNull = false
                Me.columnTagKeyType.DefaultValue = CType(0,Integer)
                Me.columnStampSource.AllowDBNull = false
                Me.columnStampSource.DefaultValue = CType(0,Integer)
                ' TagKeySource gets AllowDBNull false with no matching DefaultValue, which leaves
                ' a new row's TagKeySource as DBNull until it is assigned.
                Me.columnTagKeySource.AllowDBNull = false
                ' IsTrueAccess is ReadOnly like ErrorCode, but it starts at 1 rather than 0.
                Me.columnIsTrueAccess.ReadOnly = true
                Me.columnIsTrueAccess.DefaultValue = CType(1,Short)
            End Sub
            
        End Class
        
    End Class
    
End Namespace
