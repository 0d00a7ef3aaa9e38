Imports System.Data.SqlClient
Imports talnotec.Common.Bus
Imports talnotec.db
Imports talnotec.db.User
Imports Xunit

' Jobs on the SQL Server stand-in (stubs/SqlServer), which run-tests.sh starts on 127.0.0.1:14330;
' SQLSERVER_STANDIN_PORT names another port. Each test works in a database of its own.
Public Class ServerTests
    Implements IDisposable

    ''' <summary>
    ''' An environment variable can override the server port.
    ''' </summary>
    Private ReadOnly port As String = If(Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT"), "14330")
    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own freshly named database.
    ''' </summary>
    Private ReadOnly database As String = "t" & Guid.NewGuid().ToString("N")
    ''' <summary>
    ''' conn is opened in the constructor and closed in Dispose; every test works through it.
    ''' </summary>
    Private conn As SqlConnection

    Public Sub New()
        ' conn is passed ByRef and filled in; ReturnValue is True when the connection opens.
        Assert.True(SBDB.OpenConnection(conn, ConnectionString("sa", "StandIn#2024")).ReturnValue)
        ' A GO line splits the script into batches, so the table exists before the seed row (ID 1,
        ' code A) is inserted.
        SBDB.ExecuteScriptNonQuery(conn, "CREATE TABLE Item (ID int PRIMARY KEY, Code nvarchar(10) UNIQUE, Name nvarchar(50))" & vbLf &
                                         "GO" & vbLf & "INSERT INTO Item VALUES (1, 'A', 'Apple')", Nothing)
    End Sub

    Private Function ConnectionString(user As String, password As String) As String
        ' The |USER| and |PASSWORD| tags are filled in. Pooling=false makes each OpenConnection
        ' log in anew rather than reuse a pooled connection.
        Return SBDB.GenerateConnectionString("Data Source=127.0.0.1," & port & ";Initial Catalog=" & database &
                                             ";User ID=|USER|;Password=|PASSWORD|;Pooling=false", user, password)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Some tests close conn themselves, so CloseConnection has to tolerate a connection that
        ' is already closed.
        SBDB.CloseConnection(conn)
    End Sub

    <Fact>
    Public Sub RunsSqlThroughTheConnection()
        ' ReturnValue is the number of rows affected, as a Long.
        Assert.Equal(1L, SBDB.SQLExecute("UPDATE Item SET Name = 'Apricot' WHERE ID = 1", conn).ReturnValue)
        Assert.Equal("Apricot", SBDB.ReadOneValueFromDBWithQuery("SELECT Name FROM Item WHERE ID = 1", conn).ReturnValue)
        Using reader = SBDB.FillDataReader("SELECT Code FROM Item", conn).ReturnValue
            Assert.True(reader.Read())
            Assert.Equal("A", reader.GetString(0))
        End Using
        Dim table = SBDB.GetDataTable("SELECT * FROM Item", conn).ReturnValue
        ' FillDataTable adds to the table instead of clearing it: it reports 1 row read, and the
        ' table then holds 2 rows.
        Assert.Equal(1, SBDB.FillDataTable(table, "SELECT * FROM Item", conn).ReturnValue)
        Assert.Equal(2, table.Rows.Count)
        SBDB.CloseConnection(conn)
        Assert.Equal(ConnectionState.Closed, conn.State)
    End Sub

    <Fact>
    Public Sub RunsAScriptBatchByBatchWithTags()
        ' "go" with blanks around it still ends a batch, and {T} is replaced from the dictionary.
        ' IDs 2 and 3 are inserted and 1 is deleted, so the sum is 2 + 3 = 5.
        SBDB.ExecuteScriptNonQuery(conn, "INSERT INTO {T} VALUES (2, 'B', 'Banana')" & vbCrLf & "  go  " & vbCrLf & vbCrLf &
                                         "INSERT INTO {T} VALUES (3, 'C', 'Cherry')" & vbCrLf & "DELETE FROM {T} WHERE ID = 1",
                                   New Dictionary(Of String, String) From {{"{T}", "Item"}})
        Assert.Equal(5L, CLng(SBDB.ReadOneValueFromDBWithQuery("SELECT SUM(ID) FROM Item", conn).ReturnValue))
        ' Unlike SQLExecute, a failing script throws SqlException rather than returning the error.
        Assert.Throws(Of SqlException)(Sub() SBDB.ExecuteScriptNonQuery(conn, "SELECT * FROM Missing", Nothing))
    End Sub

    <Fact>
    Public Sub InsertsWithTheNextFreeIDAndUpdatesOrInserts()
        Dim lastID As Integer = 0
        ' <INSERTID> is replaced with the next free ID (MAX 1 + 1 = 2), and lastID is updated
        ' ByRef to it.
        Assert.False(SBDB.SQLExecuteInsertID("INSERT INTO Item VALUES (<INSERTID>, 'B', 'Banana')", "Item", "ID", lastID, conn).HasError)
        Assert.Equal(2, lastID)
        ' GetMaxID returns the next free ID: the highest ID is now 2, so it gives 3.
        Assert.Equal(3, SBDB.GetMaxID("Item", "ID", conn).ReturnValue)

        Dim insert As New SqlCommand("INSERT INTO Item (ID, Code, Name) VALUES (@ID, @Code, @Name)", conn)
        Dim update As New SqlCommand("UPDATE Item SET Name = @Name WHERE Code = @Code", conn)
        ' Only the insert command takes @ID; each parameter is bound to the DataTable column of
        ' the same name.
        insert.Parameters.Add("@ID", SqlDbType.Int, 4, "ID")
        For Each cmd In {insert, update}
            cmd.Parameters.Add("@Code", SqlDbType.NVarChar, 10, "Code")
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar, 50, "Name")
        Next
        Dim rows As New DataTable()
        rows.Columns.Add("ID", GetType(Integer))
        rows.Columns.Add("Code")
        rows.Columns.Add("Name")
        rows.Rows.Add(0, "C", "Cherry")
        ' The row's ID of 0 is replaced with the next free ID, 3, and written back into the row.
        Assert.Equal(1, SBDB.CommandExecuteInsertID(insert, rows.DefaultView, "Item", "ID", Nothing, True).ReturnValue)
        Assert.Equal(3, rows.Rows(0)("ID"))

        rows.Rows.Clear()
        rows.Rows.Add(0, "A", "Apricot")
        rows.Rows.Add(0, "D", "Date")
        ' Code A already exists, so its row is updated; code D does not, so it is inserted with ID
        ' 4. That makes 2 rows.
        Assert.Equal(2, SBDB.CommandExecuteUpdateOrInsert(update, insert, rows.DefaultView, "Item", "ID", Nothing, True).ReturnValue)
        Assert.Equal("Apricot", SBDB.ReadOneValueFromDB("Item", "Name", "ID = 1", conn).ReturnValue)
        Assert.Equal("Date", SBDB.ReadOneValueFromDB("Item", "Name", "ID = 4", conn).ReturnValue)

        ' An update by ID matches the row's own ID, and a command in a transaction reads the MAX in it.
        Dim updateByID As New SqlCommand("UPDATE Item SET Name = @Name WHERE ID = @ID", conn)
        updateByID.Parameters.Add("@Name", SqlDbType.NVarChar, 50, "Name")
        updateByID.Parameters.Add("@ID", SqlDbType.Int, 4, "ID")
        rows.Rows.Clear()
        rows.Rows.Add(4, "E", "Dried date")
        ' ID 4 exists, so the row is updated and its code E is not used.
        Assert.Equal(1, SBDB.CommandExecuteUpdateOrInsert(updateByID, insert, rows.DefaultView, "Item", "ID", Nothing, True).ReturnValue)
        Assert.Equal("Dried date", SBDB.ReadOneValueFromDB("Item", "Name", "ID = 4", conn).ReturnValue)
        Using trans As SqlTransaction = conn.BeginTransaction()
            insert.Transaction = trans
            Assert.Equal(1, SBDB.CommandExecuteInsertID(insert, rows.DefaultView, "Item", "ID", Nothing, True).ReturnValue)
            trans.Commit()
        End Using
        ' Inside the transaction the next free ID is 5, and it is written back into the row.
        Assert.Equal(5, rows.Rows(0)("ID"))
    End Sub

    <Fact>
    Public Sub InsertIDRetriesADuplicateKeyWithTheTableMaxAndRunsAQueryWithoutIDTable()
        Dim lastID As Integer = 1
        SBDB.SQLExecute("INSERT INTO Item VALUES (2, 'B', 'Banana')", conn)
        ' The ID after the caller's last one (2) is taken, so the MAX is read again.
        Assert.False(SBDB.SQLExecuteInsertID("INSERT INTO Item VALUES (<INSERTID>, 'C', 'Cherry')", "Item", "ID", lastID, conn).HasError)
        Assert.Equal(3, lastID)
        ' With an empty table name and column, the SQL runs unchanged.
        Assert.False(SBDB.SQLExecuteInsertID("INSERT INTO Item VALUES (9, 'Z', 'Zucchini')", "", "", lastID, conn).HasError)
        Assert.Equal("Zucchini", SBDB.ReadOneValueFromDB("Item", "Name", "ID = 9", conn).ReturnValue)
        ' A duplicate that a new ID cannot cure comes back as the SQL error number.
        Dim dup = SBDB.SQLExecuteInsertID("INSERT INTO Item VALUES (<INSERTID>, 'A', 'Again')", "Item", "ID", lastID, conn)
        Assert.Equal(2627, dup.SBErr.ErrorNumber)
    End Sub

    <Fact>
    Public Sub SqlErrorsAreReportedThroughSBErr()
        ' A duplicate primary key comes back in SBErr as 2627 rather than being thrown.
        Assert.Equal(2627, SBDB.SQLExecute("INSERT INTO Item VALUES (1, 'X', 'Again')", conn).SBErr.ErrorNumber)
        ' A failing batch runs once: the UPDATE before the error is not repeated.
        Dim executed = SBDB.SQLExecute("UPDATE Item SET ID = ID + 1" & vbLf & "DELETE FROM Missing", conn)
        Assert.True(executed.HasError)
        Assert.Equal(208, executed.SBErr.ErrorNumber)
        ' The UPDATE ran exactly once, moving code A from ID 1 to 2.
        Assert.Equal("2", SBDB.ReadOneValueFromDB("Item", "ID", "Code = 'A'", conn).ReturnValue)
        ' 208 is reported for a table that does not exist, whether the query reads, fills or
        ' executes.
        Assert.Equal(208, SBDB.FillDataReader("SELECT x FROM Missing", conn).SBErr.ErrorNumber)
        Assert.Equal(208, SBDB.ReadOneValueFromDBWithQuery("SELECT x FROM Missing", conn).SBErr.ErrorNumber)
        ' SBDBUser.SQLExecute reports the error number through SBSQLErr.SQLErrorNumber instead.
        Assert.Equal(208, SBDBUser.SQLExecute("DROP TABLE Missing", conn, Nothing).SBSQLErr.SQLErrorNumber)
    End Sub

    <Fact>
    Public Sub DaoInsertSelectAndServerSectionsRunOnTheServer()
        SBDB.ExecuteScriptNonQuery(conn, "CREATE TABLE Lamp (ID int, Room nvarchar(10), Lit bit)" & vbLf & "GO" & vbLf &
                                         "CREATE TABLE LampArchive (OldID int, OldRoom nvarchar(10))" & vbLf & "GO" & vbLf &
                                         "INSERT INTO Lamp VALUES (5, 'Cellar', 0), (11, 'Hall', 0), (12, 'Attic', 1)", Nothing)
        ' The DAO text is translated before it runs: False becomes 0, and the column list is taken
        ' from the aliases. The unlit lamps 5 and 11 are copied, which gives the sum 16.
        Dim copied = SBDB.SQLExecute("INSERT INTO LampArchive SELECT ID AS OldID, Room AS OldRoom FROM Lamp WHERE Lit = False", conn)
        Assert.False(copied.HasError, copied.SBErr.ErrorText)
        Assert.Equal(16L, CLng(SBDB.ReadOneValueFromDBWithQuery("SELECT SUM(OldID) FROM LampArchive", conn).ReturnValue))
        ' Only the SQLSERVER section applies, so the condition is ID > 10 AND Lit <> 0, which
        ' leaves just ID 12.
        Assert.Equal(1L, SBDB.SQLExecute("UPDATE Lamp SET Room = 'Lit' WHERE ID > 10 SB_SRVC(ACCESS,AND Lit = -1)SB_SRVC(SQLSERVER,AND Lit <> 0)", conn).ReturnValue)
        Assert.Equal("Lit", SBDB.ReadOneValueFromDB("Lamp", "Room", "ID = 12", conn).ReturnValue)
    End Sub

    <Fact>
    Public Sub ManagesLoginsUsersRolesAndMigratesToContained()
        ' The login is built from the database name, so each test uses a login of its own.
        Dim login As String = "u" & database.Substring(1, 8)
        Dim user As String = login & "user"
        Dim version = SBDBUser.ReturnSQLServerVersion(conn).ReturnValue
        Assert.Equal(SBDBUser.pnuSQLServerVersion.eniSQL2017, version)
        Assert.Equal("sa", SBDBUser.ReturnLoggedInLogin(conn).ReturnValue)
        Assert.False(SBDBUser.DoesLoginExist(login, SBDBUser.pnuLoginType.pniSQLServer, conn).ReturnValue)
        ' The version read above is passed to the calls that depend on it.
        Assert.False(SBDBUser.AddLoginToServer(version, login, "Secret#1", SBDBUser.pnuLoginType.pniSQLServer, database, False, conn, Nothing).HasError)
        Assert.True(SBDBUser.DoesLoginExist(login, SBDBUser.pnuLoginType.pniSQLServer, conn).ReturnValue)
        Assert.False(SBDBUser.GrantUserAccessToDatabase(version, login, user, conn).HasError)
        Assert.False(SBDBUser.GrantUserReadAndWriteAccessToDatabase(user, conn).HasError)
        Assert.True(SBDBUser.DoesUserHaveDBRole(user, SBDBUser.VMY_DBROLE_DB_DATAWRITER, conn).ReturnValue)
        Assert.True(SBDBUser.RemoveDBRoleFromUser(user, SBDBUser.VMY_DBROLE_DB_DATAWRITER, conn).ReturnValue)
        Assert.False(SBDBUser.DoesUserHaveDBRole(user, SBDBUser.VMY_DBROLE_DB_DATAWRITER, conn).ReturnValue)
        Assert.Equal(user, SBDBUser.ReturnUserNameInDB(login, conn).ReturnValue)
        Assert.Equal(login, SBDBUser.ReturnUserLoginName(user, conn).ReturnValue)
        ' Changing the password takes the old one; the login with the new password below proves
        ' that it changed.
        Assert.True(SBDBUser.ChangeLoginPassword(login, "Secret#1", "Secret#2", conn, SBDBUser.UserLevel.Server).ReturnValue)
        Dim userConn As SqlConnection = Nothing
        Assert.True(SBDB.OpenConnection(userConn, ConnectionString(login, "Secret#2")).ReturnValue)
        SBDB.CloseConnection(userConn)

        ' One user is expected to be migrated, after which that user has no server login, so its
        ' login name reads "".
        Assert.Equal(1, SBDBUser.MigrateUsersToContainedDatabase(conn, SBDBUser.VMY_DBROLE_DB_DATAREADER))
        Assert.Equal("", SBDBUser.ReturnUserLoginName(user, conn).ReturnValue)
        Assert.True(SBDBUser.DeleteLogin(login, user, SBDBUser.pnuLoginType.pniSQLServer, True, conn, SBDBUser.UserLevel.Server).ReturnValue)
        Assert.False(SBDBUser.DoesLoginExist(login, SBDBUser.pnuLoginType.pniSQLServer, conn).ReturnValue)
    End Sub

    <Fact>
    Public Sub ABadPasswordIsRefused()
        Dim login As String = "p" & database.Substring(1, 8)
        Assert.False(SBDBUser.AddNewLogin(login, "Secret#1", SBDBUser.pnuLoginType.pniSQLServer, database, conn, SBDBUser.UserLevel.Server).HasError)
        ' A wrong old password gives False and sets HasError.
        Dim changed = SBDBUser.ChangeLoginPassword(login, "Wrong#1", "Secret#2", conn, SBDBUser.UserLevel.Server)
        Assert.False(changed.ReturnValue)
        Assert.True(changed.HasError)
        Dim userConn As SqlConnection = Nothing
        ' The password was never changed, so the new one is refused with 18456, the login-failed
        ' error number.
        Dim opened = SBDB.OpenConnection(userConn, ConnectionString(login, "Secret#2"))
        Assert.False(opened.ReturnValue)
        Assert.Equal(18456, opened.SBErr.ErrorNumber)
    End Sub

End Class
