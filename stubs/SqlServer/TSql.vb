' Stands in for SQL Server: turns T-SQL text into PostgreSQL text just before it runs.
' A small tokenizer builds a tree of parenthesised groups; statements are split the T-SQL way
' (by keywords as well as by semicolons) and each is rewritten by general rules, never by a
' table of known statements. The T-SQL twins it calls (dbo.datediff, dbo.tsql_text, ...) live
' in twins.sql.
Imports System.Text.RegularExpressions

Friend Enum TK
    Word
    Str
    Num
    Ident
    Var
    Punct
    Group
End Enum

Friend Class Node
    Public Kind As TK
    Public Text As String
    Public Kids As List(Of Node)
    Public At, Past As Integer ' where the node stands in the parsed text (a group with its parentheses)

    Public Sub New(kind As TK, text As String, Optional kids As List(Of Node) = Nothing)
        Me.Kind = kind : Me.Text = text : Me.Kids = kids
    End Sub

    Public Function IsWord(ParamArray words() As String) As Boolean
        If Kind <> TK.Word Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public ReadOnly Property Upper As String
        Get
            Return If(Kind = TK.Word OrElse Kind = TK.Ident, Text.ToUpperInvariant(), Text)
        End Get
    End Property
End Class

Friend Class TSql
    ''' <summary>Names written in DDL (tables, columns, view words) in their T-SQL case.</summary>
    Public ReadOnly Names As New List(Of String)

    Private Shared ReadOnly PgReserved As New HashSet(Of String)((
        "all analyse analyze and any array as asc asymmetric both case cast check collate column constraint create " &
        "current_catalog current_date current_role current_time current_timestamp current_user default deferrable desc " &
        "distinct do else end except false fetch for foreign from grant group having in initially intersect into lateral " &
        "leading limit localtime localtimestamp not null offset on only or order placing primary references returning " &
        "select session_user some symmetric table then to trailing true union unique user using variadic when where window " &
        "with authorization binary collation concurrently cross current_schema freeze full ilike inner is isnull join left " &
        "like natural notnull outer overlaps right similar tablesample verbose").Split(" "c))
    ' Words PostgreSQL reserves but T-SQL does not: quoted when they stand bare as names.
    Private Shared ReadOnly PgOnlyReserved As New HashSet(Of String)((
        "analyse analyze array asymmetric both deferrable do initially lateral leading limit localtime localtimestamp only " &
        "placing returning symmetric trailing variadic window collation concurrently freeze ilike isnull notnull similar " &
        "tablesample verbose").Split(" "c))
    ' T-SQL functions with a twin of the same name in schema dbo (twins.sql).
    Private Shared ReadOnly Twins As New HashSet(Of String)((
        "LEN CHARINDEX ISNUMERIC REPLICATE SPACE STR YEAR MONTH DAY SCOPE_IDENTITY IDENT_CURRENT OBJECT_ID " &
        "DATEFROMPARTS EOMONTH SQUARE").Split(" "c))
    Private Shared ReadOnly StatementStart As New HashSet(Of String)((
        "SELECT INSERT UPDATE DELETE CREATE ALTER DROP TRUNCATE DECLARE SET EXEC EXECUTE PRINT USE IF ELSE BEGIN END " &
        "COMMIT ROLLBACK GRANT RETURN WHILE MERGE DBCC").Split(" "c))

    '---------------------------------------------------------------- tokenizer

    Public Shared Function Parse(sql As String) As List(Of Node)
        Dim stack As New Stack(Of List(Of Node)), opens As New Stack(Of Integer), cur As New List(Of Node)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i), nx = If(i + 1 < n, sql(i + 1), ControlChars.NullChar), start = i
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso nx = "-"c Then
                While i < n AndAlso sql(i) <> ControlChars.Lf : i += 1 : End While
            ElseIf c = "/"c AndAlso nx = "*"c Then
                Dim depth = 0
                Do
                    If sql(i) = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then depth += 1 : i += 2 : Continue Do
                    If sql(i) = "*"c AndAlso i + 1 < n AndAlso sql(i + 1) = "/"c Then depth -= 1 : i += 2 : Continue Do
                    i += 1
                Loop While depth > 0 AndAlso i < n
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                If c <> "'"c Then i += 1
                Dim j = Quoted(sql, i, "'"c)
                cur.Add(New Node(TK.Str, sql.Substring(i, j - i)))
                i = j
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                Dim j = Quoted(sql, i, close)
                Dim inner = sql.Substring(i + 1, Math.Max(0, j - i - 2))
                cur.Add(New Node(TK.Ident, inner.Replace(close & close, close)))
                i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim m = Regex.Match(sql.Substring(i), "^(0x[0-9A-Fa-f]*|\d*\.?\d*([eE][+-]?\d+)?)")
                cur.Add(New Node(TK.Num, m.Value))
                i += m.Length
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse "_#$@".IndexOf(sql(j)) >= 0) : j += 1 : End While
                cur.Add(New Node(If(c = "@"c, TK.Var, TK.Word), sql.Substring(i, j - i)))
                i = j
            ElseIf c = "("c Then
                stack.Push(cur) : opens.Push(i) : cur = New List(Of Node) : i += 1
            ElseIf c = ")"c AndAlso stack.Count > 0 Then
                Dim g = New Node(TK.Group, "", cur) With {.At = opens.Pop(), .Past = i + 1}
                cur = stack.Pop() : cur.Add(g) : i += 1
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If Array.IndexOf({"<>", "!=", "<=", ">=", "!<", "!>", "||", "::"}, two) >= 0 Then
                    cur.Add(New Node(TK.Punct, If(two = "!<", ">=", If(two = "!>", "<=", two)))) : i += 2
                Else
                    cur.Add(New Node(TK.Punct, c.ToString())) : i += 1
                End If
            End If
            If cur.Count > 0 AndAlso cur(cur.Count - 1).Past = 0 Then cur(cur.Count - 1).At = start : cur(cur.Count - 1).Past = i
        End While
        While stack.Count > 0
            Dim g = New Node(TK.Group, "", cur) With {.At = opens.Pop(), .Past = n}
            cur = stack.Pop() : cur.Add(g)
        End While
        Return cur
    End Function

    ' Returns the index just past the closing quote (a doubled quote stays inside).
    Private Shared Function Quoted(sql As String, start As Integer, close As Char) As Integer
        Dim j = start + 1
        While j < sql.Length
            If sql(j) = close Then
                If j + 1 < sql.Length AndAlso sql(j + 1) = close Then j += 2 : Continue While
                Return j + 1
            End If
            j += 1
        End While
        Return sql.Length
    End Function

    ''' <summary>The words and bracketed names of a text: those before its first top-level FROM, then all.</summary>
    Public Shared Sub Words(sql As String, selectList As List(Of String), all As List(Of String))
        Dim top = Parse(sql), inSelect = True
        For Each nd In top
            If nd.IsWord("FROM") Then inSelect = False
            Collect(nd, If(inSelect, selectList, Nothing), all)
        Next
    End Sub

    ''' <summary>The name T-SQL gives each item of the first SELECT list ("" for an unnamed expression);
    ''' Nothing when the list has a * or cannot be read.</summary>
    Public Shared Function ItemNames(sql As String) As List(Of String)
        Dim top = Parse(sql)
        Dim k = top.FindIndex(Function(x) x.IsWord("SELECT"))
        While k >= 0 AndAlso k + 1 < top.Count AndAlso top(k + 1).Kind = TK.Group AndAlso top(k + 1).Kids.Exists(Function(x) x.IsWord("SELECT"))
            top = top(k + 1).Kids : k = top.FindIndex(Function(x) x.IsWord("SELECT"))
        End While
        If k < 0 Then Return Nothing
        k += 1
        If k < top.Count AndAlso top(k).IsWord("DISTINCT", "ALL") Then k += 1
        If k < top.Count AndAlso top(k).IsWord("TOP") Then k += 2
        If k < top.Count AndAlso top(k).IsWord("PERCENT") Then k += 1
        Dim f = top.FindIndex(k, Function(x) x.IsWord("FROM", "INTO", "WHERE", "UNION", "EXCEPT", "INTERSECT", "GROUP", "ORDER", "HAVING"))
        Dim res As New List(Of String)
        For Each item In Args(top.GetRange(k, If(f < 0, top.Count, f) - k))
            If item.Count = 0 OrElse item(item.Count - 1).Text = "*" Then Return Nothing
            Dim last = item(item.Count - 1)
            res.Add(If(last.Kind = TK.Word OrElse last.Kind = TK.Ident, last.Text,
                       If(last.Kind = TK.Str AndAlso item.Count > 1, last.Text.Trim("'"c), "")))
        Next
        Return res
    End Function

    Private Shared Sub Collect(nd As Node, a As List(Of String), b As List(Of String))
        If nd.Kind = TK.Word OrElse nd.Kind = TK.Ident Then
            If a IsNot Nothing Then a.Add(nd.Text)
            b.Add(nd.Text)
        ElseIf nd.Kind = TK.Group Then
            For Each k In nd.Kids : Collect(k, a, b) : Next
        End If
    End Sub

    '---------------------------------------------------------------- set operations

    ''' <summary>T-SQL types each column of a UNION, EXCEPT or INTERSECT from all its branches: a string
    ''' (a bare NULL or '' too, which PostgreSQL types text in a derived table) takes the other branches'
    ''' type, '' as 0 or 1900-01-01. Casts such columns in the PostgreSQL text, innermost set operation
    ''' first; describe gives a branch's columns (name, type; Nothing for a string) or Nothing.</summary>
    Public Shared Function Retype(sql As String, describe As Func(Of String, List(Of (Name As String, Type As String)))) As String
        For round = 1 To 20
            Dim edits = SetOpEdits(Parse(sql), sql, describe)
            If edits Is Nothing Then Exit For
            For Each e In edits.OrderByDescending(Function(x) x.At)
                sql = sql.Substring(0, e.At) & e.Text & sql.Substring(e.Past)
            Next
        Next
        Return sql
    End Function

    Private Shared Function SetOpEdits(nodes As List(Of Node), sql As String, describe As Func(Of String, List(Of (Name As String, Type As String)))) As List(Of (At As Integer, Past As Integer, Text As String))
        For Each g In nodes.Where(Function(x) x.Kind = TK.Group)
            Dim inner = SetOpEdits(g.Kids, sql, describe)
            If inner IsNot Nothing Then Return inner
        Next
        For Each st In Args(nodes, ";")
            Dim spans = Branches(st)
            If spans.Count < 2 Then Continue For
            Dim cols = spans.Select(Function(b) describe(sql.Substring(b.At, b.Past - b.At))).ToList()
            If cols.Exists(Function(c) c Is Nothing OrElse c.Count <> cols(0).Count) Then Continue For
            Dim target = Enumerable.Range(0, cols(0).Count).Select(Function(j) Widest(cols.Select(Function(c) c(j).Type))).ToList()
            Dim edits As New List(Of (At As Integer, Past As Integer, Text As String))
            For k = 0 To spans.Count - 1
                Dim c = cols(k), cast = Function(j As Integer) c(j).Type Is Nothing AndAlso target(j) IsNot Nothing
                If Not Enumerable.Range(0, c.Count).Any(cast) Then Continue For
                Dim items = Enumerable.Range(0, c.Count).Select(
                    Function(j) If(cast(j), "CAST(dbo.tsql_blank(CAST(tsql_c" & j & " AS text), " & Blank(target(j)) & ") AS " & target(j) & ")", "tsql_c" & j) &
                                " AS """ & c(j).Name.Replace("""", """""") & """")
                edits.Add((spans(k).At, spans(k).Past, "SELECT " & String.Join(", ", items) & " FROM (" &
                    sql.Substring(spans(k).At, spans(k).Past - spans(k).At) & ") tsql_u(" &
                    String.Join(", ", Enumerable.Range(0, c.Count).Select(Function(j) "tsql_c" & j)) & ")"))
            Next
            If edits.Count > 0 Then Return edits
        Next
        Return Nothing
    End Function

    ' The text spans of a statement's set operation branches: the first from its SELECT (or parenthesised
    ' query), the last up to a trailing ORDER BY, LIMIT or OFFSET.
    Private Shared Function Branches(stmt As List(Of Node)) As List(Of (At As Integer, Past As Integer))
        Dim segs As New List(Of List(Of Node)) From {New List(Of Node)}
        For k = 0 To stmt.Count - 1
            If stmt(k).IsWord("UNION", "EXCEPT", "INTERSECT") Then
                segs.Add(New List(Of Node))
                If k + 1 < stmt.Count AndAlso stmt(k + 1).IsWord("ALL", "DISTINCT") Then k += 1
            Else
                segs(segs.Count - 1).Add(stmt(k))
            End If
        Next
        Dim first = segs(0).FindIndex(Function(x) x.IsWord("SELECT"))
        If first < 0 AndAlso segs(0).Count > 0 AndAlso segs(0).Last().Kind = TK.Group Then first = segs(0).Count - 1
        Dim tail = segs.Last().FindIndex(Function(x) x.IsWord("ORDER", "LIMIT", "OFFSET"))
        If tail >= 0 Then segs.Last().RemoveRange(tail, segs.Last().Count - tail)
        If segs.Count < 2 OrElse first < 0 Then Return New List(Of (At As Integer, Past As Integer))
        segs(0).RemoveRange(0, first)
        If segs.Exists(Function(sg) sg.Count = 0) Then Return New List(Of (At As Integer, Past As Integer))
        Return segs.Select(Function(sg) (sg(0).At, sg.Last().Past)).ToList()
    End Function

    ' The type a column takes when some branches give a string and others another type (Nothing when
    ' none needs a cast): the one T-SQL ranks highest.
    Private Shared Function Widest(types As IEnumerable(Of String)) As String
        If Not types.Contains(Nothing) Then Return Nothing
        Dim order = {"timestamp with time zone", "timestamp without time zone", "date", "double precision", "real",
                     "numeric", "money", "bigint", "integer", "smallint", "boolean"}
        Dim rank = Function(t As String) Array.IndexOf(order, t.Split("("c)(0))
        Return types.Where(Function(t) t IsNot Nothing).OrderBy(Function(t) If(rank(t) < 0, order.Length, rank(t))).FirstOrDefault()
    End Function

    ' What '' becomes in a type, as T-SQL converts it.
    Private Shared Function Blank(type As String) As String
        If type.StartsWith("timestamp") OrElse type = "date" Then Return "'1900-01-01'"
        If Regex.IsMatch(type, "^(smallint|integer|bigint|numeric|real|double precision|money|boolean)") Then Return "'0'"
        Return "NULL"
    End Function

    '---------------------------------------------------------------- statements

    ''' <summary>Rewrites a T-SQL text (one or more statements) as PostgreSQL text.</summary>
    Public Function Rewrite(sql As String) As String
        Dim stmts = Split(Parse(sql))
        Dim out As New List(Of String), i = 0
        While i < stmts.Count
            out.AddRange(Unit(stmts, i, False))
        End While
        Return String.Join(";" & vbLf, out.Where(Function(s) s <> ""))
    End Function

    ' Splits a top-level node list into statements: at ";" and where a statement keyword starts one.
    Private Shared Function Split(nodes As List(Of Node)) As List(Of List(Of Node))
        Dim res As New List(Of List(Of Node)), cur As New List(Of Node), caseDepth = 0
        For k = 0 To nodes.Count - 1
            Dim nd = nodes(k)
            If nd.Kind = TK.Punct AndAlso nd.Text = ";" Then
                If cur.Count > 0 Then res.Add(cur)
                cur = New List(Of Node) : caseDepth = 0 : Continue For
            End If
            If nd.IsWord("CASE") Then caseDepth += 1
            If nd.IsWord("END") AndAlso caseDepth > 0 Then caseDepth -= 1 : cur.Add(nd) : Continue For
            If cur.Count > 0 AndAlso caseDepth = 0 AndAlso nd.Kind = TK.Word AndAlso StatementStart.Contains(nd.Upper) AndAlso
               StartsNew(cur, nd, If(k + 1 < nodes.Count, nodes(k + 1), Nothing)) Then
                res.Add(cur) : cur = New List(Of Node)
            End If
            cur.Add(nd)
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    Private Shared Function StartsNew(cur As List(Of Node), nd As Node, nx As Node) As Boolean
        Dim first = cur(0).Upper, prev = cur(cur.Count - 1), w = nd.Upper
        Dim has = Function(word As String) cur.Exists(Function(x) x.IsWord(word))
        If first = "SET" Then Return True
        Select Case w
            Case "SELECT"
                If prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT", "AS") Then Return False
                If first = "INSERT" AndAlso Not has("VALUES") Then Return False
                If first = "WITH" AndAlso Not cur.Exists(Function(x) x.IsWord("SELECT", "INSERT", "UPDATE", "DELETE")) Then Return False
            Case "INSERT", "UPDATE", "DELETE"
                If prev.IsWord("FOR", "AFTER", "OF") OrElse (prev.IsWord("ON") AndAlso w <> "INSERT") OrElse
                   (prev.Kind = TK.Punct AndAlso prev.Text = ",") Then Return False
                If first = "WITH" AndAlso Not cur.Exists(Function(x) x.IsWord("SELECT", "INSERT", "UPDATE", "DELETE")) Then Return False
            Case "SET"
                If first = "UPDATE" AndAlso Not has("SET") Then Return False
                If first = "ALTER" OrElse prev.IsWord("DELETE", "UPDATE") Then Return False
            Case "ALTER", "DROP"
                If prev.IsWord("OR") Then Return False
                If first = "ALTER" AndAlso nx IsNot Nothing AndAlso nx.IsWord("COLUMN", "CONSTRAINT") Then Return False
            Case "IF"
                If prev.IsWord("TABLE", "VIEW", "FUNCTION", "PROCEDURE", "PROC", "INDEX", "SCHEMA", "TRIGGER", "COLUMN", "CONSTRAINT", "TYPE") Then Return False
        End Select
        Return True
    End Function

    ' Translates one unit starting at stmts(i): an IF with its branches, a BEGIN...END block or one statement.
    Private Function Unit(stmts As List(Of List(Of Node)), ByRef i As Integer, inBlock As Boolean) As List(Of String)
        Dim s = stmts(i)
        i += 1
        If s(0).IsWord("IF") Then
            Dim cond = Xf(s.Skip(1).ToList())
            Dim thenPart = Body(stmts, i), elsePart As String = Nothing
            If i < stmts.Count AndAlso stmts(i).Count = 1 AndAlso stmts(i)(0).IsWord("ELSE") Then
                i += 1 : elsePart = Body(stmts, i)
            End If
            Dim pl = "IF " & cond & " THEN " & thenPart & If(elsePart Is Nothing, "", " ELSE " & elsePart) & " END IF"
            Return New List(Of String) From {If(inBlock, pl, "DO $tsql$ BEGIN " & pl & "; END $tsql$")}
        End If
        If s.Count = 1 AndAlso s(0).IsWord("BEGIN") Then
            Dim res As New List(Of String)
            While i < stmts.Count AndAlso Not (stmts(i).Count = 1 AndAlso stmts(i)(0).IsWord("END"))
                res.AddRange(Unit(stmts, i, inBlock))
            End While
            i += 1
            Return res
        End If
        Return New List(Of String) From {Stmt(s)}
    End Function

    Private Function Body(stmts As List(Of List(Of Node)), ByRef i As Integer) As String
        If i >= stmts.Count Then Return "NULL;"
        Dim sb As New StringBuilder
        For Each s In Unit(stmts, i, True)
            If s = "" Then Continue For
            ' A SELECT inside an IF runs as PERFORM, so its rows are thrown away, whereas SQL
            ' Server sends them to the client.
            If s.StartsWith("SELECT ", StringComparison.OrdinalIgnoreCase) Then s = "PERFORM " & s.Substring(7)
            sb.Append(s).Append("; ")
        Next
        Return If(sb.Length = 0, "NULL;", sb.ToString().TrimEnd())
    End Function

    Private Function Stmt(s As List(Of Node)) As String
        Dim w0 = s(0).Upper, w1 = If(s.Count > 1, s(1).Upper, "")
        Select Case w0
            ' USE, PRINT and DBCC become nothing here: there is no database switch, no message to
            ' the client and no check, unlike SQL Server.
            Case "USE", "PRINT", "GO", "DBCC", "END"
                Return ""
            Case "SET"
                If w1 = "IDENTITY_INSERT" Then
                    ' IDENTITY_INSERT ON is dropped because identity columns here are GENERATED BY
                    ' DEFAULT, which takes given values at any time, unlike SQL Server, which
                    ' rejects them while the option is off.
                    If s(s.Count - 1).IsWord("ON") Then Return ""
                    Return "SELECT dbo.tsql_reseed('" & Xf(s.GetRange(2, s.Count - 3)).Replace("'", "''") & "')"
                End If
                ' Session options have no effect here, so for example SET DATEFORMAT dmy does not
                ' change how date strings are read, as it would in SQL Server.
                If s.Count > 1 AndAlso s(1).Kind = TK.Word Then Return "" ' session options: NOCOUNT, DATEFORMAT, ANSI_NULLS ...
            Case "BEGIN"
                If w1 = "TRAN" OrElse w1 = "TRANSACTION" Then Return "BEGIN"
            Case "COMMIT", "ROLLBACK"
                Return w0
            Case "EXEC", "EXECUTE"
                ' Extended properties are dropped and cannot be read back, unlike SQL Server,
                ' which stores them.
                If s.Count > 1 AndAlso Regex.IsMatch(Xf(s.GetRange(1, Math.Min(3, s.Count - 1))), "sp_addextendedproperty", RegexOptions.IgnoreCase) Then Return ""
            Case "INSERT"
                If s.Count > 1 AndAlso Not s(1).IsWord("INTO") Then s.Insert(1, New Node(TK.Word, "INTO"))
            Case "DELETE"
                If s.Count > 1 AndAlso Not s(1).IsWord("FROM") Then s.Insert(1, New Node(TK.Word, "FROM"))
            Case "TRUNCATE"
                Return Xf(s) & " RESTART IDENTITY"
            Case "ALTER"
                If w1 = "TABLE" Then Return AlterTable(s)
                If w1 = "DATABASE" Then Return ""
            Case "CREATE"
                If w1 = "OR" AndAlso s.Count > 2 AndAlso s(2).IsWord("ALTER") Then s(2) = New Node(TK.Word, "REPLACE")
                Dim k = 1
                While k < s.Count AndAlso s(k).IsWord("UNIQUE", "CLUSTERED", "NONCLUSTERED", "OR", "ALTER") : k += 1 : End While
                If k < s.Count AndAlso s(k).IsWord("TABLE") Then Return CreateTable(s, k + 1)
                If k < s.Count AndAlso s(k).IsWord("VIEW") Then
                    Dim all As New List(Of String)
                    For Each nd In s : Collect(nd, Nothing, all) : Next
                    Names.AddRange(all)
                End If
        End Select
        Return Xf(s)
    End Function

    Private Function CreateTable(s As List(Of Node), nameAt As Integer) As String
        Dim g = s.FindIndex(nameAt, Function(x) x.Kind = TK.Group)
        If g < 0 Then Return Xf(s)
        Dim tname = s(g - 1).Text
        Dim head = If(tname.StartsWith("#"), Xf(s.GetRange(0, nameAt - 1)) & " TEMP " & Xf(s.GetRange(nameAt - 1, g - nameAt + 1)), Xf(s.GetRange(0, g)))
        Names.Add(tname)
        Dim parts As New List(Of String)
        For Each el In Args(s(g).Kids)
            If el.Count = 0 Then Continue For
            ' An inline INDEX definition is skipped, so no index is made, whereas SQL Server
            ' creates it with the table.
            If el(0).IsWord("INDEX") Then Continue For
            parts.Add(If(el(0).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK"), Xf(el), ColumnDef(el)))
        Next
        Return head & " (" & String.Join(", ", parts) & ") " & Xf(s.GetRange(g + 1, s.Count - g - 1))
    End Function

    Private Function ColumnDef(el As List(Of Node)) As String
        Names.Add(el(0).Text)
        Dim name = Xf(el.GetRange(0, 1))
        If el.Count < 2 OrElse el(1).IsWord("AS") Then Return Xf(el)
        Dim typeLen = If(el.Count > 2 AndAlso el(2).Kind = TK.Group, 2, 1)
        Dim pgType = MapType(el.GetRange(1, typeLen), True)
        Dim rest = el.GetRange(1 + typeLen, el.Count - 1 - typeLen)
        ' A numeric IDENTITY becomes bigint, so values past the bigint range fail here, where SQL
        ' Server's decimal identity allows up to 38 digits.
        If pgType.StartsWith("numeric") AndAlso rest.Exists(Function(x) x.IsWord("IDENTITY")) Then pgType = "bigint"
        Return name & " " & pgType & " " & Xf(rest)
    End Function

    Private Function AlterTable(s As List(Of Node)) As String
        Dim k = 2
        While k + 2 < s.Count AndAlso s(k + 1).Kind = TK.Punct AndAlso s(k + 1).Text = "." : k += 2 : End While
        Dim head = Xf(s.GetRange(0, k + 1))
        Dim rest = s.GetRange(k + 1, s.Count - k - 1)
        If rest.Count >= 2 AndAlso rest(0).IsWord("WITH") AndAlso rest(1).IsWord("CHECK", "NOCHECK") Then rest.RemoveRange(0, 2)
        ' Turning a constraint on or off with CHECK or NOCHECK has no effect here; in SQL Server a
        ' NOCHECK constraint stops being enforced.
        If rest.Count = 0 OrElse rest(0).IsWord("CHECK", "NOCHECK") Then Return ""
        If rest(0).IsWord("ADD") AndAlso rest.Count > 1 Then
            Dim d = rest.FindIndex(Function(x) x.IsWord("DEFAULT")), f = rest.FindIndex(Function(x) x.IsWord("FOR"))
            If rest(1).IsWord("CONSTRAINT") AndAlso d = 3 AndAlso f > d Then
                Return head & " ALTER COLUMN " & Xf(rest.GetRange(f + 1, rest.Count - f - 1)) & " SET DEFAULT " & Xf(rest.GetRange(d + 1, f - d - 1))
            End If
            If rest(1).IsWord("DEFAULT") AndAlso f > 1 Then
                Return head & " ALTER COLUMN " & Xf(rest.GetRange(f + 1, rest.Count - f - 1)) & " SET DEFAULT " & Xf(rest.GetRange(2, f - 2))
            End If
            If Not rest(1).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                Return head & " " & String.Join(", ", Args(rest.GetRange(1, rest.Count - 1)).Select(Function(el) "ADD COLUMN " & ColumnDef(el)))
            End If
        End If
        If rest.Count >= 3 AndAlso rest(0).IsWord("ALTER") AndAlso rest(1).IsWord("COLUMN") Then
            Dim col = Xf(rest.GetRange(2, 1))
            Dim typeLen = If(rest.Count > 4 AndAlso rest(4).Kind = TK.Group, 2, 1)
            Dim pgType = MapType(rest.GetRange(3, typeLen), True)
            Dim tail = rest.GetRange(3 + typeLen, rest.Count - 3 - typeLen)
            Dim sql = head & " ALTER COLUMN " & col & " TYPE " & pgType & " USING " & col & "::" & pgType
            If tail.Exists(Function(x) x.IsWord("NOT")) Then
                sql &= ", ALTER COLUMN " & col & " SET NOT NULL"
            ElseIf tail.Exists(Function(x) x.IsWord("NULL")) Then
                sql &= ", ALTER COLUMN " & col & " DROP NOT NULL"
            End If
            Return sql
        End If
        Return head & " " & Xf(rest)
    End Function

    '---------------------------------------------------------------- expressions

    Private Shared Function Args(kids As List(Of Node), Optional sep As String = ",") As List(Of List(Of Node))
        Dim res As New List(Of List(Of Node)), cur As New List(Of Node)
        For Each k In kids
            If k.Kind = TK.Punct AndAlso k.Text = sep Then res.Add(cur) : cur = New List(Of Node) Else cur.Add(k)
        Next
        res.Add(cur)
        Return res
    End Function

    Private Shared Function Ident(name As String) As String
        If Regex.IsMatch(name, "^[A-Za-z_][A-Za-z0-9_]*$") AndAlso Not PgReserved.Contains(name.ToLowerInvariant()) Then Return name
        If name.StartsWith("#") Then Return "tmp_" & name.TrimStart("#"c)
        Return """" & name.ToLowerInvariant().Replace("""", """""") & """"
    End Function

    ''' <summary>Rewrites a list of nodes (an expression, a clause or a whole statement).</summary>
    Private Function Xf(seq As List(Of Node)) As String
        Dim out As New List(Of String), limit As String = Nothing
        Dim i = 0
        While i < seq.Count
            Dim nd = seq(i), nx = If(i + 1 < seq.Count, seq(i + 1), Nothing)
            Dim afterDot = i > 0 AndAlso seq(i - 1).Kind = TK.Punct AndAlso seq(i - 1).Text = "."
            Select Case nd.Kind
                Case TK.Word
                    Dim w = nd.Upper
                    If nx IsNot Nothing AndAlso nx.Kind = TK.Group AndAlso Not afterDot Then
                        Dim f = Func(w, nx.Kids)
                        If f IsNot Nothing Then out.Add(f) : i += 2 : Continue While
                    End If
                    Select Case w
                        Case "SELECT"
                            out.Add(nd.Text) : i += 1
                            If i < seq.Count AndAlso seq(i).IsWord("DISTINCT", "ALL") Then out.Add(seq(i).Text) : i += 1
                            If i + 1 < seq.Count AndAlso seq(i).IsWord("TOP") Then
                                Dim lim = If(seq(i + 1).Kind = TK.Group, "(" & Xf(seq(i + 1).Kids) & ")", seq(i + 1).Text)
                                i += 2
                                ' TOP n PERCENT sets no limit, so every row comes back, where SQL
                                ' Server returns only that share of the rows.
                                If i < seq.Count AndAlso seq(i).IsWord("PERCENT") Then lim = Nothing : i += 1
                                ' WITH TIES is dropped: rows tied with the last one are not added,
                                ' unlike SQL Server.
                                If i + 1 < seq.Count AndAlso seq(i).IsWord("WITH") AndAlso seq(i + 1).IsWord("TIES") Then i += 2
                                If limit Is Nothing Then limit = lim
                            End If
                            Continue While
                        Case "WITH"
                            ' Table hints such as WITH (NOLOCK) and view options such as
                            ' SCHEMABINDING are skipped with their argument, so SQL Server's
                            ' locking and schema-binding rules do not apply.
                            If nx IsNot Nothing AndAlso (nx.Kind = TK.Group OrElse nx.IsWord("SCHEMABINDING", "ENCRYPTION", "NOCHECK")) Then i += 2 : Continue While
                            out.Add(nd.Text)
                        Case "CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE"
                        ' A COLLATE clause is dropped with its name, so a case-sensitive collation
                        ' named here has no effect, unlike SQL Server.
                        Case "COLLATE", "TEXTIMAGE_ON", "FILESTREAM_ON"
                            i += 1
                        Case "ON"
                            If nx IsNot Nothing AndAlso (nx.Kind = TK.Word OrElse nx.Kind = TK.Ident) AndAlso nx.Upper = "PRIMARY" AndAlso
                               Not (i + 2 < seq.Count AndAlso seq(i + 2).IsWord("KEY")) Then
                                i += 2 : Continue While
                            End If
                            out.Add(nd.Text)
                        Case "NOT"
                            If nx IsNot Nothing AndAlso nx.IsWord("FOR") Then i += 3 : Continue While
                            out.Add(nd.Text)
                        Case "TRAN"
                            out.Add("TRANSACTION")
                        Case "CURRENT_TIMESTAMP"
                            out.Add("LOCALTIMESTAMP")
                        Case "IDENTITY"
                            out.Add("GENERATED BY DEFAULT AS IDENTITY")
                            If nx IsNot Nothing AndAlso nx.Kind = TK.Group Then
                                Dim a = Args(nx.Kids)
                                If a.Count = 2 Then out.Add("(START WITH " & Xf(a(0)) & " INCREMENT BY " & Xf(a(1)) & ")")
                                i += 1
                            End If
                        Case "INFORMATION_SCHEMA"
                            If nx IsNot Nothing AndAlso nx.Text = "." AndAlso i + 2 < seq.Count AndAlso seq(i + 2).IsWord("TABLES", "COLUMNS", "VIEWS") Then
                                out.Add("dbo.tsql_" & seq(i + 2).Text.ToLowerInvariant()) : i += 3 : Continue While
                            End If
                            out.Add(nd.Text)
                        Case "AS"
                            out.Add(nd.Text)
                            If nx IsNot Nothing AndAlso nx.Kind = TK.Str Then
                                out.Add(Ident(nx.Text.Substring(1, nx.Text.Length - 2).Replace("''", "'"))) : i += 1
                            End If
                        Case Else
                            If nd.Text.StartsWith("#") OrElse (PgOnlyReserved.Contains(nd.Text.ToLowerInvariant()) AndAlso (nx Is Nothing OrElse nx.Kind <> TK.Group)) Then
                                out.Add(Ident(nd.Text))
                            Else
                                out.Add(nd.Text)
                            End If
                    End Select
                Case TK.Ident
                    out.Add(Ident(nd.Text))
                Case TK.Var
                    Select Case nd.Text.ToUpperInvariant()
                        ' @@IDENTITY gives the same value as SCOPE_IDENTITY here, while in SQL
                        ' Server it also sees identity values made by triggers in other scopes.
                        Case "@@IDENTITY" : out.Add("dbo.scope_identity()")
                        Case "@@VERSION" : out.Add("version()")
                        Case Else : out.Add(nd.Text)
                    End Select
                Case TK.Group
                    Dim kids = nd.Kids
                    Dim pk = i - 1
                    While pk > 0 AndAlso seq(pk).IsWord("CLUSTERED", "NONCLUSTERED") : pk -= 1 : End While
                    ' ASC and DESC are removed from key column lists, so SQL Server's index
                    ' direction is lost.
                    If pk >= 0 AndAlso seq(pk).IsWord("KEY", "UNIQUE") Then kids = kids.Where(Function(k) Not k.IsWord("ASC", "DESC")).ToList()
                    out.Add("(" & Xf(kids) & ")")
                Case TK.Num
                    out.Add(If(nd.Text.StartsWith("0x", StringComparison.OrdinalIgnoreCase), "'\x" & nd.Text.Substring(2) & "'::bytea", nd.Text))
                Case Else
                    out.Add(nd.Text)
            End Select
            i += 1
        End While
        If limit IsNot Nothing Then out.Add("LIMIT " & limit)
        Return Join(out)
    End Function

    Private Shared Function Join(parts As List(Of String)) As String
        Dim sb As New StringBuilder, last = ""
        For Each p In parts
            If p = "" Then Continue For
            If sb.Length > 0 AndAlso p <> "," AndAlso p <> "." AndAlso p <> "::" AndAlso last <> "." AndAlso last <> "::" Then sb.Append(" "c)
            sb.Append(p) : last = p
        Next
        Return sb.ToString()
    End Function

    ' A T-SQL built-in called as name(args) that needs rewriting; Nothing when it runs as it is.
    Private Function Func(name As String, kids As List(Of Node)) As String
        Dim a = Args(kids)
        Dim x = Function(k As Integer) Xf(a(k))
        Dim all = Function() String.Join(", ", a.Select(Function(p) Xf(p)))
        Select Case name
            Case "ISNULL" : Return "dbo.tsql_isnull(" & all() & ")"
            Case "CONVERT", "TRY_CONVERT"
                If a.Count < 2 Then Return Nothing
                Return ConvertTo(a(0), x(1), If(a.Count > 2, x(2), Nothing))
            Case "CAST", "TRY_CAST"
                Dim asAt = kids.FindLastIndex(Function(k) k.IsWord("AS"))
                If asAt < 0 Then Return Nothing
                Return ConvertTo(kids.GetRange(asAt + 1, kids.Count - asAt - 1), Xf(kids.GetRange(0, asAt)), Nothing)
            Case "IIF"
                If a.Count <> 3 Then Return Nothing
                Return "(CASE WHEN " & x(0) & " THEN " & x(1) & " ELSE " & x(2) & " END)"
            Case "GETDATE", "SYSDATETIME" : Return "LOCALTIMESTAMP"
            Case "GETUTCDATE", "SYSUTCDATETIME" : Return "(now() AT TIME ZONE 'UTC')"
            Case "NEWID" : Return "gen_random_uuid()"
            Case "DATALENGTH" : Return "octet_length(" & all() & ")"
            Case "COUNT_BIG" : Return "count(" & all() & ")"
            ' Any database id argument is ignored and the current database's name is always given,
            ' unlike SQL Server's DB_NAME(id).
            Case "DB_NAME" : Return "current_database()"
            Case "DATEDIFF", "DATEDIFF_BIG", "DATEADD", "DATEPART", "DATENAME"
                If a.Count < 2 OrElse a(0).Count <> 1 Then Return Nothing
                Dim part = "'" & a(0)(0).Text.Trim("'"c).ToLowerInvariant() & "'"
                Return "dbo." & name.Replace("_BIG", "").ToLowerInvariant() & "(" & part & ", " &
                       String.Join(", ", a.Skip(1).Select(Function(p) Xf(p))) & ")"
        End Select
        If Twins.Contains(name) Then Return "dbo." & name.ToLowerInvariant() & "(" & If(kids.Count = 0, "", all()) & ")"
        Return Nothing
    End Function

    ' CONVERT(type, x[, style]) and CAST(x AS type).
    Private Function ConvertTo(typeNodes As List(Of Node), x As String, style As String) As String
        If typeNodes.Count = 0 Then Return "CAST(" & x & ")"
        Dim t = typeNodes(0).Upper
        Select Case t
            Case "CHAR", "NCHAR", "VARCHAR", "NVARCHAR", "TEXT", "NTEXT", "SYSNAME"
                Dim inner = "dbo.tsql_text(" & x & ", " & If(style, "0") & ")"
                Dim pg = MapType(typeNodes, False)
                Return If(pg = "text", inner, "CAST(" & inner & " AS " & pg & ")")
            Case "DATETIME", "DATETIME2", "SMALLDATETIME", "DATE", "TIME", "DATETIMEOFFSET"
                If style IsNot Nothing Then x = "dbo.tsql_todate(" & x & ", " & style & ")"
        End Select
        Return "CAST(" & x & " AS " & MapType(typeNodes, False) & ")"
    End Function

    ''' <summary>A T-SQL type as PostgreSQL's; in DDL the string types become citext (case-insensitive, as SQL Server's default).</summary>
    Private Function MapType(nodes As List(Of Node), ddl As Boolean) As String
        Dim t = nodes(0).Upper
        Dim arg As String = If(nodes.Count > 1 AndAlso nodes(1).Kind = TK.Group, Xf(nodes(1).Kids), Nothing)
        Select Case t
            Case "BIT" : Return "boolean"
            Case "TINYINT" : Return "smallint"
            Case "SMALLINT", "INT", "INTEGER", "BIGINT" : Return t.ToLowerInvariant()
            Case "MONEY", "SMALLMONEY" : Return "numeric(19,4)"
            Case "DECIMAL", "NUMERIC", "DEC" : Return "numeric(" & If(arg, "18,0") & ")"
            Case "FLOAT" : Return If(arg IsNot Nothing AndAlso Val(arg) <= 24, "real", "double precision")
            Case "REAL" : Return "real"
            ' timestamp keeps microseconds, whereas SQL Server's datetime rounds to .000, .003 or
            ' .007 seconds and smalldatetime rounds to the minute.
            Case "DATETIME", "DATETIME2", "SMALLDATETIME" : Return "timestamp"
            Case "DATE" : Return "date"
            Case "TIME" : Return "time"
            Case "DATETIMEOFFSET" : Return "timestamptz"
            Case "CHAR", "NCHAR", "VARCHAR", "NVARCHAR", "TEXT", "NTEXT", "SYSNAME"
                ' citext takes no length, so in DDL a string longer than the declared size is
                ' stored whole and char(n) is not padded, where SQL Server rejects the longer
                ' value and pads char.
                If ddl Then Return "citext"
                If t.EndsWith("TEXT") OrElse String.Equals(arg, "max", StringComparison.OrdinalIgnoreCase) Then Return "text"
                If t = "SYSNAME" Then Return "varchar(128)"
                Return If(t.EndsWith("CHAR") AndAlso Not t.Contains("VAR"), "char", "varchar") & "(" & If(arg, "30") & ")"
            ' ROWVERSION becomes plain bytea, so no value is filled in on insert or update as SQL
            ' Server does.
            Case "BINARY", "VARBINARY", "IMAGE", "ROWVERSION" : Return "bytea"
            Case "UNIQUEIDENTIFIER" : Return "uuid"
            ' sql_variant becomes text, so the base type of each stored value is lost and
            ' comparisons go by text.
            Case "SQL_VARIANT" : Return "text"
        End Select
        Return Xf(nodes)
    End Function
End Class
