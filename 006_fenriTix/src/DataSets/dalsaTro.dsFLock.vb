' The members of dalsaTro.dsFLock that its fragments (dalsaTro/dsFLock*.vb) call or name and do not hold; the column
' fields of FLock are those that talveVio.dsFLock.FLockDataTable shows, its rows and new tables those of DataSets/Shared.vb.
Namespace dalsaTro
    Partial Public Class dsFLock

        ''' <summary>
        ''' Each call builds a whole new dsFLock to take its schema; AddSchema compares schema text,
        ''' so calling this again with the same xs adds the schema only once.
        ''' </summary>
        Public Shared Function GetTypedDataSetSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Return DataSetSchema(New dsFLock(), xs)
        End Function

        ''' <summary>
        ''' Only a removed table rebinds the column fields through InitVars; adding or refreshing a
        ''' table leaves them as they are.
        ''' </summary>
        Private Sub SchemaChanged(sender As Object, e As System.ComponentModel.CollectionChangeEventArgs)
            If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then InitVars()
        End Sub

        Partial Public Class FLockDataTable
            ''' <summary>
            ''' BindColumns strips every "column" and "Column" from these names, so columnFLock_ID
            ''' binds to the column FLock_ID; a name with no such column leaves its field Nothing.
            ''' </summary>
            Private columnFLock_ID, columnDescription, columnSpace_ID, columnLockGroup_ID, columnSerialNumber, columnHwVersion, columnSwVersion,
                columnManufacturingInfo, columnSecret, columnLockCode, columnLockSettings, columnState, columnMAC, columnExt, columnExtDescription,
                columnLocationCode, columnDataVersion, columnMechVersion, columnLockState, columnKeyChamber, columnDoorType, columnMounting,
                columnLockFramework, columnExtentionPiece, columnDoorThickness, columnLockFrameworkDepth, columnOtherEquipment, columnLockingObject,
                columnStamp, columnDirection, columnHanded, columnLocationPointX, columnLocationPointY, columnLocationPicture_ID, columnLockType,
                columnRealEstate_ID, columnClockInstalled, columnClockInstalledDateUtc, columnDefaultProgramStationFProgKey_ID As DataColumn

            ''' <summary>
            ''' Handlers receive an FLockRowChangeEvent holding the FLockRow and its DataRowAction.
            ''' </summary>
            Public Event FLockRowChanging As FLockRowChangeEventHandler
            Public Event FLockRowChanged As FLockRowChangeEventHandler
            Public Event FLockRowDeleting As FLockRowChangeEventHandler
            Public Event FLockRowDeleted As FLockRowChangeEventHandler

            ''' <summary>
            ''' The name FLock is set here rather than derived from the class, and before InitClass
            ''' runs.
            ''' </summary>
            Public Sub New()
                TableName = "FLock"
                InitClass()
            End Sub

            ''' <summary>
            ''' Unlike New(), this runs no InitClass: it takes the other table's name and differing
            ''' settings and adds no columns.
            ''' </summary>
            Friend Sub New(table As DataTable)
                CopySettings(Me, table)
            End Sub

            Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Rows.GetEnumerator()
            End Function

            ''' <summary>
            ''' If the element carries an xs:schema, its targetNamespace (empty when absent) becomes
            ''' the table's namespace before the base reader reads the rows.
            ''' </summary>
            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class FLockSelectionDataTable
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
            ' The columns of talveVio.dsFLock.FLockBasicDataTable.
            Private Sub InitClass()
                ' AddColumnsOf copies only each column's name and type from a fresh talveVio
                ' table, not constraints, defaults or nullability, then binds the column fields.
                AddColumnsOf(Me, New talveVio.dsFLock.FLockBasicDataTable())
            End Sub

            Friend Sub InitVars()
                BindColumns(Me)
            End Sub

            ''' <summary>
            ''' Every row this table makes, by NewRow or when reading, is an FLockBasicRow;
            ''' GetRowType below must name the same class.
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

            ''' <summary>
            ''' The fixed tableTypeName attribute is FLockBasicDataTable, and the schema added to xs
            ''' is that of the whole dsFLock.
            ''' </summary>
            Public Shared Function GetTypedTableSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Return TableSchema(New dsFLock(), "FLockBasicDataTable", xs)
            End Function

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class
    End Class
End Namespace
