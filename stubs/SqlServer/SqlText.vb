' Part of the SQL Server stand-in (not SQL Server): T-SQL text handling. Splits a batch into
' statements, reads statements into tokens (for procedures and the login/user statements), and
' rewrites the bits of T-SQL that SQLite spells otherwise.

Friend Enum TokKind
    Word
    Str
    Ident
    Num
    Var
    Punct
End Enum

Friend Class Tok
    Public Kind As TokKind
    Public Text As String
    Public ReadOnly Property Upper As String
        Get
            Return If(Kind = TokKind.Word, Text.ToUpperInvariant(), "")
        End Get
    End Property
End Class

Friend Module SqlText

    ''' <summary>Index just after the quoted run that starts at i (closing quote doubled to escape).</summary>
    Private Function EndOfQuoted(s As String, i As Integer, close As Char) As Integer
        Dim j = i + 1
        While j < s.Length
            If s(j) = close Then
                If j + 1 < s.Length AndAlso s(j + 1) = close Then
                    j += 2
                    Continue While
                End If
                Return j + 1
            End If
            j += 1
        End While
        Return s.Length
    End Function

    ''' <summary>Index just after a comment starting at i, or i when none starts there.</summary>
    Private Function EndOfComment(s As String, i As Integer) As Integer
        If s.Length > i + 1 AndAlso s(i) = "-"c AndAlso s(i + 1) = "-"c Then
            Dim j = s.IndexOf(ControlChars.Lf, i)
            Return If(j < 0, s.Length, j)
        End If
        If s.Length > i + 1 AndAlso s(i) = "/"c AndAlso s(i + 1) = "*"c Then
            Dim j = s.IndexOf("*/", i + 2, StringComparison.Ordinal)
            Return If(j < 0, s.Length, j + 2)
        End If
        Return i
    End Function

    ''' <summary>Index after a literal, bracket identifier or comment starting at i; i if none.</summary>
    Private Function SkipQuoted(s As String, i As Integer) As Integer
        Select Case s(i)
            Case "'"c : Return EndOfQuoted(s, i, "'"c)
            Case "["c : Return EndOfQuoted(s, i, "]"c)
            Case """"c : Return EndOfQuoted(s, i, """"c)
        End Select
        Return EndOfComment(s, i)
    End Function

    Private ReadOnly StatementStart As New Regex("\G\s*(INSERT|UPDATE|DELETE|CREATE|DROP|ALTER|EXEC|EXECUTE)\b", RegexOptions.IgnoreCase)

    ''' <summary>
    ''' The statements of a batch: split on semicolons outside literals and comments, and, as T-SQL
    ''' needs no semicolons, before a line that starts a new INSERT, UPDATE, DELETE, CREATE, DROP,
    ''' ALTER or EXEC outside parentheses.
    ''' </summary>
    Public Function Split(batch As String) As List(Of String)
        Dim list As New List(Of String)
        Dim start = 0, i = 0, depth = 0
        While i < batch.Length
            Dim j = SkipQuoted(batch, i)
            If j > i Then
                i = j
                Continue While
            End If
            Dim c = batch(i)
            If c = "("c Then depth += 1
            If c = ")"c Then depth -= 1
            ' A statement whose body holds such a line outside parentheses, as in a CREATE
            ' TRIGGER, is cut in two here, while SQL Server takes it whole.
            If c = ";"c OrElse (c = ControlChars.Lf AndAlso depth = 0 AndAlso StatementStart.IsMatch(batch, i + 1)) Then
                list.Add(batch.Substring(start, i - start))
                start = i + 1
            End If
            i += 1
        End While
        list.Add(batch.Substring(start))
        list.RemoveAll(Function(x) Lex(x).Count = 0)
        Return list
    End Function

    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c
    End Function

    ''' <summary>Tokens of a statement; literals and identifiers come back unquoted.</summary>
    Public Function Lex(s As String) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i = 0
        While i < s.Length
            Dim c = s(i)
            Dim j = EndOfComment(s, i)
            If j > i Then
                i = j
            ElseIf Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < s.Length AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                j = EndOfQuoted(s, i, "'"c)
                toks.Add(New Tok With {.Kind = TokKind.Str, .Text = s.Substring(i + 1, Math.Max(0, j - i - 2)).Replace("''", "'")})
                i = j
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                j = EndOfQuoted(s, i, close)
                toks.Add(New Tok With {.Kind = TokKind.Ident, .Text = s.Substring(i + 1, Math.Max(0, j - i - 2)).Replace(close & close, close)})
                i = j
            ElseIf IsWordChar(c) OrElse c = "@"c Then
                j = i + 1
                While j < s.Length AndAlso (IsWordChar(s(j)) OrElse s(j) = "@"c OrElse (s(j) = "."c AndAlso Char.IsDigit(c)))
                    j += 1
                End While
                Dim kind = If(c = "@"c, TokKind.Var, If(Char.IsDigit(c), TokKind.Num, TokKind.Word))
                toks.Add(New Tok With {.Kind = kind, .Text = s.Substring(i, j - i)})
                i = j
            Else
                toks.Add(New Tok With {.Kind = TokKind.Punct, .Text = c})
                i += 1
            End If
        End While
        Return toks
    End Function

    ''' <summary>The value of a procedure argument or option token (Nothing for NULL).</summary>
    Public Function TokValue(t As Tok, params As List(Of RpcParam)) As Object
        Select Case t.Kind
            Case TokKind.Num
                Return If(t.Text.Contains("."), CObj(Decimal.Parse(t.Text, Globalization.CultureInfo.InvariantCulture)), CObj(Long.Parse(t.Text)))
            Case TokKind.Var
                Dim p = If(params Is Nothing, Nothing, params.Find(Function(x) String.Equals(x.Name, t.Text, StringComparison.OrdinalIgnoreCase)))
                If p Is Nothing Then Throw New SqlErr(137, 15, "Must declare the scalar variable """ & t.Text & """.")
                Return If(TypeOf p.Value Is DBNull, Nothing, p.Value)
            Case TokKind.Word
                If t.Upper = "NULL" Then Return Nothing
        End Select
        Return t.Text
    End Function

    ' ---- T-SQL to SQLite ----

    Private ReadOnly Rewrites As String(,) = {
        {"\bGETDATE\s*\(\s*\)", "(datetime('now','localtime'))"},
        {"\bISNULL\s*\(", "IFNULL("},
        {"\bLEN\s*\(", "LENGTH("},
        {"@@IDENTITY\b|\bSCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()"},
        {"\b(INT|INTEGER|BIGINT)\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)((?:\s+NOT\s+NULL)?)(?:\s+PRIMARY\s+KEY)?", "INTEGER$2 PRIMARY KEY AUTOINCREMENT"},
        {"(\w|\uE001)\.\.", "$1."},
        {"(?<![\w.])(?:dbo|\uE000DBO\uE001)\.", ""},
        {"\(\s*MAX\s*\)", ""}}

    ''' <summary>
    ''' Rewrites one T-SQL statement for SQLite: N'…' and […] quoting, TOP n, GETDATE(), ISNULL,
    ''' LEN, CONVERT(type, x), INSERT without INTO, @@IDENTITY / SCOPE_IDENTITY(), IDENTITY(1,1),
    ''' db..table, dbo., (MAX), SYSTEM_USER, DB_NAME() and SERVERPROPERTY('productversion').
    ''' </summary>
    Public Function ToSqlite(stmt As String, login As String, database As String) As String
        Dim lits As New List(Of String)
        Dim code As New StringBuilder
        Dim i = 0
        While i < stmt.Length
            Dim c = stmt(i)
            Dim j = EndOfComment(stmt, i)
            If j > i Then
                code.Append(stmt, i, j - i)
                i = j
                Continue While
            End If
            If (c = "N"c OrElse c = "n"c) AndAlso i + 1 < stmt.Length AndAlso stmt(i + 1) = "'"c AndAlso (i = 0 OrElse Not IsWordChar(stmt(i - 1))) Then
                i += 1
                c = "'"c
            End If
            If c = "'"c OrElse c = "["c Then
                j = EndOfQuoted(stmt, i, If(c = "'"c, "'"c, "]"c))
                Dim lit = stmt.Substring(i, j - i)
                If c = "["c Then lit = """" & lit.Substring(1, Math.Max(0, lit.Length - 2)).Replace("]]", "]").Replace("""", """""") & """"
                code.Append(ChrW(&HE000)).Append(If(lit.ToUpperInvariant() = """DBO""", "DBO", CStr(lits.Count))).Append(ChrW(&HE001))
                lits.Add(lit)
                i = j
            Else
                code.Append(c)
                i += 1
            End If
        End While
        Dim s = code.ToString()
        s = Regex.Replace(s, "^\s*INSERT\s+(?!INTO\b)", "INSERT INTO ", RegexOptions.IgnoreCase)
        ' Only a TOP right at the start of the statement becomes LIMIT; a TOP inside a subquery is
        ' passed to SQLite unchanged.
        Dim top = Regex.Match(s, "^\s*SELECT\s+(DISTINCT\s+)?TOP\s*\(?\s*(\d+)\s*\)?", RegexOptions.IgnoreCase)
        If top.Success Then s = "SELECT " & top.Groups(1).Value & s.Substring(top.Length) & " LIMIT " & top.Groups(2).Value
        ' IDENTITY(seed, increment) becomes AUTOINCREMENT, so values start at 1 and step by 1
        ' whatever seed and increment are given, unlike SQL Server.
        For r = 0 To Rewrites.GetLength(0) - 1
            s = Regex.Replace(s, Rewrites(r, 0), Rewrites(r, 1), RegexOptions.IgnoreCase)
        Next
        s = Regex.Replace(s, "\bSYSTEM_USER\b|\bSUSER_SNAME\s*\(\s*\)", Quote(login), RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bDB_NAME\s*\(\s*\)", Quote(database), RegexOptions.IgnoreCase)
        ' Of SERVERPROPERTY only productversion is answered and every other property name gives
        ' NULL, where SQL Server knows many more.
        s = Regex.Replace(s, "\bSERVERPROPERTY\s*\(\s*\uE000(\d+)\uE001\s*\)",
                          Function(m) If(lits(CInt(m.Groups(1).Value)).Trim("'"c).ToLowerInvariant() = "productversion", Quote(Store.ProductVersion), "NULL"),
                          RegexOptions.IgnoreCase)
        s = ConvertToCast(s)
        Return Regex.Replace(s, "\uE000(\d+|DBO)\uE001", Function(m) If(m.Groups(1).Value = "DBO", """dbo""", lits(CInt(m.Groups(1).Value))))
    End Function

    Private Function Quote(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    ''' <summary>CONVERT(type, expr[, style]) becomes CAST(expr AS affinity).</summary>
    Private Function ConvertToCast(s As String) As String
        Do
            Dim m = Regex.Match(s, "\bCONVERT\s*\(", RegexOptions.IgnoreCase)
            If Not m.Success Then Return s
            Dim args As New List(Of String)
            Dim depth = 0, start = m.Index + m.Length, i = start
            While i < s.Length
                Dim c = s(i)
                If c = "("c Then depth += 1
                If c = ")"c OrElse (c = ","c AndAlso depth = 0) Then
                    If depth = 0 Then
                        args.Add(s.Substring(start, i - start))
                        start = i + 1
                        If c = ")"c Then Exit While
                    Else
                        depth -= 1
                    End If
                End If
                i += 1
            End While
            If args.Count < 2 Then Throw New SqlErr(102, 15, "Incorrect syntax near 'CONVERT'.")
            Dim type = args(0).Trim().ToUpperInvariant()
            ' Only the affinity is kept, so a length is not applied. CONVERT(VARCHAR(3), 'abcdef')
            ' stays 'abcdef' here, where SQL Server gives 'abc', and the style argument is
            ' dropped.
            Dim affinity = If(type.Contains("INT"), "INTEGER", If(type.Contains("FLOAT") OrElse type.Contains("REAL"), "REAL",
                           If(type.Contains("DEC") OrElse type.Contains("NUMERIC") OrElse type.Contains("MONEY"), "NUMERIC",
                           If(type.Contains("BIT"), "INTEGER", "TEXT"))))
            s = s.Substring(0, m.Index) & "CAST(" & args(1) & " AS " & affinity & ")" & s.Substring(Math.Min(i + 1, s.Length))
        Loop
    End Function

End Module
