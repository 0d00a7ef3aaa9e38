' Part of the SQL Server stand-in (not SQL Server): the login, user and role procedures and
' statements that 008_talnotecdb's SBDBUser sends, over the tables the stand-in keeps:
' master.syslogins, master.server_role_members, sys.database_principals and
' sys.database_role_members. Answers come from what was done before; there are no permission checks.

Friend Class ProcArg
    Public Name As String
    Public Value As Object
End Class

Friend Class ProcResult
    Public ReadOnly Sets As New List(Of ResultSet)
    Public Changed As Integer
End Class

Friend Module Security

    Private ReadOnly Signatures As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase) From {
        {"sp_addlogin", {"@loginame", "@passwd", "@defdb", "@deflanguage", "@sid", "@encryptopt"}},
        {"sp_droplogin", {"@loginame"}},
        {"sp_grantlogin", {"@loginame"}},
        {"sp_revokelogin", {"@loginame"}},
        {"sp_grantdbaccess", {"@loginame", "@name_in_db"}},
        {"sp_revokedbaccess", {"@name_in_db"}},
        {"sp_addrolemember", {"@rolename", "@membername"}},
        {"sp_droprolemember", {"@rolename", "@membername"}},
        {"sp_helplogins", {"@LoginNamePattern"}},
        {"sp_helpuser", {"@name_in_db"}},
        {"sp_helprolemember", {"@rolename"}},
        {"sp_helpsrvrolemember", {"@srvrolename"}},
        {"sp_password", {"@old", "@new", "@loginame"}},
        {"sp_migrate_user_to_contained", {"@username", "@rename", "@disablelogin"}}}

    Private ReadOnly ServerRoles As String() = {"sysadmin", "securityadmin", "serveradmin", "setupadmin", "processadmin", "diskadmin", "dbcreator", "bulkadmin"}

    Private Const MemberRolesSql = " FROM sys.database_principals u LEFT JOIN sys.database_role_members m ON m.member_principal_id = u.principal_id" &
                                   " LEFT JOIN sys.database_principals r ON r.principal_id = m.role_principal_id"

    Public Function CallProc(s As Session, name As String, args As List(Of ProcArg)) As ProcResult
        Dim sig As String() = Nothing
        If Not Signatures.TryGetValue(name, sig) Then Throw New SqlErr(2812, 16, "Could not find stored procedure '" & name & "'.")
        Dim values(sig.Length - 1) As String
        For k = 0 To args.Count - 1
            Dim key = args(k).Name
            Dim index = If(String.IsNullOrEmpty(key), k, Array.FindIndex(sig, Function(x) x.Equals(key, StringComparison.OrdinalIgnoreCase)))
            If index >= sig.Length Then Throw New SqlErr(8144, 16, "Procedure or function " & name & " has too many arguments specified.")
            If index < 0 Then Throw New SqlErr(8145, 16, key & " is not a parameter for procedure " & name & ".")
            values(index) = If(args(k).Value Is Nothing, Nothing, Convert.ToString(args(k).Value, Globalization.CultureInfo.InvariantCulture))
        Next
        Dim need = Function(k As Integer) As String
                       If values(k) Is Nothing Then Throw New SqlErr(201, 16, "Procedure or function '" & name & "' expects parameter '" & sig(k) & "', which was not supplied.")
                       Return values(k)
                   End Function
        Dim db = s.Db
        Dim r As New ProcResult
        Select Case name.ToLowerInvariant()
            Case "sp_addlogin"
                ' The @deflanguage, @sid and @encryptopt arguments are matched by name but then
                ' ignored in this stub, unlike SQL Server, where @sid sets the new login's SID and
                ' @deflanguage its default language.
                r.Changed = AddLogin(db, need(0), values(1), If(values(2), "master"), False)
            Case "sp_grantlogin"
                ' Only the backslash is checked here, while SQL Server also requires the name to
                ' resolve to an existing Windows account.
                If Not need(0).Contains("\") Then Throw New SqlErr(15407, 16, "'" & values(0) & "' is not a valid Windows NT name. Give the complete name: <domain\username>.")
                r.Changed = AddLogin(db, values(0), Nothing, "master", True)
            Case "sp_droplogin", "sp_revokelogin"
                Dim l = Login(db, need(0))
                Store.Exec(db, "DELETE FROM master.server_role_members WHERE loginname = @p0", l(0))
                r.Changed = Store.Exec(db, "DELETE FROM master.syslogins WHERE loginname = @p0", l(0))
            Case "sp_grantdbaccess"
                Dim l = Login(db, need(0))
                r.Changed = AddUser(db, If(values(1), CStr(l(0))), l, Nothing)
            Case "sp_revokedbaccess"
                r.Changed = DropUser(db, need(0), New SqlErr(15008, 16, "User '" & values(0) & "' does not exist in the current database."))
            Case "sp_addrolemember", "sp_droprolemember"
                Dim role = Principal(db, need(0))
                If role Is Nothing OrElse CStr(role(2)) <> "R" Then Throw New SqlErr(15014, 16, "The role '" & values(0) & "' does not exist in the current database.")
                Dim member = Principal(db, need(1))
                If member Is Nothing Then Throw New SqlErr(15410, 16, "User or role '" & values(1) & "' does not exist in this database.")
                r.Changed = Store.Exec(db, If(name.ToLowerInvariant() = "sp_addrolemember",
                    "INSERT OR IGNORE INTO sys.database_role_members(role_principal_id, member_principal_id) VALUES(@p0, @p1)",
                    "DELETE FROM sys.database_role_members WHERE role_principal_id = @p0 AND member_principal_id = @p1"), role(0), member(0))
            Case "sp_helplogins"
                Dim logins = Store.Rows(db, "SELECT loginname, dbname FROM master.syslogins WHERE @p0 IS NULL OR loginname LIKE @p0 ORDER BY loginname", values(0))
                If values(0) IsNot Nothing AndAlso logins.Count = 0 Then Throw NoLogin(values(0))
                Dim main As New ResultSet("LoginName", "SID", "DefDBName", "DefLangName", "AUser", "ARemote")
                Dim inDb As New ResultSet("LoginName", "DBName", "UserName", "UserOrAlias")
                For Each l In logins
                    Dim users = Store.Rows(db, "SELECT u.name, r.name" & MemberRolesSql & " WHERE u.login_name = @p0", l(0))
                    ' DefLangName is always us_english and ARemote always no in this stub, and the
                    ' second set covers only the session's current database, whereas SQL Server's
                    ' sp_helplogins reports users in every database.
                    main.Rows.Add({l(0), Store.Sid(CStr(l(0))), l(1), "us_english", If(users.Count > 0, "yes", "no"), "no"})
                    For Each u In users
                        If u Is users(0) Then inDb.Rows.Add({l(0), s.Database, u(0), "User"})
                        If Not TypeOf u(1) Is DBNull Then inDb.Rows.Add({l(0), s.Database, u(1), "MemberOf"})
                    Next
                Next
                r.Sets.AddRange({main, inDb})
            Case "sp_helpuser"
                ' DefSchemaName is the fixed text dbo for every user here, while SQL Server
                ' reports each user's own default schema.
                Dim rows = Store.Rows(db, "SELECT u.name, IFNULL(r.name, 'public'), u.login_name, l.dbname, 'dbo', u.principal_id" & MemberRolesSql &
                                      " LEFT JOIN master.syslogins l ON l.loginname = u.login_name WHERE u.type <> 'R' AND (@p0 IS NULL OR u.name = @p0) ORDER BY u.name", values(0))
                If values(0) IsNot Nothing AndAlso rows.Count = 0 Then Throw New SqlErr(15198, 16, "The name supplied (" & values(0) & ") is not a user, role, or aliased login.")
                r.Sets.Add(Listing(rows, 0, "UserName", "RoleName", "LoginName", "DefDBName", "DefSchemaName", "UserID", "SID"))
            Case "sp_helprolemember"
                Dim role = If(values(0) Is Nothing, Nothing, Principal(db, values(0)))
                If values(0) IsNot Nothing AndAlso (role Is Nothing OrElse CStr(role(2)) <> "R") Then Throw New SqlErr(15409, 16, "'" & values(0) & "' is not a role.")
                r.Sets.Add(Listing(Store.Rows(db, "SELECT r.name, u.name FROM sys.database_role_members m JOIN sys.database_principals r ON r.principal_id = m.role_principal_id" &
                                               " JOIN sys.database_principals u ON u.principal_id = m.member_principal_id WHERE @p0 IS NULL OR r.name = @p0 ORDER BY r.name, u.name", values(0)), 1,
                                   "DbRole", "MemberName", "MemberSID"))
            Case "sp_helpsrvrolemember"
                If values(0) IsNot Nothing AndAlso Array.IndexOf(ServerRoles, values(0).ToLowerInvariant()) < 0 Then Throw New SqlErr(15412, 16, "'" & values(0) & "' is not a known fixed role.")
                r.Sets.Add(Listing(Store.Rows(db, "SELECT role, loginname FROM master.server_role_members WHERE @p0 IS NULL OR role = @p0 ORDER BY role, loginname", values(0)), 1,
                                   "ServerRole", "MemberName", "MemberSID"))
            Case "sp_password"
                Dim login = If(values(2), s.LoginName)
                Dim l = LoginOrNothing(db, login)
                If l Is Nothing OrElse CLng(l(3)) <> 0 OrElse (values(0) IsNot Nothing AndAlso Not Store.Hash(values(0)).Equals(l(1))) Then
                    Throw New SqlErr(15151, 16, "Cannot alter the login '" & login & "', because it does not exist or you do not have permission.")
                End If
                r.Changed = Store.Exec(db, "UPDATE master.syslogins SET password = @p0 WHERE loginname = @p1", Store.Hash(need(1)), l(0))
            ' No check is made that the current database is contained, while SQL Server refuses
            ' this procedure in a database whose containment is NONE.
            Case "sp_migrate_user_to_contained"
                Dim u = Principal(db, need(0))
                Dim rename = need(1).ToLowerInvariant(), disable = need(2).ToLowerInvariant()
                If (rename <> "keep_name" AndAlso rename <> "copy_login_name") OrElse (disable <> "disable_login" AndAlso disable <> "do_not_disable_login") Then
                    Throw New SqlErr(15600, 15, "An invalid parameter or option was specified for procedure 'sp_migrate_user_to_contained'.")
                End If
                Dim l = If(u Is Nothing OrElse TypeOf u(3) Is DBNull, Nothing, LoginOrNothing(db, CStr(u(3))))
                If l Is Nothing Then Throw New SqlErr(15151, 16, "Cannot migrate the user '" & values(0) & "', because it does not exist or is not mapped to a login.")
                r.Changed = Store.Exec(db, "UPDATE sys.database_principals SET name = @p0, login_name = NULL, password = @p1, authentication_type = @p2 WHERE principal_id = @p3",
                                       If(rename = "copy_login_name", l(0), u(1)), l(1), If(CLng(l(3)) <> 0, 3, 2), u(0))
                If disable = "disable_login" Then Store.Exec(db, "UPDATE master.syslogins SET disabled = 1 WHERE loginname = @p0", l(0))
        End Select
        Return r
    End Function

    ''' <summary>CREATE LOGIN, CREATE USER, ALTER USER, DROP USER.</summary>
    Public Sub Statement(s As Session, t As List(Of Tok))
        Dim db = s.Db
        Dim name = t(2).Text
        Dim opts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim i = 3
        While i < t.Count
            If (t(i).Upper = "FOR" OrElse t(i).Upper = "FROM") AndAlso i + 2 < t.Count AndAlso t(i + 1).Upper = "LOGIN" Then
                opts("LOGIN") = t(i + 2).Text
                i += 3
            ElseIf t(i).Upper = "FROM" AndAlso i + 1 < t.Count AndAlso t(i + 1).Upper = "WINDOWS" Then
                opts("WINDOWS") = ""
                i += 2
            ElseIf t(i).Kind = TokKind.Word AndAlso i + 2 < t.Count AndAlso t(i + 1).Text = "=" Then
                opts(t(i).Text) = CStr(SqlText.TokValue(t(i + 2), Nothing))
                i += 3
            Else
                ' A token matching none of the forms above is skipped, so unknown options pass
                ' silently here, where SQL Server raises a syntax error. Options such as
                ' CHECK_POLICY are collected but not applied.
                i += 1
            End If
        End While
        Select Case t(0).Upper & " " & t(1).Upper
            Case "CREATE LOGIN"
                If opts.ContainsKey("WINDOWS") Then
                    AddLogin(db, name, Nothing, "master", True)
                Else
                    If Not opts.ContainsKey("PASSWORD") Then Throw New SqlErr(102, 15, "Incorrect syntax near '" & name & "'.")
                    AddLogin(db, name, opts("PASSWORD"), If(opts.ContainsKey("DEFAULT_DATABASE"), opts("DEFAULT_DATABASE"), "master"), False)
                End If
            Case "CREATE USER"
                If opts.ContainsKey("LOGIN") Then
                    AddUser(db, name, Login(db, opts("LOGIN")), Nothing)
                ElseIf opts.ContainsKey("PASSWORD") Then
                    AddUser(db, name, Nothing, opts("PASSWORD"))
                Else
                    ' Without FOR LOGIN or WITH PASSWORD, the user is created with no login when
                    ' no login of that name exists. SQL Server maps it to the same-named login and
                    ' fails if there is none.
                    AddUser(db, name, LoginOrNothing(db, name), Nothing)
                End If
            Case "ALTER USER"
                Dim p = Principal(db, name)
                If p Is Nothing OrElse CStr(p(2)) = "R" Then Throw New SqlErr(15151, 16, "Cannot alter the user '" & name & "', because it does not exist or you do not have permission.")
                ' Only WITH PASSWORD is honoured, while SQL Server's ALTER USER also accepts NAME,
                ' DEFAULT_SCHEMA and LOGIN, which end in a syntax error here.
                If Not opts.ContainsKey("PASSWORD") Then Throw New SqlErr(102, 15, "Incorrect syntax near '" & name & "'.")
                Store.Exec(db, "UPDATE sys.database_principals SET password = @p0 WHERE principal_id = @p1", Store.Hash(opts("PASSWORD")), p(0))
            Case "DROP USER"
                DropUser(db, name, New SqlErr(15151, 16, "Cannot drop the user '" & name & "', because it does not exist or you do not have permission."))
            Case Else
                Throw New SqlErr(102, 15, "Incorrect syntax near '" & t(1).Text & "'.")
        End Select
    End Sub

    Private Function NoLogin(name As String) As SqlErr
        Return New SqlErr(15007, 16, "'" & name & "' is not a valid login or you do not have permission.")
    End Function

    ''' <summary>loginname, password, dbname, isntname of a login, or Nothing.</summary>
    Private Function LoginOrNothing(db As SqliteConnection, name As String) As Object()
        Dim rows = Store.Rows(db, "SELECT loginname, password, dbname, isntname FROM master.syslogins WHERE loginname = @p0", name)
        Return If(rows.Count = 0, Nothing, rows(0))
    End Function

    Private Function Login(db As SqliteConnection, name As String) As Object()
        Dim l = LoginOrNothing(db, name)
        If l Is Nothing Then Throw NoLogin(name)
        Return l
    End Function

    ''' <summary>principal_id, name, type, login_name of a database principal, or Nothing.</summary>
    Private Function Principal(db As SqliteConnection, name As String) As Object()
        Dim rows = Store.Rows(db, "SELECT principal_id, name, type, login_name FROM sys.database_principals WHERE name = @p0", name)
        Return If(rows.Count = 0, Nothing, rows(0))
    End Function

    Private Function AddLogin(db As SqliteConnection, name As String, password As String, defaultDb As String, isNt As Boolean) As Integer
        If LoginOrNothing(db, name) IsNot Nothing Then Throw New SqlErr(15025, 16, "The server principal '" & name & "' already exists.")
        Return Store.Exec(db, "INSERT INTO master.syslogins(loginname, password, dbname, isntname, disabled) VALUES(@p0, @p1, @p2, @p3, 0)",
                          name, If(isNt, Nothing, Store.Hash(password)), defaultDb, If(isNt, 1, 0))
    End Function

    ''' <summary>A database user mapped to a login (l), or a contained user with a password, or neither.</summary>
    Private Function AddUser(db As SqliteConnection, name As String, l As Object(), password As String) As Integer
        If Principal(db, name) IsNot Nothing Then Throw New SqlErr(15023, 16, "User, group, or role '" & name & "' already exists in the current database.")
        Dim isNt = l IsNot Nothing AndAlso CLng(l(3)) <> 0
        If l IsNot Nothing AndAlso Store.Rows(db, "SELECT 1 FROM sys.database_principals WHERE login_name = @p0", l(0)).Count > 0 Then
            Throw New SqlErr(15063, 16, "The login already has an account under a different user name.")
        End If
        Return Store.Exec(db, "INSERT INTO sys.database_principals(principal_id, name, type, login_name, password, authentication_type) " &
                          "SELECT MAX(principal_id) + 1, @p0, @p1, @p2, @p3, @p4 FROM sys.database_principals WHERE principal_id < 16384",
                          name, If(isNt, "U", "S"), If(l Is Nothing, Nothing, l(0)), If(password Is Nothing, Nothing, Store.Hash(password)),
                          If(l Is Nothing, If(password Is Nothing, 0, 2), If(isNt, 3, 1)))
    End Function

    Private Function DropUser(db As SqliteConnection, name As String, missing As SqlErr) As Integer
        Dim p = Principal(db, name)
        If p Is Nothing OrElse CStr(p(2)) = "R" Then Throw missing
        If CLng(p(0)) < 5 Then Throw New SqlErr(15150, 16, "Cannot drop the user '" & name & "'.")
        Store.Exec(db, "DELETE FROM sys.database_role_members WHERE member_principal_id = @p0", p(0))
        Return Store.Exec(db, "DELETE FROM sys.database_principals WHERE principal_id = @p0", p(0))
    End Function

    ''' <summary>A result set of the rows, each with the SID of the name in column sidOf as last column.</summary>
    Private Function Listing(rows As List(Of Object()), sidOf As Integer, ParamArray names As String()) As ResultSet
        Dim rs As New ResultSet(names)
        For Each row In rows
            Dim full(names.Length - 1) As Object
            row.CopyTo(full, 0)
            full(names.Length - 1) = Store.Sid(CStr(row(sidOf)))
            rs.Rows.Add(full)
        Next
        Return rs
    End Function

End Module
