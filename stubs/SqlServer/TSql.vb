' Stand-in for Microsoft SQL Server: reads T-SQL text and rewrites each statement for SQLite.
Imports System.Text

Friend Enum TK
    Word
    Str
    Num
    Param
    Quoted
    Op
    LParen
    RParen
    Comma
    Dot
    Semi
End Enum

Friend Class Tok
    Public Kind As TK
    Public Text As String
    Sub New(k As TK, t As String)
        Kind = k : Text = t
    End Sub
    Function [Is](w As String) As Boolean
        Return Kind = TK.Word AndAlso String.Equals(Text, w, StringComparison.OrdinalIgnoreCase)
    End Function
    ReadOnly Property IsName As Boolean
        Get
            Return Kind = TK.Word OrElse Kind = TK.Quoted
        End Get
    End Property
    Function Sql() As String
        Select Case Kind
            Case TK.Str : Return "'" & Text.Replace("'", "''") & "'"
            Case TK.Quoted : Return """" & Text.Replace("""", """""") & """"
            Case Else : Return Text
        End Select
    End Function
End Class

' A statement made ready for SQLite: its text and, per column of its select list, the type it implies.
Friend Class Rewritten
    Public Sql As New List(Of String)
    Public Hints As List(Of String)
    Public Names As List(Of String)
End Class

Friend Class TSql
    Shared ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "select", "from", "where", "and", "or", "not", "in", "is", "like", "between", "on", "join", "inner", "outer",
        "left", "right", "full", "cross", "as", "order", "group", "by", "having", "union", "all", "distinct", "set",
        "values", "into", "update", "delete", "insert", "when", "then", "else", "case", "exists", "limit", "desc",
        "asc", "top", "collate", "escape", "with", "except", "intersect", "natural", "using", "go", "end", "null"}
    Shared ReadOnly StmtStart As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "select", "insert", "update", "delete", "create", "alter", "drop", "exec", "execute", "set", "use", "declare",
        "print", "begin", "commit", "rollback", "truncate", "grant", "save", "if", "while"}

    Public Shared Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim e = s.IndexOf("*/", i + 2) : i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                r.Add(New Tok(TK.Str, Quoted(s, i, "'"c)))
            ElseIf c = "["c OrElse c = """"c Then
                r.Add(New Tok(TK.Quoted, Quoted(s, i, If(c = "["c, "]"c, """"c))))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                Dim st = i
                If c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(s(i)) : i += 1 : End While
                    r.Add(New Tok(TK.Num, "X'" & s.Substring(st + 2, i - st - 2) & "'"))
                    Continue While
                End If
                While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                If i + 1 < n AndAlso (s(i) = "e"c OrElse s(i) = "E"c) AndAlso (Char.IsDigit(s(i + 1)) OrElse s(i + 1) = "+"c OrElse s(i + 1) = "-"c) Then
                    i += 2
                    While i < n AndAlso Char.IsDigit(s(i)) : i += 1 : End While
                End If
                r.Add(New Tok(TK.Num, s.Substring(st, i - st)))
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim st = i : i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse "_@#$".IndexOf(s(i)) >= 0) : i += 1 : End While
                Dim w = s.Substring(st, i - st)
                r.Add(If(c = "@"c, New Tok(TK.Param, w.ToLowerInvariant()), New Tok(TK.Word, w)))
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                Select Case c
                    Case "("c : r.Add(New Tok(TK.LParen, "("))
                    Case ")"c : r.Add(New Tok(TK.RParen, ")"))
                    Case ","c : r.Add(New Tok(TK.Comma, ","))
                    Case "."c : r.Add(New Tok(TK.Dot, "."))
                    Case ";"c : r.Add(New Tok(TK.Semi, ";"))
                    Case Else
                        If Array.IndexOf({"<=", ">=", "<>", "!=", "||", "!<", "!>", "::"}, two) >= 0 Then
                            r.Add(New Tok(TK.Op, If(two = "!<", ">=", If(two = "!>", "<=", two)))) : i += 1
                        Else
                            r.Add(New Tok(TK.Op, c.ToString()))
                        End If
                End Select
                i += 1
            End If
        End While
        Return r
    End Function

    Private Shared Function Quoted(s As String, ByRef i As Integer, close As Char) As String
        Dim sb As New StringBuilder : i += 1
        While i < s.Length
            If s(i) = close Then
                If i + 1 < s.Length AndAlso s(i + 1) = close Then sb.Append(close) : i += 2 : Continue While
                Exit While
            End If
            sb.Append(s(i)) : i += 1
        End While
        i += 1
        Return sb.ToString()
    End Function

    ' Splits a batch into statements: at ';' and where a statement keyword begins a new one.
    Public Shared Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            If t.Kind = TK.LParen Then depth += 1
            If t.Kind = TK.RParen Then depth -= 1
            If t.Kind = TK.Semi AndAlso depth <= 0 Then
                If cur.Count > 0 Then r.Add(cur)
                cur = New List(Of Tok) : depth = 0 : Continue For
            End If
            If depth = 0 AndAlso cur.Count > 0 AndAlso t.Kind = TK.Word AndAlso StmtStart.Contains(t.Text) AndAlso Not Continues(cur, t) Then
                r.Add(cur) : cur = New List(Of Tok)
            End If
            cur.Add(t)
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Private Shared Function Continues(cur As List(Of Tok), t As Tok) As Boolean
        Dim prev = cur(cur.Count - 1), first = cur(0)
        If prev.Is("union") OrElse prev.Is("all") OrElse prev.Is("except") OrElse prev.Is("intersect") OrElse prev.Is("on") OrElse prev.Is("for") Then Return True
        If first.Is("grant") OrElse (first.Is("create") AndAlso cur.Count > 1 AndAlso cur(1).Is("trigger")) Then Return True
        Dim d = 0, hasSelect = False, hasValues = False, hasSet = False
        For Each c In cur
            If c.Kind = TK.LParen Then d += 1
            If c.Kind = TK.RParen Then d -= 1
            If d = 0 AndAlso c.Is("select") Then hasSelect = True
            If d = 0 AndAlso c.Is("values") Then hasValues = True
            If d = 0 AndAlso c.Is("set") Then hasSet = True
        Next
        If t.Is("select") Then Return first.Is("insert") AndAlso Not hasSelect AndAlso Not hasValues
        If t.Is("set") Then Return first.Is("update") AndAlso Not hasSet
        Return False
    End Function

    ' ---- rewriting one statement ----
    Private L As List(Of Tok)
    Private ReadOnly Cat As Catalog
    Private ReadOnly DbName As String
    Private Tabs As New List(Of String)
    Private Aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Sub New(cat As Catalog, dbName As String)
        Me.Cat = cat : Me.DbName = dbName
    End Sub

    Public Function Rewrite(stmt As List(Of Tok), spid As Integer) As Rewritten
        L = New List(Of Tok)(stmt)
        Qualifiers()
        Functions(spid)
        Dim r As New Rewritten
        If L(0).Is("create") OrElse L(0).Is("alter") Then
            Dim k = 1
            If L(1).Is("unique") Then k = 2
            If L(k).Is("clustered") OrElse L(k).Is("nonclustered") Then L.RemoveAt(k)
            If L(1).Is("table") AndAlso L(0).Is("create") Then r.Sql.Add(CreateTable()) : Return r
            If L(1).Is("trigger") AndAlso L(0).Is("create") Then CreateTrigger(r, spid) : Return r
            If L(1).Is("table") AndAlso L.Count > 4 AndAlso L(3).Is("add") Then AlterAdd(r) : Return r
            If L(k).Is("index") Then StripIndexOptions()
        End If
        If L(0).Is("truncate") Then L = New List(Of Tok) From {New Tok(TK.Word, "DELETE"), New Tok(TK.Word, "FROM"), L(2)}
        If L(0).Is("delete") AndAlso Not L(1).Is("from") Then L.Insert(1, New Tok(TK.Word, "FROM"))
        If L(0).Is("insert") AndAlso Not L(1).Is("into") Then L.Insert(1, New Tok(TK.Word, "INTO"))
        Top()
        SelectAliases()
        FindTables()
        DateMinus()
        Concat()
        Comparisons()
        InsertValues()
        SelectInfo(r)
        r.Sql.Add(Join(L))
        Return r
    End Function

    Shared Function Join(toks As IEnumerable(Of Tok)) As String
        Return String.Join(" ", toks.Select(Function(t) t.Sql()))
    End Function

    Private Function Match(i As Integer) As Integer
        Dim d = 0
        For j = i To L.Count - 1
            If L(j).Kind = TK.LParen Then d += 1
            If L(j).Kind = TK.RParen Then d -= 1 : If d = 0 Then Return j
        Next
        Return L.Count - 1
    End Function

    Private Function MatchBack(i As Integer) As Integer
        Dim d = 0
        For j = i To 0 Step -1
            If L(j).Kind = TK.RParen Then d += 1
            If L(j).Kind = TK.LParen Then d -= 1 : If d = 0 Then Return j
        Next
        Return 0
    End Function

    ' Top-level commas of L(s..e-1), as the starts of its parts.
    Private Function Parts(s As Integer, e As Integer) As List(Of Integer())
        Dim r As New List(Of Integer()), d = 0, st = s
        For j = s To e - 1
            If L(j).Kind = TK.LParen Then d += 1
            If L(j).Kind = TK.RParen Then d -= 1
            If d = 0 AndAlso L(j).Kind = TK.Comma Then r.Add({st, j}) : st = j + 1
        Next
        If e > st Then r.Add({st, e})
        Return r
    End Function

    ' dbo.T, DALNOREL.dbo.T, DALNOREL..T -> T ; table hints WITH (NOLOCK) go.
    Private Sub Qualifiers()
        Dim i = 0
        While i < L.Count - 1
            If L(i).IsName AndAlso L(i + 1).Kind = TK.Dot AndAlso (L(i).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) OrElse L(i).Text.Equals(DbName, StringComparison.OrdinalIgnoreCase)) AndAlso i + 2 < L.Count AndAlso (L(i + 2).IsName OrElse L(i + 2).Kind = TK.Dot) AndAlso Not (i > 0 AndAlso L(i - 1).Kind = TK.Dot) Then
                L.RemoveRange(i, 2)
                While i < L.Count AndAlso L(i).Kind = TK.Dot : L.RemoveAt(i) : End While
                Continue While
            End If
            Dim k = If(L(i).Is("with") AndAlso L(i + 1).Kind = TK.LParen, i + 1, If(L(i).Kind = TK.LParen, i, -1))
            If k >= 0 AndAlso k + 1 < L.Count AndAlso Array.IndexOf({"nolock", "rowlock", "updlock", "readpast", "holdlock", "tablock", "tablockx", "paglock", "xlock", "readuncommitted", "readcommitted", "serializable"}, L(k + 1).Text.ToLowerInvariant()) >= 0 AndAlso L(k + 1).Kind = TK.Word Then
                L.RemoveRange(i, Match(k) - i + 1)
                Continue While
            End If
            i += 1
        End While
    End Sub

    Private Sub Functions(spid As Integer)
        Dim i = 0
        While i < L.Count
            Dim t = L(i), isCall = i + 1 < L.Count AndAlso L(i + 1).Kind = TK.LParen
            If t.Kind = TK.Word AndAlso isCall Then
                Select Case t.Text.ToLowerInvariant()
                    Case "isnull" : t.Text = "ifnull"
                    Case "left" : t.Text = "__left"
                    Case "right" : t.Text = "__right"
                    Case "getutcdate", "sysdatetime", "current_timestamp" : t.Text = "getdate"
                    Case "datalength" : t.Text = "length"
                    Case "convert"
                        Dim m = Match(i + 1), p = Parts(i + 2, m)
                        If p.Count >= 2 Then
                            Dim ty = String.Concat(L.GetRange(p(0)(0), p(0)(1) - p(0)(0)).Select(Function(x) x.Text)).ToLowerInvariant()
                            L.RemoveRange(p(0)(0), p(0)(1) - p(0)(0))
                            L.Insert(p(0)(0), New Tok(TK.Str, ty))
                            t.Text = "__cvt"
                        End If
                    Case "cast"
                        Dim m = Match(i + 1), d = 0
                        For j = i + 2 To m - 1
                            If L(j).Kind = TK.LParen Then d += 1
                            If L(j).Kind = TK.RParen Then d -= 1
                            If d = 0 AndAlso L(j).Is("as") Then
                                Dim ty = String.Concat(L.GetRange(j + 1, m - j - 1).Select(Function(x) x.Text)).ToLowerInvariant()
                                L.RemoveRange(j, m - j)
                                L.InsertRange(i + 2, {New Tok(TK.Str, ty), New Tok(TK.Comma, ",")})
                                t.Text = "__cvt"
                                Exit For
                            End If
                        Next
                End Select
            ElseIf t.Kind = TK.Word AndAlso Not (i > 0 AndAlso L(i - 1).Kind = TK.Dot) Then
                Dim f As String = Nothing
                Select Case t.Text.ToLowerInvariant()
                    Case "current_user", "session_user" : f = "user_name"
                    Case "system_user" : f = "suser_sname"
                    Case "current_timestamp" : f = "getdate"
                End Select
                If f IsNot Nothing Then
                    t.Text = f
                    L.InsertRange(i + 1, {New Tok(TK.LParen, "("), New Tok(TK.RParen, ")")})
                End If
            ElseIf t.Kind = TK.Param AndAlso t.Text.StartsWith("@@") Then
                Select Case t.Text
                    Case "@@rowcount" : L(i) = New Tok(TK.Word, "changes()")
                    Case "@@identity" : L(i) = New Tok(TK.Word, "last_insert_rowid()")
                    Case "@@spid" : L(i) = New Tok(TK.Num, spid.ToString())
                    Case "@@trancount" : L(i) = New Tok(TK.Num, "0")
                    Case "@@version" : L(i) = New Tok(TK.Str, "Microsoft SQL Server 2014 (stand-in on SQLite)")
                    Case "@@servername" : L(i) = New Tok(TK.Str, Environment.MachineName)
                End Select
            End If
            i += 1
        End While
    End Sub

    ' SELECT [DISTINCT] TOP n ... -> SELECT ... LIMIT n at the end of that select.
    Private Sub Top()
        For i = 0 To L.Count - 1
            If i >= L.Count OrElse Not L(i).Is("select") Then Continue For
            Dim j = i + 1
            If j < L.Count AndAlso (L(j).Is("distinct") OrElse L(j).Is("all")) Then j += 1
            If j + 1 >= L.Count OrElse Not L(j).Is("top") Then Continue For
            Dim n As String, k As Integer
            If L(j + 1).Kind = TK.LParen Then n = L(j + 2).Text : k = Match(j + 1) + 1 Else n = L(j + 1).Text : k = j + 2
            Dim pct = k < L.Count AndAlso L(k).Is("percent")
            If pct Then k += 1
            If k + 1 < L.Count AndAlso L(k).Is("with") AndAlso L(k + 1).Is("ties") Then k += 2
            L.RemoveRange(j, k - j)
            If pct Then Continue For
            Dim d = 0, e = j
            While e < L.Count
                If L(e).Kind = TK.LParen Then d += 1
                If L(e).Kind = TK.RParen Then d -= 1 : If d < 0 Then Exit While
                e += 1
            End While
            L.InsertRange(e, {New Tok(TK.Word, "LIMIT"), New Tok(TK.Num, n)})
        Next
    End Sub

    ' Items of the select list starting at SELECT i: {start, end} pairs.
    Private Function SelectItems(i As Integer) As List(Of Integer())
        Dim j = i + 1
        If j < L.Count AndAlso (L(j).Is("distinct") OrElse L(j).Is("all")) Then j += 1
        Dim d = 0, e = j
        While e < L.Count
            If L(e).Kind = TK.LParen Then d += 1
            If L(e).Kind = TK.RParen Then d -= 1 : If d < 0 Then Exit While
            If d = 0 AndAlso L(e).Kind = TK.Word AndAlso Array.IndexOf({"from", "into", "where", "group", "order", "union", "having", "limit", "except", "intersect"}, L(e).Text.ToLowerInvariant()) >= 0 Then Exit While
            e += 1
        End While
        Return Parts(j, e)
    End Function

    ' alias = expr in a select list -> expr AS alias
    Private Sub SelectAliases()
        For i = 0 To L.Count - 1
            If Not L(i).Is("select") Then Continue For
            For Each p In SelectItems(i)
                If p(1) - p(0) > 2 AndAlso L(p(0)).IsName AndAlso L(p(0) + 1).Kind = TK.Op AndAlso L(p(0) + 1).Text = "=" Then
                    Dim name = L(p(0))
                    L.RemoveRange(p(0), 2)
                    L.InsertRange(p(1) - 2, {New Tok(TK.Word, "AS"), name})
                End If
            Next
        Next
    End Sub

    Private Sub FindTables()
        For i = 0 To L.Count - 1
            If Not L(i).IsName OrElse Not Cat.Has(L(i).Text) OrElse i = 0 Then Continue For
            Dim p = L(i - 1)
            If Not (p.Is("from") OrElse p.Is("join") OrElse p.Is("update") OrElse p.Is("into") OrElse p.Is("table") OrElse p.Kind = TK.Comma OrElse p.Kind = TK.LParen) Then Continue For
            If i + 1 < L.Count AndAlso L(i + 1).Kind = TK.Dot Then Continue For
            Tabs.Add(L(i).Text)
            Dim a = i + 1
            If a < L.Count AndAlso L(a).Is("as") Then a += 1
            If a < L.Count AndAlso L(a).IsName AndAlso Not (L(a).Kind = TK.Word AndAlso Keywords.Contains(L(a).Text)) Then Aliases(L(a).Text) = L(i).Text
        Next
    End Sub

    Private Function ColType(qual As String, col As String) As String
        If qual IsNot Nothing Then
            Dim t As String = Nothing
            If Not Aliases.TryGetValue(qual, t) Then t = qual
            Return Cat.TypeOf(t, col)
        End If
        For Each t In Tabs
            Dim ty = Cat.TypeOf(t, col)
            If ty IsNot Nothing Then Return ty
        Next
        Return Nothing
    End Function

    Private Function IsKw(t As Tok) As Boolean
        Return t.Kind = TK.Word AndAlso Keywords.Contains(t.Text)
    End Function

    ' The operand that starts at i; returns its end (exclusive) or -1.
    Private Function PrimEnd(i As Integer) As Integer
        If i >= L.Count Then Return -1
        Dim t = L(i)
        Select Case t.Kind
            Case TK.Str, TK.Num, TK.Param : Return i + 1
            Case TK.Op : Return If((t.Text = "-" OrElse t.Text = "+") AndAlso i + 1 < L.Count AndAlso L(i + 1).Kind = TK.Num, i + 2, -1)
            Case TK.LParen : Return Match(i) + 1
            Case TK.Word, TK.Quoted
                If t.Is("case") Then
                    Dim d = 0
                    For j = i To L.Count - 1
                        If L(j).Is("case") Then d += 1
                        If L(j).Is("end") Then d -= 1 : If d = 0 Then Return j + 1
                    Next
                    Return -1
                End If
                If t.Is("null") Then Return i + 1
                If IsKw(t) Then Return -1
                If t.Kind = TK.Word AndAlso i + 1 < L.Count AndAlso L(i + 1).Kind = TK.LParen Then Return Match(i + 1) + 1
                Dim e = i + 1
                While e + 1 < L.Count AndAlso L(e).Kind = TK.Dot AndAlso L(e + 1).IsName : e += 2 : End While
                Return e
        End Select
        Return -1
    End Function

    ' The operand that ends at j (inclusive); returns its start or -1.
    Private Function PrimStart(j As Integer) As Integer
        If j < 0 Then Return -1
        Dim t = L(j)
        Select Case t.Kind
            Case TK.Str, TK.Num, TK.Param : Return j
            Case TK.RParen
                Dim o = MatchBack(j)
                Return If(o > 0 AndAlso L(o - 1).Kind = TK.Word AndAlso Not IsKw(L(o - 1)), o - 1, o)
            Case TK.Word, TK.Quoted
                If t.Is("end") Then
                    Dim d = 0
                    For k = j To 0 Step -1
                        If L(k).Is("end") Then d += 1
                        If L(k).Is("case") Then d -= 1 : If d = 0 Then Return k
                    Next
                    Return -1
                End If
                If t.Is("null") Then Return j
                If IsKw(t) Then Return -1
                Dim s = j
                While s - 2 >= 0 AndAlso L(s - 1).Kind = TK.Dot AndAlso L(s - 2).IsName : s -= 2 : End While
                Return s
        End Select
        Return -1
    End Function

    ' T-SQL type (base name) of the operand L(s..e-1), as far as it can be told; "str"/"num"/"param" for literals.
    Private Function TypeOfRange(s As Integer, e As Integer) As String
        If s < 0 OrElse e <= s Then Return Nothing
        If e - s = 1 Then
            Select Case L(s).Kind
                Case TK.Str : Return "str"
                Case TK.Num : Return "num"
                Case TK.Param : Return "param"
            End Select
        End If
        If L(s).Kind = TK.Word AndAlso e > s + 1 AndAlso L(s + 1).Kind = TK.LParen AndAlso Match(s + 1) = e - 1 Then
            Dim p = Parts(s + 2, e - 1)
            Select Case L(s).Text.ToLowerInvariant()
                Case "__cvt" : Return If(L(s + 2).Kind = TK.Str, Catalog.Base(L(s + 2).Text), Nothing)
                Case "getdate" : Return "datetime"
                Case "newid" : Return "uniqueidentifier"
                Case "count", "len", "charindex", "length" : Return "int"
                Case "__dtdiff" : Return "float"
                Case "ifnull", "coalesce", "sum", "max", "min", "avg", "abs", "round"
                    If p.Count = 0 Then Return Nothing
                    Dim ty = TypeOfRange(p(0)(0), p(0)(1))
                    Return If(ty = "str", "nvarchar", If(ty = "num", Nothing, ty))
                Case "upper", "lower", "ltrim", "rtrim", "trim", "__left", "__right", "substr", "substring", "stuff", "replace", "user_name", "host_name", "suser_sname", "db_name", "app_name", "space", "replicate"
                    Return "nvarchar"
            End Select
            Return Nothing
        End If
        If L(s).Kind = TK.LParen AndAlso Match(s) = e - 1 Then
            Dim d = 0
            For j = s + 1 To e - 2
                If L(j).Kind = TK.LParen Then d += 1
                If L(j).Kind = TK.RParen Then d -= 1
                If d = 0 AndAlso L(j).Kind = TK.Op AndAlso L(j).Text = "||" Then Return "nvarchar"
            Next
            If PrimEnd(s + 1) = e - 1 Then Return TypeOfRange(s + 1, e - 1)
            Return Nothing
        End If
        For j = s To e - 1
            If Not (L(j).IsName OrElse L(j).Kind = TK.Dot) Then Return Nothing
        Next
        Return ColType(If(e - s >= 3, L(e - 3).Text, Nothing), L(e - 1).Text)
    End Function

    Private Function Cls(ty As String) As String
        Return Catalog.Class(ty)
    End Function

    Private Shared Function Norm(cls As String) As String
        Select Case cls
            Case "date" : Return "__dt"
            Case "guid" : Return "__guid"
            Case "bit" : Return "__bit"
        End Select
        Return Nothing
    End Function

    Private Sub Wrap(s As Integer, e As Integer, fn As String)
        L.Insert(e, New Tok(TK.RParen, ")"))
        L.InsertRange(s, {New Tok(TK.Word, fn), New Tok(TK.LParen, "(")})
    End Sub

    Private Function BinaryAt(i As Integer) As Boolean
        If i = 0 OrElse i + 1 >= L.Count Then Return False
        Return OperandEnd(L(i - 1))
    End Function

    Private Function OperandEnd(p As Tok) As Boolean
        Return p.Kind = TK.Str OrElse p.Kind = TK.Num OrElse p.Kind = TK.Param OrElse p.Kind = TK.Quoted OrElse p.Kind = TK.RParen OrElse (p.Kind = TK.Word AndAlso (Not IsKw(p) OrElse p.Is("end") OrElse p.Is("null")))
    End Function

    ' datetime - 'text' -> __dtdiff(datetime, 'text'), in days.
    Private Sub DateMinus()
        Dim i = 1
        While i < L.Count - 1
            If L(i).Kind = TK.Op AndAlso L(i).Text = "-" AndAlso BinaryAt(i) Then
                Dim s = PrimStart(i - 1), e = PrimEnd(i + 1)
                If s >= 0 AndAlso e >= 0 Then
                    Dim cr = Cls(TypeOfRange(i + 1, e))
                    If Cls(TypeOfRange(s, i)) = "date" AndAlso (cr = "text" OrElse cr = "param" OrElse cr = "date") Then
                        L(i) = New Tok(TK.Comma, ",")
                        Wrap(s, e, "__dtdiff")
                    End If
                End If
            End If
            i += 1
        End While
    End Sub

    ' string + string -> string || string
    Private Sub Concat()
        For i = 1 To L.Count - 2
            If L(i).Kind <> TK.Op OrElse L(i).Text <> "+" OrElse Not BinaryAt(i) Then Continue For
            Dim s = PrimStart(i - 1), e = PrimEnd(i + 1)
            If s < 0 OrElse e < 0 Then Continue For
            Dim cl = Cls(TypeOfRange(s, i)), cr = Cls(TypeOfRange(i + 1, e))
            If cl = "num" OrElse cr = "num" Then Continue For
            If cl = "text" OrElse cr = "text" Then L(i).Text = "||"
        Next
    End Sub

    ' Values compared with datetime, uniqueidentifier and bit operands are read as those types;
    ' text literals compare case-insensitively.
    Private Sub Comparisons()
        Dim i = 1
        While i < L.Count - 1
            Dim t = L(i)
            If t.Kind = TK.Op AndAlso Array.IndexOf({"=", "<>", "!=", "<", ">", "<=", ">="}, t.Text) >= 0 Then
                Dim s = PrimStart(i - 1), e = PrimEnd(i + 1)
                If s >= 0 AndAlso e >= 0 Then
                    Dim cl = Cls(TypeOfRange(s, i)), cr = Cls(TypeOfRange(i + 1, e))
                    If Norm(cl) IsNot Nothing AndAlso (cr = "text" OrElse cr = "param") Then
                        Wrap(i + 1, e, Norm(cl))
                    ElseIf Norm(cr) IsNot Nothing AndAlso (cl = "text" OrElse cl = "param") Then
                        Wrap(s, i, Norm(cr)) : i += 3
                    ElseIf L(i + 1).Kind = TK.Str AndAlso e = i + 2 AndAlso cl <> "num" Then
                        L.InsertRange(i + 2, {New Tok(TK.Word, "COLLATE"), New Tok(TK.Word, "NOCASE")})
                    End If
                End If
            ElseIf t.Is("between") Then
                Dim s = PrimStart(i - 1), n = Norm(Cls(TypeOfRange(s, i)))
                Dim e1 = PrimEnd(i + 1)
                If n IsNot Nothing AndAlso e1 > 0 AndAlso e1 < L.Count AndAlso L(e1).Is("and") Then
                    Dim e2 = PrimEnd(e1 + 1)
                    If e2 > 0 AndAlso IsTextOrParam(e1 + 1, e2) Then Wrap(e1 + 1, e2, n)
                    If IsTextOrParam(i + 1, e1) Then Wrap(i + 1, e1, n)
                End If
            ElseIf t.Is("in") AndAlso L(i + 1).Kind = TK.LParen AndAlso Not (i + 2 < L.Count AndAlso L(i + 2).Is("select")) Then
                Dim s = PrimStart(If(L(i - 1).Is("not"), i - 2, i - 1)), n = Norm(Cls(TypeOfRange(s, If(L(i - 1).Is("not"), i - 1, i))))
                If n IsNot Nothing Then
                    Dim p = Parts(i + 2, Match(i + 1))
                    For k = p.Count - 1 To 0 Step -1
                        If IsTextOrParam(p(k)(0), p(k)(1)) Then Wrap(p(k)(0), p(k)(1), n)
                    Next
                End If
            End If
            i += 1
        End While
    End Sub

    Private Function IsTextOrParam(s As Integer, e As Integer) As Boolean
        Dim c = Cls(TypeOfRange(s, e))
        Return c = "text" OrElse c = "param"
    End Function

    ' INSERT INTO t (cols) VALUES (...): values for datetime/uniqueidentifier/bit columns are read as such.
    Private Sub InsertValues()
        If Not L(0).Is("insert") OrElse L.Count < 4 OrElse Not Cat.Has(L(2).Text) Then Return
        Dim table = L(2).Text, cols As New List(Of String), k = 3
        If L(k).Kind = TK.LParen Then
            Dim m = Match(k)
            For Each p In Parts(k + 1, m) : cols.Add(L(p(0)).Text) : Next
            k = m + 1
        Else
            cols.AddRange(Cat.Columns(table).Select(Function(c) c.Key))
        End If
        If k >= L.Count OrElse Not L(k).Is("values") Then Return
        Dim groups As New List(Of Integer)
        Dim j = k + 1
        While j < L.Count AndAlso L(j).Kind = TK.LParen
            groups.Add(j) : j = Match(j) + 1
            If j < L.Count AndAlso L(j).Kind = TK.Comma Then j += 1
        End While
        For g = groups.Count - 1 To 0 Step -1
            Dim p = Parts(groups(g) + 1, Match(groups(g)))
            For v = Math.Min(p.Count, cols.Count) - 1 To 0 Step -1
                Dim n = Norm(Cls(Cat.TypeOf(table, cols(v))))
                If n IsNot Nothing AndAlso IsTextOrParam(p(v)(0), p(v)(1)) Then Wrap(p(v)(0), p(v)(1), n)
            Next
        Next
    End Sub

    ' Names and types of the top-level select list's columns (none where a * is in it).
    Private Sub SelectInfo(r As Rewritten)
        If Not L(0).Is("select") Then Return
        Dim hints As New List(Of String), names As New List(Of String)
        For Each p In SelectItems(0)
            Dim e = p(1), name = ""
            If e - p(0) >= 3 AndAlso L(e - 2).Is("as") Then
                name = L(e - 1).Text : e -= 2
            ElseIf e - p(0) >= 2 AndAlso L(e - 1).IsName AndAlso Not IsKw(L(e - 1)) AndAlso OperandEnd(L(e - 2)) Then
                name = L(e - 1).Text : e -= 1
            ElseIf L(e - 1).IsName AndAlso Not IsKw(L(e - 1)) AndAlso PrimEnd(p(0)) = e AndAlso Not (L(p(0)).Kind = TK.Word AndAlso p(0) + 1 < e AndAlso L(p(0) + 1).Kind = TK.LParen) Then
                name = L(e - 1).Text
            End If
            If L(e - 1).Kind = TK.Op AndAlso L(e - 1).Text = "*" Then Return
            Dim ty = If(PrimEnd(p(0)) = e, TypeOfRange(p(0), e), Nothing)
            hints.Add(If(ty = "str", "nvarchar", If(ty = "num" OrElse ty = "param", Nothing, ty)))
            names.Add(name)
        Next
        r.Hints = hints : r.Names = names
    End Sub

    ' ---- DDL ----
    Private Function CreateTable() As String
        Dim p = 2
        While p < L.Count AndAlso L(p).Kind <> TK.LParen : p += 1 : End While
        Dim table = L(p - 1).Text, m = Match(p)
        Dim defs As New List(Of String)
        For Each part In Parts(p + 1, m)
            defs.Add(ColumnDef(table, L.GetRange(part(0), part(1) - part(0))))
        Next
        Return "CREATE TABLE " & New Tok(TK.Quoted, table).Sql() & " (" & String.Join(", ", defs) & ")"
    End Function

    ' CREATE TRIGGER name ON table AFTER|FOR INSERT[, UPDATE][, DELETE] AS statement: one SQLite trigger per event.
    Private Sub CreateTrigger(r As Rewritten, spid As Integer)
        Dim k = L.FindIndex(Function(t) t.Is("as"))
        Dim body = New TSql(Cat, DbName).Rewrite(L.GetRange(k + 1, L.Count - k - 1), spid).Sql(0)
        For Each ev In L.GetRange(6, k - 6).Where(Function(t) t.Kind = TK.Word)
            r.Sql.Add("CREATE TRIGGER " & New Tok(TK.Quoted, L(2).Text & "_" & ev.Text.ToLowerInvariant()).Sql() & " AFTER " & ev.Text.ToUpperInvariant() &
                      " ON " & New Tok(TK.Quoted, L(4).Text).Sql() & " FOR EACH ROW BEGIN " & body & "; END")
        Next
    End Sub

    Private Sub AlterAdd(r As Rewritten)
        Dim table = L(2).Text, s = 4
        If L(s).Is("column") Then s += 1
        For Each part In Parts(s, L.Count)
            r.Sql.Add("ALTER TABLE " & New Tok(TK.Quoted, table).Sql() & " ADD COLUMN " & ColumnDef(table, L.GetRange(part(0), part(1) - part(0))))
        Next
    End Sub

    Private Sub StripIndexOptions()
        Dim i = 0
        While i < L.Count
            If L(i).Is("with") AndAlso i + 1 < L.Count AndAlso L(i + 1).Kind = TK.LParen Then L.RemoveRange(i, Match(i + 1) - i + 1) : Continue While
            If L(i).Is("on") AndAlso i > 0 AndAlso L(i - 1).Kind = TK.RParen Then L.RemoveRange(i, L.Count - i) : Exit While
            i += 1
        End While
    End Sub

    Private Shared Function ColumnDef(table As String, d As List(Of Tok)) As String
        Dim out As New List(Of String), i = 0
        Dim first = d(0)
        If first.Is("constraint") OrElse first.Is("primary") OrElse first.Is("unique") OrElse first.Is("foreign") OrElse first.Is("check") Then
            For Each t In d
                If Not (t.Is("clustered") OrElse t.Is("nonclustered")) Then out.Add(t.Sql())
            Next
            Return String.Join(" ", out)
        End If
        out.Add(New Tok(TK.Quoted, first.Text).Sql())
        i = 1
        Dim ty = "", cls As String = Nothing
        If i < d.Count AndAlso d(i).IsName AndAlso Not d(i).Is("not") AndAlso Not d(i).Is("null") AndAlso Not d(i).Is("default") AndAlso Not d(i).Is("primary") Then
            ty = d(i).Text.ToLowerInvariant() : i += 1
            Dim args = ""
            If i < d.Count AndAlso d(i).Kind = TK.LParen Then
                Dim j = i
                While j < d.Count AndAlso d(j).Kind <> TK.RParen : j += 1 : End While
                args = String.Concat(d.GetRange(i, j - i + 1).Select(Function(x) x.Text)).ToLowerInvariant()
                i = j + 1
            End If
            Select Case ty
                Case "real", "double" : ty = "float" : args = ""
                Case "integer" : ty = "int"
                Case "text", "xml" : ty = "ntext"
                Case "timestamp", "rowversion" : ty = "varbinary"
                Case "float" : args = ""
            End Select
            If args = "(max)" Then args = ""
            cls = Catalog.Class(ty)
            out.Add(ty & args)
            If cls = "text" OrElse cls = "guid" Then out.Add("COLLATE NOCASE")
        End If
        While i < d.Count
            Dim t = d(i)
            If t.Is("identity") Then
                i += 1
                If i < d.Count AndAlso d(i).Kind = TK.LParen Then
                    While d(i).Kind <> TK.RParen : i += 1 : End While
                    i += 1
                End If
                Continue While
            End If
            If t.Is("rowguidcol") OrElse t.Is("clustered") OrElse t.Is("nonclustered") OrElse t.Is("sparse") Then i += 1 : Continue While
            If t.Is("not") AndAlso i + 2 < d.Count AndAlso d(i + 1).Is("for") Then i += 3 : Continue While
            If t.Is("collate") Then i += 2 : Continue While
            If t.Is("default") AndAlso i + 1 < d.Count Then
                Dim j = i + 1, e = j + 1
                Dim isCall = d(j).Kind = TK.Word AndAlso j + 1 < d.Count AndAlso d(j + 1).Kind = TK.LParen
                If d(j).Kind = TK.LParen OrElse isCall Then
                    Dim depth = 0
                    e = If(isCall, j + 1, j)
                    Do
                        If d(e).Kind = TK.LParen Then depth += 1
                        If d(e).Kind = TK.RParen Then depth -= 1
                        e += 1
                    Loop While depth > 0 AndAlso e < d.Count
                ElseIf d(j).Kind = TK.Op AndAlso j + 1 < d.Count Then
                    e = j + 2
                End If
                Dim expr = d.GetRange(j, e - j).Where(Function(x) x.Kind <> TK.LParen AndAlso x.Kind <> TK.RParen).ToList()
                Dim value As String
                If expr.Count = 1 AndAlso expr(0).Kind = TK.Str AndAlso cls IsNot Nothing AndAlso Norm(cls) IsNot Nothing Then
                    value = Conv.Literal(Conv.Normalize(cls, expr(0).Text))
                ElseIf expr.Count >= 1 AndAlso (expr(0).Kind = TK.Str OrElse expr(0).Kind = TK.Num OrElse expr(0).Kind = TK.Op OrElse expr(0).Is("null")) Then
                    value = Join(expr)
                Else
                    value = Join(d.GetRange(j, e - j))
                End If
                out.Add("DEFAULT (" & value & ")")
                i = e
                Continue While
            End If
            out.Add(t.Sql())
            i += 1
        End While
        Return String.Join(" ", out)
    End Function
End Class
