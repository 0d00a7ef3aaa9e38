' Part of the SQL Server stand-in (not SQL Server): the SQLite files it keeps.
'   <data>/<database>.db      the tables of a database (main schema)
'   <data>/<database>.sys.db  attached as "sys": database_principals, database_role_members
'   <data>/_server.db         attached as "master": syslogins, server_role_members
Imports System.Security.Cryptography

Friend Module Store

    Public DataDir As String
    Private ReadOnly Prepared As New HashSet(Of String)
    Public Const ServerName = "STANDIN"
    Public Const ProductVersion = "14.0.1000.169"
    Public ReadOnly Latin As Encoding = Encoding.GetEncoding(1252)

    Public Sub Init(dataDir As String, saPassword As String)
        Store.DataDir = dataDir
        Directory.CreateDirectory(dataDir)
        Using db = Open("master")
            Exec(db, "INSERT OR REPLACE INTO master.syslogins(loginname, password, dbname, isntname, disabled) VALUES('sa', @p0, 'master', 0, 0)", Hash(saPassword))
            Exec(db, "INSERT OR IGNORE INTO master.server_role_members(role, loginname) VALUES('sysadmin', 'sa')")
        End Using
    End Sub

    ''' <summary>Opens a database (created on first use) with the server and sys tables attached.</summary>
    Public Function Open(database As String) As SqliteConnection
        ' Names are lowercased, and characters other than letters, digits, underscore and hyphen
        ' become underscores. So "a b" and "a_b" share one file here, where SQL Server keeps two
        ' databases.
        Dim name = Regex.Replace(database, "[^\w\-]", "_").ToLowerInvariant()
        ' A database that does not exist is created as an empty file on open, whereas SQL Server
        ' fails a login to an unknown database.
        Dim db As New SqliteConnection("Data Source=" & Path.Combine(DataDir, name & ".db") & ";Version=3;BinaryGUID=False")
        db.Open()
        Exec(db, "PRAGMA busy_timeout = 10000")
        Exec(db, "ATTACH DATABASE @p0 AS master", Path.Combine(DataDir, "_server.db"))
        Exec(db, "ATTACH DATABASE @p0 AS sys", Path.Combine(DataDir, name & ".sys.db"))
        ' The tables are made once per database and run of the stand-in, so that opening a
        ' connection writes nothing while another session holds a transaction.
        SyncLock Prepared
            If Not Prepared.Add(name) Then Return db
            Exec(db, "CREATE TABLE IF NOT EXISTS master.syslogins(loginname TEXT PRIMARY KEY COLLATE NOCASE, password TEXT, dbname TEXT, isntname INTEGER NOT NULL, disabled INTEGER NOT NULL)")
            Exec(db, "CREATE TABLE IF NOT EXISTS master.server_role_members(role TEXT COLLATE NOCASE, loginname TEXT COLLATE NOCASE, PRIMARY KEY(role, loginname))")
            Exec(db, "CREATE TABLE IF NOT EXISTS sys.database_principals(principal_id INTEGER PRIMARY KEY, name TEXT NOT NULL UNIQUE COLLATE NOCASE, type TEXT NOT NULL, login_name TEXT COLLATE NOCASE, password TEXT, authentication_type INTEGER NOT NULL)")
            Exec(db, "CREATE TABLE IF NOT EXISTS sys.database_role_members(role_principal_id INTEGER, member_principal_id INTEGER, PRIMARY KEY(role_principal_id, member_principal_id))")
            Exec(db, "INSERT OR IGNORE INTO sys.database_principals(principal_id, name, type, login_name, authentication_type) VALUES " &
                 "(0,'public','R',NULL,0),(1,'dbo','S','sa',1),(2,'guest','S',NULL,0),(3,'INFORMATION_SCHEMA','S',NULL,0),(4,'sys','S',NULL,0)," &
                 "(16384,'db_owner','R',NULL,0),(16385,'db_accessadmin','R',NULL,0),(16386,'db_securityadmin','R',NULL,0),(16387,'db_ddladmin','R',NULL,0)," &
                 "(16389,'db_backupoperator','R',NULL,0),(16390,'db_datareader','R',NULL,0),(16391,'db_datawriter','R',NULL,0)," &
                 "(16392,'db_denydatareader','R',NULL,0),(16393,'db_denydatawriter','R',NULL,0)")
        End SyncLock
        Return db
    End Function

    Public Function Hash(password As String) As String
        Using sha = SHA256.Create()
            Return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(If(password, ""))))
        End Using
    End Function

    ''' <summary>A stable 16-byte SID for a principal name.</summary>
    Public Function Sid(name As String) As Byte()
        Using md5 = System.Security.Cryptography.MD5.Create()
            Return md5.ComputeHash(Encoding.UTF8.GetBytes(name.ToUpperInvariant()))
        End Using
    End Function

    Private Function Command(db As SqliteConnection, sql As String, args As Object()) As SqliteCommand
        Dim cmd = db.CreateCommand()
        cmd.CommandText = sql
        For i = 0 To args.Length - 1
            cmd.Parameters.Add(New SqliteParameter("@p" & i, If(args(i), DBNull.Value)))
        Next
        Return cmd
    End Function

    Public Function Exec(db As SqliteConnection, sql As String, ParamArray args As Object()) As Integer
        Using cmd = Command(db, sql, args)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Rows(db As SqliteConnection, sql As String, ParamArray args As Object()) As List(Of Object())
        Dim list As New List(Of Object())
        Using cmd = Command(db, sql, args), rd = cmd.ExecuteReader()
            While rd.Read()
                Dim row(rd.FieldCount - 1) As Object
                rd.GetValues(row)
                list.Add(row)
            End While
        End Using
        Return list
    End Function

End Module
