' Part of the SQL Server stand-in (not SQL Server): TDS packets, the reader of client messages
' and the writer of server tokens.

''' <summary>A SQL error as the server reports it in an ERROR token.</summary>
Friend Class SqlErr
    Inherits Exception
    Public ReadOnly Number As Integer
    Public ReadOnly Cls As Byte
    Public Sub New(number As Integer, cls As Byte, message As String)
        MyBase.New(message)
        Me.Number = number
        Me.Cls = cls
    End Sub
End Class

''' <summary>One result set: column names, declared SQLite types and the rows.</summary>
Friend Class ResultSet
    Public ReadOnly Names As New List(Of String)
    Public ReadOnly Declared As New List(Of String)
    Public ReadOnly Rows As New List(Of Object())
    Public Sub New(ParamArray names As String())
        For Each n In names
            Me.Names.Add(n)
            Declared.Add("NVARCHAR")
        Next
    End Sub
End Class

''' <summary>A parameter of an RPC request, with its type info and value bytes kept for RETURNVALUE.</summary>
Friend Class RpcParam
    Public Name As String
    Public IsOutput As Boolean
    Public Value As Object
    Public TypeInfo As Byte()
    Public RawValue As Byte()
End Class

''' <summary>Reads and writes whole TDS messages (one or more packets) on the client stream.</summary>
Friend Class TdsChannel
    Private ReadOnly S As Stream
    Public PacketSize As Integer = 4096
    Private PacketId As Byte

    Public Sub New(s As Stream)
        Me.S = s
    End Sub

    ''' <summary>Reads packets up to end-of-message; Nothing when the client has closed.</summary>
    Public Function Read(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream
        Dim hdr(7) As Byte
        Dim first = True
        Do
            If Not Fill(hdr) Then Return Nothing
            type = hdr(0)
            If first Then status = hdr(1)
            first = False
            Dim part(hdr(2) * 256 + hdr(3) - 9) As Byte
            If Not Fill(part) Then Return Nothing
            body.Write(part, 0, part.Length)
            If (hdr(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Function Fill(buf As Byte()) As Boolean
        Dim got = 0
        While got < buf.Length
            Dim n = S.Read(buf, got, buf.Length - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Public Sub Write(type As Byte, payload As Byte())
        Dim max = PacketSize - 8
        Dim pos = 0
        Do
            Dim n = Math.Min(max, payload.Length - pos)
            Dim last = pos + n >= payload.Length
            Dim total = n + 8
            PacketId = CByte((PacketId + 1) Mod 256)
            ' In this stub the SPID bytes (4 and 5) of every packet header are always zero. SQL
            ' Server puts the connection's session id there in the packets it sends.
            Dim hdr As Byte() = {type, CByte(If(last, 1, 0)), CByte(total >> 8), CByte(total And &HFF), 0, 0, PacketId, 0}
            S.Write(hdr, 0, 8)
            S.Write(payload, pos, n)
            pos += n
            If last Then Exit Do
        Loop
        S.Flush()
    End Sub
End Class

''' <summary>Little-endian reader over one client message.</summary>
Friend Class PayloadReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function U8() As Byte
        Pos += 1
        Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function
    Public Function UStr(chars As Integer) As String
        Pos += chars * 2
        Return Encoding.Unicode.GetString(Data, Pos - chars * 2, chars * 2)
    End Function
    Public Function BVarchar() As String
        Return UStr(U8())
    End Function

    ''' <summary>Skips ALL_HEADERS (transaction descriptor etc.) in front of a batch, RPC or TM request.</summary>
    Public Sub SkipAllHeaders()
        Pos += BitConverter.ToInt32(Data, Pos)
    End Sub

    ''' <summary>Reads one RPC parameter: name, status, TYPE_INFO and value.</summary>
    Public Function Param() As RpcParam
        Dim p As New RpcParam With {.Name = BVarchar(), .IsOutput = (U8() And 1) <> 0}
        Dim tiStart = Pos
        Dim t = U8()
        Dim maxLen = 0, scale = 0
        Select Case t
            Case &H30 : maxLen = 1                              ' tinyint
            Case &H32 : maxLen = 1                              ' bit
            Case &H34 : maxLen = 2                              ' smallint
            Case &H38, &H3A, &H3B, &H7A : maxLen = 4            ' int, smalldatetime, real, smallmoney
            Case &H3C, &H3D, &H3E, &H7F : maxLen = 8            ' money, datetime, float, bigint
            Case &H1F : maxLen = 0                              ' null
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F : maxLen = U8()
            Case &H6A, &H6C : maxLen = U8() : U8() : scale = U8()
            Case &H28
            Case &H29, &H2A : scale = U8()
            Case &HA5, &HAD : maxLen = U16()
            Case &HA7, &HAF, &HE7, &HEF : maxLen = U16() : Pos += 5
            Case Else
                ' In this stub any parameter type outside this list is refused with error 8016.
                ' SQL Server takes the full set of TDS parameter types.
                Throw New SqlErr(8016, 16, "The stand-in does not take parameters of TDS type 0x" & t.ToString("X2") & ".")
        End Select
        p.TypeInfo = Slice(tiStart)
        Dim vStart = Pos
        Dim v As Byte()
        Select Case t
            Case &H30, &H32, &H34, &H38, &H3A, &H3B, &H7A, &H3C, &H3D, &H3E, &H7F, &H1F
                v = Bytes(maxLen)
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                v = If(maxLen = &HFFFF, Plp(), LenBytes(U16(), &HFFFF))
            Case Else
                v = LenBytes(U8(), 0)
        End Select
        p.RawValue = Slice(vStart)
        p.Value = If(v Is Nothing OrElse t = &H1F, DBNull.Value, Decode(t, v, scale))
        Return p
    End Function

    Private Function Slice(start As Integer) As Byte()
        Dim b(Pos - start - 1) As Byte
        Array.Copy(Data, start, b, 0, b.Length)
        Return b
    End Function

    Private Function LenBytes(n As Integer, nullLen As Integer) As Byte()
        If n = nullLen AndAlso nullLen <> 0 Then Return Nothing
        If n = 0 AndAlso nullLen = 0 Then Return Nothing
        Return Bytes(n)
    End Function

    ''' <summary>Partially length-prefixed value (MAX types): chunks up to a zero terminator.</summary>
    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(Data, Pos)
        Pos += 8
        If total = UInt64.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = BitConverter.ToInt32(Data, Pos)
            Pos += 4
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray()
    End Function

    Private Shared ReadOnly Epoch1900 As New DateTime(1900, 1, 1)

    Private Shared Function Decode(t As Byte, v As Byte(), scale As Integer) As Object
        Select Case t
            Case &H30 : Return v(0)
            Case &H32, &H68 : Return v(0) <> 0
            Case &H34, &H38, &H7F, &H26
                Select Case v.Length
                    Case 1 : Return v(0)
                    Case 2 : Return BitConverter.ToInt16(v, 0)
                    Case 4 : Return BitConverter.ToInt32(v, 0)
                    Case Else : Return BitConverter.ToInt64(v, 0)
                End Select
            Case &H3B, &H3E, &H6D
                Return If(v.Length = 4, CDbl(BitConverter.ToSingle(v, 0)), BitConverter.ToDouble(v, 0))
            Case &H3C, &H7A, &H6E
                Dim units = If(v.Length = 4, CLng(BitConverter.ToInt32(v, 0)),
                               (CLng(BitConverter.ToInt32(v, 0)) << 32) Or BitConverter.ToUInt32(v, 4))
                Return units / 10000D
            Case &H3D, &H3A, &H6F
                If v.Length = 4 Then Return Epoch1900.AddDays(BitConverter.ToUInt16(v, 0)).AddMinutes(BitConverter.ToUInt16(v, 2))
                Return Epoch1900.AddDays(BitConverter.ToInt32(v, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(v, 4) * 10 / 3.0))
            Case &H6A, &H6C
                Dim m(15) As Byte
                Array.Copy(v, 1, m, 0, v.Length - 1)
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), v(0) = 0, CByte(scale))
            Case &H24 : Return New Guid(v)
            Case &H28 : Return DateTime.MinValue.AddDays(Days3(v, 0))
            Case &H29, &H2A
                Dim timeLen = If(t = &H29, v.Length, v.Length - 3)
                Dim units As Long = 0
                For k = timeLen - 1 To 0 Step -1
                    units = units * 256 + v(k)
                Next
                Dim ticks = units * CLng(Math.Pow(10, 7 - scale))
                If t = &H29 Then Return TimeSpan.FromTicks(ticks)
                Return DateTime.MinValue.AddDays(Days3(v, timeLen)).AddTicks(ticks)
            Case &HA7, &HAF : Return Store.Latin.GetString(v)
            Case &HE7, &HEF : Return Encoding.Unicode.GetString(v)
            Case Else : Return v
        End Select
    End Function

    Private Shared Function Days3(v As Byte(), at As Integer) As Integer
        Return v(at) Or (v(at + 1) << 8) Or (v(at + 2) << 16)
    End Function
End Class

''' <summary>Builds the tokens of one server response message.</summary>
Friend Class TokenWriter
    Private ReadOnly Ms As New MemoryStream
    Private ReadOnly W As New BinaryWriter(Ms, Encoding.Unicode)

    ''' <summary>Collation SQL_Latin1_General_CP1_CI_AS (LCID 0x0409, sort id 52: code page 1252).</summary>
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Function ToArray() As Byte()
        W.Flush()
        Return Ms.ToArray()
    End Function

    Public Sub BVarchar(s As String)
        W.Write(CByte(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub UsVarchar(s As String)
        W.Write(CUShort(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF).</summary>
    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        W.Write(token)
        W.Write(CUShort(status))
        W.Write(CUShort(curCmd))
        W.Write(count)
    End Sub

    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        W.Write(CByte(&HE3))
        W.Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
        W.Write(type)
        BVarchar(newValue)
        BVarchar(oldValue)
    End Sub

    Public Sub EnvChangeBytes(type As Byte, newValue As Byte(), oldValue As Byte())
        W.Write(CByte(&HE3))
        W.Write(CUShort(3 + newValue.Length + oldValue.Length))
        W.Write(type)
        W.Write(CByte(newValue.Length))
        W.Write(newValue)
        W.Write(CByte(oldValue.Length))
        W.Write(oldValue)
    End Sub

    Public Sub ErrorToken(e As SqlErr)
        Dim msg = e.Message
        W.Write(CByte(&HAA))
        W.Write(CUShort(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + 2 * Store.ServerName.Length + 1 + 4))
        W.Write(e.Number)
        ' In this stub the state is always 1, the procedure name is always empty and the line
        ' number is always 1. SQL Server reports the actual state, procedure and line of the
        ' failing statement.
        W.Write(CByte(1))
        W.Write(e.Cls)
        UsVarchar(msg)
        BVarchar(Store.ServerName)
        BVarchar("")
        W.Write(1)
    End Sub

    Public Sub LoginAck()
        ' The program name and the version bytes written after it are fixed in this stub. SQL
        ' Server reports its own product name and build.
        Dim prog = "SQL Server stand-in"
        W.Write(CByte(&HAD))
        W.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
        W.Write(CByte(1))
        W.Write(New Byte() {&H74, 0, 0, 4})
        BVarchar(prog)
        W.Write(New Byte() {14, 0, &H3, &HE8})
    End Sub

    Public Sub ReturnStatus(value As Integer)
        W.Write(CByte(&H79))
        W.Write(value)
    End Sub

    Public Sub ReturnValue(ordinal As Integer, p As RpcParam)
        W.Write(CByte(&HAC))
        W.Write(CUShort(ordinal))
        BVarchar(p.Name)
        W.Write(CByte(1))
        W.Write(0)
        W.Write(CUShort(0))
        W.Write(p.TypeInfo)
        W.Write(p.RawValue)
    End Sub

    ' ---- result sets: COLMETADATA and ROW tokens ----

    Private Enum Kind
        Int4
        Int8
        Bit
        Float
        Dec
        DateTm
        Uid
        NVarChar
        NVarCharMax
        VarBinary
        VarBinaryMax
    End Enum

    Public Sub Results(rs As ResultSet)
        Dim kinds(rs.Names.Count - 1) As Kind
        Dim scales(rs.Names.Count - 1) As Byte
        For c = 0 To kinds.Length - 1
            kinds(c) = ColumnKind(rs, c, scales(c))
        Next
        W.Write(CByte(&H81))
        W.Write(CUShort(kinds.Length))
        For c = 0 To kinds.Length - 1
            W.Write(0)
            ' In this stub every column goes out with user type 0 and flags 1 (nullable), and
            ' decimals always go out with precision 38. SQL Server sends each column's real
            ' nullability and declared precision.
            W.Write(CUShort(1))
            Select Case kinds(c)
                Case Kind.Int4 : W.Write(New Byte() {&H26, 4})
                Case Kind.Int8 : W.Write(New Byte() {&H26, 8})
                Case Kind.Bit : W.Write(New Byte() {&H68, 1})
                Case Kind.Float : W.Write(New Byte() {&H6D, 8})
                Case Kind.Dec : W.Write(New Byte() {&H6A, 17, 38, scales(c)})
                Case Kind.DateTm : W.Write(New Byte() {&H6F, 8})
                Case Kind.Uid : W.Write(New Byte() {&H24, 16})
                Case Kind.NVarChar, Kind.NVarCharMax
                    W.Write(CByte(&HE7))
                    W.Write(CUShort(If(kinds(c) = Kind.NVarChar, 8000, &HFFFF)))
                    W.Write(Collation)
                Case Else
                    W.Write(CByte(&HA5))
                    W.Write(CUShort(If(kinds(c) = Kind.VarBinary, 8000, &HFFFF)))
            End Select
            BVarchar(rs.Names(c))
        Next
        For Each row In rs.Rows
            W.Write(CByte(&HD1))
            For c = 0 To kinds.Length - 1
                Value(kinds(c), scales(c), row(c))
            Next
        Next
    End Sub

    Private Shared ReadOnly Epoch1900 As New DateTime(1900, 1, 1)

    Private Sub Value(k As Kind, scale As Byte, v As Object)
        Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case k
            Case Kind.NVarChar, Kind.NVarCharMax, Kind.VarBinary, Kind.VarBinaryMax
                Dim b As Byte() = Nothing
                If Not isNull Then b = If(TypeOf v Is Byte(), DirectCast(v, Byte()),
                    Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                If k = Kind.NVarChar OrElse k = Kind.VarBinary Then
                    W.Write(CUShort(If(isNull, &HFFFF, b.Length)))
                    If Not isNull Then W.Write(b)
                ElseIf isNull Then
                    W.Write(UInt64.MaxValue)
                Else
                    W.Write(CULng(b.Length))
                    If b.Length > 0 Then
                        W.Write(b.Length)
                        W.Write(b)
                    End If
                    W.Write(0)
                End If
                Return
        End Select
        If isNull Then
            W.Write(CByte(0))
            Return
        End If
        Select Case k
            Case Kind.Int4 : W.Write(CByte(4)) : W.Write(Convert.ToInt32(v))
            Case Kind.Int8 : W.Write(CByte(8)) : W.Write(Convert.ToInt64(v))
            Case Kind.Bit : W.Write(CByte(1)) : W.Write(CByte(If(Convert.ToBoolean(v), 1, 0)))
            Case Kind.Float : W.Write(CByte(8)) : W.Write(Convert.ToDouble(v))
            Case Kind.Dec
                Dim bits = Decimal.GetBits(Convert.ToDecimal(v) + New Decimal(0, 0, 0, False, scale))
                W.Write(CByte(17))
                W.Write(CByte(If(bits(3) < 0, 0, 1)))
                W.Write(bits(0)) : W.Write(bits(1)) : W.Write(bits(2)) : W.Write(0)
            Case Kind.DateTm
                Dim d = If(TypeOf v Is String, DateTime.Parse(CStr(v), Globalization.CultureInfo.InvariantCulture), CDate(v))
                W.Write(CByte(8))
                W.Write((d.Date - Epoch1900).Days)
                W.Write(CUInt(Math.Min(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3), 25919999)))
            Case Kind.Uid
                W.Write(CByte(16)) : W.Write(DirectCast(v, Guid).ToByteArray())
        End Select
    End Sub

    ''' <summary>Date text as SQLite's datetime() writes it: an expression column of these is a datetime.</summary>
    Private Shared ReadOnly DateText As New Regex("^\d{4}-\d\d-\d\d[ T]\d\d:\d\d:\d\d(\.\d+)?$")

    ''' <summary>The TDS type of a column, from the .NET values it holds, else from its declared type.</summary>
    Private Shared Function ColumnKind(rs As ResultSet, c As Integer, ByRef scale As Byte) As Kind
        ' In this stub a column's type is inferred from the row values, falling back to the SQLite
        ' declared type, so the same query can report different types depending on which rows it
        ' returns. SQL Server reports the column's declared type whatever the data.
        Dim seen As Type = Nothing
        Dim fitsInt = True, longText = False, dates = rs.Declared(c) = ""
        For Each row In rs.Rows
            Dim v = row(c)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            Dim t = v.GetType()
            If t Is GetType(Byte) OrElse t Is GetType(Short) OrElse t Is GetType(Integer) Then t = GetType(Long)
            If t Is GetType(Single) Then t = GetType(Double)
            If seen Is Nothing Then seen = t
            If seen IsNot t Then Return Kind.NVarChar
            If t Is GetType(Long) AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then fitsInt = False
            If t Is GetType(String) AndAlso CStr(v).Length > 4000 Then longText = True
            If t Is GetType(String) AndAlso Not DateText.IsMatch(CStr(v)) Then dates = False
            If t Is GetType(Byte()) AndAlso DirectCast(v, Byte()).Length > 8000 Then longText = True
            If t Is GetType(Decimal) Then scale = Math.Max(scale, CByte((Decimal.GetBits(CDec(v))(3) >> 16) And &HFF))
        Next
        Dim decl = rs.Declared(c).ToUpperInvariant()
        If seen Is Nothing Then
            If decl.Contains("CHAR") OrElse decl.Contains("TEXT") Then Return Kind.NVarChar
            If decl.Contains("BIGINT") Then Return Kind.Int8
            If decl.Contains("BIT") OrElse decl.Contains("BOOL") Then Return Kind.Bit
            If decl.Contains("DATE") OrElse decl.Contains("TIME") Then Return Kind.DateTm
            If decl.Contains("FLOAT") OrElse decl.Contains("REAL") OrElse decl.Contains("DOUBLE") Then Return Kind.Float
            If decl.Contains("DEC") OrElse decl.Contains("NUMERIC") OrElse decl.Contains("MONEY") Then Return Kind.Dec
            If decl.Contains("UNIQUEIDENTIFIER") OrElse decl.Contains("GUID") Then Return Kind.Uid
            If decl.Contains("BLOB") OrElse decl.Contains("BINARY") OrElse decl.Contains("IMAGE") Then Return Kind.VarBinary
            Return Kind.Int4
        End If
        If seen Is GetType(Long) Then Return If(fitsInt AndAlso Not decl.Contains("BIGINT"), Kind.Int4, Kind.Int8)
        If seen Is GetType(Boolean) Then Return Kind.Bit
        If seen Is GetType(Double) Then Return Kind.Float
        If seen Is GetType(Decimal) Then Return Kind.Dec
        If seen Is GetType(DateTime) Then Return Kind.DateTm
        If seen Is GetType(Guid) Then Return Kind.Uid
        If seen Is GetType(String) AndAlso dates Then Return Kind.DateTm
        If seen Is GetType(Byte()) Then Return If(longText, Kind.VarBinaryMax, Kind.VarBinary)
        Return If(longText, Kind.NVarCharMax, Kind.NVarChar)
    End Function
End Class
