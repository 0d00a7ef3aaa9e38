' talveVio.dsFNKey: the DataSet body, which no file holds, and the members its table fragments (talveVio/dsFNKey*.vb)
' call or name and do not hold; the column fields of FNKeySelection are those dalsaTro.dsFNKey.FNKeySelectionDataTable shows.
Namespace talveVio
    Partial Public Class dsFNKey

        Public Sub New()
            ' No MyBase.New call is written, so the base class's parameterless constructor has
            ' already run when InitDataSet receives this instance and its five new tables.
            InitDataSet(Me, New FNKeySelectionDataTable(), New FNKeySelectionWithAccessModeDataTable(), New FNKeyDataTable(),
                        New FNKeyBasicDataTable(), New FNKeyDescriptionDataTable())
        End Sub

        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            ' Returns whatever Schema builds from this instance; the base DataSet version is not
            ' called.
            Return Schema(Me)
        End Function

        Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
            ' Reading goes wholly through ReadWithSchema; the base DataSet.ReadXmlSerializable is
            ' not called here.
            ReadWithSchema(Me, reader)
        End Sub

        Partial Public Class FNKeySelectionDataTable
            ''' <summary>
            ''' Thirty-five column fields. Being Private, they can be read or assigned only by code
            ''' inside FNKeySelectionDataTable, in any of its partial parts.
            ''' </summary>
            Private columnFNKey_ID, columnDescription, columnLockGroup_ID, columnPerson_ID, columnKeyId, columnHandOverDate, columnReturnDate,
                columnProgrammingNotDone, columnProgrammingCount, columnROM_ID, columnPersonName, columnInBlackList, columnLatestLNKeyState,
                columnAccessCount, columnStamp, columnExpireDate, columnLatestLNKeyUserName, columnLatestLNKeyTimeStampUtc, columnExpired,
                columnState, columnTimeLimit, columnErrorCode, columnRealEstate_ID, columnSAAVersionNr, columnTimeLimitStartDate,
                columnTimeLimitEndDate, columnTagKey, columnInfoText, columnOnlineAccessCode, columnCompanyName, columnOnlineAccessType,
                columnHasOnlineAccessCode, columnTagKeyType, columnStampSource, columnTagKeySource As DataColumn

            Public Event FNKeySelectionRowChanging As FNKeySelectionRowChangeEventHandler
            Public Event FNKeySelectionRowChanged As FNKeySelectionRowChangeEventHandler
            Public Event FNKeySelectionRowDeleting As FNKeySelectionRowChangeEventHandler
            Public Event FNKeySelectionRowDeleted As FNKeySelectionRowChangeEventHandler

            Public Sub New()
                ' The name is set first and InitClass runs second, the same order as the other
                ' typed tables of these DataSets.
                TableName = "FNKeySelection"
                InitClass()
            End Sub

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ' ReadTable receives the base implementation as a delegate, so calling it cannot
                ' loop back into this override.
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        Partial Public Class FNKeySelectionWithAccessModeDataTable
            Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
                ' NewRow on this table yields FNKeySelectionWithAccessModeRow, which is also the
                ' type GetRowType reports.
                Return New FNKeySelectionWithAccessModeRow(builder)
            End Function

            Protected Overrides Function GetRowType() As Type
                Return GetType(FNKeySelectionWithAccessModeRow)
            End Function

            Public Shared Function GetTypedTableSchema(xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                ' Passes a new dsFNKey and the class name as a string literal.
                Return TableSchema(New dsFNKey(), "FNKeySelectionWithAccessModeDataTable", xs)
            End Function

            Protected Overrides Sub ReadXmlSerializable(reader As System.Xml.XmlReader)
                ReadTable(Me, reader, AddressOf MyBase.ReadXmlSerializable)
            End Sub
        End Class

        ''' <summary>
        ''' These three tables are declared whole here, not as Partial, and have no members, so they
        ''' add nothing beyond TypedTable.
        ''' </summary>
        Public Class FNKeyDataTable
            Inherits TypedTable
        End Class

        Public Class FNKeyBasicDataTable
            Inherits TypedTable
        End Class

        Public Class FNKeyDescriptionDataTable
            Inherits TypedTable
        End Class
    End Class
End Namespace
