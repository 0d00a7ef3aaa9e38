' What talveVio and dalsaTro share of dsFLock and dsFNKey: the row classes, row events and their delegates that the
' fragments of both copies name, and the dsFLock tables that no file holds and no proxy names as dsFLock.X (talveVio.dsFLock
' nests its own of those it names so). Each is one class, found by both namespaces under its plain name.

Public Class FLockDataListDataTable
    Inherits TypedTable
    ''' <summary>
    ''' The empty body still runs TypedTable's parameterless constructor, which names the table
    ''' after the class less "DataTable": here FLockDataList.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Built from another table, it takes that table's name and the settings that differ from its
    ''' DataSet, through TypedTable and CopySettings, but no columns.
    ''' </summary>
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

''' <summary>
''' Named the same way, this table is FLockLocationCode; like the others in this file it declares no
''' column fields and adds no columns itself.
''' </summary>
Public Class FLockLocationCodeDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockLocationAndAccessesDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockLocationAndKeysDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockLocationAndPersonsDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockIPAddressDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockKeyMapDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockIDAndLocationCodeDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockBasicWithAccessModeDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockRelayDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockFProgKeyDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

''' <summary>
''' The class name keeps its lower-case l, so the derived table name is FlockSecurityAccessRelay,
''' not FLockSecurityAccessRelay.
''' </summary>
Public Class FlockSecurityAccessRelayDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockPropertiesDataTable
    Inherits TypedTable
    Public Sub New()
    End Sub
    Friend Sub New(table As DataTable)
        MyBase.New(table)
    End Sub
End Class

Public Class FLockRow
    Inherits DataRow
    ''' <summary>
    ''' DataRow's constructor takes a DataRowBuilder, which a table hands out, so these rows come
    ''' into being through a table's NewRowFromBuilder; Friend keeps that inside this library.
    ''' </summary>
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
    End Sub
End Class

Public Class FLockSelectionRow
    Inherits DataRow
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
    End Sub
End Class

''' <summary>
''' FLockBasicRow is the row type that dalsaTro.dsFLock.FLockBasicDataTable creates and reports
''' through NewRowFromBuilder and GetRowType.
''' </summary>
Public Class FLockBasicRow
    Inherits DataRow
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
    End Sub
End Class

Public Class FNKeySelectionRow
    Inherits DataRow
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
    End Sub
End Class

Public Class FNKeyOnlineAccessRow
    Inherits DataRow
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
    End Sub
End Class

Public Class spLockDataForProgrammingRow
    Inherits DataRow
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
    End Sub
End Class

' The row that talveVio's AddFNKeySelectionWithAccessModeRow_HandleNull fills: its "…_Nullable" setters store Nothing as DBNull.
Public Class FNKeySelectionWithAccessModeRow
    Inherits DataRow

    ''' <summary>
    ''' Apart from the constructor, the write-only setters below are all this row adds to DataRow.
    ''' </summary>
    Friend Sub New(rb As DataRowBuilder)
        MyBase.New(rb)
    End Sub

    ''' <summary>
    ''' Each setter writes by column name through SetNullable: Nothing stores DBNull.Value and a
    ''' value stores itself boxed, so Person_ID_Nullable = Nothing leaves Person_ID null. The table
    ''' must hold a column of that name, or the DataRow indexer throws.
    ''' </summary>
    Public WriteOnly Property Person_ID_Nullable As Guid?
        Set(value As Guid?)
            SetNullable(Me, "Person_ID", value)
        End Set
    End Property

    Public WriteOnly Property RealEstate_ID_Nullable As Guid?
        Set(value As Guid?)
            SetNullable(Me, "RealEstate_ID", value)
        End Set
    End Property

    ''' <summary>
    ''' SAAVersionNr_Nullable = 3 stores 3; there is no getter, so the value is read back through
    ''' the row's SAAVersionNr column, where a null shows as DBNull.
    ''' </summary>
    Public WriteOnly Property SAAVersionNr_Nullable As Integer?
        Set(value As Integer?)
            SetNullable(Me, "SAAVersionNr", value)
        End Set
    End Property

    ''' <summary>
    ''' The date setters work the same way: a Date? with a value stores that Date, and Nothing
    ''' stores DBNull.
    ''' </summary>
    Public WriteOnly Property HandOverDate_Nullable As Date?
        Set(value As Date?)
            SetNullable(Me, "HandOverDate", value)
        End Set
    End Property

    Public WriteOnly Property ReturnDate_Nullable As Date?
        Set(value As Date?)
            SetNullable(Me, "ReturnDate", value)
        End Set
    End Property

    Public WriteOnly Property ExpireDate_Nullable As Date?
        Set(value As Date?)
            SetNullable(Me, "ExpireDate", value)
        End Set
    End Property

    ''' <summary>
    ''' Only the name marks this value as UTC; the setter stores the Date as given and converts
    ''' nothing.
    ''' </summary>
    Public WriteOnly Property LatestLNKeyTimeStampUtc_Nullable As Date?
        Set(value As Date?)
            SetNullable(Me, "LatestLNKeyTimeStampUtc", value)
        End Set
    End Property

    Public WriteOnly Property TimeLimitStartDate_Nullable As Date?
        Set(value As Date?)
            SetNullable(Me, "TimeLimitStartDate", value)
        End Set
    End Property

    Public WriteOnly Property TimeLimitEndDate_Nullable As Date?
        Set(value As Date?)
            SetNullable(Me, "TimeLimitEndDate", value)
        End Set
    End Property
End Class

''' <summary>
''' Each event class only fixes the row type of TypedRowChangeEvent, which keeps the row and the
''' DataRowAction done to it, such as Add, Change or Delete.
''' </summary>
Public Class FLockRowChangeEvent
    Inherits TypedRowChangeEvent(Of FLockRow)
    Public Sub New(row As FLockRow, action As DataRowAction)
        MyBase.New(row, action)
    End Sub
End Class

Public Class FLockSelectionRowChangeEvent
    Inherits TypedRowChangeEvent(Of FLockSelectionRow)
    Public Sub New(row As FLockSelectionRow, action As DataRowAction)
        MyBase.New(row, action)
    End Sub
End Class

Public Class FNKeySelectionRowChangeEvent
    Inherits TypedRowChangeEvent(Of FNKeySelectionRow)
    Public Sub New(row As FNKeySelectionRow, action As DataRowAction)
        MyBase.New(row, action)
    End Sub
End Class

Public Class FNKeySelectionWithAccessModeRowChangeEvent
    Inherits TypedRowChangeEvent(Of FNKeySelectionWithAccessModeRow)
    Public Sub New(row As FNKeySelectionWithAccessModeRow, action As DataRowAction)
        MyBase.New(row, action)
    End Sub
End Class

Public Class FNKeyOnlineAccessRowChangeEvent
    Inherits TypedRowChangeEvent(Of FNKeyOnlineAccessRow)
    Public Sub New(row As FNKeyOnlineAccessRow, action As DataRowAction)
        MyBase.New(row, action)
    End Sub
End Class

Public Class spLockDataForProgrammingRowChangeEvent
    Inherits TypedRowChangeEvent(Of spLockDataForProgrammingRow)
    Public Sub New(row As spLockDataForProgrammingRow, action As DataRowAction)
        MyBase.New(row, action)
    End Sub
End Class

''' <summary>
''' Each delegate takes the sender and the matching event class, so a handler reads e.Row already
''' typed, and e.Action, without a cast.
''' </summary>
Public Delegate Sub FLockRowChangeEventHandler(sender As Object, e As FLockRowChangeEvent)
Public Delegate Sub FLockSelectionRowChangeEventHandler(sender As Object, e As FLockSelectionRowChangeEvent)
Public Delegate Sub FNKeySelectionRowChangeEventHandler(sender As Object, e As FNKeySelectionRowChangeEvent)
Public Delegate Sub FNKeySelectionWithAccessModeRowChangeEventHandler(sender As Object, e As FNKeySelectionWithAccessModeRowChangeEvent)
Public Delegate Sub FNKeyOnlineAccessRowChangeEventHandler(sender As Object, e As FNKeyOnlineAccessRowChangeEvent)
Public Delegate Sub spLockDataForProgrammingRowChangeEventHandler(sender As Object, e As spLockDataForProgrammingRowChangeEvent)
''' <summary>
''' This handler takes TypedRowChangeEvent(Of FLockBasicRow) directly rather than a named event
''' class.
''' </summary>
Public Delegate Sub FLockBasicRowChangeEventHandler(sender As Object, e As TypedRowChangeEvent(Of FLockBasicRow))
