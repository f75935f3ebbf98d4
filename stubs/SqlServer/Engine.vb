' Stand-in for Microsoft SQL Server: runs the rewritten statements on SQLite, keeps logins, types results.
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

' Tables and their column types (T-SQL names, lower case), read from the SQLite schema.
Friend Class Catalog
    Private ReadOnly T As New Dictionary(Of String, List(Of KeyValuePair(Of String, String)))(StringComparer.OrdinalIgnoreCase)

    Shared Function Load(db As SqliteConnection) As Catalog
        Dim c As New Catalog, names As New List(Of String)
        Using cmd = db.CreateCommand()
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE '\_\_%' ESCAPE '\'"
            Using rd = cmd.ExecuteReader()
                While rd.Read() : names.Add(rd.GetString(0)) : End While
            End Using
            For Each n In names
                Dim cols As New List(Of KeyValuePair(Of String, String))
                cmd.CommandText = "SELECT name, type FROM pragma_table_info(@t)"
                cmd.Parameters.Clear() : cmd.Parameters.AddWithValue("@t", n)
                Using rd = cmd.ExecuteReader()
                    While rd.Read() : cols.Add(New KeyValuePair(Of String, String)(rd.GetString(0), rd.GetString(1).ToLowerInvariant())) : End While
                End Using
                c.T(n) = cols
            Next
        End Using
        Return c
    End Function

    Function Has(table As String) As Boolean
        Return T.ContainsKey(table)
    End Function

    Function Columns(table As String) As List(Of KeyValuePair(Of String, String))
        Return T(table)
    End Function

    Function [TypeOf](table As String, col As String) As String
        Dim cols As List(Of KeyValuePair(Of String, String)) = Nothing
        If Not T.TryGetValue(table, cols) Then Return Nothing
        For Each c In cols
            If String.Equals(c.Key, col, StringComparison.OrdinalIgnoreCase) Then Return c.Value
        Next
        Return Nothing
    End Function

    Shared Function Base(ty As String) As String
        If ty Is Nothing Then Return Nothing
        Dim i = ty.IndexOf("("c)
        Return If(i < 0, ty, ty.Substring(0, i)).Trim().ToLowerInvariant()
    End Function

    ' text / num / date / guid / bit, or the literal classes str->text, num, param.
    Shared Function [Class](ty As String) As String
        Select Case Base(ty)
            Case Nothing : Return Nothing
            Case "str", "nvarchar", "varchar", "nchar", "char", "ntext", "text", "sysname", "xml" : Return "text"
            Case "num", "int", "bigint", "smallint", "tinyint", "float", "real", "money", "smallmoney", "decimal", "numeric" : Return "num"
            Case "datetime", "smalldatetime", "date", "datetime2" : Return "date"
            Case "uniqueidentifier" : Return "guid"
            Case "bit" : Return "bit"
            Case "param" : Return "param"
        End Select
        Return Nothing
    End Function
End Class

' Conversions with SQL Server's rules and error numbers.
Friend Module Conv
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff",
        "yyyyMMdd", "yyyyMMdd HH:mm:ss", "M/d/yyyy", "M/d/yyyy h:mm:ss tt", "M/d/yyyy h:mm tt", "M/d/yyyy H:mm:ss", "M/d/yyyy H:mm", "M/d/yyyy H:mm:ss.fff", "M/d/yy",
        "d-MMM-yyyy", "d-MMM-yy", "d-MMM-yyyy h:mm:ss tt", "d-MMM-yyyy H:mm:ss", "d MMM yyyy", "MMM d yyyy h:mmtt", "MMM d yyyy", "MMMM d, yyyy", "M-d-yyyy", "M.d.yyyy",
        "yyyy/M/d", "yyyy/M/d H:mm:ss"}
    Public ReadOnly DateRx As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}$")
    Public ReadOnly GuidRx As New Regex("^[0-9A-Fa-f]{8}-([0-9A-Fa-f]{4}-){3}[0-9A-Fa-f]{12}$")
    ReadOnly LikeCache As New Concurrent.ConcurrentDictionary(Of String, Regex)

    Function SqlErr(number As Integer, msg As String) As Exception
        Return New Exception("#" & number & "#" & msg)
    End Function

    Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Function Canon(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Function TryDate(v As Object, ByRef d As DateTime) As Boolean
        If TypeOf v Is DateTime Then d = CDate(v) : Return True
        If TypeOf v Is Long OrElse TypeOf v Is Double Then d = New DateTime(1900, 1, 1).AddDays(CDbl(v)) : Return True
        Dim s = CStr(v).Trim()
        If s = "" Then d = New DateTime(1900, 1, 1) : Return True
        Return DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) OrElse DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d)
    End Function

    ' The stored form of a value for a datetime / uniqueidentifier / bit column.
    Function Normalize(cls As String, v As Object) As Object
        If IsNull(v) Then Return DBNull.Value
        Select Case cls
            Case "date"
                Dim d As DateTime
                If TryDate(v, d) Then Return Canon(d)
                Throw SqlErr(241, "Conversion failed when converting date and/or time from character string.")
            Case "guid"
                Dim g As Guid
                If TypeOf v Is Guid Then Return CType(v, Guid).ToString("D").ToUpperInvariant()
                If Guid.TryParse(CStr(v).Trim(), g) Then Return g.ToString("D").ToUpperInvariant()
                Throw SqlErr(8169, "Conversion failed when converting from a character string to uniqueidentifier.")
            Case "bit"
                If TypeOf v Is Long OrElse TypeOf v Is Double Then Return If(CDbl(v) <> 0, 1L, 0L)
                Dim s = CStr(v).Trim(), x As Double
                If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
                If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
                If Double.TryParse(s, NumberStyles.Float, Inv, x) Then Return If(x <> 0, 1L, 0L)
                Throw SqlErr(245, "Conversion failed when converting the nvarchar value '" & s & "' to data type bit.")
        End Select
        Return v
    End Function

    Function Literal(v As Object) As String
        If IsNull(v) Then Return "NULL"
        If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
        Return Convert.ToString(v, Inv)
    End Function

    ' CONVERT(type, v[, style]) / CAST(v AS type)
    Function Cvt(type As String, v As Object, style As Integer) As Object
        If IsNull(v) Then Return DBNull.Value
        Dim b = Catalog.Base(type), args = If(type.Contains("("), type.Substring(type.IndexOf("("c) + 1).TrimEnd(")"c), "")
        Select Case b
            Case "datetime", "smalldatetime", "datetime2"
                Return Normalize("date", v)
            Case "date"
                Return Canon(Date.ParseExact(CStr(Normalize("date", v)), "yyyy-MM-dd HH:mm:ss.fff", Inv).Date)
            Case "uniqueidentifier" : Return Normalize("guid", v)
            Case "bit" : Return Normalize("bit", v)
            Case "int", "integer", "bigint", "smallint", "tinyint"
                If TypeOf v Is Long Then Return v
                If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
                Dim s = CStr(v).Trim(), n As Long
                If s = "" Then Return 0L
                If Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, n) Then Return n
                Throw SqlErr(245, "Conversion failed when converting the nvarchar value '" & s & "' to data type " & b & ".")
            Case "float", "real", "money", "smallmoney", "decimal", "numeric"
                Dim d As Double
                If TypeOf v Is Long OrElse TypeOf v Is Double Then
                    d = CDbl(v)
                Else
                    Dim s = CStr(v).Trim()
                    If s = "" Then
                        d = 0
                    ElseIf Not Double.TryParse(s, NumberStyles.Float, Inv, d) Then
                        Throw SqlErr(8114, "Error converting data type nvarchar to " & b & ".")
                    End If
                End If
                If b = "money" OrElse b = "smallmoney" Then Return Math.Round(d, 4)
                If b = "decimal" OrElse b = "numeric" Then Return Math.Round(d, If(args.Contains(","), CInt(args.Split(","c)(1)), 0))
                Return d
            Case "nvarchar", "varchar", "nchar", "char", "ntext", "text", "sysname"
                Dim s = ToText(v, style)
                Dim n = If(args = "", If(b.Contains("text"), Integer.MaxValue, 30), If(args = "max", Integer.MaxValue, CInt(args)))
                Return If(s.Length > n, s.Substring(0, n), s)
            Case "varbinary", "binary", "image"
                Return If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(ToText(v, 0)))
        End Select
        Throw SqlErr(243, "Type " & type & " is not a defined system type.")
    End Function

    Function ToText(v As Object, Optional style As Integer = 0) As String
        If TypeOf v Is Long Then Return CLng(v).ToString(Inv)
        If TypeOf v Is Double Then
            Dim s = CDbl(v).ToString("G6", Inv), e = s.IndexOf("E"c)
            If e >= 0 Then s = s.Substring(0, e) & "e" & s(e + 1) & CInt(s.Substring(e + 2)).ToString("000")
            Return s
        End If
        If TypeOf v Is Byte() Then Return "0x" & Convert.ToHexString(CType(v, Byte()))
        Dim t = CStr(v)
        If DateRx.IsMatch(t) Then
            Dim d = DateTime.ParseExact(t, "yyyy-MM-dd HH:mm:ss.fff", Inv)
            Select Case style
                Case 101 : Return d.ToString("MM/dd/yyyy", Inv)
                Case 103 : Return d.ToString("dd/MM/yyyy", Inv)
                Case 104 : Return d.ToString("dd.MM.yyyy", Inv)
                Case 105 : Return d.ToString("dd-MM-yyyy", Inv)
                Case 106 : Return d.ToString("dd MMM yyyy", Inv)
                Case 108 : Return d.ToString("HH:mm:ss", Inv)
                Case 111 : Return d.ToString("yyyy/MM/dd", Inv)
                Case 112 : Return d.ToString("yyyyMMdd", Inv)
                Case 120 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
                Case 121 : Return t
                Case 23 : Return d.ToString("yyyy-MM-dd", Inv)
                Case 126 : Return d.ToString("yyyy-MM-ddTHH:mm:ss.fff", Inv)
                Case 1 : Return d.ToString("MM/dd/yy", Inv)
                Case 3 : Return d.ToString("dd/MM/yy", Inv)
                Case Else : Return d.ToString("MMM", Inv) & " " & d.Day.ToString(Inv).PadLeft(2) & " " & d.Year & " " & d.ToString("%h", Inv).PadLeft(2) & d.ToString(":mmtt", Inv)
            End Select
        End If
        Return t
    End Function

    ' LIKE with SQL Server's wildcards (% _ [set] [^set]), case-insensitive.
    Function [Like](pattern As Object, value As Object, esc As Object) As Object
        If IsNull(pattern) OrElse IsNull(value) Then Return DBNull.Value
        Dim p = ToText(pattern), e = If(IsNull(esc), "", ToText(esc))
        Dim rx = LikeCache.GetOrAdd(e & ChrW(0) & p, Function(k)
                                                         Dim sb As New StringBuilder("^"), i = 0
                                                         While i < p.Length
                                                             Dim c = p(i)
                                                             If e <> "" AndAlso c = e(0) AndAlso i + 1 < p.Length Then
                                                                 sb.Append(Regex.Escape(p(i + 1))) : i += 2 : Continue While
                                                             End If
                                                             Dim close = If(c = "["c, p.IndexOf("]"c, i + 1), -1)
                                                             If c = "%"c Then
                                                                 sb.Append(".*")
                                                             ElseIf c = "_"c Then
                                                                 sb.Append(".")
                                                             ElseIf close > i + 1 Then
                                                                 Dim body = p.Substring(i + 1, close - i - 1)
                                                                 Dim neg = body.StartsWith("^")
                                                                 If neg Then body = body.Substring(1)
                                                                 sb.Append("[" & If(neg, "^", "") & body.Replace("\", "\\").Replace("[", "\[") & "]")
                                                                 i = close
                                                             Else
                                                                 sb.Append(Regex.Escape(c))
                                                             End If
                                                             i += 1
                                                         End While
                                                         Return New Regex(sb.Append("$").ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
                                                     End Function)
        Return If(rx.IsMatch(ToText(value)), 1L, 0L)
    End Function
End Module

Friend Enum Kind
    NVarChar
    Int1
    Int2
    Int4
    Int8
    Bit
    Float
    Money
    [Decimal]
    DateTime
    Guid
    VarBinary
End Enum

' One answer of a statement: a result set (Names/Kinds/Rows) or a row count.
Friend Class Result
    Public Names As String()
    Public Kinds As Kind()
    Public Scales As Integer()
    Public Rows As List(Of Object())
    Public Count As Long
    Public HasCount As Boolean
    Public CurCmd As Integer
End Class

' One client's session on the database.
Friend Class Engine
    Public Shared DbPath As String
    Public Shared DbName As String = "DALNOREL"
    Public Shared Cat As Catalog
    Shared ReadOnly Gate As New Object
    Public Db As SqliteConnection
    Public Login As String = ""
    Public IsOwner As Boolean
    Public Host As String = ""
    Public App As String = ""
    Public Spid As Integer
    Private TranDepth As Integer

    ReadOnly Property UserName As String
        Get
            Return If(IsOwner OrElse Login.Equals("sa", StringComparison.OrdinalIgnoreCase), "dbo", Login)
        End Get
    End Property

    Sub Open()
        Db = New SqliteConnection("Data Source=" & DbPath & ";Pooling=False")
        Db.Open()
        Run("PRAGMA busy_timeout=10000")
        Db.CreateCollation("NOCASE", Function(a As String, b As String) String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase))
        Db.CreateFunction(Of Object)("getdate", New Func(Of Object)(Function() Canon(DateTime.Now)), False)
        Db.CreateFunction(Of Object)("newid", New Func(Of Object)(Function() Guid.NewGuid().ToString("D").ToUpperInvariant()), False)
        Db.CreateFunction(Of Object)("user_name", New Func(Of Object)(Function() UserName), False)
        Db.CreateFunction(Of Object)("suser_sname", New Func(Of Object)(Function() Login), False)
        Db.CreateFunction(Of Object)("suser_name", New Func(Of Object)(Function() Login), False)
        Db.CreateFunction(Of Object)("host_name", New Func(Of Object)(Function() Host), False)
        Db.CreateFunction(Of Object)("app_name", New Func(Of Object)(Function() App), False)
        Db.CreateFunction(Of Object)("db_name", New Func(Of Object)(Function() DbName), False)
        Db.CreateFunction(Of Object, Object)("len", New Func(Of Object, Object)(Function(x) If(IsNull(x), DBNull.Value, CObj(CLng(ToText(x).TrimEnd(" "c).Length)))), True)
        Db.CreateFunction(Of Object, Object)("upper", New Func(Of Object, Object)(Function(x) If(IsNull(x), DBNull.Value, CObj(ToText(x).ToUpperInvariant()))), True)
        Db.CreateFunction(Of Object, Object)("lower", New Func(Of Object, Object)(Function(x) If(IsNull(x), DBNull.Value, CObj(ToText(x).ToLowerInvariant()))), True)
        Db.CreateFunction(Of Object, Object)("year", New Func(Of Object, Object)(Function(x) If(IsNull(x), DBNull.Value, CObj(CLng(ParseCanon(x).Year)))), True)
        Db.CreateFunction(Of Object, Object)("month", New Func(Of Object, Object)(Function(x) If(IsNull(x), DBNull.Value, CObj(CLng(ParseCanon(x).Month)))), True)
        Db.CreateFunction(Of Object, Object)("day", New Func(Of Object, Object)(Function(x) If(IsNull(x), DBNull.Value, CObj(CLng(ParseCanon(x).Day)))), True)
        Db.CreateFunction(Of Object, Object)("__dt", New Func(Of Object, Object)(Function(x) Normalize("date", x)), True)
        Db.CreateFunction(Of Object, Object)("__guid", New Func(Of Object, Object)(Function(x) Normalize("guid", x)), True)
        Db.CreateFunction(Of Object, Object)("__bit", New Func(Of Object, Object)(Function(x) Normalize("bit", x)), True)
        Db.CreateFunction(Of Object, Object, Object)("__dtdiff", New Func(Of Object, Object, Object)(Function(a, b) If(IsNull(a) OrElse IsNull(b), DBNull.Value, CObj((ParseCanon(a) - ParseCanon(b)).TotalDays))), True)
        Db.CreateFunction(Of Object, Object, Object)("__left", New Func(Of Object, Object, Object)(Function(s, n) If(IsNull(s) OrElse IsNull(n), DBNull.Value, CObj(Left(ToText(s), CInt(n))))), True)
        Db.CreateFunction(Of Object, Object, Object)("__right", New Func(Of Object, Object, Object)(Function(s, n) If(IsNull(s) OrElse IsNull(n), DBNull.Value, CObj(Right(ToText(s), CInt(n))))), True)
        Db.CreateFunction(Of Object, Object, Object)("like", New Func(Of Object, Object, Object)(Function(p, v) [Like](p, v, Nothing)), True)
        Db.CreateFunction(Of Object, Object, Object, Object)("like", New Func(Of Object, Object, Object, Object)(Function(p, v, e) [Like](p, v, e)), True)
        Db.CreateFunction(Of Object, Object)("space", New Func(Of Object, Object)(Function(n) New String(" "c, CInt(n))), True)
        Db.CreateFunction(Of Object, Object, Object)("replicate", New Func(Of Object, Object, Object)(Function(s, n) String.Concat(Enumerable.Repeat(ToText(s), CInt(n)))), True)
        Db.CreateFunction(Of Object, Object, Object, Object)("replace", New Func(Of Object, Object, Object, Object)(
            Function(s, a, b) If(IsNull(s) OrElse IsNull(a) OrElse IsNull(b), DBNull.Value, CObj(If(ToText(a) = "", ToText(s), ToText(s).Replace(ToText(a), ToText(b), StringComparison.OrdinalIgnoreCase))))), True)
        Db.CreateFunction(Of Object, Object, Object, Object, Object)("stuff", New Func(Of Object, Object, Object, Object, Object)(AddressOf Stuff), True)
        Db.CreateFunction(Of Object)("charindex", New Func(Of Object(), Object)(Function(a)
                                                                                   If IsNull(a(0)) OrElse IsNull(a(1)) Then Return DBNull.Value
                                                                                   Dim st = If(a.Length > 2 AndAlso Not IsNull(a(2)), Math.Max(CInt(a(2)) - 1, 0), 0), s = ToText(a(1))
                                                                                   Return CLng(If(st > s.Length, -1, s.IndexOf(ToText(a(0)), st, StringComparison.OrdinalIgnoreCase)) + 1)
                                                                               End Function), True)
        Db.CreateFunction(Of Object)("__cvt", New Func(Of Object(), Object)(Function(a) Cvt(CStr(a(0)), a(1), If(a.Length > 2 AndAlso Not IsNull(a(2)), CInt(a(2)), 0))), True)
    End Sub

    Private Shared Function ParseCanon(x As Object) As DateTime
        Return DateTime.ParseExact(CStr(Normalize("date", x)), "yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Private Shared Function Stuff(s As Object, start As Object, len As Object, rep As Object) As Object
        If IsNull(s) OrElse IsNull(start) OrElse IsNull(len) Then Return DBNull.Value
        Dim t = ToText(s), st = CInt(start), n = CInt(len)
        If st < 1 OrElse st > t.Length OrElse n < 0 Then Return DBNull.Value
        Return t.Substring(0, st - 1) & If(IsNull(rep), "", ToText(rep)) & t.Substring(Math.Min(t.Length, st - 1 + n))
    End Function

    Sub Run(sql As String, ParamArray args As Object())
        Using cmd = Db.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value)) : Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Function Scalar(sql As String, ParamArray args As Object()) As Object
        Using cmd = Db.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value)) : Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' ---- logins ----
    Shared Function Hash(name As String, pw As String) As String
        Return Convert.ToHexString(SHA256.HashData(Encoding.UTF8.GetBytes(name.ToLowerInvariant() & ":" & pw)))
    End Function

    ' Checks user and password; sets Login/IsOwner. False when refused.
    Function Authenticate(user As String, pw As String) As Boolean
        Dim h = Scalar("SELECT hash FROM __logins WHERE name = @p0", user)
        If IsNull(h) OrElse CStr(h) <> Hash(user, pw) Then Return False
        Login = CStr(Scalar("SELECT name FROM __logins WHERE name = @p0", user))
        IsOwner = CLng(Scalar("SELECT owner FROM __logins WHERE name = @p0", user)) <> 0
        Return True
    End Function

    Private Sub NeedOwner()
        If Not IsOwner AndAlso Not Login.Equals("sa", StringComparison.OrdinalIgnoreCase) Then Throw SqlErr(15247, "User does not have permission to perform this action.")
    End Sub

    Private Sub ChangePassword(target As String, old As Object, nw As Object)
        Dim h = Scalar("SELECT hash FROM __logins WHERE name = @p0", target)
        Dim self = target.Equals(Login, StringComparison.OrdinalIgnoreCase), admin = IsOwner OrElse Login.Equals("sa", StringComparison.OrdinalIgnoreCase)
        Dim ok = Not IsNull(h) AndAlso (self OrElse admin) AndAlso
            If(IsNull(old), admin OrElse CStr(h) = Hash(target, ""), CStr(h) = Hash(target, CStr(old)))
        If Not ok Then Throw SqlErr(15151, "Cannot alter the login '" & target & "', because it does not exist or you do not have permission.")
        Run("UPDATE __logins SET hash = @p0 WHERE name = @p1", Hash(target, If(IsNull(nw), "", CStr(nw))), target)
    End Sub

    Private Sub AddLogin(name As String, pw As String)
        NeedOwner()
        If Not IsNull(Scalar("SELECT name FROM __logins WHERE name = @p0", name)) Then Throw SqlErr(15025, "The server principal '" & name & "' already exists.")
        Run("INSERT INTO __logins (name, hash, owner) VALUES (@p0, @p1, 0)", name, Hash(name, pw))
    End Sub

    Private Sub SetOwner(name As String)
        NeedOwner()
        If IsNull(Scalar("SELECT name FROM __logins WHERE name = @p0", name)) Then Throw SqlErr(15151, "Cannot find the principal '" & name & "', because it does not exist or you do not have permission.")
        Run("UPDATE __logins SET owner = (name = @p0 COLLATE NOCASE)", name)
    End Sub

    Private Sub SetDbName(name As String)
        DbName = name
        Run("INSERT OR REPLACE INTO __meta (k, v) VALUES ('dbname', @p0)", name)
    End Sub

    ' Value after "WORD =" in a statement, e.g. PASSWORD = N'x'.
    Private Shared Function OptionValue(st As List(Of Tok), word As String) As Object
        For i = 0 To st.Count - 3
            If st(i).Is(word) AndAlso st(i + 1).Text = "=" Then Return st(i + 2).Text
        Next
        Return Nothing
    End Function

    ' ---- statements ----
    Function Exec(st As List(Of Tok), params As Dictionary(Of String, Object)) As List(Of Result)
        Dim w0 = st(0).Text.ToLowerInvariant(), w1 = If(st.Count > 1, st(1).Text.ToLowerInvariant(), "")
        Dim r As New List(Of Result)
        Select Case w0
            Case "exec", "execute"
                Return Proc(st, 1, params)
            Case "set", "use", "print", "grant", "revoke", "deny", "save"
                If w0 = "use" AndAlso Not st(1).Text.Equals(DbName, StringComparison.OrdinalIgnoreCase) AndAlso Not w1 = "master" Then
                    Throw SqlErr(911, "Database '" & st(1).Text & "' does not exist. Make sure that the name is entered correctly.")
                End If
                Return r
            Case "begin"
                If st.Count > 1 AndAlso Not (w1 = "tran" OrElse w1 = "transaction") Then Exit Select
                If TranDepth = 0 Then Run("BEGIN")
                TranDepth += 1
                Return r
            Case "commit", "rollback"
                If TranDepth = 0 Then Throw SqlErr(If(w0 = "commit", 3902, 3903), "The " & w0.ToUpperInvariant() & " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                TranDepth = If(w0 = "commit", TranDepth - 1, 0)
                If TranDepth = 0 Then Run(w0.ToUpperInvariant())
                Return r
            Case "declare", "if", "while", "goto", "return", "waitfor"
                Throw SqlErr(50000, "The SQL Server stand-in does not run " & w0.ToUpperInvariant() & " statements.")
            Case "create", "alter", "drop"
                Select Case w1
                    Case "login"
                        Dim name = st(2).Text
                        If w0 = "create" Then
                            AddLogin(name, CStr(If(OptionValue(st, "password"), "")))
                        ElseIf w0 = "drop" Then
                            NeedOwner() : Run("DELETE FROM __logins WHERE name = @p0", name)
                        ElseIf OptionValue(st, "password") IsNot Nothing Then
                            ChangePassword(name, OptionValue(st, "old_password"), OptionValue(st, "password"))
                        End If
                        Return r
                    Case "authorization"
                        Dim k = st.FindIndex(Function(t) t.Text = "::")
                        If k > 0 Then SetDbName(st(k + 1).Text)
                        SetOwner(st(st.Count - 1).Text)
                        Return r
                    Case "database"
                        If w0 = "create" Then SetDbName(st(2).Text)
                        Return r
                    Case "user", "role", "schema"
                        Return r
                End Select
        End Select
        If w0.StartsWith("sp_") Then Return Proc(st, 0, params)
        Dim rw = New TSql(Engine.Cat, DbName).Rewrite(st, Spid)
        For Each sql In rw.Sql
            r.Add(Query(sql, params, rw, w0))
        Next
        If w0 = "create" OrElse w0 = "alter" OrElse w0 = "drop" Then
            SyncLock Gate
                Engine.Cat = Catalog.Load(Db)
            End SyncLock
        End If
        Return r
    End Function

    Private Function Query(sql As String, params As Dictionary(Of String, Object), rw As Rewritten, verb As String) As Result
        Dim res As New Result
        Using cmd = Db.CreateCommand()
            cmd.CommandText = sql
            If params IsNot Nothing Then
                For Each kv In params : cmd.Parameters.AddWithValue(kv.Key, kv.Value) : Next
            End If
            Dim rd As SqliteDataReader
            Try
                rd = cmd.ExecuteReader()
            Catch ex As InvalidOperationException When ex.Message.StartsWith("Must add values")
                Dim missing = Regex.Matches(sql, "@\w+").Select(Function(x) x.Value).FirstOrDefault(Function(x) params Is Nothing OrElse Not params.ContainsKey(x))
                Throw SqlErr(137, "Must declare the scalar variable """ & missing & """.")
            End Try
            Using rd
                If rd.FieldCount = 0 Then
                    res.Count = Math.Max(rd.RecordsAffected, 0)
                    res.HasCount = verb = "insert" OrElse verb = "update" OrElse verb = "delete"
                    res.CurCmd = If(verb = "insert", &HC3, If(verb = "delete", &HC4, If(verb = "update", &HC5, 0)))
                    Return res
                End If
                Dim n = rd.FieldCount, decl(n - 1) As String, rows As New List(Of Object()), first = True
                While rd.Read()
                    If first Then
                        For i = 0 To n - 1 : decl(i) = DeclType(rd, i) : Next
                        first = False
                    End If
                    Dim vals(n - 1) As Object
                    For i = 0 To n - 1 : vals(i) = rd.GetValue(i) : Next
                    rows.Add(vals)
                End While
                If first Then
                    For i = 0 To n - 1 : decl(i) = DeclType(rd, i) : Next
                End If
                res.Names = New String(n - 1) {}
                res.Kinds = New Kind(n - 1) {}
                res.Scales = New Integer(n - 1) {}
                For i = 0 To n - 1
                    res.Names(i) = If(rw.Names IsNot Nothing AndAlso rw.Names.Count = n, rw.Names(i), rd.GetName(i))
                    Dim hint = If(decl(i), If(rw.Hints IsNot Nothing AndAlso rw.Hints.Count = n, rw.Hints(i), Nothing))
                    TypeColumn(res, i, hint, rows)
                Next
                res.Rows = rows
                res.Count = rows.Count
                res.HasCount = True
                res.CurCmd = &HC1
            End Using
        End Using
        Return res
    End Function

    Private Shared Function DeclType(rd As SqliteDataReader, i As Integer) As String
        Try
            Dim t = rd.GetDataTypeName(i)
            Return If(t = "INTEGER" OrElse t = "REAL" OrElse t = "TEXT" OrElse t = "BLOB", Nothing, t)
        Catch
            Return Nothing
        End Try
    End Function

    Shared Function KindOf(ty As String) As Kind?
        Select Case Catalog.Base(ty)
            Case "uniqueidentifier" : Return Kind.Guid
            Case "datetime", "smalldatetime", "date", "datetime2" : Return Kind.DateTime
            Case "bit" : Return Kind.Bit
            Case "int", "integer" : Return Kind.Int4
            Case "smallint" : Return Kind.Int2
            Case "tinyint" : Return Kind.Int1
            Case "bigint" : Return Kind.Int8
            Case "float", "real" : Return Kind.Float
            Case "money", "smallmoney" : Return Kind.Money
            Case "decimal", "numeric" : Return Kind.Decimal
            Case "nvarchar", "varchar", "nchar", "char", "ntext", "text", "sysname", "xml" : Return Kind.NVarChar
            Case "varbinary", "binary", "image" : Return Kind.VarBinary
        End Select
        Return Nothing
    End Function

    ' Chooses the column's type (declared, implied, or from its values) and converts its values to it.
    Private Shared Sub TypeColumn(res As Result, i As Integer, ty As String, rows As List(Of Object()))
        Dim k = KindOf(ty)
        If Not k.HasValue Then
            Dim hasInt = False, hasReal = False, hasText = False, hasBlob = False, allDate = True, allGuid = True, big = False
            For Each row In rows
                Dim v = row(i)
                If TypeOf v Is Long Then
                    hasInt = True : big = big OrElse CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue
                ElseIf TypeOf v Is Double Then
                    hasReal = True
                ElseIf TypeOf v Is String Then
                    hasText = True
                    allDate = allDate AndAlso DateRx.IsMatch(CStr(v))
                    allGuid = allGuid AndAlso GuidRx.IsMatch(CStr(v))
                ElseIf TypeOf v Is Byte() Then
                    hasBlob = True
                End If
            Next
            If hasText Then
                k = If(hasInt OrElse hasReal OrElse hasBlob, Kind.NVarChar, If(allDate, Kind.DateTime, If(allGuid, Kind.Guid, Kind.NVarChar)))
            ElseIf hasBlob Then
                k = If(hasInt OrElse hasReal, Kind.NVarChar, Kind.VarBinary)
            Else
                k = If(hasReal, Kind.Float, If(hasInt, If(big, Kind.Int8, Kind.Int4), Kind.NVarChar))
            End If
        End If
        Dim conv(rows.Count - 1) As Object
        For Each candidate In {k.Value, Kind.Float, Kind.NVarChar}
            Dim ok = True, scale = 0
            For r = 0 To rows.Count - 1
                Dim v = rows(r)(i)
                If IsNull(v) Then conv(r) = DBNull.Value : Continue For
                conv(r) = ToKind(candidate, v)
                If conv(r) Is Nothing Then ok = False : Exit For
                If candidate = Kind.Decimal Then scale = Math.Max(scale, (Decimal.GetBits(CDec(conv(r)))(3) >> 16) And &HFF)
            Next
            If ok Then
                res.Kinds(i) = candidate : res.Scales(i) = scale
                For r = 0 To rows.Count - 1 : rows(r)(i) = conv(r) : Next
                Return
            End If
        Next
    End Sub

    ' The value as the .NET type of the kind, or Nothing when it does not convert.
    Private Shared Function ToKind(k As Kind, v As Object) As Object
        Dim d As Double, dt As DateTime, g As Guid
        Dim num = TypeOf v Is Long OrElse TypeOf v Is Double
        Select Case k
            Case Kind.NVarChar : Return ToText(v)
            Case Kind.Guid
                If TypeOf v Is String AndAlso Guid.TryParse(CStr(v), g) Then Return g
                If TypeOf v Is Byte() AndAlso CType(v, Byte()).Length = 16 Then Return New Guid(CType(v, Byte()))
            Case Kind.DateTime
                If TypeOf v Is String AndAlso (DateTime.TryParseExact(CStr(v), "yyyy-MM-dd HH:mm:ss.fff", Inv, DateTimeStyles.None, dt) OrElse TryDate(v, dt)) Then Return dt
                If num AndAlso TryDate(v, dt) Then Return dt
            Case Kind.Bit
                Try
                    Return CLng(Normalize("bit", v)) <> 0
                Catch
                End Try
            Case Kind.Int1, Kind.Int2, Kind.Int4, Kind.Int8
                Dim lim = If(k = Kind.Int1, 255L, If(k = Kind.Int2, 32767L, If(k = Kind.Int4, CLng(Integer.MaxValue), Long.MaxValue)))
                Dim lo = If(k = Kind.Int1, 0L, -lim - 1)
                If TypeOf v Is Long AndAlso CLng(v) <= lim AndAlso CLng(v) >= lo Then Return v
                If TypeOf v Is Double AndAlso CDbl(v) = Math.Truncate(CDbl(v)) AndAlso Math.Abs(CDbl(v)) <= lim Then Return CLng(v)
            Case Kind.Float, Kind.Money, Kind.Decimal
                If num Then
                    d = CDbl(v)
                ElseIf Not (TypeOf v Is String AndAlso Double.TryParse(CStr(v), NumberStyles.Float, Inv, d)) Then
                    Return Nothing
                End If
                If k = Kind.Float Then Return d
                If Double.IsNaN(d) OrElse Math.Abs(d) > 900000000000000.0 Then Return Nothing
                Return If(k = Kind.Money, Math.Round(CDec(d), 4), CDec(d))
            Case Kind.VarBinary
                If TypeOf v Is Byte() Then Return v
        End Select
        Return Nothing
    End Function

    ' EXEC proc args / RPC by name.
    Private Function Proc(st As List(Of Tok), k As Integer, params As Dictionary(Of String, Object)) As List(Of Result)
        While k + 1 < st.Count AndAlso st(k + 1).Kind = TK.Dot : k += 2 : End While
        Dim name = st(k).Text, args As New List(Of KeyValuePair(Of String, Object)), i = k + 1
        While i < st.Count
            Dim pname As String = Nothing
            If st(i).Kind = TK.Param AndAlso i + 1 < st.Count AndAlso st(i + 1).Text = "=" Then pname = st(i).Text : i += 2
            Dim t = st(i), v As Object
            If t.Kind = TK.Param Then
                v = If(params IsNot Nothing AndAlso params.ContainsKey(t.Text), params(t.Text), DBNull.Value)
            ElseIf t.Is("null") Then
                v = DBNull.Value
            ElseIf t.Kind = TK.Op AndAlso t.Text = "-" AndAlso i + 1 < st.Count Then
                i += 1 : v = "-" & st(i).Text
            Else
                v = t.Text
            End If
            args.Add(New KeyValuePair(Of String, Object)(pname, v))
            i += 1
            If i < st.Count AndAlso st(i).Kind = TK.Comma Then i += 1
        End While
        Return CallProc(name, args)
    End Function

    Function CallProc(name As String, args As List(Of KeyValuePair(Of String, Object))) As List(Of Result)
        Dim arg = Function(pname As String, pos As Integer) As Object
                      For Each a In args
                          If a.Key IsNot Nothing AndAlso a.Key.Equals(pname, StringComparison.OrdinalIgnoreCase) Then Return a.Value
                      Next
                      Return If(pos < args.Count AndAlso args(pos).Key Is Nothing, args(pos).Value, DBNull.Value)
                  End Function
        Select Case name.ToLowerInvariant()
            Case "sp_password"
                Dim who = arg("@loginame", 2)
                ChangePassword(If(IsNull(who), Login, CStr(who)), arg("@old", 0), arg("@new", 1))
            Case "sp_addlogin"
                AddLogin(CStr(arg("@loginame", 0)), CStr(If(IsNull(arg("@passwd", 1)), "", arg("@passwd", 1))))
            Case "sp_droplogin"
                NeedOwner() : Run("DELETE FROM __logins WHERE name = @p0", arg("@loginame", 0))
            Case "sp_changedbowner"
                SetOwner(CStr(arg("@loginame", 0)))
            Case "sp_adduser", "sp_grantdbaccess", "sp_addrolemember", "sp_addsrvrolemember", "sp_defaultdb"
            Case Else
                Throw SqlErr(2812, "Could not find stored procedure '" & name & "'.")
        End Select
        Return New List(Of Result)
    End Function

    ' ---- the database file ----
    Shared Sub Init(path As String, folder As String)
        DbPath = path
        Dim isNew = Not File.Exists(path)
        If isNew AndAlso Not Directory.Exists(folder) Then
            Console.Error.WriteLine("Database folder not found: " & folder)
            Environment.Exit(1)
        End If
        Dim e As New Engine With {.Login = "sa", .IsOwner = True, .Host = Environment.MachineName}
        e.Open()
        e.Run("PRAGMA journal_mode=WAL")
        e.Run("CREATE TABLE IF NOT EXISTS __logins (name TEXT PRIMARY KEY COLLATE NOCASE, hash TEXT, owner INTEGER DEFAULT 0)")
        e.Run("CREATE TABLE IF NOT EXISTS __meta (k TEXT PRIMARY KEY, v TEXT)")
        Dim n = e.Scalar("SELECT v FROM __meta WHERE k = 'dbname'")
        If Not IsNull(n) Then DbName = CStr(n)
        Cat = Catalog.Load(e.Db)
        If isNew Then
            For Each f In Directory.GetFiles(folder, "*.sql").OrderBy(Function(x) IO.Path.GetFileName(x), StringComparer.Ordinal)
                For Each batch In Regex.Split(File.ReadAllText(f), "^\s*GO\s*(?:--.*)?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                    For Each st In TSql.Split(TSql.Tokenize(batch))
                        Try
                            e.Exec(st, Nothing)
                        Catch ex As Exception
                            Dim er = Tds.MapError(ex)
                            Console.Error.WriteLine(IO.Path.GetFileName(f) & ": Msg " & er.Item1 & ": " & er.Item2 & " [" & TSql.Join(st) & "]")
                        End Try
                    Next
                Next
            Next
        End If
        e.Db.Close()
    End Sub
End Class
