' Creates, checks and removes SQL Server logins, database users and role memberships, and moves
' existing users into a contained database. Most operations come in two overloads, one for an
' OleDbConnection and one for a SqlConnection; each builds a T-SQL string and runs it through
' SBDB.SQLExecute, SBDB.FillDataReader or the local SQLExecute. The outcome is folded into an
' SBFunctionResult or SBSQLClientFunctionResult, so most callers read HasError and SBErr rather
' than catching exceptions. The UserLevel argument chooses between server-level statements
' (logins, sp_revokedbaccess, sp_password) and contained-database statements (CREATE, ALTER or
' DROP USER). The version-aware methods take the pnuSQLServerVersion that ReturnSQLServerVersion
' produces, and the migration methods run sp_migrate_user_to_contained once per user on the
' caller's open connection.
Imports System.Data.OleDb
Imports System.Text
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports talnotec.Common.Bus
Imports talnotec.db.SQL

Namespace User
''' <summary>
''' Every member is Shared, so the class is used without an instance and keeps no state between
''' calls; each call depends only on its arguments and the connection it is given.
''' </summary>
Public Class SBDBUser

    ''' <summary>
    ''' Chooses how a login is created or dropped: pniSQLServer leads to password-based statements
    ''' (sp_addlogin, CREATE LOGIN, sp_droplogin), while the NT values lead to sp_grantlogin or
    ''' sp_revokelogin.
    ''' </summary>
    Public Enum pnuLoginType
        pniNTLogin
        pniNTGroup
        pniSQLServer
    End Enum

    ''' <summary>
    ''' Filled by ReturnSQLServerVersion from the server's major version number; AddLoginToServer
    ''' and GrantUserAccessToDatabase treat eniUnKnown the same as eniSQL2000 and use the older
    ''' system procedures for both.
    ''' </summary>
    Public Enum pnuSQLServerVersion
        eniUnKnown
        eniSQL2000
        eniSQL2005
        eniSQL2008
        eniSQL2012
        eniSQL2014
        eniSQL2016
        eniSQL2017
    End Enum

    ''' <summary>
    ''' Server works with server logins and the procedures that act on them; Contained works
    ''' directly with database users through CREATE, ALTER and DROP USER, with no server login
    ''' involved.
    ''' </summary>
    Public Enum UserLevel
        Server
        Contained
    End Enum

    ''' <summary>
    ''' Fixed role names that are passed as the role argument of sp_addrolemember and the role-check
    ''' procedures; the grant methods in this class add the data-reader and data-writer roles.
    ''' </summary>
    Public Const VMY_DBROLE_DB_OWNER = "db_owner"
    Public Const VMY_DBROLE_DB_DATAREADER = "db_datareader"
    Public Const VMY_DBROLE_DB_DATAWRITER = "db_datawriter"
    Public Const VMY_DBROLE_DB_ACCESSADMIN = "db_accessadmin"
    Public Const VMY_DBROLE_DB_SECURITYADMIN = "db_securityadmin"
    Public Const VMY_SRVROLE_SYSADMIN = "sysadmin"
    Public Const VMY_SRVROLE_SECURITYADMIN = "securityadmin"
    ''' <summary>
    ''' Removes a database user from a role with sp_droprolemember, and returns True when the
    ''' execution reports no error. On error it returns False and copies the error from the
    ''' execution result.
    ''' </summary>
    Public Shared Function RemoveDBRoleFromUser(ByVal vUserName As String, ByVal vRole As String, ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Boolean)
        Dim SBresult As New SBFunctionResult(Of Boolean)
        Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_droprolemember @rolename = " & SBFormat.BusToSQL_S_DB(vRole) &
                                                          ", @membername =" & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
            If Not sbFuncResultLong.HasError Then
                SBresult.ReturnValue = True
            Else
                SBresult.ReturnValue = False
                SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Does the same as the OleDb overload, but on a SqlConnection. Both arguments are quoted with
    ''' BusToSQL_S_DB.
    ''' </summary>
    Public Shared Function RemoveDBRoleFromUser(ByVal vUserName As String, ByVal vRole As String, ByVal voConnection As SqlClient.SqlConnection) As SBFunctionResult(Of Boolean)
        Dim SBresult As New SBFunctionResult(Of Boolean)
        Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_droprolemember @rolename = " & SBFormat.BusToSQL_S_DB(vRole) &
                                                  ", @membername =" & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
            If Not sbFuncResultLong.HasError Then
                SBresult.ReturnValue = True
            Else
                SBresult.ReturnValue = False
                SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Adds a database user to a role with sp_addrolemember. If the execution fails but its
    ''' ErrorText is Nothing, this method sets neither the return value nor the error, so the result
    ''' only shows the value it was built with.
    ''' </summary>
    Public Shared Function AddDBRoleToUser(ByVal vUserName As String, ByVal vRole As String, ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Boolean)
        Dim SBresult As New SBFunctionResult(Of Boolean)
        Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_addrolemember @rolename = " & SBFormat.BusToSQL_S_DB(vRole) &
                                                         ", @membername =" & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
            If Not sbFuncResultLong.HasError Then
                SBresult.ReturnValue = True
            Else
                If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                    SBresult.ReturnValue = False
                    SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                End If
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' The SqlConnection form of AddDBRoleToUser. The member name here goes through
    ''' BusToSql_LoginObjectString rather than BusToSQL_S_DB, so it is formatted as a login object
    ''' name.
    ''' </summary>
    Public Shared Function AddDBRoleToUser(
        ByVal vUserName As String,
        ByVal vRole As String,
        ByVal voConnection As SqlClient.SqlConnection) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)
        Using sbFuncResultLong = SBDB.SQLExecute(
            "EXEC sp_addrolemember @rolename = " & SBFormat.BusToSQL_S_DB(vRole) & ", @membername = " &
            SBFormat.BusToSql_LoginObjectString(vUserName, True), voConnection)

            If Not sbFuncResultLong.HasError Then
                SBresult.ReturnValue = True
            Else
                If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                    SBresult.ReturnValue = False
                    SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                End If
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Keeps the older three-argument signature by delegating with vCheckFromMasterSysLogins set to
    ''' False, so the sp_helplogins query is used.
    ''' </summary>
    Public Shared Function DoesLoginExist(ByVal vLogin As String, ByVal vLoginType As pnuLoginType,
                                          ByVal voConnection As SqlClient.SqlConnection) As SBFunctionResult(Of Boolean)

        Return DoesLoginExist(vLogin, vLoginType, voConnection, False)
    End Function
    ''' <summary>
    ''' Reports True as soon as the chosen query returns at least one row. Only the first Read is
    ''' checked, so it makes no difference how many rows come back.
    ''' </summary>
    Public Shared Function DoesLoginExist(ByVal vLogin As String, ByVal vLoginType As pnuLoginType,
                                          ByVal voConnection As SqlClient.SqlConnection, ByVal vCheckFromMasterSysLogins As Boolean) As SBFunctionResult(Of Boolean)

        ' Starts at False, so a query that returns no rows, or that fails, leaves the answer
        ' False.
        Dim SBresult As New SBFunctionResult(Of Boolean)(False)

        Dim sql As String
        ' One path queries master..syslogins directly for an exact loginname match. The other runs
        ' sp_helplogins and counts any returned row as proof the login exists.
        If vCheckFromMasterSysLogins Then
            sql = "select loginname as LoginExists from master..syslogins WHERE loginname = " &
            SBFormat.BusToSQL_S_DB(vLogin, Nothing, True)
        Else
            sql = "sp_helplogins " & SBFormat.BusToSql_LoginObjectString(vLogin, True)
        End If

        Using sbfuncResultrader = SBDB.FillDataReader(sql, voConnection)
            If Not sbfuncResultrader.HasError Then
                ' The reader is disposed here, inside the outer Using, so it is closed before the
                ' wrapper result is disposed.
                Using rd As SqlClient.SqlDataReader = sbfuncResultrader.ReturnValue
                    If rd.Read Then
                        SBresult.ReturnValue = True
                    End If
                End Using
            Else
                SBresult.SBErr.SetError(sbfuncResultrader.SBErr)
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' The OleDb form always uses sp_helplogins, and quotes the login with BusToSQL_S_DB rather
    ''' than the login-object formatting used by the SqlConnection overload.
    ''' </summary>
    Public Shared Function DoesLoginExist(ByVal vLogin As String, ByVal vLoginType As pnuLoginType, ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Boolean)
        Dim SBresult As New SBFunctionResult(Of Boolean)(False)

        Dim rdr As OleDbDataReader

        Using sbfuncResultrader = SBDB.FillDataReader("sp_helplogins " & SBFormat.BusToSQL_S_DB(vLogin), voConnection)
            If Not sbfuncResultrader.HasError Then
                rdr = sbfuncResultrader.ReturnValue
                If rdr.Read Then
                    SBresult.ReturnValue = True
                End If

                ' The reader is closed explicitly because, unlike the SqlConnection overload, it
                ' is not wrapped in its own Using block.
                rdr.Close()
            Else
                SBresult.SBErr.SetError(sbfuncResultrader.SBErr)
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Creates a principal according to login type and level: an SQL Server login at server level
    ''' uses sp_addlogin; at contained level it uses CREATE USER; NT logins use sp_grantlogin. The
    ''' result starts as True and this method never sets it to False, so callers must check HasError
    ''' to detect failure.
    ''' </summary>
    Public Shared Function AddNewLogin(ByVal vLogin As String, ByVal vPassword As String,
                                       ByVal vLoginType As pnuLoginType, ByVal vDefaultDatabase As String,
                                       ByVal voConnection As OleDbConnection, ByVal userLevel As UserLevel) As SBFunctionResult(Of Boolean)
        Dim SBresult As New SBFunctionResult(Of Boolean)(True)
        Try
            Dim sql As String
            ' vLoginType is checked before userLevel, so for NT logins the userLevel value is
            ' never looked at and sp_grantlogin is always used.
            If vLoginType = pnuLoginType.pniSQLServer Then
                If userLevel = Db.User.SBDBUser.UserLevel.Server Then
                    sql = "EXEC sp_addlogin " & SBFormat.BusToSQL_S_DB(vLogin) & ", " & SBFormat.BusToSQL_S_DB(vPassword) & ", " & SBFormat.BusToSQL_S_DB(vDefaultDatabase)
                ElseIf userLevel = Db.User.SBDBUser.UserLevel.Contained Then
                    ' A password that is Nothing or empty produces CREATE USER with no WITH
                    ' PASSWORD clause; any other value adds WITH PASSWORD.
                    If String.IsNullOrEmpty(vPassword) Then
                        sql = "CREATE USER " & SBFormat.BusToSQL_S_DB(vLogin)
                    Else
                        sql = "CREATE USER " & SBFormat.BusToSQL_S_DB(vLogin) & " WITH PASSWORD=" & SBFormat.BusToSQL_S_DB(vPassword)
                    End If
                Else
                    ' Thrown inside the Try, so it is caught by the general Exception handler
                    ' below and returned as an error, not raised to the caller.
                    Throw New ArgumentException("Invalid UserLevel", "userLevel")
                End If
            Else
                sql = "sp_grantlogin " & SBFormat.BusToSQL_S_DB(vLogin)
            End If
            Using sbFuncResultLong = SBDB.SQLExecute(sql, voConnection)
                If sbFuncResultLong.HasError Then
                    If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                        SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                    End If
                End If
            End Using
        Catch myoledbE As OleDbException
            SBresult.SBErr.SetError(myoledbE)
        Catch e As Exception
            SBresult.SBErr.SetError(e)
        End Try

        Return SBresult
    End Function
    ''' <summary>
    ''' Mirrors the OleDb AddNewLogin line for line, except that it catches SqlException instead of
    ''' OleDbException.
    ''' </summary>
    Public Shared Function AddNewLogin(ByVal vLogin As String, ByVal vPassword As String,
                                       ByVal vLoginType As pnuLoginType, ByVal vDefaultDatabase As String,
                                       ByVal voConnection As SqlClient.SqlConnection,
                                       ByVal userLevel As UserLevel) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)(True)
        Try
            Dim sql As String
            If vLoginType = pnuLoginType.pniSQLServer Then
                If userLevel = Db.User.SBDBUser.UserLevel.Server Then
                    sql = "EXEC sp_addlogin " & SBFormat.BusToSQL_S_DB(vLogin) & ", " & SBFormat.BusToSQL_S_DB(vPassword) & ", " & SBFormat.BusToSQL_S_DB(vDefaultDatabase)
                ElseIf userLevel = Db.User.SBDBUser.UserLevel.Contained Then
                    If String.IsNullOrEmpty(vPassword) Then
                        sql = "CREATE USER " & SBFormat.BusToSQL_S_DB(vLogin)
                    Else
                        sql = "CREATE USER " & SBFormat.BusToSQL_S_DB(vLogin) & " WITH PASSWORD=" & SBFormat.BusToSQL_S_DB(vPassword)
                    End If
                Else
                    Throw New ArgumentException("Invalid UserLevel", "userLevel")
                End If
            Else
                sql = "sp_grantlogin " & SBFormat.BusToSQL_S_DB(vLogin)
            End If
            Using sbFuncResultLong = SBDB.SQLExecute(sql, voConnection)
                If sbFuncResultLong.HasError Then
                    If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                        SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                    End If
                End If
            End Using
        Catch sqlexml As SqlClient.SqlException
            SBresult.SBErr.SetError(sqlexml)
        Catch e As Exception
            SBresult.SBErr.SetError(e)
        End Try

        Return SBresult
    End Function

    ''' <summary>
    ''' Builds the create-login statement that fits the server version and runs it through the local
    ''' SQLExecute, so it can take part in the caller's transaction. For example, a SQL Server login
    ''' on eniSQL2016 with an empty default database and vCheckPolicy False gives "CREATE LOGIN
    ''' &lt;login&gt; WITH PASSWORD = &lt;pwd&gt;, CHECK_POLICY = OFF".
    ''' </summary>
    Public Shared Function AddLoginToServer(
        ByVal vServerVersion As pnuSQLServerVersion,
        ByVal vLogin As String, ByVal vPassword As String,
        ByVal vLoginType As pnuLoginType,
        ByVal vDefaultDatabase As String,
        ByVal vCheckPolicy As Boolean,
        ByVal voConnection As SqlConnection,
        ByVal voTransAction As SqlTransaction) As SBSQLClientFunctionResult

        Dim sb As String
        Select Case vServerVersion

            ' Both unknown and 2000 servers use the older procedures; this is the only branch that
            ' passes vDefaultDatabase as a plain positional argument.
            Case pnuSQLServerVersion.eniUnKnown, pnuSQLServerVersion.eniSQL2000
                If vLoginType = pnuLoginType.pniSQLServer Then
                    sb = "EXEC sp_addlogin " & SBFormat.BusToSQL_S_DB(vLogin) & ", " & SBFormat.BusToSQL_S_DB(vPassword) & ", " & SBFormat.BusToSQL_S_DB(vDefaultDatabase)
                Else
                    sb = "sp_grantlogin " & SBFormat.BusToSQL_S_DB(vLogin)
                End If

            Case Else
                If vLoginType = pnuLoginType.pniSQLServer Then
                    Dim builder As New StringBuilder
                    builder.Append("CREATE LOGIN " & SBFormat.BusToSql_LoginObjectString(vLogin, True))
                    builder.Append(" WITH PASSWORD = " & SBFormat.BusToSQL_S_DB(vPassword))
                    ' The DEFAULT_DATABASE clause is added only when the trimmed name is not
                    ' empty; a name made only of spaces is left out, and the server's default
                    ' applies.
                    If Len(Trim(vDefaultDatabase)) <> 0 Then
                        builder.Append(", DEFAULT_DATABASE = " & SBFormat.BusToSql_LoginObjectString(vDefaultDatabase, True))
                    End If
                    ' IIf returns Object, so ToString is needed to join the ON or OFF text into
                    ' the string.
                    builder.Append(", CHECK_POLICY = " & IIf(vCheckPolicy, "ON", "OFF").ToString)

                    sb = builder.ToString
                Else
                    sb = "sp_grantlogin " & SBFormat.BusToSQL_S_DB(vLogin)
                End If
        End Select


        Return SQLExecute(sb, voConnection, voTransAction)

    End Function

    ''' <summary>
    ''' Runs one non-query statement and returns the affected-row count in ReturnValue. Only a
    ''' SqlException is turned into an error result; any other exception raised here passes to the
    ''' caller.
    ''' </summary>
    Public Shared Function SQLExecute(
        ByVal vSQL As String,
        ByVal voConnection As SqlConnection,
        ByVal voTrans As SqlTransaction) As SBSQLClientFunctionResult

        Dim sbres As New SBSQLClientFunctionResult
        Try
            ' The statement is first passed through SBDBSQL.DBDAOSQLToADO, so whatever text
            ' reaches the server is the converted form, not the text built by the caller.
            vSQL = SBDBSQL.DBDAOSQLToADO(vSQL, SBConst.SBADODatabaseType.Tietokanta)
            Using comm As New SqlCommand(vSQL, voConnection)
                ' ADO.NET rejects a command on a connection that has an open local transaction
                ' unless the command is enlisted in it, so the transaction is attached whenever
                ' the caller provides one.
                If Not IsNothing(voTrans) Then
                    comm.Transaction = voTrans
                End If
                sbres.ReturnValue = comm.ExecuteNonQuery()
            End Using

        Catch myoExeption As SqlException
            sbres.SBSQLErr.SetError(myoExeption)
        End Try
        Return sbres
    End Function

    ''' <summary>
    ''' Maps a server login to a database user: sp_grantdbaccess for unknown or 2000 servers, CREATE
    ''' USER ... FOR LOGIN for newer ones. It runs without a transaction.
    ''' </summary>
    Public Shared Function GrantUserAccessToDatabase(
        ByVal vServerVersion As pnuSQLServerVersion,
        ByVal vLogin As String,
        ByVal vUserName As String,
        ByVal voConnection As SqlConnection) As SBSQLClientFunctionResult


        Dim sb As String = ""
        Select Case vServerVersion
            Case pnuSQLServerVersion.eniUnKnown, pnuSQLServerVersion.eniSQL2000
                sb = "EXEC sp_grantdbaccess " & SBFormat.BusToSQL_S_DB(vLogin) & ", " & SBFormat.BusToSQL_S_DB(vUserName)
            Case Else
                sb = "CREATE USER " & SBFormat.BusToSql_LoginObjectString(vUserName, True) & " FOR LOGIN " & _
                    SBFormat.BusToSql_LoginObjectString(vLogin, True)

        End Select

        Return SQLExecute(sb, voConnection, Nothing)

    End Function

    ''' <summary>
    ''' Adds the user to the data-reader role and then to the data-writer role. The writer step runs
    ''' only if the reader step had no error, and the result returned is from whichever step ran
    ''' last.
    ''' </summary>
    Public Shared Function GrantUserReadAndWriteAccessToDatabase(ByVal vUserName As String, ByVal voConnection As SqlConnection) As SBSQLClientFunctionResult

        Dim sbres As SBSQLClientFunctionResult
        sbres = SQLExecute("EXEC sp_addrolemember " & SBFormat.BusToSQL_S_DB(VMY_DBROLE_DB_DATAREADER) & ", " & SBFormat.BusToSql_LoginObjectString(vUserName, True), voConnection, Nothing)

        If Not sbres.HasError Then
            sbres = SQLExecute("EXEC sp_addrolemember " & SBFormat.BusToSQL_S_DB(VMY_DBROLE_DB_DATAWRITER) & ", " & SBFormat.BusToSql_LoginObjectString(vUserName, True), voConnection, Nothing)
        End If
        Return sbres
    End Function

    ''' <summary>
    ''' Reads SERVERPROPERTY('productversion') and maps its major-version prefix to the enum. For
    ''' example, "13.0.x" becomes eniSQL2016; a prefix not listed below, such as "15.", leaves
    ''' eniUnKnown with no error.
    ''' </summary>
    Public Shared Function ReturnSQLServerVersion(ByVal voConnection As SqlConnection) As SBFunctionResult(Of pnuSQLServerVersion)

        Dim SBresult As New SBFunctionResult(Of pnuSQLServerVersion)

        ' eniUnKnown is set first so that both a failed query and an unrecognized version string
        ' return it.
        SBresult.ReturnValue = pnuSQLServerVersion.eniUnKnown

        Using sbfuncresResult = SBDB.ReadOneValueFromDBWithQuery("SELECT SERVERPROPERTY('productversion')", voConnection)
            If Not sbfuncresResult.HasError Then
                Dim version As String = SBFormat.RecoToBus_S(sbfuncresResult.ReturnValue)

                ' Each prefix includes the dot, so "8." cannot match a string such as "80", and
                ' "1" alone never matches "10." through "14.".
                If version.StartsWith("8.") Then
                    SBresult.ReturnValue = pnuSQLServerVersion.eniSQL2000
                ElseIf version.StartsWith("9.") Then
                    SBresult.ReturnValue = pnuSQLServerVersion.eniSQL2005
                ElseIf version.StartsWith("10.") Then
                    SBresult.ReturnValue = pnuSQLServerVersion.eniSQL2008
                ElseIf version.StartsWith("11.") Then
                    SBresult.ReturnValue = pnuSQLServerVersion.eniSQL2012
                ElseIf version.StartsWith("12.") Then
                    SBresult.ReturnValue = pnuSQLServerVersion.eniSQL2014
                ElseIf version.StartsWith("13.") Then
                    SBresult.ReturnValue = pnuSQLServerVersion.eniSQL2016
                ElseIf version.StartsWith("14.") Then
                    SBresult.ReturnValue = pnuSQLServerVersion.eniSQL2017
                End If
            Else
                SBresult.SBErr.SetError(sbfuncresResult.SBErr)
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Removes the database user named by vUserName from the current database with
    ''' sp_revokedbaccess, using login-object formatting for the name.
    ''' </summary>
    Public Shared Function RevokeUserAccess(ByVal vUserName As String, ByVal voConnection As SqlConnection) As SBSQLClientFunctionResult
        Return SQLExecute("EXEC sp_revokedbaccess " & SBFormat.BusToSql_LoginObjectString(vUserName, True), voConnection, Nothing)
    End Function

    ''' <summary>
    ''' Drops a principal: at server level, NT logins use sp_revokelogin and SQL Server logins use
    ''' sp_droplogin; at contained level, vLogin is passed to DROP USER.
    ''' </summary>
    Public Shared Function DropLogin(ByVal vLogin As String, ByVal vLoginType As pnuLoginType, ByVal voConnection As SqlConnection, ByVal userLevel As UserLevel) As SBSQLClientFunctionResult
        Dim sql As String = ""

        Select Case userLevel
            Case Db.User.SBDBUser.UserLevel.Server
                Select Case vLoginType
                    Case pnuLoginType.pniNTLogin, pnuLoginType.pniNTGroup
                        sql = "EXEC sp_revokelogin " & SBFormat.BusToSQL_S_DB(vLogin)
                    Case pnuLoginType.pniSQLServer
                        sql = "EXEC sp_droplogin " & SBFormat.BusToSql_LoginObjectString(vLogin, True)
                End Select
            Case Db.User.SBDBUser.UserLevel.Contained
                sql = GetDropUserSqlContained(vLogin)
        End Select


        Return SQLExecute(sql, voConnection, Nothing)
    End Function

    ''' <summary>
    ''' The OleDb DeleteLogin only removes the database-level principal: sp_revokedbaccess on
    ''' vUserName at server level, or DROP USER on vLogin when contained. It never drops the server
    ''' login itself.
    ''' </summary>
    Public Shared Function DeleteLogin(ByVal vLogin As String, ByVal vUserName As String,
                                       ByVal vLoginType As pnuLoginType,
                                       ByVal voConnection As OleDbConnection,
                                       ByVal userLevel As UserLevel) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)(True)
        Dim sql As String = ""

        Select Case userLevel
            Case Db.User.SBDBUser.UserLevel.Server
                sql = "EXEC sp_revokedbaccess " & SBFormat.BusToSQL_S_DB(vUserName)
            Case Db.User.SBDBUser.UserLevel.Contained
                sql = GetDropUserSqlContained(vLogin)
        End Select

        ' A run without HasError is still treated as a failure when its ErrorNumber is not zero. A
        ' run with HasError but an ErrorText of Nothing is ignored, and the result stays True.
        Using sbFuncResultLong = SBDB.SQLExecute(sql, voConnection)
            If Not sbFuncResultLong.HasError Then
                If sbFuncResultLong.SBErr.ErrorNumber <> 0 Then
                    SBresult.ReturnValue = False
                    SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                End If
            Else
                If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                    SBresult.ReturnValue = False
                    SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                End If
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Removes the database user first (revoke access, or DROP USER on vUserName when contained).
    ''' Only when that succeeds, the level is Server and vForceDelete is True, it also drops the
    ''' server login. The login drop goes after the user removal, so the login is never removed
    ''' while its database user stays in place.
    ''' </summary>
    Public Shared Function DeleteLogin(ByVal vLogin As String, ByVal vUserName As String, ByVal vLoginType As pnuLoginType, ByVal vForceDelete As Boolean, ByVal voConnection As SqlConnection, ByVal userLevel As UserLevel) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)(True)
        Dim sql As String = ""

        Select Case userLevel
            Case Db.User.SBDBUser.UserLevel.Server
                sql = "EXEC sp_revokedbaccess " & SBFormat.BusToSql_LoginObjectString(vUserName, True)
            Case Db.User.SBDBUser.UserLevel.Contained
                sql = GetDropUserSqlContained(vUserName)
        End Select

        Using sbFuncResultLong = SBDB.SQLExecute(sql, voConnection)
            If Not sbFuncResultLong.HasError Then
                If sbFuncResultLong.SBErr.ErrorNumber <> 0 Then
                    SBresult.ReturnValue = False
                    SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                End If
            Else
                If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                    SBresult.ReturnValue = False
                    SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                End If
            End If
        End Using


        ' Contained users have no server login to drop, so this second step is limited to the
        ' Server level.
        If Not SBresult.HasError Then
            If userLevel = Db.User.SBDBUser.UserLevel.Server Then
                If vForceDelete Then
                    Select Case vLoginType
                        Case pnuLoginType.pniNTLogin, pnuLoginType.pniNTGroup
                            sql = "EXEC sp_revokelogin " & SBFormat.BusToSQL_S_DB(vLogin)
                        Case pnuLoginType.pniSQLServer
                            sql = "EXEC sp_droplogin " & SBFormat.BusToSql_LoginObjectString(vLogin, True)
                    End Select

                    Using sbFuncResultLong = SBDB.SQLExecute(sql, voConnection)
                        If Not sbFuncResultLong.HasError Then
                            If sbFuncResultLong.SBErr.ErrorNumber <> 0 Then
                                SBresult.ReturnValue = False
                                SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                            End If
                        Else
                            If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                                SBresult.ReturnValue = False
                                SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                            End If
                        End If
                    End Using
                End If
            End If
        End If
        Return SBresult

    End Function

    ''' <summary>
    ''' Keeps the five-argument signature by delegating with vForceDelete set to False, which
    ''' removes only the database user.
    ''' </summary>
    Public Shared Function DeleteLogin(ByVal vLogin As String, ByVal vUserName As String, ByVal vLoginType As pnuLoginType, ByVal voConnection As SqlConnection, ByVal userLevel As UserLevel) As SBFunctionResult(Of Boolean)
        Return DeleteLogin(vLogin, vUserName, vLoginType, False, voConnection, userLevel)
    End Function

    ''' <summary>
    ''' Produces the DROP USER statement shared by DropLogin and both DeleteLogin overloads at
    ''' contained level.
    ''' </summary>
    Private Shared Function GetDropUserSqlContained(ByVal user As String) As String
        Return "DROP USER " & SBFormat.BusToSQL_S_DB(user)
    End Function

    ''' <summary>
    ''' Keeps the older signature by delegating with vAddReadAndWriteRights set to True, so the
    ''' data-reader and data-writer roles are always added.
    ''' </summary>
    Public Shared Function GrantLoginAccessToDatabase(
        ByVal vLogin As String, ByVal vUserName As String,
        ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Boolean)

        Return GrantLoginAccessToDatabase(vLogin, vUserName, voConnection, True)
    End Function

    ''' <summary>
    ''' Runs sp_grantdbaccess, then optionally adds the data-reader role and then the data-writer
    ''' role. Each step runs only while ReturnValue is still True, so the first recorded failure
    ''' stops the rest of the chain.
    ''' </summary>
    Public Shared Function GrantLoginAccessToDatabase(
        ByVal vLogin As String, ByVal vUserName As String,
        ByVal voConnection As OleDbConnection, ByVal vAddReadAndWriteRights As Boolean) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)(True)
        Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_grantdbaccess " & SBFormat.BusToSQL_S_DB(vLogin) & ", " & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
            ' A failed grant whose ErrorText is Nothing is not recorded; ReturnValue stays True
            ' and the role steps still run.
            If sbFuncResultLong.HasError Then
                If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                    SBresult.ReturnValue = False
                    SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                End If
            End If
        End Using

        If vAddReadAndWriteRights Then
            If SBresult.ReturnValue Then
                Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_addrolemember " & SBFormat.BusToSQL_S_DB(VMY_DBROLE_DB_DATAREADER) & ", " & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
                    If sbFuncResultLong.HasError Then
                        If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                            SBresult.ReturnValue = False
                            SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                        End If
                    End If
                End Using
            End If
            If SBresult.ReturnValue Then
                Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_addrolemember " & SBFormat.BusToSQL_S_DB(VMY_DBROLE_DB_DATAWRITER) & ", " & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
                    If sbFuncResultLong.HasError Then
                        If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                            SBresult.ReturnValue = False
                            SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                        End If
                    End If
                End Using

            End If

        End If

        Return SBresult
    End Function

    Public Shared Function GrantLoginAccessToDatabase(ByVal vLogin As String, ByVal vUserName As String, ByVal voConnection As SqlConnection) As SBFunctionResult(Of Boolean)
        Return GrantLoginAccessToDatabase(vLogin, vUserName, voConnection, True)
    End Function

    ''' <summary>
    ''' The SqlConnection form of the same three-step chain, with the same
    ''' stop-on-first-recorded-failure rule and the same BusToSQL_S_DB quoting of the user name.
    ''' </summary>
    Public Shared Function GrantLoginAccessToDatabase(ByVal vLogin As String, ByVal vUserName As String, ByVal voConnection As SqlConnection, ByVal vAddReadAndWriteRights As Boolean) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)(True)
        Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_grantdbaccess " & SBFormat.BusToSQL_S_DB(vLogin) & ", " & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
            If sbFuncResultLong.HasError Then
                If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                    SBresult.ReturnValue = False
                    SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                End If
            End If
        End Using

        If vAddReadAndWriteRights Then
            If SBresult.ReturnValue Then
                Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_addrolemember " & SBFormat.BusToSQL_S_DB(VMY_DBROLE_DB_DATAREADER) & ", " & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
                    If sbFuncResultLong.HasError Then
                        If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                            SBresult.ReturnValue = False
                            SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                        End If
                    End If
                End Using
            End If
            If SBresult.ReturnValue Then
                Using sbFuncResultLong = SBDB.SQLExecute("EXEC sp_addrolemember " & SBFormat.BusToSQL_S_DB(VMY_DBROLE_DB_DATAWRITER) & ", " & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
                    If sbFuncResultLong.HasError Then
                        If Not IsNothing(sbFuncResultLong.SBErr.ErrorText) Then
                            SBresult.ReturnValue = False
                            SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
                        End If
                    End If
                End Using
            End If
        End If


        Return SBresult

    End Function

    ''' <summary>
    ''' Changes a password. At server level it uses sp_password with the old password, the new
    ''' password and the login. At contained level it uses ALTER USER ... WITH PASSWORD, which takes
    ''' no old password, so vVanhaSalasana is ignored there.
    ''' </summary>
    Public Shared Function ChangeLoginPassword(ByVal vLogin As String,
                                               ByVal vVanhaSalasana As String,
                                               ByVal vUusiSalasana As String,
                                               ByVal voConnection As OleDbConnection,
                                               ByVal userLevel As UserLevel) As SBFunctionResult(Of Boolean)


        Dim SBresult As New SBFunctionResult(Of Boolean)
        Dim sql As String = ""
        Select Case userLevel
            Case Db.User.SBDBUser.UserLevel.Server
                Dim sql_build As New StringBuilder
                sql_build.Append("EXEC sp_password ")
                ' A value spelled NULL in any letter case is sent as the bare SQL NULL keyword,
                ' not as a quoted string, so the caller can leave the old password unspecified.
                If UCase(vVanhaSalasana) = "NULL" Then
                    sql_build.Append("NULL")
                Else
                    sql_build.Append(SBFormat.BusToSQL_S_DB(vVanhaSalasana))
                End If
                sql_build.Append(", " & SBFormat.BusToSQL_S_DB(vUusiSalasana) & ", ")
                sql_build.Append(SBFormat.BusToSQL_S_DB(vLogin))

                sql = sql_build.ToString
            Case Db.User.SBDBUser.UserLevel.Contained
                sql = GetAlterUserSqlContained(vLogin, vUusiSalasana)
        End Select

        Using sbFuncResultLong = SBDB.SQLExecute(sql, voConnection)
            If Not sbFuncResultLong.HasError Then
                SBresult.ReturnValue = True
            Else
                SBresult.ReturnValue = False
                SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Builds the contained-level password change; BusToSQL_S_DB formats both the user name and the
    ''' password.
    ''' </summary>
    Private Shared Function GetAlterUserSqlContained(ByVal user As String, ByVal password As String) As String
        Return "ALTER USER " & SBFormat.BusToSQL_S_DB(user) & " WITH PASSWORD=" & SBFormat.BusToSQL_S_DB(password)
    End Function

    ''' <summary>
    ''' The same as the OleDb ChangeLoginPassword, except that the login at the end of the
    ''' sp_password call goes through login-object formatting.
    ''' </summary>
    Public Shared Function ChangeLoginPassword(ByVal vLogin As String,
                                               ByVal vVanhaSalasana As String,
                                               ByVal vUusiSalasana As String,
                                               ByVal voConnection As SqlClient.SqlConnection,
                                               ByVal userLevel As UserLevel) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)
        Dim sql As String = ""
        Select Case userLevel
            Case Db.User.SBDBUser.UserLevel.Server
                Dim sql_build As New StringBuilder
                sql_build.Append("EXEC sp_password ")
                If UCase(vVanhaSalasana) = "NULL" Then
                    sql_build.Append("NULL")
                Else
                    sql_build.Append(SBFormat.BusToSQL_S_DB(vVanhaSalasana))
                End If
                sql_build.Append(", " & SBFormat.BusToSQL_S_DB(vUusiSalasana) & ", ")
                sql_build.Append(SBFormat.BusToSql_LoginObjectString(vLogin, True))

                sql = sql_build.ToString
            Case Db.User.SBDBUser.UserLevel.Contained
                sql = GetAlterUserSqlContained(vLogin, vUusiSalasana)
        End Select

        Using sbFuncResultLong = SBDB.SQLExecute(sql, voConnection)
            If Not sbFuncResultLong.HasError Then
                SBresult.ReturnValue = True
            Else
                SBresult.ReturnValue = False
                SBresult.SBErr.SetError(sbFuncResultLong.SBErr)
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Lists the members of a server role with sp_helpsrvrolemember and returns True on the first
    ''' MemberName equal to vLogin. The check ignores case, so "AppUser" matches "appuser".
    ''' </summary>
    Public Shared Function DoesLoginHaveServerRole(ByVal vLogin As String, ByVal vRole As String,
                                                   ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Boolean)


        ' False is kept when the role has no members, when nobody matches, and when the query
        ' fails.
        Dim SBresult As New SBFunctionResult(Of Boolean)(False)
        Dim rdr As OleDbDataReader

        Using sbFuncResultrader = SBDB.FillDataReader("EXEC sp_helpsrvrolemember " & SBFormat.BusToSQL_S_DB(vRole),
                        voConnection)
            If Not sbFuncResultrader.HasError Then
                rdr = sbFuncResultrader.ReturnValue
                Do While rdr.Read
                    If UCase(SBFormat.RecoToBus_S(rdr("MemberName"))) = UCase(vLogin) Then
                        SBresult.ReturnValue = True
                        Exit Do
                    End If
                Loop
                rdr.Close()
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using
        Return SBresult

    End Function

    ''' <summary>
    ''' The SqlConnection form of the server-role check; the reader is disposed by its own Using
    ''' instead of an explicit Close.
    ''' </summary>
    Public Shared Function DoesLoginHaveServerRole(ByVal vLogin As String, ByVal vRole As String,
                                                   ByVal voConnection As SqlClient.SqlConnection) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)(False)
        Using sbfuncResultrader = SBDB.FillDataReader("EXEC sp_helpsrvrolemember " & SBFormat.BusToSQL_S_DB(vRole), voConnection)
            If Not sbfuncResultrader.HasError Then
                Using rd As SqlClient.SqlDataReader = sbfuncResultrader.ReturnValue
                    Do While rd.Read
                        If UCase(SBFormat.RecoToBus_S(rd.Item("MemberName"))) = UCase(vLogin) Then
                            SBresult.ReturnValue = True
                            Exit Do
                        End If
                    Loop
                End Using
            Else
                SBresult.SBErr.SetError(sbfuncResultrader.SBErr)
            End If
        End Using
        Return SBresult
    End Function

    ''' <summary>
    ''' Lists the members of a database role with sp_helprolemember and returns True on the first
    ''' MemberName equal to vUserNameInDB, ignoring case; it looks at database user names, not login
    ''' names.
    ''' </summary>
    Public Shared Function DoesUserHaveDBRole(ByVal vUserNameInDB As String, ByVal vRole As String,
                                              ByVal voConnection As OleDbConnection) As SBFunctionResult(Of Boolean)


        Dim SBresult As New SBFunctionResult(Of Boolean)(False)

        Using sbFuncResultrader = SBDB.FillDataReader("EXEC sp_helprolemember " & SBFormat.BusToSQL_S_DB(vRole), voConnection)
            If Not sbFuncResultrader.HasError Then
                Dim rdr As OleDbDataReader = sbFuncResultrader.ReturnValue
                Do While rdr.Read
                    If UCase(SBFormat.RecoToBus_S(rdr("MemberName"))) = UCase(vUserNameInDB) Then
                        SBresult.ReturnValue = True
                        Exit Do
                    End If
                Loop
                rdr.Close()
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using

        Return SBresult

    End Function


    ''' <summary>
    ''' The SqlConnection form of the database-role check, with the same case-insensitive match and
    ''' the same False default.
    ''' </summary>
    Public Shared Function DoesUserHaveDBRole(ByVal vUserNameInDB As String, ByVal vRole As String,
                                              ByVal voConnection As SqlClient.SqlConnection) As SBFunctionResult(Of Boolean)

        Dim SBresult As New SBFunctionResult(Of Boolean)(False)
        Using sbFuncResultrader = SBDB.FillDataReader("EXEC sp_helprolemember " & SBFormat.BusToSQL_S_DB(vRole), voConnection)
            If Not sbFuncResultrader.HasError Then
                Using rd As SqlClient.SqlDataReader = sbFuncResultrader.ReturnValue
                    Do While rd.Read
                        If UCase(SBFormat.RecoToBus_S(rd.Item("MemberName"))) = UCase(vUserNameInDB) Then
                            SBresult.ReturnValue = True
                            Exit Do
                        End If
                    Loop
                End Using
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using
        Return SBresult
    End Function

    ''' <summary>
    ''' Scans every row from sp_helpuser and returns the UserName of the first row whose LoginName
    ''' equals vLogin, ignoring case. When no row matches, the return value is not set by this
    ''' method.
    ''' </summary>
    Public Shared Function ReturnUserNameInDB(ByVal vLogin As String, ByVal voConnection As OleDbConnection) As SBFunctionResult(Of String)

        Dim SBresult As New SBFunctionResult(Of String)
        Dim rdr As OleDbDataReader

        Using sbFuncResultrader = SBDB.FillDataReader("EXEC sp_helpuser", voConnection)
            If Not sbFuncResultrader.HasError Then
                rdr = sbFuncResultrader.ReturnValue
                Do While rdr.Read
                    If UCase(SBFormat.RecoToBus_S(rdr("LoginName"))) = UCase(vLogin) Then
                        SBresult.ReturnValue = SBFormat.RecoToBus_S(rdr("UserName"))
                        Exit Do
                    End If
                Loop
                rdr.Close()
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using

        Return SBresult

    End Function

    ''' <summary>
    ''' The SqlConnection form of the login-to-user lookup, with the same first-match rule.
    ''' </summary>
    Public Shared Function ReturnUserNameInDB(ByVal vLogin As String, ByVal voConnection As SqlConnection) As SBFunctionResult(Of String)

        Dim SBresult As New SBFunctionResult(Of String)
        Using sbFuncResultrader = SBDB.FillDataReader("EXEC sp_helpuser", voConnection)
            If Not sbFuncResultrader.HasError Then
                Using rd As SqlDataReader = sbFuncResultrader.ReturnValue
                    Do While rd.Read
                        If UCase(SBFormat.RecoToBus_S(rd.Item("LoginName"))) = UCase(vLogin) Then
                            SBresult.ReturnValue = SBFormat.RecoToBus_S(rd.Item("UserName"))
                            Exit Do
                        End If
                    Loop
                End Using
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using
        Return SBresult
    End Function

    ''' <summary>
    ''' Runs sp_helpuser for one user and keeps the LoginName from every row in turn, so when
    ''' several rows come back, the last row's value is the one returned.
    ''' </summary>
    Public Shared Function ReturnUserLoginName(ByVal vUserName As String, ByVal voConnection As OleDbConnection) As SBFunctionResult(Of String)
        Dim SBresult As New SBFunctionResult(Of String)
        Dim rdr As OleDbDataReader

        Using sbFuncResultrader = SBDB.FillDataReader("EXEC sp_helpuser " & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
            If Not sbFuncResultrader.HasError Then
                rdr = sbFuncResultrader.ReturnValue
                Do While rdr.Read
                    SBresult.ReturnValue = SBFormat.RecoToBus_S(rdr("LoginName"))
                Loop
                rdr.Close()
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using
        Return SBresult
    End Function

    ''' <summary>
    ''' The SqlConnection form of the user-to-login lookup, with the same rule that the last row
    ''' wins.
    ''' </summary>
    Public Shared Function ReturnUserLoginName(ByVal vUserName As String, ByVal voConnection As SqlConnection) As SBFunctionResult(Of String)
        Dim SBresult As New SBFunctionResult(Of String)
        Using sbFuncResultrader = SBDB.FillDataReader("EXEC sp_helpuser " & SBFormat.BusToSQL_S_DB(vUserName), voConnection)
            If Not sbFuncResultrader.HasError Then
                Using rd As SqlDataReader = sbFuncResultrader.ReturnValue
                    Do While rd.Read
                        SBresult.ReturnValue = SBFormat.RecoToBus_S(rd.Item("LoginName"))
                    Loop
                End Using
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using

        Return SBresult
    End Function

    ''' <summary>
    ''' Reads SYSTEM_USER, the login name of the current connection. The loop exits after the first
    ''' row, so it works like a single If Read.
    ''' </summary>
    Public Shared Function ReturnLoggedInLogin(ByVal voConnection As OleDbConnection) As SBFunctionResult(Of String)

        Dim SBresult As New SBFunctionResult(Of String)

        Using sbFuncResultrader = SBDB.FillDataReader("SELECT SYSTEM_USER", voConnection)
            If Not sbFuncResultrader.HasError Then
                Dim rdr As OleDbDataReader = sbFuncResultrader.ReturnValue
                Do While rdr.Read
                    SBresult.ReturnValue = SBFormat.RecoToBus_S(rdr(0))
                    Exit Do
                Loop
                rdr.Close()
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using

        Return SBresult

    End Function

    ''' <summary>
    ''' The SqlConnection form of the current-login lookup, with the same first-row-only read.
    ''' </summary>
    Public Shared Function ReturnLoggedInLogin(ByVal voConnection As SqlConnection) As SBFunctionResult(Of String)

        Dim SBresult As New SBFunctionResult(Of String)
        Using sbFuncResultrader = SBDB.FillDataReader("SELECT SYSTEM_USER", voConnection)
            If Not sbFuncResultrader.HasError Then
                Using rd As SqlClient.SqlDataReader = sbFuncResultrader.ReturnValue
                    Do While rd.Read
                        SBresult.ReturnValue = SBFormat.RecoToBus_S(rd(0))
                        Exit Do
                    Loop
                End Using
            Else
                SBresult.SBErr.SetError(sbFuncResultrader.SBErr)
            End If
        End Using
        Return SBresult
    End Function

    ''' <summary>
    ''' Finds every database user in userRole and migrates each one with the default options of
    ''' ContainedDatabaseUserMigration. It returns the summed count reported by the array overload.
    ''' </summary>
    Public Shared Function MigrateUsersToContainedDatabase(connection As SqlConnection, userRole As String) As Integer
        Return MigrateUsersToContainedDatabase(connection, GetUsersInRole(connection, userRole))
    End Function

    ''' <summary>
    ''' Reads the member names of one database role from the role-membership and principal catalog
    ''' views. Unlike the other queries in this class, the role name is bound as a parameter instead
    ''' of being joined into the SQL text.
    ''' </summary>
    Friend Shared Function GetUsersInRole(connection As SqlConnection, userRole As String) As IEnumerable(Of String)
        Dim users As New List(Of String)()
        Using command As New SqlCommand
            command.Connection = connection
            command.CommandType = CommandType.Text
            command.CommandText =
                "SELECT mp.name AS database_user " +
                "FROM sys.database_role_members drm " +
                    "JOIN sys.database_principals rp ON drm.role_principal_id = rp.principal_id " +
                    "JOIN sys.database_principals mp ON drm.member_principal_id = mp.principal_id " +
                "WHERE rp.name = @role"


            command.Parameters.Add(CreateRoleParameter(userRole))

            Using reader = command.ExecuteReader()
                ' With no rows the list comes back empty, and the migration that follows makes no
                ' stored-procedure calls.
                If reader.HasRows Then
                    While reader.Read()
                        users.Add(reader.GetString(0))
                    End While
                End If
            End Using
        End Using

        Return users

    End Function

    Friend Shared Function CreateRoleParameter(role As String) As SqlParameter
        Return New SqlParameter("@role", SqlDbType.NVarChar, 255) With {.Value = role}
    End Function

    ''' <summary>
    ''' Wraps each plain user name in a ContainedDatabaseUserMigration built from that name alone,
    ''' then defers to the array overload.
    ''' </summary>
    Public Shared Function MigrateUsersToContainedDatabase(connection As SqlConnection, users As IEnumerable(Of String)) As Integer
        Dim migrations As New List(Of ContainedDatabaseUserMigration)()

        For Each user As String In users
            migrations.Add(New ContainedDatabaseUserMigration(user))
        Next

        Return MigrateUsersToContainedDatabase(connection, migrations.ToArray())

    End Function

    ''' <summary>
    ''' Calls sp_migrate_user_to_contained once per user, in array order, each with its own command.
    ''' Nothing here rolls back earlier calls, so an exception partway through leaves the users
    ''' already processed migrated.
    ''' </summary>
    Public Shared Function MigrateUsersToContainedDatabase(connection As SqlConnection, users As ContainedDatabaseUserMigration()) As Integer

        Dim migratedUsersCount As Integer = 0

        For Each user As ContainedDatabaseUserMigration In users
            Using cmd As New SqlCommand
                cmd.Connection = connection
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "sp_migrate_user_to_contained"
                ' The three parameter names are those of the system procedure. The rename and
                ' disable-login values are turned into the exact option words it accepts.
                cmd.Parameters.Add(CreateUserNameParameter(user))
                cmd.Parameters.Add(CreateRenameParam(user))
                cmd.Parameters.Add(CreateDisableLoginParam(user))
                migratedUsersCount += cmd.ExecuteNonQuery()
            End Using
        Next

        ' The result is the sum of the ExecuteNonQuery return values, the number of users migrated.
        Return migratedUsersCount

    End Function

    Friend Shared Function CreateUserNameParameter(user As ContainedDatabaseUserMigration) As SqlParameter
        Return New SqlParameter("@username", SqlDbType.NVarChar, 255) With {.Value = user.UserName}
    End Function
    ''' <summary>
    ''' Converts the migration's Rename value with GetRenameTypeAsString, so an unsupported value
    ''' throws before the command runs.
    ''' </summary>
    Friend Shared Function CreateRenameParam(user As ContainedDatabaseUserMigration) As SqlParameter
        Return New SqlParameter("@rename", SqlDbType.NVarChar, 255) With {.Value = GetRenameTypeAsString(user.Rename)}
    End Function
    ''' <summary>
    ''' Converts the migration's DisableLogin value with GetDisableLoginTypeAsString, so an
    ''' unsupported value throws before the command runs.
    ''' </summary>
    Friend Shared Function CreateDisableLoginParam(user As ContainedDatabaseUserMigration) As SqlParameter
        Return New SqlParameter("@disablelogin", SqlDbType.NVarChar, 255) With {.Value = GetDisableLoginTypeAsString(user.DisableLogin)}
    End Function

    ''' <summary>
    ''' Maps each RenameType to the option text of the same spelling; any other value raises
    ''' ArgumentException, which passes up through the migration loop.
    ''' </summary>
    Friend Shared Function GetRenameTypeAsString(renameType As RenameType) As String
        Select Case renameType
            Case RenameType.keep_name
                Return "keep_name"
            Case RenameType.copy_login_name
                Return "copy_login_name"
            Case Else
                Throw New ArgumentException()
        End Select
    End Function

    ''' <summary>
    ''' Maps each DisableLoginType to the option text of the same spelling; any other value raises
    ''' ArgumentException, which passes up through the migration loop.
    ''' </summary>
    Friend Shared Function GetDisableLoginTypeAsString(disableLoginType As DisableLoginType) As String
        Select Case disableLoginType
            Case DisableLoginType.disable_login
                Return "disable_login"
            Case DisableLoginType.do_not_disable_login
                Return "do_not_disable_login"
            Case Else
                Throw New ArgumentException()
        End Select
    End Function

End Class
End Namespace
