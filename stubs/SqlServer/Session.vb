' Part of the SQL Server stand-in (not SQL Server): one client connection, from pre-login and
' login to batches, RPC requests, attention and transaction requests.
Imports System.Threading

Friend Class Session
    Private ReadOnly Ch As TdsChannel
    Public Db As SqliteConnection
    Public LoginName As String
    Public Database As String
    Private NoCount As Boolean
    Private TranId As Long
    Private Shared LastTranId As Long

    Public Sub New(ch As TdsChannel)
        Me.Ch = ch
    End Sub

    Public Sub Run()
        Try
            Dim type As Byte, status As Byte
            Dim msg = Ch.Read(type, status)
            If msg IsNot Nothing AndAlso type = &H12 Then
                ' The answer always says encryption is not supported, so a client that insists on
                ' encryption cannot connect; SQL Server answers with its own encryption setting.
                Ch.Write(4, PreLogin())
                msg = Ch.Read(type, status)
            End If
            If msg Is Nothing OrElse type <> &H10 OrElse Not Login(msg) Then Return
            Do
                msg = Ch.Read(type, status)
                If msg Is Nothing Then Return
                Dim w As New TokenWriter
                If (status And 8) <> 0 Then
                    ' A reset here only rolls back an open transaction and turns NOCOUNT off,
                    ' while SQL Server's connection reset also clears other session state such as
                    ' other SET options and temporary tables.
                    If TranId <> 0 Then EndTransaction("ROLLBACK")
                    NoCount = False
                    w.EnvChangeBytes(18, {}, {})
                End If
                Select Case type
                    Case 1 : Batch(msg, w)
                    Case 3 : Rpc(msg, w)
                    Case 6 : w.Done(&HFD, &H20, 0, 0)
                    Case 14 : Transaction(msg, w)
                    Case Else
                        w.ErrorToken(New SqlErr(50000, 16, "The stand-in does not take TDS messages of type " & type & "."))
                        w.Done(&HFD, 2, 0, 0)
                End Select
                Ch.Write(4, w.ToArray())
            Loop
        Finally
            If Db IsNot Nothing Then Db.Dispose()
        End Try
    End Sub

    ''' <summary>PRELOGIN answer: version, ENCRYPT_NOT_SUP, no instance error, no MARS.</summary>
    Private Shared Function PreLogin() As Byte()
        Dim opts = New Byte()() {New Byte() {14, 0, &H3, &HE8, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim ids As Byte() = {0, 1, 2, 4}
        Dim ms As New MemoryStream
        Dim offset = opts.Length * 5 + 1
        For k = 0 To opts.Length - 1
            ms.Write({ids(k), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(opts(k).Length)}, 0, 5)
            offset += opts(k).Length
        Next
        ms.WriteByte(&HFF)
        For Each o In opts
            ms.Write(o, 0, o.Length)
        Next
        Return ms.ToArray()
    End Function

    Private Shared Function Field(msg As Byte(), at As Integer) As String
        Return Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, at), 2 * BitConverter.ToUInt16(msg, at + 2))
    End Function

    ''' <summary>LOGIN7: checks the SQL login (or a contained database user) and its password.</summary>
    Private Function Login(msg As Byte()) As Boolean
        Dim user = Field(msg, 40)
        Dim pwdBytes = Encoding.Unicode.GetBytes(Field(msg, 44))
        For k = 0 To pwdBytes.Length - 1
            Dim b = pwdBytes(k) Xor &HA5
            pwdBytes(k) = CByte(((b And &HF) << 4) Or (b >> 4))
        Next
        Dim pwd = Store.Hash(Encoding.Unicode.GetString(pwdBytes))
        Dim dbName = Field(msg, 68)
        Dim w As New TokenWriter
        Dim contained = False
        Dim failed As New SqlErr(18456, 14, "Login failed for user '" & user & "'.")
        Try
            ' Integrated (Windows) authentication is always refused with error 18452, where SQL
            ' Server can accept it.
            If (msg(25) And &H80) <> 0 Then Throw New SqlErr(18452, 14, "Login failed. The login is from an untrusted domain and cannot be used with Integrated authentication.")
            ' A contained database user of the named database comes first, then the server logins.
            If dbName <> "" Then
                Db = Store.Open(dbName)
                contained = Store.Rows(Db, "SELECT 1 FROM sys.database_principals WHERE name = @p0 AND authentication_type = 2 AND password = @p1", user, pwd).Count > 0
            End If
            If Not contained Then
                Dim logins As List(Of Object())
                Using master = Store.Open("master")
                    logins = Store.Rows(master, "SELECT password, dbname, disabled FROM master.syslogins WHERE loginname = @p0 AND isntname = 0", user)
                End Using
                If logins.Count = 0 OrElse Not pwd.Equals(logins(0)(0)) Then Throw failed
                If CLng(logins(0)(2)) <> 0 Then Throw New SqlErr(18470, 14, "Login failed for user '" & user & "'. Reason: The account is disabled.")
                If Db Is Nothing Then
                    dbName = CStr(logins(0)(1))
                    Db = Store.Open(dbName)
                End If
            End If
            LoginName = user
            Database = dbName
            w.EnvChange(1, dbName, "master")
            w.EnvChangeBytes(7, TokenWriter.Collation, {})
            w.LoginAck()
            Dim size = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(msg, 8)))
            w.EnvChange(4, size.ToString(), Ch.PacketSize.ToString())
            w.Done(&HFD, 0, 0, 0)
            Ch.Write(4, w.ToArray())
            Ch.PacketSize = size
            Return True
        Catch e As SqlErr
            w.ErrorToken(e)
            w.Done(&HFD, 2, 0, 0)
            Ch.Write(4, w.ToArray())
            Return False
        End Try
    End Function

    Private Sub Batch(msg As Byte(), w As TokenWriter)
        Dim r As New PayloadReader(msg)
        r.SkipAllHeaders()
        Dim ok = RunBatch(r.UStr((msg.Length - r.Pos) \ 2), Nothing, w, False)
        w.Done(&HFD, If(ok, 0, 2), 0, 0)
    End Sub

    ''' <summary>An RPC request: sp_executesql (ProcID 10 or by name) or a procedure name with parameters.</summary>
    Private Sub Rpc(msg As Byte(), w As TokenWriter)
        Dim r As New PayloadReader(msg)
        r.SkipAllHeaders()
        While Not r.AtEnd
            Dim nameLen = r.U16()
            Dim name = If(nameLen = &HFFFF, If(r.U16() = 10, "sp_executesql", "(procedure id)"), r.UStr(nameLen))
            r.U16()
            Dim ps As New List(Of RpcParam)
            Dim first = 0
            Dim ok = Guard(w,
                Sub()
                    While Not r.AtEnd AndAlso r.Data(r.Pos) <> &HFF
                        ps.Add(r.Param())
                    End While
                End Sub)
            If ok AndAlso name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                first = 2
                ok = RunBatch(Convert.ToString(ps(0).Value), ps.GetRange(Math.Min(2, ps.Count), Math.Max(0, ps.Count - 2)), w, True)
            ElseIf ok Then
                Dim args = ps.ConvertAll(Function(p) New ProcArg With {.Name = p.Name, .Value = If(TypeOf p.Value Is DBNull, Nothing, p.Value)})
                ok = Guard(w, Sub() WriteProc(Security.CallProc(Me, name, args), w))
            End If
            If Not ok Then
                w.Done(&HFE, 2, 0, 0)
                Return
            End If
            ' The return status is always 0. Output parameters go back with the values the client
            ' sent, because the procedure only gets new ProcArg objects. SQL Server returns the
            ' procedure's RETURN value and the outputs it assigned.
            w.ReturnStatus(0)
            For k = first To ps.Count - 1
                If ps(k).IsOutput Then w.ReturnValue(k, ps(k))
            Next
            Dim more = Not r.AtEnd
            If more Then r.U8()
            w.Done(&HFE, If(more, 1, 0), 0, 0)
        End While
    End Sub

    ''' <summary>Runs work; a SQL or SQLite error becomes an ERROR token and False.</summary>
    Private Shared Function Guard(w As TokenWriter, work As Action) As Boolean
        Try
            work()
            Return True
        Catch e As SqlErr
            w.ErrorToken(e)
        Catch e As SqliteException
            w.ErrorToken(Translate(e.Message))
        End Try
        Return False
    End Function

    Private Function RunBatch(text As String, ps As List(Of RpcParam), w As TokenWriter, inProc As Boolean) As Boolean
        For Each stmt In SqlText.Split(text)
            If Not Guard(w, Sub() Statement(stmt, ps, w, inProc)) Then Return False
        Next
        Return True
    End Function

    Private Sub WriteProc(result As ProcResult, w As TokenWriter)
        For Each rs In result.Sets
            w.Results(rs)
            w.Done(&HFF, If(NoCount, 1, &H11), &HC1, rs.Rows.Count)
        Next
        If result.Changed > 0 AndAlso Not NoCount Then w.Done(&HFF, &H11, 0, result.Changed)
    End Sub

    Private Sub Statement(stmt As String, ps As List(Of RpcParam), w As TokenWriter, inProc As Boolean)
        Dim t = SqlText.Lex(stmt)
        Dim done As Byte = If(inProc, &HFF, &HFD)
        Dim kw = t(0).Upper
        Dim at = If(kw = "EXEC" OrElse kw = "EXECUTE", 1, 0)
        If at = 1 AndAlso t.Count > 3 AndAlso t(1).Kind = TokKind.Var AndAlso t(2).Text = "=" Then at = 3
        If t.Count > at AndAlso (at > 0 OrElse kw.StartsWith("SP_")) Then
            Dim name = t(at).Text
            at += 1
            While at + 1 < t.Count AndAlso t(at).Text = "."
                name = t(at + 1).Text
                at += 2
            End While
            WriteProc(Security.CallProc(Me, name, Args(t, at, ps)), w)
            w.ReturnStatus(0)
            w.Done(&HFE, 1, 0, 0)
            Return
        End If
        Select Case kw
            Case "SET"
                If t.Count > 2 AndAlso t(1).Kind = TokKind.Word Then
                    ' SET options other than NOCOUNT are accepted and have no effect, unlike SQL
                    ' Server, which applies them.
                    If t(1).Upper = "NOCOUNT" Then NoCount = t(2).Upper = "ON"
                    w.Done(done, 1, 0, 0)
                    Return
                End If
            Case "CREATE", "ALTER", "DROP"
                If t.Count > 2 AndAlso (t(1).Upper = "LOGIN" OrElse t(1).Upper = "USER") Then
                    Security.Statement(Me, t)
                    w.Done(done, 1, 0, 0)
                    Return
                End If
            Case "BEGIN", "COMMIT", "ROLLBACK"
                If kw <> "BEGIN" OrElse (t.Count > 1 AndAlso t(1).Upper.StartsWith("TRAN")) Then
                    ' Only the bare verb reaches SQLite, so a transaction name is dropped. A
                    ' nested BEGIN TRAN fails here instead of raising the transaction count as in
                    ' SQL Server.
                    Store.Exec(Db, kw)
                    w.Done(done, 1, 0, 0)
                    Return
                End If
        End Select
        RunSqlite(stmt, ps, w, done)
    End Sub

    ''' <summary>Arguments of a procedure call written as text: [@name =] value, …</summary>
    Private Shared Function Args(t As List(Of Tok), at As Integer, ps As List(Of RpcParam)) As List(Of ProcArg)
        Dim list As New List(Of ProcArg)
        While at < t.Count
            Dim a As New ProcArg
            If t(at).Kind = TokKind.Var AndAlso at + 2 < t.Count AndAlso t(at + 1).Text = "=" Then
                a.Name = t(at).Text
                at += 2
            End If
            a.Value = SqlText.TokValue(t(at), ps)
            at += 1
            If at < t.Count AndAlso (t(at).Upper = "OUTPUT" OrElse t(at).Upper = "OUT") Then at += 1
            list.Add(a)
            If at < t.Count Then
                If t(at).Text <> "," Then Throw New SqlErr(102, 15, "Incorrect syntax near '" & t(at).Text & "'.")
                at += 1
            End If
        End While
        Return list
    End Function

    Private Sub RunSqlite(stmt As String, ps As List(Of RpcParam), w As TokenWriter, done As Byte)
        Dim sql = SqlText.ToSqlite(stmt, LoginName, Database)
        Dim rs As ResultSet = Nothing
        Dim count As Integer
        Using cmd = Db.CreateCommand()
            cmd.CommandText = sql
            If ps IsNot Nothing Then
                For Each p In ps
                    If p.Name <> "" AndAlso Regex.IsMatch(sql, Regex.Escape(p.Name) & "(?!\w)", RegexOptions.IgnoreCase) Then
                        cmd.Parameters.Add(New SqliteParameter(p.Name, p.Value))
                    End If
                Next
            End If
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount > 0 Then
                    rs = New ResultSet()
                    For c = 0 To rd.FieldCount - 1
                        ' Like SQL Server, a column without a name of its own (an expression) has an empty name.
                        rs.Names.Add(If(Regex.IsMatch(rd.GetName(c), "^[A-Za-z_#@$][\w$#@ ]*$"), rd.GetName(c), ""))
                        rs.Declared.Add(If(rd.GetDataTypeName(c), ""))
                    Next
                    While rd.Read()
                        Dim row(rd.FieldCount - 1) As Object
                        For c = 0 To row.Length - 1
                            Try
                                row(c) = rd.GetValue(c)
                            Catch ex As FormatException
                                row(c) = rd.GetString(c)
                            End Try
                        Next
                        rs.Rows.Add(row)
                    End While
                End If
                count = rd.RecordsAffected
            End Using
        End Using
        If rs IsNot Nothing Then
            w.Results(rs)
            w.Done(done, If(NoCount, 1, &H11), &HC1, rs.Rows.Count)
        ElseIf Not NoCount AndAlso Regex.IsMatch(sql, "^\s*(INSERT|UPDATE|DELETE|REPLACE)\b", RegexOptions.IgnoreCase) Then
            w.Done(done, &H11, &HC3, Math.Max(0, count))
        Else
            w.Done(done, 1, 0, 0)
        End If
    End Sub

    ''' <summary>SQLite's error text as the SQL Server error a caller would see for the same fault.</summary>
    Private Shared Function Translate(message As String) As SqlErr
        Dim lines = message.Split(ControlChars.Lf)
        Dim msg = lines(lines.Length - 1).Trim()
        Dim m As Match
        ' Every SQLite uniqueness failure becomes error 2627 with PRIMARY KEY wording. SQL Server
        ' names the constraint and uses 2601 for a unique index.
        If msg.Contains("UNIQUE constraint failed") Then Return New SqlErr(2627, 14, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key (" & msg & ").")
        m = Regex.Match(msg, "NOT NULL constraint failed: (\w+)\.(\w+)")
        If m.Success Then Return New SqlErr(515, 16, "Cannot insert the value NULL into column '" & m.Groups(2).Value & "', table '" & m.Groups(1).Value & "'; column does not allow nulls.")
        m = Regex.Match(msg, "no such table: (\S+)")
        If m.Success Then Return New SqlErr(208, 16, "Invalid object name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "no such column: (\S+)")
        If m.Success Then Return New SqlErr(207, 16, "Invalid column name '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "table (\S+) already exists")
        If m.Success Then Return New SqlErr(2714, 16, "There is already an object named '" & m.Groups(1).Value.Trim(""""c) & "' in the database.")
        m = Regex.Match(msg, "near ""(.*)"": syntax error")
        If m.Success Then Return New SqlErr(102, 15, "Incorrect syntax near '" & m.Groups(1).Value & "'.")
        m = Regex.Match(msg, "no such function: (\S+)")
        If m.Success Then Return New SqlErr(195, 15, "'" & m.Groups(1).Value & "' is not a recognized built-in function name.")
        If msg.Contains("locked") Then Return New SqlErr(1222, 16, "Lock request time out period exceeded.")
        Return New SqlErr(50000, 16, msg)
    End Function

    ''' <summary>Transaction manager request (SqlConnection.BeginTransaction, Commit, Rollback).</summary>
    Private Sub Transaction(msg As Byte(), w As TokenWriter)
        Dim r As New PayloadReader(msg)
        r.SkipAllHeaders()
        Dim request = r.U16()
        Dim ok = Guard(w,
            Sub()
                Select Case request
                    Case 5
                        Store.Exec(Db, "BEGIN")
                        TranId = Interlocked.Increment(LastTranId)
                        w.EnvChangeBytes(8, BitConverter.GetBytes(TranId), {})
                    Case 7, 8
                        Dim id = TranId
                        EndTransaction(If(request = 7, "COMMIT", "ROLLBACK"))
                        w.EnvChangeBytes(CByte(If(request = 7, 9, 10)), {}, BitConverter.GetBytes(id))
                    Case Else
                        ' Only begin, commit and rollback requests are handled; any other
                        ' transaction manager request gets error 50000 here.
                        Throw New SqlErr(50000, 16, "The stand-in does not take transaction requests of type " & request & ".")
                End Select
            End Sub)
        w.Done(&HFD, If(ok, 0, 2), 0, 0)
    End Sub

    Private Sub EndTransaction(verb As String)
        TranId = 0
        Try
            Store.Exec(Db, verb)
        Catch e As SqliteException When verb = "ROLLBACK"
        End Try
    End Sub

End Class
