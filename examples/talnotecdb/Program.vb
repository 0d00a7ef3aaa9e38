Imports System.Data.SqlClient
Imports talnotec.Common.Bus
Imports talnotec.db
Imports talnotec.db.SQL
Imports talnotec.db.User

' Runs each job of talnotecdb against the SQL Server stand-in (stubs/SqlServer) and prints what came back.
' The port comes from SQLSERVER_STANDIN_PORT (default 14330), the sa password from the stand-in's README.
Module Program

    Sub Main()
        ' The variable's value is kept whenever it is set, and 14330 is used only when
        ' GetEnvironmentVariable returns Nothing.
        Dim port As String = If(Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT"), "14330")
        ' String.Format fills only {0}. The |USER| and |PASSWORD| tokens are left for
        ' GenerateConnectionString, and the same template is reused below to connect as bob.
        Const template As String = "Data Source=127.0.0.1,{0};Initial Catalog=shop;User ID=|USER|;Password=|PASSWORD|;Pooling=false"
        Dim cs As String = SBDB.GenerateConnectionString(String.Format(template, port), "sa", "StandIn#2024")
        Console.WriteLine("Connection string: " & cs)
        Console.WriteLine("Password 'abc123' valid: " & SBDB.IsValidPassword("abc123") & ", '123456' valid: " & SBDB.IsValidPassword("123456"))

        ' Every later call uses conn, so OpenConnection has to hand the opened connection back
        ' through this argument.
        Dim conn As SqlConnection = Nothing
        Show("OpenConnection", SBDB.OpenConnection(conn, cs))

        ' A script of batches split on GO; the tag {T} is replaced on every line.
        SBDB.ExecuteScriptNonQuery(conn,
            "CREATE TABLE {T} (ID int PRIMARY KEY, Code nvarchar(10) UNIQUE, Name nvarchar(50), Active bit)" & vbLf & "GO" & vbLf &
            "INSERT INTO {T} VALUES (1, 'A', 'Apple', 1)" & vbLf & "go" & vbLf & "INSERT INTO {T} VALUES (2, 'B', 'Banana', 1)",
            New Dictionary(Of String, String) From {{"{T}", "Item"}})
        ' The statement uses the literal False instead of 0, and the count printed next shows
        ' whether row B ended up inactive.
        Show("SQLExecute (DAO False)", SBDB.SQLExecute("UPDATE Item SET Active = False WHERE Code = 'B';", conn))
        Show("Active items", SBDB.ReadOneValueFromDBWithQuery("SELECT COUNT(*) FROM Item WHERE Active = 1", conn))
        ' No step creates Missing, so this line shows the error branch of Show.
        Show("SQL error", SBDB.SQLExecute("DELETE FROM Missing", conn))
        ' ID 1 came from the script, so this insert breaks the primary key.
        Show("Duplicate key", SBDB.SQLExecute("INSERT INTO Item VALUES (1, 'X', 'Again', 1)", conn))

        ' Next free ID and update-or-insert.
        Dim lastID As Integer = 0
        ' <INSERTID> marks where the new key goes, and Item and ID name the table and key column.
        ' lastID starts at 0 and is printed after the call.
        Dim inserted = SBDB.SQLExecuteInsertID("INSERT INTO Item VALUES (<INSERTID>, 'C', 'Cherry', 1)", "Item", "ID", lastID, conn)
        Console.WriteLine("SQLExecuteInsertID: error {0}, new ID {1}", inserted.SBErr.ErrorNumber, lastID)
        Show("GetMaxID", SBDB.GetMaxID("Item", "ID", conn))
        Dim insert As New SqlCommand("INSERT INTO Item (ID, Code, Name, Active) VALUES (@ID, @Code, @Name, 1)", conn)
        Dim update As New SqlCommand("UPDATE Item SET Name = @Name WHERE Code = @Code", conn)
        For Each cmd In {insert, update}
            For Each column In {"ID", "Code", "Name"}
                ' A parameter is added only when the command text names it, so insert gets @ID,
                ' @Code and @Name and update gets only @Code and @Name. The last argument binds
                ' each parameter to the row column of the same name.
                If cmd.CommandText.Contains("@" & column) Then cmd.Parameters.Add("@" & column, If(column = "ID", SqlDbType.Int, SqlDbType.NVarChar), 50, column)
            Next
        Next
        ' WHERE 1 = 0 returns no rows but keeps the columns ID, Code and Name, which gives an
        ' empty table to fill by hand in that order.
        Dim rows As DataTable = SBDB.GetDataTable("SELECT ID, Code, Name FROM Item WHERE 1 = 0", conn).ReturnValue
        rows.Rows.Add(0, "D", "Date")
        Show("CommandExecuteInsertID", SBDB.CommandExecuteInsertID(insert, rows.DefaultView, "Item", "ID", Nothing, True))
        rows.Rows.Clear()
        ' Code A exists from the script and F does not, so the update's WHERE clause matches one
        ' row of the view and not the other.
        rows.Rows.Add(0, "A", "Apricot")
        rows.Rows.Add(0, "F", "Fig")
        Show("CommandExecuteUpdateOrInsert", SBDB.CommandExecuteUpdateOrInsert(update, insert, rows.DefaultView, "Item", "ID", Nothing, True))
        ' reader(0) to reader(2) follow the SELECT order, and Using disposes the reader after the
        ' loop.
        Using reader = SBDB.FillDataReader("SELECT ID, Code, Name FROM Item ORDER BY ID", conn).ReturnValue
            While reader.Read()
                Console.WriteLine("  row: {0} {1} {2}", reader(0), reader(1), reader(2))
            End While
        End Using

        ' Logins, users, roles and passwords.
        Dim version = SBDBUser.ReturnSQLServerVersion(conn).ReturnValue
        ' The server version read here is passed to the login and grant calls that take it.
        Console.WriteLine("Server version: " & version.ToString() & ", logged in as " & SBDBUser.ReturnLoggedInLogin(conn).ReturnValue)
        Show("AddLoginToServer bob", SBDBUser.AddLoginToServer(version, "bob", "Secret#1", SBDBUser.pnuLoginType.pniSQLServer, "shop", False, conn, Nothing))
        Show("DoesLoginExist bob", SBDBUser.DoesLoginExist("bob", SBDBUser.pnuLoginType.pniSQLServer, conn))
        Show("GrantUserAccessToDatabase", SBDBUser.GrantUserAccessToDatabase(version, "bob", "bobuser", conn))
        Show("GrantUserReadAndWriteAccessToDatabase", SBDBUser.GrantUserReadAndWriteAccessToDatabase("bobuser", conn))
        Show("AddDBRoleToUser db_owner", SBDBUser.AddDBRoleToUser("bobuser", SBDBUser.VMY_DBROLE_DB_OWNER, conn))
        Show("DoesUserHaveDBRole db_datawriter", SBDBUser.DoesUserHaveDBRole("bobuser", SBDBUser.VMY_DBROLE_DB_DATAWRITER, conn))
        Show("RemoveDBRoleFromUser db_owner", SBDBUser.RemoveDBRoleFromUser("bobuser", SBDBUser.VMY_DBROLE_DB_OWNER, conn))
        Show("ReturnUserNameInDB bob", SBDBUser.ReturnUserNameInDB("bob", conn))
        Show("ChangeLoginPassword bob", SBDBUser.ChangeLoginPassword("bob", "Secret#1", "Secret#2", conn, SBDBUser.UserLevel.Server))
        ' Each attempt opens a new session because pooling is off, so the results show which of
        ' the two passwords the changed login accepts.
        For Each pw In {"Secret#1", "Secret#2"}
            Dim bobConn As SqlConnection = Nothing
            Show("Connect as bob with " & pw, SBDB.OpenConnection(bobConn, SBDB.GenerateConnectionString(String.Format(template, port), "bob", pw)))
            SBDB.CloseConnection(bobConn)
        Next
        Show("AddNewLogin carl (contained)", SBDBUser.AddNewLogin("carl", "Pw#12345", SBDBUser.pnuLoginType.pniSQLServer, Nothing, conn, SBDBUser.UserLevel.Contained))
        Console.WriteLine("Migrated to contained: " & SBDBUser.MigrateUsersToContainedDatabase(conn, SBDBUser.VMY_DBROLE_DB_DATAREADER))
        ' sp_helpuser lists each database user with its role and login, which shows the effect of
        ' the grants and the migration.
        For Each user As DataRow In SBDB.GetDataTable("EXEC sp_helpuser", conn).ReturnValue.Rows
            Console.WriteLine("  user: {0} role: {1} login: {2}", user("UserName"), user("RoleName"), user("LoginName"))
        Next
        Show("DeleteLogin bob", SBDBUser.DeleteLogin("bob", "bobuser", SBDBUser.pnuLoginType.pniSQLServer, True, conn, SBDBUser.UserLevel.Server))
        ' carl is dropped at the Contained level it was created with.
        Show("DropLogin carl", SBDBUser.DropLogin("carl", SBDBUser.pnuLoginType.pniSQLServer, conn, SBDBUser.UserLevel.Contained))
        SBDB.CloseConnection(conn)
        Console.WriteLine("Closed: " & conn.State.ToString())

        ' No server needed: DAO SQL translation and XML ID lists.
        Console.WriteLine("DAO to SQL Server: " & SBDBSQL.DBDAOSQLToADO("SELECT IIF(Active=True,'yes','no') AS TrueText FROM Item", SBConst.SBADODatabaseType.SQLServer))
        Console.WriteLine("Guid list: " & clsBSBXmlParameter.MakeGuidIDListXmlString({Guid.Empty}))
    End Sub

    Private Sub Show(Of T)(label As String, result As SBFunctionResult(Of T))
        ' CObj gives If a common type for the error text and the generic ReturnValue.
        Console.WriteLine("{0}: {1}", label, If(result.HasError, "error " & result.SBErr.ErrorNumber & " " & result.SBErr.ErrorText, CObj(result.ReturnValue)))
    End Sub

    Private Sub Show(label As String, result As SBSQLClientFunctionResult)
        ' SBSQLClientFunctionResult carries its error in SBSQLErr rather than SBErr, so it needs
        ' its own overload.
        Console.WriteLine("{0}: {1}", label, If(result.HasError, "error " & result.SBSQLErr.SQLErrorNumber & " " & result.SBSQLErr.SQLErrorMessage, CStr(result.ReturnValue)))
    End Sub

End Module
