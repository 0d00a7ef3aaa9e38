' The members of talveVio.dsFLock that its fragments (talveVio/dsFLock*.vb) call or name and do not hold. Its rows and the
' tables that no proxy names as dsFLock.X are one with dalsaTro.dsFLock's (DataSets/Shared.vb).
Namespace talveVio
    Partial Public Class dsFLock

        ''' <summary>
        ''' Each call builds a new dsFLock only to pass it, with the schema set, to DataSetSchema.
        ''' Being Shared, the function uses no instance of its own and keeps nothing between calls.
        ''' </summary>
        Public Shared Function GetTypedDataSetSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Return DataSetSchema(New dsFLock(), xs)
        End Function

        Private Sub SchemaChanged(sender As Object, e As System.ComponentModel.CollectionChangeEventArgs)
            ' Only a Remove action leads to InitVars; Add and Refresh actions pass without effect.
            If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then InitVars()
        End Sub

        Partial Public Class FLockDataTable
            Public Event FLockRowChanging As FLockRowChangeEventHandler
            Public Event FLockRowChanged As FLockRowChangeEventHandler
            Public Event FLockRowDeleting As FLockRowChangeEventHandler
            Public Event FLockRowDeleted As FLockRowChangeEventHandler

            Public Sub New()
                ' TableName is set before InitClass, so the name is already "FLock" while
                ' InitClass runs.
                TableName = "FLock"
                InitClass()
            End Sub

            ''' <summary>
            ''' With no explicit MyBase.New, VB calls the base class's parameterless constructor
            ''' here, not this class's New(). TableName and InitClass are therefore skipped on this
            ''' path, and the copy relies on CopySettings(Me, table) alone.
            ''' </summary>
            Friend Sub New(table As DataTable)
                CopySettings(Me, table)
            End Sub

            Friend Sub InitVars()
                BindColumns(Me)
            End Sub

            ''' <summary>
            ''' For Each over the table walks Rows in order and yields its DataRow objects. The
            ''' Implements clause requires another part of the class to declare Implements
            ''' IEnumerable.
            ''' </summary>
            Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Rows.GetEnumerator()
            End Function

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ' AddressOf MyBase.ReadXmlSerializable binds the base implementation rather than
                ' this override, so ReadTable can call it without re-entering this method.
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class FLockSelectionDataTable
            Public Sub New()
                ' Construction matches FLockDataTable, with the table named "FLockSelection".
                TableName = "FLockSelection"
                InitClass()
            End Sub

            Friend Sub New(table As DataTable)
                CopySettings(Me, table)
            End Sub

            Friend Sub InitVars()
                BindColumns(Me)
            End Sub

            Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Rows.GetEnumerator()
            End Function

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class FLockBasicDataTable
            ''' <summary>
            ''' Adds ten columns in this order and keeps each one in its field. Columns.Add throws
            ''' DuplicateNameException when a name already exists, so InitClass can run only once
            ''' per table.
            ''' </summary>
            Private Sub InitClass()
                columnFLock_ID = Columns.Add("FLock_ID", GetType(Guid))
                columnDescription = Columns.Add("Description", GetType(String))
                columnLocationCode = Columns.Add("LocationCode", GetType(String))
                columnAccessCount = Columns.Add("AccessCount", GetType(Integer))
                columnExt = Columns.Add("Ext", GetType(Short))
                columnLLockState = Columns.Add("LLockState", GetType(Short))
                columnLockingObject = Columns.Add("LockingObject", GetType(String))
                columnRealEstate_ID = Columns.Add("RealEstate_ID", GetType(Guid))
                columnKeyChamber = Columns.Add("KeyChamber", GetType(String))
                columnState = Columns.Add("State", GetType(Short))
            End Sub

            Friend Sub InitVars()
                BindColumns(Me)
            End Sub

            ''' <summary>
            ''' Makes NewRow return FLockBasicRow objects. GetRowType below names the same type, so
            ''' the row arrays the table creates match it.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
                Return New FLockBasicRow(builder)
            End Function

            Protected Overrides Function GetRowType() As Type
                Return GetType(FLockBasicRow)
            End Function

            Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Rows.GetEnumerator()
            End Function

            Public Shared Function GetTypedTableSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                ' The literal matches this class's name, so renaming the class leaves the string
                ' unchanged.
                Return TableSchema(New dsFLock(), "FLockBasicDataTable", xs)
            End Function

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        ' The table of FLockPropertiesRow, with the columns that row reads and writes.
        Public Class FLockPropertiesDataTable
            Inherits TypedTable

            ''' <summary>
            ''' These fields are named after the ten columns the constructor adds. The constructor
            ''' does not set them from the Columns.Add results, so what they hold depends on the
            ''' InitVars call it makes last.
            ''' </summary>
            Friend FLock_IDColumn, LocationCodeColumn, DescriptionColumn, SerialNumberColumn, AccessCountColumn, LocationPictureNameColumn,
                ReadingDateColumn, LogCounterColumn, LockingObjectColumn, TimeLimitColumn As DataColumn

            Public Sub New()
                ' Ten columns in a fixed order, which fixes their ordinals; FLock_ID is a Guid,
                ' ReadingDate a Date and TimeLimit a Short.
                Columns.Add("FLock_ID", GetType(Guid))
                Columns.Add("LocationCode", GetType(String))
                Columns.Add("Description", GetType(String))
                Columns.Add("SerialNumber", GetType(Integer))
                Columns.Add("AccessCount", GetType(Integer))
                Columns.Add("LocationPictureName", GetType(String))
                Columns.Add("ReadingDate", GetType(Date))
                Columns.Add("LogCounter", GetType(Integer))
                Columns.Add("LockingObject", GetType(String))
                Columns.Add("TimeLimit", GetType(Short))
                ' InitVars runs only after every column exists, so anything it looks up by name is
                ' already present.
                InitVars()
            End Sub

            Friend Sub New(table As DataTable)
                ' Unlike FLockDataTable's copy constructor, this one passes the table to
                ' TypedTable's constructor and adds no columns itself.
                MyBase.New(table)
            End Sub

            Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
                Return New FLockPropertiesRow(builder)
            End Function

            Protected Overrides Function GetRowType() As Type
                Return GetType(FLockPropertiesRow)
            End Function
        End Class

        Public Class FLockIDAndLocationCodeDataTable
            Inherits TypedTable
            ''' <summary>
            ''' Declaring the Friend constructor removes VB's implicit default, so this empty New()
            ''' is what keeps New FLockIDAndLocationCodeDataTable() callable. It implicitly calls
            ''' TypedTable's parameterless constructor.
            ''' </summary>
            Public Sub New()
            End Sub
            Friend Sub New(table As DataTable)
                MyBase.New(table)
            End Sub
        End Class

        Public Class FLockBasicWithAccessModeDataTable
            Inherits TypedTable
            ''' <summary>
            ''' The FLockBasicWithAccessMode, FLockRelay, FLockFProgKey and FlockSecurityAccessRelay
            ''' tables repeat this pair of constructors and have no columns or members of their own.
            ''' </summary>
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

        Public Class FlockSecurityAccessRelayDataTable
            Inherits TypedTable
            Public Sub New()
            End Sub
            Friend Sub New(table As DataTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
End Namespace
