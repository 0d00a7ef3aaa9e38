' SQL Server stand-in: this is NOT SQL Server. It is a small replacement written for the tests,
' examples and CI of this repository, because no SQL Server can be had here.
'
' It listens on 127.0.0.1, speaks TDS 7.4 to the framework's own System.Data.SqlClient (as Mono
' implements it) and runs the statements on SQLite (Mono.Data.Sqlite, libsqlite3):
'   - pre-login without encryption (ENCRYPT_NOT_SUP), LOGIN7 with SQL logins (bad password: 18456),
'   - SQL batches, RPC requests (sp_executesql with parameters, a procedure name with parameters),
'     attention, and SqlTransaction begin/commit/rollback,
'   - results as COLMETADATA/ROW/DONE tokens with row counts, RETURNSTATUS/RETURNVALUE for
'     procedures, SQL errors as ERROR tokens (T-SQL it can't run gives a SQL error),
'   - the login, user and role procedures and statements that 008_talnotecdb's SBDBUser sends,
'     over tables of logins (master.syslogins), users and role members (sys.database_principals,
'     sys.database_role_members) that it keeps in SQLite files.
'
' Start:  mono SqlServerStandIn.exe [--port 14330] [--sa-password StandIn#2024] [--data folder]
'   --port         TCP port on 127.0.0.1 (default 14330)
'   --sa-password  password of the login "sa" (sysadmin), set at every start (default StandIn#2024)
'   --data         folder of the SQLite files: <database>.db, <database>.sys.db, _server.db
'                  (default ./sqlserver-data)
' Connect: Data Source=127.0.0.1,14330;Initial Catalog=<any name>;User ID=sa;Password=StandIn#2024
' A database named in Initial Catalog is created on first use.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program

    Function Main(args As String()) As Integer
        Dim port = 14330
        Dim saPassword = "StandIn#2024"
        Dim dataDir = "sqlserver-data"
        Dim i = 0
        While i < args.Length
            Dim value = If(i + 1 < args.Length, args(i + 1), Nothing)
            Select Case args(i).ToLowerInvariant()
                Case "--port" : port = Integer.Parse(value)
                Case "--sa-password" : saPassword = value
                Case "--data" : dataDir = value
                Case Else
                    Console.Error.WriteLine("usage: SqlServerStandIn.exe [--port 14330] [--sa-password P] [--data folder]")
                    Return 2
            End Select
            i += 2
        End While

        Store.Init(Path.GetFullPath(dataDir), saPassword)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port & ", data in " & Store.DataDir)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() RunClient(client)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

    Private Sub RunClient(client As TcpClient)
        Using client
            client.NoDelay = True
            Try
                Call New Session(New TdsChannel(client.GetStream())).Run()
            Catch ex As Exception
                Console.Error.WriteLine("session ended: " & ex.Message)
            End Try
        End Using
    End Sub

End Module
