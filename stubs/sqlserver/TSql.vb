Imports System.Text
Imports System.Text.RegularExpressions

' Stand-in for SQL Server (part of stubs/sqlserver): turns the T-SQL that the suite sends into
' statements that SQLite runs, one statement each, as SQL Server would run the batch.
Public Module TSql
    ''' <summary>
    ''' Alternatives are tried in order, so comments, N-prefixed string literals (with '' kept
    ''' inside), bracketed names and @/#-prefixed words each come out as one token before the
    ''' single-character fallback; Singleline lets a block comment span lines.
    ''' </summary>
    Private ReadOnly tokenizer As New Regex("\s+|--[^\n]*|/\*.*?\*/|[Nn]?'(?:[^']|'')*'|\[[^\]]*\]|[@#]*[\w$]+|!=|<>|>=|<=|\|\||.", RegexOptions.Singleline)
    ''' <summary>
    ''' Keywords that can begin a new statement inside a batch, at parenthesis depth 0, with no ';'
    ''' between statements.
    ''' </summary>
    Private ReadOnly starters As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"select", "insert", "update", "delete", "alter", "dbcc", "create", "drop"}

    Public Function Tokens(sql As String) As List(Of String)
        ' Whitespace and comments are dropped, so callers only ever see significant tokens.
        Return tokenizer.Matches(sql).Cast(Of Match).Select(Function(m) m.Value).Where(Function(t) Not (t.Trim() = "" OrElse t.StartsWith("--") OrElse t.StartsWith("/*"))).ToList()
    End Function

    ' Splits a batch into statements: at ';' and where a new statement starts at the top level
    ' (an insert ... values (...) followed by select scope_identity(), say).
    Public Function Statements(sql As String) As List(Of List(Of String))
        Dim all As New List(Of List(Of String)), cur As New List(Of String)
        Dim depth = 0, valuesSeen = False
        For Each t In Tokens(sql)
            If t = "(" Then depth += 1
            If t = ")" Then depth -= 1
            ' Depth is updated before this check, so a starter inside parentheses, such as a
            ' subquery, never splits.
            If depth = 0 AndAlso cur.Count > 0 AndAlso starters.Contains(t) Then
                Dim first = cur(0).ToLower(), prev = cur(cur.Count - 1).ToLower()
                ' A top-level select stays in the current statement after a set operator, in an
                ' insert that has not reached VALUES (insert ... select), or anywhere in a create;
                ' e.g. "insert into t (a) values (1) select scope_identity()" gives two statements
                ' and "insert into t select a from u" gives one.
                Dim joins = t.ToLower() = "select" AndAlso ({"union", "all", "except", "intersect"}.Contains(prev) OrElse (first = "insert" AndAlso Not valuesSeen) OrElse first = "create")
                If Not joins Then all.Add(cur) : cur = New List(Of String) : valuesSeen = False
            End If
            ' The ';' itself is not kept, and empty statements such as ";;" are not added.
            If t = ";" Then
                If cur.Count > 0 Then all.Add(cur)
                cur = New List(Of String) : valuesSeen = False
                Continue For
            End If
            ' Only a top-level VALUES counts, so a column list or subquery in parentheses still
            ' lets insert ... select join.
            If t.ToLower() = "values" AndAlso depth = 0 Then valuesSeen = True
            cur.Add(t)
        Next
        If cur.Count > 0 Then all.Add(cur)
        Return all
    End Function

    Private Function Lower(t As String) As String
        Return t.ToLowerInvariant()
    End Function

    ' Index of the ')' that closes the '(' at open.
    Private Function Closing(t As List(Of String), open As Integer) As Integer
        ' Counting starts at open, so t(open) should be "("; when no match is found, the last
        ' index is returned.
        Dim depth = 0
        For i = open To t.Count - 1
            If t(i) = "(" Then depth += 1
            If t(i) = ")" Then depth -= 1
            If depth = 0 Then Return i
        Next
        Return t.Count - 1
    End Function

    ' The top-level comma-separated arguments between the parentheses at open and its close.
    Private Function Args(t As List(Of String), open As Integer) As List(Of List(Of String))
        ' Starts with one empty list, so "()" yields a single empty argument and "(a, f(b, c))"
        ' yields [a] and [f ( b , c )].
        Dim result As New List(Of List(Of String)) From {New List(Of String)}
        Dim depth = 0
        For i = open + 1 To Closing(t, open) - 1
            If t(i) = "(" Then depth += 1
            If t(i) = ")" Then depth -= 1
            If t(i) = "," AndAlso depth = 0 Then result.Add(New List(Of String)) Else result(result.Count - 1).Add(t(i))
        Next
        Return result
    End Function

    Private Function IsText(t As String) As Boolean
        ' True for a string literal or a character type name: char, nchar, varchar, nvarchar, text
        ' or ntext.
        Return t.StartsWith("'") OrElse Regex.IsMatch(t, "^(n?var)?n?char$|^n?text$", RegexOptions.IgnoreCase)
    End Function

    ' A string literal, a character column of the database, or a cast/convert to a character
    ' type, on that side of a '+'.
    Private Function Stringy(t As List(Of String), i As Integer, textColumns As ICollection(Of String)) As Boolean
        If i < 0 OrElse i >= t.Count Then Return False
        ' Brackets are trimmed so [Name] matches a text column listed as Name.
        If t(i).StartsWith("'") OrElse textColumns.Contains(t(i).Trim("[", "]")) Then Return True
        Dim open = -1
        ' On the left of '+' the operand may end in ')': walk back to its '(' and require cast or
        ' convert just before it.
        If t(i) = ")" Then
            Dim depth = 0
            For j = i To 0 Step -1
                If t(j) = ")" Then depth += 1
                If t(j) = "(" Then depth -= 1
                If depth = 0 Then open = j : Exit For
            Next
            If open < 1 OrElse Not {"cast", "convert"}.Contains(Lower(t(open - 1))) Then Return False
        ElseIf {"cast", "convert"}.Contains(Lower(t(i))) AndAlso i + 1 < t.Count Then
            open = i + 1
        Else
            Return False
        End If
        ' The operand counts as text when any token from its '(' up to the matching ')' is a
        ' literal or a character type, e.g. cast(x as varchar(10)).
        Return t.Skip(open).Take(Closing(t, open) - open).Any(AddressOf IsText)
    End Function

    ' Rewrites one statement's tokens into SQLite's dialect.
    Public Function ToSqlite(src As List(Of String), textColumns As ICollection(Of String)) As String
        ' Rewrites splice tokens in and out of t, so t is a copy and the caller's list stays
        ' unchanged.
        Dim t As New List(Of String)(src)
        ' A TOP is emitted as LIMIT only when the parenthesis level it was read at closes, or at
        ' the end for level 0.
        Dim limits As New Dictionary(Of Integer, String)   ' paren depth -> pending LIMIT
        Dim sb As New StringBuilder, depth = 0
        Dim i = 0
        While i < t.Count
            Dim w = t(i), lw = Lower(w)
            Dim nextIsParen = i + 1 < t.Count AndAlso t(i + 1) = "("
            If w.StartsWith("N'") OrElse w.StartsWith("n'") Then
                w = w.Substring(1)
            ElseIf Regex.IsMatch(w, "^'\d{1,2}/\d{1,2}/\d{4}'$") Then
                ' a date literal read as month/day/year, as SQL Server reads it beside a date
                Dim p = w.Trim("'"c).Split("/"c)
                ' Month and day are padded to two digits, so '3/7/YYYY' becomes 'YYYY-03-07', the
                ' form SQLite's date functions read.
                w = "'" & p(2) & "-" & p(0).PadLeft(2, "0"c) & "-" & p(1).PadLeft(2, "0"c) & "'"
            ElseIf lw = "dbo" AndAlso i + 1 < t.Count AndAlso t(i + 1) = "." OrElse lw = "[dbo]" AndAlso i + 1 < t.Count AndAlso t(i + 1) = "." Then
                ' Skips both dbo and its '.', dropping the schema from the name.
                i += 2 : Continue While
            ElseIf lw = "isnull" AndAlso nextIsParen Then
                w = "ifnull"
            ElseIf lw = "substring" AndAlso nextIsParen Then
                w = "substr"
            ElseIf lw = "len" AndAlso nextIsParen Then
                w = "length"
            ElseIf (lw = "getdate" OrElse lw = "scope_identity" OrElse lw = "newid") AndAlso nextIsParen Then
                w = If(lw = "getdate", "datetime('now','localtime')", If(lw = "newid", "lower(hex(randomblob(16)))", "last_insert_rowid()"))
                ' The call's own parentheses are skipped along with any arguments, so depth never
                ' sees them and stays balanced.
                i = Closing(t, i + 1)
            ElseIf (lw = "convert" OrElse lw = "cast") AndAlso nextIsParen Then
                Dim a = Args(t, i + 1)
                Dim expr As List(Of String), type As List(Of String)
                If lw = "convert" Then
                    ' CONVERT takes the type first; a third style argument, if any, is dropped.
                    expr = a(1) : type = a(0)
                Else
                    ' The last AS in the argument belongs to the outer cast, since the AS of any
                    ' nested cast lies earlier, inside expr.
                    Dim asAt = a(0).FindLastIndex(Function(x) Lower(x) = "as")
                    expr = a(0).Take(asAt).ToList() : type = a(0).Skip(asAt + 1).ToList()
                End If
                Dim close = Closing(t, i + 1)
                Dim repl As New List(Of String)
                If Lower(type(0)) = "date" Then
                    repl.AddRange({"date", "("}) : repl.AddRange(expr) : repl.Add(")")
                Else
                    repl.AddRange({"cast", "("}) : repl.AddRange(expr) : repl.Add("as") : repl.AddRange(type) : repl.Add(")")
                End If
                ' The call is replaced in t and i is not advanced, so the new tokens go through
                ' the loop again, where varchar(max) in the type and any inner convert are
                ' handled.
                t.RemoveRange(i, close - i + 1)
                t.InsertRange(i, repl)
                ' Left as the next token, "cast (" would match the cast rule again and be
                ' rewritten without end.
                If repl(0) = "cast" Then
                    ' the inner expression is rewritten in turn; keep "cast" itself as is
                    sb.Append("cast ") : i += 1 : Continue While
                End If
                Continue While
            ElseIf lw = "stuff" AndAlso nextIsParen Then
                ' STUFF((SELECT x FROM ... FOR XML PATH('')), 1, n, '') joins the rows' x and drops n characters.
                Dim a = Args(t, i + 1)
                ' inner is the subquery without its outer parentheses; the select list runs from
                ' after select to before from, the source runs from from to before FOR, and FOR
                ' XML PATH('') is dropped.
                Dim inner = a(0).Skip(1).Take(a(0).Count - 2).ToList()
                Dim forAt = inner.FindIndex(Function(x) Lower(x) = "for")
                Dim fromAt = inner.FindIndex(Function(x) Lower(x) = "from")
                Dim repl As New List(Of String) From {"substr", "(", "(", "select", "group_concat", "("}
                repl.AddRange(inner.Skip(1).Take(fromAt - 1)) : repl.AddRange({",", "''", ")"})
                repl.AddRange(inner.Skip(fromAt).Take(forAt - fromAt))
                ' group_concat with '' as separator joins the rows as PATH('') does, and substr
                ' starts at n+1 to drop n characters: with n = 1 and rows ',a' and ',b', ',a,b'
                ' becomes 'a,b'.
                repl.AddRange({")", ",", (Val(a(2)(0)) + 1).ToString(), ")"})
                t.RemoveRange(i, Closing(t, i + 1) - i + 1)
                t.InsertRange(i, repl)
                Continue While
            ElseIf lw = "top" AndAlso i > 0 AndAlso Lower(t(i - 1)) = "select" Then
                ' For TOP n, the count token is saved for the current depth and both tokens are
                ' skipped; e.g. in "(select top 1 x from t)" the limit is written just before that
                ' ')'.
                limits(depth) = t(i + 1)
                i += 2 : Continue While
            ElseIf lw = "identity" AndAlso nextIsParen Then
                ' int identity(1,1) [primary key]: SQLite's own row id
                w = "primary key autoincrement"
                ' SQLite allows AUTOINCREMENT only on an INTEGER PRIMARY KEY, so a trailing int
                ' already written is replaced by integer.
                If sb.ToString().TrimEnd().ToLower().EndsWith(" int") Then sb.Length = sb.ToString().TrimEnd().Length - 3 : sb.Append("integer ")
                i = Closing(t, i + 1)
                ' The identity arguments are skipped, and when primary key follows, i lands on key
                ' so the loop's step passes it; the output reads "integer primary key
                ' autoincrement".
                If i + 2 < t.Count AndAlso Lower(t(i + 1)) = "primary" Then i += 2
            ElseIf lw = "max" AndAlso i > 0 AndAlso t(i - 1) = "(" AndAlso i + 1 < t.Count AndAlso t(i + 1) = ")" AndAlso i > 1 AndAlso IsText(t(i - 2)) Then
                ' Only a max directly inside a character type's parentheses, as in nvarchar(max),
                ' becomes a length of 4000.
                w = "4000"
            ElseIf w = "+" AndAlso (Stringy(t, i - 1, textColumns) OrElse Stringy(t, i + 1, textColumns)) Then
                w = "||"
            ElseIf lw = "delete" AndAlso i + 1 < t.Count AndAlso Lower(t(i + 1)) <> "from" Then
                w = "delete from"
            End If
            If w = "(" Then depth += 1
            If w = ")" Then
                ' The pending LIMIT goes inside the closing ')', at the end of the subquery that
                ' had the TOP.
                If limits.ContainsKey(depth) Then sb.Append(" limit " & limits(depth)) : limits.Remove(depth)
                depth -= 1
            End If
            sb.Append(w).Append(" ")
            i += 1
        End While
        ' A TOP on the outermost select ends up at the end of the statement.
        If limits.ContainsKey(0) Then sb.Append(" limit " & limits(0))
        Return sb.ToString().Trim()
    End Function
End Module
