' Defines Int16 database format codes. Code 1 is marked Obsolete, and its attribute names
' eniSqlServerV2 and eniDatatable to use instead.
Namespace Common.Bus
    Public Enum enuFormatDatabasetype As Int16
        eniAccess = 0
        <Obsolete("Älä käytä. Ala käyttämään SqlServerV2 tai eniDataTable käyttötarkoituksen mukaan")>
        eniSQLServer = 1
        eniVistaDB = 2
        eniDatatable = 3
        eniSqlServerV2 = 4
    End Enum
End Namespace
