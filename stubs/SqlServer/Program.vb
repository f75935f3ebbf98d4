' Stand-in for Microsoft SQL Server: a TDS server on 127.0.0.1 (for System.Data.SqlClient) that runs the T-SQL on SQLite.
' Build and start: dotnet build stubs/SqlServer/SqlServer.vbproj && dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll <port> <database.sqlite> [<database folder>]
' A new database file is first built from the folder's *.sql files (default: the repository's database/), in name order, batches split at GO.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Microsoft.Data.Sqlite

Module Program
    Sub Main(args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServer <port> <database.sqlite> [<database folder>]")
            Environment.Exit(2)
        End If
        Engine.Init(Path.GetFullPath(args(1)), If(args.Length > 2, args(2), FindFolder()))
        Dim l As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        l.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(0) & ", database " & Engine.DbName & " in " & Engine.DbPath)
        Dim spid = 50
        Do
            Dim c = l.AcceptTcpClient()
            spid += 1
            Dim s As New Session(c, spid)
            Dim th As New Thread(AddressOf s.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Sub

    Private Function FindFolder() As String
        Dim d = New DirectoryInfo(AppContext.BaseDirectory)
        While d IsNot Nothing
            If Directory.Exists(Path.Combine(d.FullName, "database")) AndAlso Directory.Exists(Path.Combine(d.FullName, "stubs")) Then Return Path.Combine(d.FullName, "database")
            d = d.Parent
        End While
        Return "database"
    End Function
End Module

' A TDS message being built.
Friend Class TdsBuf
    Public ReadOnly M As New MemoryStream
    Sub B(v As Integer)
        M.WriteByte(CByte(v And &HFF))
    End Sub
    Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Sub Bytes(b As Byte())
        M.Write(b, 0, b.Length)
    End Sub
    Sub BVar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub USVar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    ' A token with a USHORT length before its body.
    Sub Token(type As Integer, body As TdsBuf)
        B(type) : U16(CInt(body.M.Length)) : Bytes(body.M.ToArray())
    End Sub
End Class

Friend Module Tds
    ' SQL_Latin1_General_CP1_CI_AS
    Public ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public Const DoneMore = &H1, DoneError = &H2, DoneCount = &H10, DoneAttn = &H20

    Sub Done(o As TdsBuf, token As Integer, status As Integer, curCmd As Integer, count As Long)
        o.B(token) : o.U16(status) : o.U16(curCmd) : o.I64(count)
    End Sub

    Sub EnvChange(o As TdsBuf, type As Integer, newValue As String, oldValue As String)
        Dim b As New TdsBuf
        b.B(type) : b.BVar(newValue) : b.BVar(oldValue)
        o.Token(&HE3, b)
    End Sub

    Sub EnvChangeBytes(o As TdsBuf, type As Integer, newValue As Byte(), oldValue As Byte())
        Dim b As New TdsBuf
        b.B(type) : b.B(newValue.Length) : b.Bytes(newValue) : b.B(oldValue.Length) : b.Bytes(oldValue)
        o.Token(&HE3, b)
    End Sub

    Sub ErrorToken(o As TdsBuf, number As Integer, cls As Integer, msg As String)
        Dim b As New TdsBuf
        b.I32(number) : b.B(1) : b.B(cls) : b.USVar(msg) : b.BVar(Environment.MachineName) : b.BVar("") : b.I32(1)
        o.Token(&HAA, b)
    End Sub

    Sub LoginAck(o As TdsBuf)
        Dim b As New TdsBuf
        b.B(1) : b.Bytes({&H74, 0, 0, 4}) : b.BVar("Microsoft SQL Server") : b.Bytes({12, 0, 7, &HD0})
        o.Token(&HAD, b)
    End Sub

    Sub ColMetadata(o As TdsBuf, r As Result)
        o.B(&H81) : o.U16(r.Names.Length)
        For i = 0 To r.Names.Length - 1
            o.I32(0) : o.U16(&H5)
            Select Case r.Kinds(i)
                Case Kind.NVarChar : o.B(&HE7) : o.U16(&HFFFF) : o.Bytes(Collation)
                Case Kind.Int1 : o.B(&H26) : o.B(1)
                Case Kind.Int2 : o.B(&H26) : o.B(2)
                Case Kind.Int4 : o.B(&H26) : o.B(4)
                Case Kind.Int8 : o.B(&H26) : o.B(8)
                Case Kind.Bit : o.B(&H68) : o.B(1)
                Case Kind.Float : o.B(&H6D) : o.B(8)
                Case Kind.Money : o.B(&H6E) : o.B(8)
                Case Kind.Decimal : o.B(&H6A) : o.B(17) : o.B(38) : o.B(r.Scales(i))
                Case Kind.DateTime : o.B(&H6F) : o.B(8)
                Case Kind.Guid : o.B(&H24) : o.B(16)
                Case Kind.VarBinary : o.B(&HA5) : o.U16(&HFFFF)
            End Select
            Dim name = r.Names(i)
            o.BVar(If(name.Length > 128, name.Substring(0, 128), name))
        Next
    End Sub

    Sub WriteRow(o As TdsBuf, r As Result, row As Object())
        o.B(&HD1)
        For i = 0 To row.Length - 1
            Dim v = row(i), k = r.Kinds(i)
            If IsNull(v) Then
                If k = Kind.NVarChar OrElse k = Kind.VarBinary Then o.I64(-1) Else o.B(0)
                Continue For
            End If
            Select Case k
                Case Kind.NVarChar, Kind.VarBinary
                    Dim b = If(k = Kind.NVarChar, Encoding.Unicode.GetBytes(CStr(v)), CType(v, Byte()))
                    o.I64(b.Length)
                    If b.Length > 0 Then o.I32(b.Length) : o.Bytes(b)
                    o.I32(0)
                Case Kind.Int1 : o.B(1) : o.B(CInt(v))
                Case Kind.Int2 : o.B(2) : o.U16(CInt(v))
                Case Kind.Int4 : o.B(4) : o.I32(CInt(v))
                Case Kind.Int8 : o.B(8) : o.I64(CLng(v))
                Case Kind.Bit : o.B(1) : o.B(If(CBool(v), 1, 0))
                Case Kind.Float : o.B(8) : o.Bytes(BitConverter.GetBytes(CDbl(v)))
                Case Kind.Money
                    Dim m = CLng(Decimal.Round(CDec(v) * 10000D))
                    o.B(8) : o.I32(CInt(m >> 32)) : o.Bytes(BitConverter.GetBytes(CUInt(m And &HFFFFFFFFL)))
                Case Kind.Decimal
                    Dim d = Decimal.Round(CDec(v), r.Scales(i)), p = 1D
                    For s = 1 To r.Scales(i) : p *= 10D : Next
                    Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(d) * p))
                    o.B(17) : o.B(If(d < 0, 0, 1)) : o.I32(bits(0)) : o.I32(bits(1)) : o.I32(bits(2)) : o.I32(0)
                Case Kind.DateTime
                    Dim d = CDate(v), days = (d.Date - New DateTime(1900, 1, 1)).Days
                    Dim t = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                    If t >= 25920000 Then days += 1 : t = 0
                    o.B(8) : o.I32(days) : o.Bytes(BitConverter.GetBytes(CUInt(t)))
                Case Kind.Guid : o.B(16) : o.Bytes(CType(v, Guid).ToByteArray())
            End Select
        Next
    End Sub

    ' SQL Server's number, message and severity for an exception of a statement.
    Function MapError(ex As Exception) As Tuple(Of Integer, String, Integer)
        Dim m = ex.Message
        Dim w = Regex.Match(m, "^SQLite Error \d+: '(.*)'\.?$", RegexOptions.Singleline)
        If w.Success Then m = w.Groups(1).Value
        Dim x = Regex.Match(m, "#(\d+)#(.*)", RegexOptions.Singleline)
        If x.Success Then Return Tuple.Create(CInt(x.Groups(1).Value), x.Groups(2).Value, 16)
        Dim rules = {
            ("no such table: (?:main\.)?(.+)", 208, "Invalid object name '{0}'."),
            ("no such column: (\S+\.\S+)", 4104, "The multi-part identifier ""{0}"" could not be bound."),
            ("no such column: (.+)", 207, "Invalid column name '{0}'."),
            ("table \S+ has no column named (.+)", 207, "Invalid column name '{0}'."),
            ("ambiguous column name: (?:\S+\.)?(.+)", 209, "Ambiguous column name '{0}'."),
            ("(?:table|index) ""?([^"" ]+)""? already exists", 2714, "There is already an object named '{0}' in the database."),
            ("UNIQUE constraint failed: (\w+)\.", 2627, "Violation of PRIMARY KEY constraint 'PK_{0}'. Cannot insert duplicate key in object 'dbo.{0}'."),
            ("NOT NULL constraint failed: \w+\.(\w+)", 515, "Cannot insert the value NULL into column '{0}'; column does not allow nulls. The statement has been terminated."),
            ("near ""(.*)"": syntax error", 102, "Incorrect syntax near '{0}'."),
            ("unrecognized token: ""?([^""]*)", 102, "Incorrect syntax near '{0}'."),
            ("no tables specified()", 263, "Must specify table to select from."),
            ("incomplete input()", 102, "Incorrect syntax near the end of the statement."),
            ("Must add values for the following parameters: (\S+)", 137, "Must declare the scalar variable ""{0}""."),
            ("no such function: (\S+)", 195, "'{0}' is not a recognized built-in function name."),
            ("has \d+ columns but \d+ values were supplied()", 213, "Column name or number of supplied values does not match table definition."),
            ("(\d+) values for \d+ columns", 213, "Column name or number of supplied values does not match table definition."),
            ("database is locked()", 1222, "Lock request time out period exceeded.")}
        For Each rule In rules
            Dim mm = Regex.Match(m, rule.Item1, RegexOptions.IgnoreCase)
            If mm.Success Then Return Tuple.Create(rule.Item2, String.Format(rule.Item3, mm.Groups(1).Value.Trim(""""c, "'"c)), 16)
        Next
        Return Tuple.Create(50000, m, 16)
    End Function
End Module

' One client connection: pre-login, login, then SQL batches, RPCs and transaction requests.
Friend Class Session
    ReadOnly Client As TcpClient
    ReadOnly S As NetworkStream
    ReadOnly E As New Engine
    Dim PacketSize As Integer = 4096
    Dim PacketId As Integer = 1
    Dim Tran As Long

    Sub New(c As TcpClient, spid As Integer)
        Client = c : S = c.GetStream() : E.Spid = spid
        c.NoDelay = True
    End Sub

    Sub Run()
        Try
            E.Open()
            Do
                Dim type As Integer
                Dim msg = Read(type)
                If msg Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : Send(PreLogin())
                    Case &H10 : If Not Login(msg) Then Exit Do
                    Case &H1 : Send(RunSql(Encoding.Unicode.GetString(msg, Headers(msg), msg.Length - Headers(msg)), Nothing, False))
                    Case &H3 : Send(Rpc(msg))
                    Case &H6
                        Dim o As New TdsBuf
                        Done(o, &HFD, DoneAttn, 0, 0)
                        Send(o)
                    Case &HE : Send(TransactionRequest(msg))
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("session " & E.Spid & ": " & ex.ToString())
        Finally
            Client.Close()
            If E.Db IsNot Nothing Then E.Db.Close()
        End Try
    End Sub

    Private Function Read(ByRef type As Integer) As Byte()
        Dim ms As New MemoryStream, status As Integer
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            type = h(0) : status = h(1)
            Dim body = ReadExact(((CInt(h(2)) << 8) Or h(3)) - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
        Loop Until (status And 1) = 1
        Return ms.ToArray()
    End Function

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim k = S.Read(b, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Private Sub Send(o As TdsBuf)
        Dim payload = o.M.ToArray(), pos = 0, max = PacketSize - 8, w As New MemoryStream
        Do
            Dim n = Math.Min(max, payload.Length - pos), last = pos + n >= payload.Length
            w.Write({4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), CByte(E.Spid >> 8), CByte(E.Spid And &HFF), CByte(PacketId And &HFF), 0}, 0, 8)
            w.Write(payload, pos, n)
            PacketId += 1 : pos += n
            If last Then Exit Do
        Loop
        S.Write(w.GetBuffer(), 0, CInt(w.Length))
    End Sub

    ' Length of the ALL_HEADERS block that starts a batch, RPC or transaction request.
    Private Shared Function Headers(msg As Byte()) As Integer
        If msg.Length < 4 Then Return 0
        Dim n = BitConverter.ToInt32(msg, 0)
        Return If(n >= 4 AndAlso n <= msg.Length AndAlso n < 1024, n, 0)
    End Function

    Private Function PreLogin() As TdsBuf
        Dim o As New TdsBuf
        Dim opts = {(0, 6), (1, 1), (2, 1), (3, 4), (4, 1)}, off = opts.Length * 5 + 1
        For Each op In opts
            o.B(op.Item1) : o.B(off >> 8) : o.B(off) : o.B(0) : o.B(op.Item2)
            off += op.Item2
        Next
        o.B(&HFF)
        o.Bytes({12, 0, 7, &HD0, 0, 0})   ' version
        o.B(2)                            ' ENCRYPT_NOT_SUP
        o.B(0)                            ' instance
        o.I32(0)                          ' thread id
        o.B(0)                            ' no MARS
        Return o
    End Function

    Private Function Login(msg As Byte()) As Boolean
        Dim off = Function(k As Integer) CInt(BitConverter.ToUInt16(msg, 36 + k * 4))
        Dim len = Function(k As Integer) CInt(BitConverter.ToUInt16(msg, 38 + k * 4))
        Dim fld = Function(k As Integer) Encoding.Unicode.GetString(msg, off(k), len(k) * 2)
        Dim pw = New Byte(len(2) * 2 - 1) {}
        For i = 0 To pw.Length - 1
            Dim b = msg(off(2) + i) Xor &HA5
            pw(i) = CByte(((b << 4) Or (b >> 4)) And &HFF)
        Next
        Dim user = fld(1), db = fld(8)
        E.Host = fld(0) : E.App = fld(3)
        Dim o As New TdsBuf
        If db <> "" AndAlso Not db.Equals(Engine.DbName, StringComparison.OrdinalIgnoreCase) AndAlso Not db.Equals("master", StringComparison.OrdinalIgnoreCase) Then
            ErrorToken(o, 4060, 11, "Cannot open database """ & db & """ requested by the login. The login failed.")
        End If
        If o.M.Length > 0 OrElse Not E.Authenticate(user, Encoding.Unicode.GetString(pw)) Then
            ErrorToken(o, 18456, 14, "Login failed for user '" & user & "'.")
            Done(o, &HFD, DoneError, 0, 0)
            Send(o)
            Return False
        End If
        Dim size = BitConverter.ToInt32(msg, 8)
        EnvChange(o, 1, Engine.DbName, "master")
        EnvChangeBytes(o, 7, Collation, New Byte() {})
        EnvChange(o, 2, "us_english", "")
        LoginAck(o)
        EnvChange(o, 4, If(size >= 512 AndAlso size <= 32767, size, 4096).ToString(), "4096")
        Done(o, &HFD, 0, 0, 0)
        Send(o)
        If size >= 512 AndAlso size <= 32767 Then PacketSize = size
        Return True
    End Function

    ' Runs the statements of a batch (or of sp_executesql) and writes their results.
    Private Function RunSql(sql As String, params As Dictionary(Of String, Object), rpc As Boolean) As TdsBuf
        Dim o As New TdsBuf, tok = If(rpc, &HFF, &HFD)
        Try
            For Each st In TSql.Split(TSql.Tokenize(sql))
                For Each r In E.Exec(st, params)
                    If r.Rows IsNot Nothing Then
                        ColMetadata(o, r)
                        For Each row In r.Rows : WriteRow(o, r, row) : Next
                    End If
                    Done(o, tok, DoneMore Or If(r.HasCount, DoneCount, 0), r.CurCmd, r.Count)
                Next
            Next
        Catch ex As Exception
            Dim er = MapError(ex)
            ErrorToken(o, er.Item1, er.Item3, er.Item2)
            Done(o, If(rpc, &HFE, &HFD), DoneError, 0, 0)
            Return o
        End Try
        If rpc Then
            o.B(&H79) : o.I32(0)
            Done(o, &HFE, 0, 0, 0)
        Else
            Done(o, &HFD, 0, 0, 0)
        End If
        Return o
    End Function

    Private Function Rpc(msg As Byte()) As TdsBuf
        Dim p = Headers(msg), name As String
        Dim nl = CInt(BitConverter.ToUInt16(msg, p)) : p += 2
        If nl = &HFFFF Then
            Dim id = CInt(BitConverter.ToUInt16(msg, p)) : p += 2
            name = If(id = 10, "sp_executesql", "proc#" & id)
        Else
            name = Encoding.Unicode.GetString(msg, p, nl * 2) : p += nl * 2
        End If
        p += 2
        Dim args As New List(Of KeyValuePair(Of String, Object))
        Try
            While p < msg.Length AndAlso msg(p) <> &H80 AndAlso msg(p) <> &HFF
                Dim pl = CInt(msg(p)) : p += 1
                Dim pname = Encoding.Unicode.GetString(msg, p, pl * 2).ToLowerInvariant() : p += pl * 2
                p += 1
                args.Add(New KeyValuePair(Of String, Object)(If(pname = "", Nothing, pname), ReadValue(msg, p)))
            End While
            name = Regex.Replace(name, "^(\[?\w+\]?\.)*\[?|\]$", "")
            If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim prm As New Dictionary(Of String, Object)
                For i = 2 To args.Count - 1
                    If args(i).Key IsNot Nothing Then prm(args(i).Key) = ToSqlite(args(i).Value)
                Next
                Return RunSql(CStr(args(0).Value), prm, True)
            End If
            For i = 0 To args.Count - 1
                args(i) = New KeyValuePair(Of String, Object)(args(i).Key, ToSqlite(args(i).Value))
            Next
            E.CallProc(name, args)
            Dim o As New TdsBuf
            o.B(&H79) : o.I32(0)
            Done(o, &HFE, 0, 0, 0)
            Return o
        Catch ex As Exception
            Dim o As New TdsBuf, er = MapError(ex)
            ErrorToken(o, er.Item1, er.Item3, er.Item2)
            Done(o, &HFE, DoneError, 0, 0)
            Return o
        End Try
    End Function

    ' Begin / commit / rollback requests of SqlConnection.BeginTransaction.
    Private Function TransactionRequest(msg As Byte()) As TdsBuf
        Dim p = Headers(msg), req = CInt(BitConverter.ToUInt16(msg, p)), o As New TdsBuf
        Try
            Dim desc = BitConverter.GetBytes(Tran)
            Select Case req
                Case 5
                    E.Exec(TSql.Tokenize("BEGIN TRAN"), Nothing)
                    Tran += 1 : EnvChangeBytes(o, 8, BitConverter.GetBytes(Tran), New Byte() {})
                Case 7
                    E.Exec(TSql.Tokenize("COMMIT"), Nothing) : EnvChangeBytes(o, 9, New Byte() {}, desc)
                Case 8
                    E.Exec(TSql.Tokenize("ROLLBACK"), Nothing) : EnvChangeBytes(o, 10, New Byte() {}, desc)
            End Select
            Done(o, &HFD, 0, 0, 0)
        Catch ex As Exception
            Dim er = MapError(ex)
            ErrorToken(o, er.Item1, er.Item3, er.Item2)
            Done(o, &HFD, DoneError, 0, 0)
        End Try
        Return o
    End Function

    Private Shared Function Slice(b As Byte(), p As Integer, n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(b, p, r, 0, n)
        Return r
    End Function

    ' Parameter values as SQLite stores them.
    Private Shared Function ToSqlite(v As Object) As Object
        If IsNull(v) Then Return DBNull.Value
        If TypeOf v Is Guid Then Return CType(v, Guid).ToString("D").ToUpperInvariant()
        If TypeOf v Is DateTime Then Return Canon(CDate(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return CDbl(v)
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return CLng(v)
        Return v
    End Function

    ' One RPC parameter: TYPE_INFO and value.
    Private Shared Function ReadValue(m As Byte(), ByRef p As Integer) As Object
        Dim t = CInt(m(p)) : p += 1
        Dim fixedLen = New Dictionary(Of Integer, Integer) From {{&H30, 1}, {&H34, 2}, {&H38, 4}, {&H7F, 8}, {&H32, 1}, {&H3B, 4}, {&H3E, 8}, {&H3C, 8}, {&H7A, 4}, {&H3D, 8}, {&H3A, 4}}
        Dim nullable = New Dictionary(Of Integer, Integer) From {{&H30, &H26}, {&H34, &H26}, {&H38, &H26}, {&H7F, &H26}, {&H32, &H68}, {&H3B, &H6D}, {&H3E, &H6D}, {&H3C, &H6E}, {&H7A, &H6E}, {&H3D, &H6F}, {&H3A, &H6F}}
        Dim n As Integer
        If fixedLen.ContainsKey(t) Then
            n = fixedLen(t) : t = nullable(t)
        Else
            Select Case t
                Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                    p += 1 : n = m(p) : p += 1
                    If n = 0 Then Return DBNull.Value
                Case &H6A, &H6C
                    Dim scale = CInt(m(p + 2)) : p += 3
                    n = m(p) : p += 1
                    If n = 0 Then Return DBNull.Value
                    Dim mag = New BigInteger(Slice(m, p + 1, n - 1).Concat({CByte(0)}).ToArray())
                    Dim d = CDec(mag.ToString()) / CDec(Math.Pow(10, scale))
                    If m(p) = 0 Then d = -d
                    p += n
                    Return d
                Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                    Dim maxLen = CInt(BitConverter.ToUInt16(m, p)) : p += 2
                    If t <> &HA5 AndAlso t <> &HAD Then p += 5
                    Dim b As Byte()
                    If maxLen = &HFFFF Then
                        Dim total = BitConverter.ToInt64(m, p) : p += 8
                        If total = -1 Then Return DBNull.Value
                        Dim ms As New MemoryStream
                        Do
                            Dim c = BitConverter.ToInt32(m, p) : p += 4
                            If c = 0 Then Exit Do
                            ms.Write(m, p, c) : p += c
                        Loop
                        b = ms.ToArray()
                    Else
                        Dim l = CInt(BitConverter.ToUInt16(m, p)) : p += 2
                        If l = &HFFFF Then Return DBNull.Value
                        b = Slice(m, p, l) : p += l
                    End If
                    If t = &HA5 OrElse t = &HAD Then Return b
                    Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b))
                Case &H63, &H23, &H22
                    p += 4
                    If t <> &H22 Then p += 5
                    Dim l = BitConverter.ToInt32(m, p) : p += 4
                    If l = -1 Then Return DBNull.Value
                    Dim b = Slice(m, p, l) : p += l
                    Return If(t = &H22, CObj(b), If(t = &H63, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b)))
                Case &H28, &H29, &H2A, &H2B
                    Dim scale = If(t = &H28, 0, CInt(m(p)))
                    If t <> &H28 Then p += 1
                    n = m(p) : p += 1
                    If n = 0 Then Return DBNull.Value
                    Dim tl = If(t = &H28, 0, If(t = &H2B, n - 5, If(t = &H29, n, n - 3)))
                    Dim ticks As Long = 0
                    For i = tl - 1 To 0 Step -1 : ticks = ticks * 256 + m(p + i) : Next
                    ticks *= CLng(Math.Pow(10, 7 - scale))
                    Dim days = If(t = &H29, 0, m(p + tl) Or (CInt(m(p + tl + 1)) << 8) Or (CInt(m(p + tl + 2)) << 16))
                    Dim d = If(t = &H29, New DateTime(1900, 1, 1), New DateTime(1, 1, 1).AddDays(days)).AddTicks(ticks)
                    If t = &H2B Then d = d.AddMinutes(BitConverter.ToInt16(m, p + tl + 3))
                    p += n
                    Return d
                Case Else
                    Throw SqlErr(8016, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Parameter type 0x" & t.ToString("X2") & " is not supported by the stand-in.")
            End Select
        End If
        Dim v As Object = Nothing
        Select Case t
            Case &H26 : v = If(n = 1, CLng(m(p)), If(n = 2, CLng(BitConverter.ToInt16(m, p)), If(n = 4, CLng(BitConverter.ToInt32(m, p)), BitConverter.ToInt64(m, p))))
            Case &H68 : v = m(p) <> 0
            Case &H6D : v = If(n = 4, CDbl(BitConverter.ToSingle(m, p)), BitConverter.ToDouble(m, p))
            Case &H6E : v = If(n = 4, BitConverter.ToInt32(m, p) / 10000D, ((CLng(BitConverter.ToInt32(m, p)) << 32) Or BitConverter.ToUInt32(m, p + 4)) / 10000D)
            Case &H6F
                v = If(n = 4, New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(m, p)).AddMinutes(BitConverter.ToUInt16(m, p + 2)),
                              New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(m, p)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, p + 4) * 10 / 3.0)))
            Case &H24 : v = New Guid(Slice(m, p, 16))
        End Select
        p += n
        Return v
    End Function
End Class
