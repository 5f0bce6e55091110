' Stand-in for SQL Server, for the tests and the example: turns T-SQL statements and expressions
' into SQLite text (ISNULL, N'..', GETDATE(), CHARINDEX, LEN, YEAR/MONTH/DAY, TOP n, [names], dbo.).

''' <summary>A statement or expression as SQLite text, with the variables it names.</summary>
Friend Class TranslatedSql
    Public Text As String
    ''' <summary>Lower-case variable names (with @) that the text binds.</summary>
    Public ReadOnly Vars As New List(Of String)
    ''' <summary>CAST(... AS type) select items of the main SELECT, by position (Nothing when the list has a *).</summary>
    Public CastByIndex As List(Of String)
    ''' <summary>CAST(... AS type) select items of the main SELECT, by their alias (case-insensitive).</summary>
    Public ReadOnly CastByName As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>CAST(... AS type) AS alias items of inner SELECTs (CTEs, derived tables).</summary>
    Public ReadOnly InnerCastByName As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Every name the text mentions (to find the views it reads).</summary>
    Public ReadOnly Names As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Per result column: the T-SQL type from its base table column or a CAST (filled on first run).</summary>
    Public ColumnTypes As String()
End Class

Friend Class TSqlTranslator
    Private ReadOnly t As List(Of Tok)
    Private ReadOnly res As New TranslatedSql
    Private ReadOnly varSet As New HashSet(Of String)

    Public Const NowLocal As String = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"
    Public Const NowUtc As String = "strftime('%Y-%m-%d %H:%M:%f','now')"

    Private Sub New(toks As List(Of Tok))
        t = toks
    End Sub

    ''' <summary>Translates a whole statement or expression.</summary>
    Public Shared Function Translate(toks As List(Of Tok), Optional prefix As String = "", Optional suffix As String = "") As TranslatedSql
        toks = RewriteAliases(RewritePlus(toks))
        Dim tr As New TSqlTranslator(toks)
        tr.res.Text = prefix & tr.Range(0, toks.Count) & suffix
        tr.FindCasts()
        For Each x In toks
            If x.IsName Then tr.res.Names.Add(x.Text)
        Next
        Return tr.res
    End Function

    Public Shared Function Quote(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    Public Shared Function QuoteName(s As String) As String
        Return """" & s.Replace("""", """""") & """"
    End Function

    ''' <summary>One token as SQLite text (names quoted, strings quoted, variables lower-case).</summary>
    Private Function One(x As Tok) As String
        Select Case x.Kind
            Case TokKind.Str : Return Quote(x.Text)
            Case TokKind.QIdent : Return QuoteName(x.Text)
            Case TokKind.Hex : Return "X'" & If(x.Text.Length Mod 2 = 1, "0", "") & x.Text & "'"
            Case TokKind.Variable
                Dim name = x.Text.ToLowerInvariant()
                ' SQL Server defines system functions such as @@ROWCOUNT and @@IDENTITY. Here any
                ' @@ name in a translated statement throws instead of giving a value.
                If name.StartsWith("@@") Then Throw New TSqlException($"{x.Text} is outside the stand-in's T-SQL subset.")
                If varSet.Add(name) Then res.Vars.Add(name)
                Return name
            Case Else : Return x.Text
        End Select
    End Function

    Private Shared Sub Append(sb As StringBuilder, piece As String)
        If sb.Length > 0 Then
            Dim last = sb(sb.Length - 1)
            If Not (last = "."c OrElse last = "("c OrElse piece = "." OrElse piece = "," OrElse piece = ")" OrElse piece.StartsWith("(") AndAlso (Char.IsLetterOrDigit(last) OrElse last = "_"c OrElse last = """"c)) Then
                sb.Append(" "c)
            End If
        End If
        sb.Append(piece)
    End Sub

    ''' <summary>t(s..e-1) as SQLite text. A parenthesised group is its own scope (for TOP).</summary>
    Private Function Range(s As Integer, e As Integer) As String
        Dim sb As New StringBuilder
        Dim limit As String = Nothing
        Dim i = s
        While i < e
            Dim x = t(i)
            Dim nextTok = If(i + 1 < e, t(i + 1), Nothing)
            If x.IsOp("(") Then
                Dim c = MatchParen(t, i)
                Append(sb, "(" & Range(i + 1, c) & ")")
                i = c + 1
                Continue While
            End If
            If x.IsName AndAlso x.Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso nextTok IsNot Nothing AndAlso nextTok.IsOp(".") Then
                i += 2
                Continue While
            End If
            If x.Kind = TokKind.Word Then
                If nextTok IsNot Nothing AndAlso nextTok.IsOp("(") Then
                    Dim c = MatchParen(t, i + 1)
                    Dim f = FunctionCall(x, i + 2, c)
                    If f IsNot Nothing Then
                        Append(sb, f)
                        i = c + 1
                        Continue While
                    End If
                End If
                Select Case x.Upper
                    Case "SELECT"
                        Append(sb, "SELECT")
                        i += 1
                        If i < e AndAlso (t(i).IsWord("DISTINCT") OrElse t(i).IsWord("ALL")) Then Append(sb, t(i).Upper) : i += 1
                        If i < e AndAlso t(i).IsWord("TOP") Then
                            i += 1
                            If i < e AndAlso t(i).IsOp("(") Then
                                Dim c = MatchParen(t, i)
                                limit = "(" & Range(i + 1, c) & ")"
                                i = c + 1
                            Else
                                limit = One(t(i))
                                i += 1
                            End If
                            If i < e AndAlso (t(i).IsWord("PERCENT") OrElse t(i).IsWord("WITH")) Then
                                ' SQL Server supports TOP n PERCENT and TOP n WITH TIES, but this
                                ' stub throws on both. Only a plain row count becomes a SQLite
                                ' LIMIT.
                                Throw New TSqlException($"TOP ... {t(i).Text} is outside the stand-in's T-SQL subset (line {t(i).Line}).")
                            End If
                            If i < e AndAlso t(i).IsWord("DISTINCT") Then Append(sb, "DISTINCT") : i += 1
                        End If
                        Continue While
                    Case "DELETE"
                        Append(sb, "DELETE")
                        If nextTok Is Nothing OrElse Not nextTok.IsWord("FROM") Then Append(sb, "FROM")
                        i += 1
                        Continue While
                    Case "WITH"
                        If nextTok IsNot Nothing AndAlso nextTok.IsOp("(") Then
                            ' Table hint: WITH (NOLOCK) ...
                            i = MatchParen(t, i + 1) + 1
                            Continue While
                        End If
                    Case "CURRENT_TIMESTAMP"
                        Append(sb, NowLocal)
                        i += 1
                        Continue While
                End Select
            End If
            Append(sb, One(x))
            i += 1
        End While
        If limit IsNot Nothing Then Append(sb, "LIMIT " & limit)
        Return sb.ToString()
    End Function

    ''' <summary>A T-SQL function that SQLite spells differently, or Nothing to keep the call as it is.</summary>
    Private Function FunctionCall(f As Tok, s As Integer, c As Integer) As String
        Select Case f.Upper
            Case "ISNULL"
                Return "IFNULL(" & Range(s, c) & ")"
            Case "GETDATE", "SYSDATETIME"
                ' GETDATE and SYSDATETIME both become local-time text with millisecond precision.
                ' In SQL Server, GETDATE returns a datetime value and SYSDATETIME returns
                ' datetime2 with up to seven fractional digits, so fractions finer than a
                ' millisecond are lost here.
                Return NowLocal
            Case "GETUTCDATE", "SYSUTCDATETIME"
                Return NowUtc
            Case "CHARINDEX"
                ' SQL Server's CHARINDEX takes an optional third argument, the start position;
                ' here Args allows exactly two arguments, so a three-argument call throws. The
                ' search is also always case-insensitive through upper(), whereas SQL Server
                ' follows the collation.
                Dim a = Args(s, c, 2, 2, f)
                Return "instr(upper(" & a(1) & "), upper(" & a(0) & "))"
            Case "LEN"
                Dim a = Args(s, c, 1, 1, f)
                Return "length(rtrim(" & a(0) & "))"
            Case "YEAR", "MONTH", "DAY"
                Dim a = Args(s, c, 1, 1, f)
                Dim fmt = If(f.Upper = "YEAR", "%Y", If(f.Upper = "MONTH", "%m", "%d"))
                Return "CAST(strftime('" & fmt & "', " & a(0) & ") AS INTEGER)"
            Case "CAST"
                Dim asAt = -1, depth = 0
                For i = s To c - 1
                    If t(i).IsOp("(") Then
                        depth += 1
                    ElseIf t(i).IsOp(")") Then
                        depth -= 1
                    ElseIf depth = 0 AndAlso t(i).IsWord("AS") Then
                        asAt = i
                    End If
                Next
                If asAt < 0 Then Throw New TSqlException($"CAST without AS (line {f.Line}).")
                Dim expr = Range(s, asAt)
                Dim typ = TypeText(asAt + 1, c)
                Dim baseName = TSqlTypes.BaseName(typ)
                Select Case TSqlTypes.MapType(typ)
                    Case "datetime"
                        ' CAST(x AS date) here gives text with the time set to midnight, for
                        ' example '2020-05-17 00:00:00.000'. SQL Server returns a date value with
                        ' no time part.
                        If baseName = "date" Then Return "(substr(" & expr & ", 1, 10) || ' 00:00:00.000')"
                        Return "(" & expr & ")"
                    Case "nvarchar" : Return "CAST(" & expr & " AS TEXT)"
                    Case "int", "bigint", "smallint", "tinyint", "bit" : Return "CAST(" & expr & " AS INTEGER)"
                    Case "float" : Return "CAST(" & expr & " AS REAL)"
                    Case "varbinary" : Return "CAST(" & expr & " AS BLOB)"
                    Case Nothing : Throw New TSqlException($"CAST to {typ} is outside the stand-in's T-SQL subset (line {f.Line}).")
                    Case Else
                        Dim sc = TSqlTypes.DecimalScale(TSqlTypes.MapType(typ))
                        Return "CAST(round(" & expr & ", " & sc & ") AS NUMERIC)"
                End Select
        End Select
        Return Nothing
    End Function

    Private Function Args(s As Integer, c As Integer, min As Integer, max As Integer, f As Tok) As List(Of String)
        Dim parts = SplitTopLevel(t, s, c)
        If parts.Count < min OrElse parts.Count > max Then
            Throw New TSqlException($"{f.Text} takes {min}{If(max > min, "-" & max, "")} argument(s) in the stand-in (line {f.Line}).")
        End If
        Return parts.Select(Function(p) Range(p.S, p.E)).ToList()
    End Function

    ''' <summary>t(s..e-1) as a type name text: nvarchar(50), decimal(18,4).</summary>
    Private Function TypeText(s As Integer, e As Integer) As String
        Dim sb As New StringBuilder
        For i = s To e - 1
            If t(i).IsName AndAlso t(i).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 1 < e AndAlso t(i + 1).IsOp(".") Then
                i += 1
                Continue For
            End If
            sb.Append(t(i).Text.ToLowerInvariant())
        Next
        Return sb.ToString()
    End Function

    ' -----------------------------------------------------------------------------------------
    ' "+": T-SQL adds numbers and joins strings. Every binary + becomes tsql_add(a, b), a SQLite
    ' function (TSqlEngine) that decides on the values, as SQL Server does on the types.

    Private Shared ReadOnly NotOperand As New HashSet(Of String) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "THEN", "ELSE", "WHEN", "END", "AS", "LIKE", "IN", "IS",
        "BETWEEN", "ON", "SET", "VALUES", "BY", "HAVING", "ORDER", "GROUP", "ASC", "DESC", "JOIN", "INNER", "LEFT",
        "RIGHT", "OUTER", "CROSS", "FULL", "UNION", "ALL", "EXCEPT", "INTERSECT", "INTO", "RETURN", "IF", "BEGIN",
        "DECLARE", "INSERT", "UPDATE", "DELETE", "WITH", "TOP", "DISTINCT", "ESCAPE", "COLLATE", "EXISTS", "CASE",
        "PRINT", "WHILE", "OVER", "PARTITION"}

    Private Shared Function Sym(text As String, line As Integer) As Tok
        Return New Tok With {.Kind = If(Char.IsLetter(text(0)), TokKind.Word, TokKind.Op), .Text = text, .Upper = text.ToUpperInvariant(), .Line = line}
    End Function

    ''' <summary>Does the token end an operand (so that a following +/- is binary)?</summary>
    Private Shared Function EndsOperand(x As Tok) As Boolean
        Select Case x.Kind
            Case TokKind.Op : Return x.Text = ")"
            Case TokKind.Word : Return x.Upper = "END" OrElse Not NotOperand.Contains(x.Upper)
            Case Else : Return True
        End Select
    End Function

    Private Shared Function IsArith(x As Tok) As Boolean
        Return x.Kind = TokKind.Op AndAlso (x.Text = "+" OrElse x.Text = "-" OrElse x.Text = "*" OrElse x.Text = "/" OrElse x.Text = "%")
    End Function

    ''' <summary>Start of the operand that ends at j (inclusive), or -1.</summary>
    Private Shared Function OperandStartBack(t As List(Of Tok), j As Integer) As Integer
        Dim s = OperandStartBack0(t, j)
        ' A unary sign before the operand belongs to it.
        While s >= 1 AndAlso (t(s - 1).IsOp("-") OrElse t(s - 1).IsOp("+") OrElse t(s - 1).IsOp("~")) AndAlso (s = 1 OrElse Not EndsOperand(t(s - 2)))
            s -= 1
        End While
        Return s
    End Function

    Private Shared Function OperandStartBack0(t As List(Of Tok), j As Integer) As Integer
        If j < 0 Then Return -1
        Dim x = t(j)
        If x.IsOp(")") Then
            Dim depth = 0, k = j
            While k >= 0
                If t(k).IsOp(")") Then depth += 1
                If t(k).IsOp("(") Then
                    depth -= 1
                    If depth = 0 Then Exit While
                End If
                k -= 1
            End While
            If k < 0 Then Return -1
            If k > 0 AndAlso t(k - 1).Kind = TokKind.Word AndAlso Not NotOperand.Contains(t(k - 1).Upper) Then k -= 1
            Return k
        End If
        If x.IsWord("END") Then
            Dim depth = 0, k = j
            While k >= 0
                If t(k).IsWord("END") Then depth += 1
                If t(k).IsWord("CASE") Then
                    depth -= 1
                    If depth = 0 Then Return k
                End If
                k -= 1
            End While
            Return -1
        End If
        If x.Kind = TokKind.Word AndAlso NotOperand.Contains(x.Upper) Then Return -1
        If x.Kind = TokKind.Op Then Return -1
        Dim s = j
        While s >= 2 AndAlso t(s - 1).IsOp(".") AndAlso t(s - 2).IsName
            s -= 2
        End While
        Return s
    End Function

    ''' <summary>End (exclusive) of the operand that starts at j, or -1.</summary>
    Private Shared Function OperandEndFwd(t As List(Of Tok), j As Integer) As Integer
        If j >= t.Count Then Return -1
        Dim x = t(j)
        If x.IsOp("-") OrElse x.IsOp("+") OrElse x.IsOp("~") Then Return OperandEndFwd(t, j + 1)
        If x.IsOp("(") Then Return MatchParen(t, j) + 1
        If x.Kind = TokKind.Op Then Return -1
        If x.IsWord("CASE") Then
            Dim depth = 0
            For k = j To t.Count - 1
                If t(k).IsWord("CASE") Then depth += 1
                If t(k).IsWord("END") Then
                    depth -= 1
                    If depth = 0 Then Return k + 1
                End If
            Next
            Return -1
        End If
        If x.Kind = TokKind.Word AndAlso NotOperand.Contains(x.Upper) Then Return -1
        If x.Kind = TokKind.Word AndAlso j + 1 < t.Count AndAlso t(j + 1).IsOp("(") Then Return MatchParen(t, j + 1) + 1
        Dim e = j + 1
        While e + 1 < t.Count AndAlso t(e).IsOp(".") AndAlso t(e + 1).IsName
            e += 2
        End While
        Return e
    End Function

    Private Shared Function RewritePlus(t As List(Of Tok)) As List(Of Tok)
        For i = 1 To t.Count - 1
            If Not t(i).IsOp("+") OrElse Not EndsOperand(t(i - 1)) Then Continue For
            ' The additive chain around this +: operands joined by + - * / %.
            Dim l = OperandStartBack(t, i - 1)
            If l < 0 Then Continue For
            While l >= 2 AndAlso IsArith(t(l - 1)) AndAlso EndsOperand(t(l - 2))
                Dim s = OperandStartBack(t, l - 2)
                If s < 0 Then Exit While
                l = s
            End While
            Dim r = OperandEndFwd(t, i + 1)
            If r < 0 Then Continue For
            While r < t.Count - 1 AndAlso IsArith(t(r))
                Dim e = OperandEndFwd(t, r + 1)
                If e < 0 Then Exit While
                r = e
            End While
            ' Split the chain at its binary + and -, keeping * / % inside the terms.
            Dim terms As New List(Of List(Of Tok))
            Dim ops As New List(Of String)
            Dim st = l, k = l
            While k < r
                Dim e = OperandEndFwd(t, k)
                If e < 0 Then e = k + 1
                k = e
                While k < r AndAlso (t(k).IsOp("*") OrElse t(k).IsOp("/") OrElse t(k).IsOp("%"))
                    k = OperandEndFwd(t, k + 1)
                    If k < 0 Then k = r
                End While
                terms.Add(RewritePlus(t.GetRange(st, k - st)))
                If k < r Then
                    ops.Add(t(k).Text)
                    k += 1
                    st = k
                End If
            End While
            Dim line = t(i).Line
            Dim acc = terms(0)
            For n = 0 To ops.Count - 1
                Dim nx As New List(Of Tok)
                If ops(n) = "+" Then
                    nx.Add(Sym("tsql_add", line)) : nx.Add(Sym("(", line)) : nx.AddRange(acc) : nx.Add(Sym(",", line))
                    nx.AddRange(terms(n + 1)) : nx.Add(Sym(")", line))
                Else
                    nx.Add(Sym("(", line)) : nx.AddRange(acc) : nx.Add(Sym("-", line)) : nx.AddRange(terms(n + 1)) : nx.Add(Sym(")", line))
                End If
                acc = nx
            Next
            Dim res As New List(Of Tok)(t.GetRange(0, l))
            res.AddRange(acc)
            res.AddRange(RewritePlus(t.GetRange(r, t.Count - r)))
            Return res
        Next
        Return t
    End Function

    ''' <summary>SELECT Alias = expr  →  SELECT expr AS Alias (same number of tokens).</summary>
    Private Shared Function RewriteAliases(t As List(Of Tok)) As List(Of Tok)
        If Not t.Any(Function(x) x.IsOp("=")) Then Return t
        Dim res As List(Of Tok) = Nothing
        For s = 0 To t.Count - 1
            If Not t(s).IsWord("SELECT") Then Continue For
            Dim q = s + 1
            If q < t.Count AndAlso (t(q).IsWord("DISTINCT") OrElse t(q).IsWord("ALL")) Then q += 1
            If q < t.Count AndAlso t(q).IsWord("TOP") Then
                q += 1
                If q < t.Count AndAlso t(q).IsOp("(") Then q = MatchParen(t, q) + 1 Else q += 1
            End If
            Dim listEnd = q, depth = 0
            While listEnd < t.Count
                Dim x = t(listEnd)
                If x.IsOp("(") Then
                    depth += 1
                ElseIf x.IsOp(")") Then
                    depth -= 1
                    If depth < 0 Then Exit While
                ElseIf depth = 0 AndAlso (x.IsOp(";") OrElse (x.Kind = TokKind.Word AndAlso (SelectListEnd.Contains(x.Upper) OrElse StatementKeywords.Contains(x.Upper)))) Then
                    Exit While
                End If
                listEnd += 1
            End While
            For Each item In SplitTopLevel(t, q, listEnd)
                If item.E - item.S >= 3 AndAlso (t(item.S).IsName OrElse t(item.S).Kind = TokKind.Str) AndAlso t(item.S + 1).IsOp("=") AndAlso
                        Not (t(item.S).Kind = TokKind.Word AndAlso NotOperand.Contains(t(item.S).Upper)) Then
                    If res Is Nothing Then res = New List(Of Tok)(t)
                    Dim name = t(item.S), eq = t(item.S + 1)
                    Dim n = item.E - item.S - 2
                    For k = 0 To n - 1
                        res(item.S + k) = t(item.S + 2 + k)
                    Next
                    res(item.E - 2) = Sym("AS", eq.Line)
                    res(item.E - 1) = New Tok With {.Kind = TokKind.QIdent, .Text = name.Text, .Upper = name.Text.ToUpperInvariant(), .Line = name.Line}
                End If
            Next
        Next
        Return If(res, t)
    End Function

    ''' <summary>The CAST items of the main SELECT's list (after any CTEs).</summary>
    Private Sub FindCasts()
        Dim depth = 0, sel = -1
        For i = 0 To t.Count - 1
            If t(i).IsOp("(") Then
                depth += 1
            ElseIf t(i).IsOp(")") Then
                depth -= 1
            ElseIf depth = 0 AndAlso t(i).IsWord("SELECT") Then
                sel = i
                Exit For
            End If
        Next
        If sel < 0 Then Return
        res.CastByIndex = ListCasts(sel, res.CastByName)
        ' CASTs of inner SELECTs (CTEs, derived tables), by alias, as a fallback.
        For i = 0 To t.Count - 1
            If i <> sel AndAlso t(i).IsWord("SELECT") Then ListCasts(i, res.InnerCastByName)
        Next
        For Each k In res.InnerCastByName.Where(Function(kv) kv.Value.StartsWith("@")).Select(Function(kv) kv.Key).ToList()
            res.InnerCastByName.Remove(k)
        Next
    End Sub

    ''' <summary>The types of the CAST (and COUNT, ISNULL(col)...) items of the SELECT list at sel: by
    ''' position (Nothing when the list has a *) and, for aliased ones, in byName.</summary>
    Private Function ListCasts(sel As Integer, byName As Dictionary(Of String, String)) As List(Of String)
        Dim depth = 0
        Dim q = sel + 1
        If q < t.Count AndAlso (t(q).IsWord("DISTINCT") OrElse t(q).IsWord("ALL")) Then q += 1
        If q < t.Count AndAlso t(q).IsWord("TOP") Then
            q += 1
            If q < t.Count AndAlso t(q).IsOp("(") Then q = MatchParen(t, q) + 1 Else q += 1
        End If
        If q < t.Count AndAlso t(q).IsWord("DISTINCT") Then q += 1
        Dim listEnd = q
        While listEnd < t.Count
            Dim x = t(listEnd)
            If x.IsOp("(") Then
                depth += 1
            ElseIf x.IsOp(")") Then
                depth -= 1
                If depth < 0 Then Exit While
            ElseIf depth = 0 AndAlso (x.IsOp(";") OrElse (x.Kind = TokKind.Word AndAlso SelectListEnd.Contains(x.Upper))) Then
                Exit While
            End If
            listEnd += 1
        End While
        Dim byIndex As New List(Of String)
        Dim star = False
        For Each item In SplitTopLevel(t, q, listEnd)
            Dim typ As String = Nothing
            Dim first = t(item.S)
            If t(item.E - 1).IsOp("*") Then star = True
            If first.IsWord("CAST") AndAlso item.S + 1 < item.E AndAlso t(item.S + 1).IsOp("(") Then
                Dim c = MatchParen(t, item.S + 1)
                Dim after = item.E - (c + 1)
                Dim aliasTok As Tok = Nothing
                If after = 0 Then
                    typ = ""
                ElseIf after = 1 AndAlso t(c + 1).IsName Then
                    typ = "" : aliasTok = t(c + 1)
                ElseIf after = 2 AndAlso t(c + 1).IsWord("AS") AndAlso (t(c + 2).IsName OrElse t(c + 2).Kind = TokKind.Str) Then
                    typ = "" : aliasTok = t(c + 2)
                End If
                If typ IsNot Nothing Then
                    Dim asAt = -1, d = 0
                    For i = item.S + 2 To c - 1
                        If t(i).IsOp("(") Then
                            d += 1
                        ElseIf t(i).IsOp(")") Then
                            d -= 1
                        ElseIf d = 0 AndAlso t(i).IsWord("AS") Then
                            asAt = i
                        End If
                    Next
                    typ = If(asAt > 0, TypeText(asAt + 1, c), Nothing)
                    If typ IsNot Nothing AndAlso aliasTok IsNot Nothing Then byName(aliasTok.Text) = typ
                End If
            End If
            If typ Is Nothing AndAlso item.E - item.S >= 3 AndAlso first.Kind = TokKind.Word AndAlso
                    (first.Upper = "GETDATE" OrElse first.Upper = "SYSDATETIME" OrElse first.Upper = "GETUTCDATE") AndAlso t(item.S + 1).IsOp("(") AndAlso t(item.S + 2).IsOp(")") Then
                typ = "datetime"
                If item.E - item.S >= 4 AndAlso t(item.E - 1).IsName Then byName(t(item.E - 1).Text) = typ
            End If
            If typ Is Nothing AndAlso first.Kind = TokKind.Word AndAlso item.S + 1 < item.E AndAlso t(item.S + 1).IsOp("(") Then
                ' COUNT(...) is int; ISNULL/COALESCE/MIN/MAX/SUM of a column take that column's type
                ' (resolved by TSqlEngine: "@col:Name" / "@sum:Name").
                Dim c = MatchParen(t, item.S + 1)
                Dim after = item.E - (c + 1)
                Dim aliasTok As Tok = Nothing
                Dim ok = after = 0
                If after = 1 AndAlso t(c + 1).IsName Then ok = True : aliasTok = t(c + 1)
                If after = 2 AndAlso t(c + 1).IsWord("AS") AndAlso t(c + 2).IsName Then ok = True : aliasTok = t(c + 2)
                If ok Then
                    Select Case first.Upper
                        Case "COUNT" : typ = "int"
                        Case "COUNT_BIG" : typ = "bigint"
                        Case "ISNULL", "COALESCE", "MIN", "MAX", "SUM"
                            Dim a = SplitTopLevel(t, item.S + 2, c)
                            If a.Count > 0 Then
                                Dim s0 = a(0).S, e0 = a(0).E
                                If e0 - s0 >= 1 AndAlso t(e0 - 1).IsName AndAlso (e0 - s0 = 1 OrElse (e0 - s0 = 3 AndAlso t(s0).IsName AndAlso t(s0 + 1).IsOp("."))) Then
                                    typ = If(first.Upper = "SUM", "@sum:", "@col:") & t(e0 - 1).Text
                                End If
                            End If
                    End Select
                    If typ IsNot Nothing AndAlso aliasTok IsNot Nothing Then byName(aliasTok.Text) = typ
                End If
            End If
            If typ Is Nothing AndAlso first.Kind = TokKind.Variable AndAlso Not first.Text.StartsWith("@@") AndAlso
                    (item.E - item.S = 1 OrElse (item.E - item.S = 2 AndAlso t(item.S + 1).IsName) OrElse
                     (item.E - item.S = 3 AndAlso t(item.S + 1).IsWord("AS") AndAlso t(item.S + 2).IsName)) Then
                ' A variable: its declared type (TSqlEngine resolves "@var:@name" when it runs).
                typ = "@var:" & first.Text
                If item.E - item.S > 1 Then byName(t(item.E - 1).Text) = typ
            End If
            byIndex.Add(typ)
        Next
        Return If(star, Nothing, byIndex)
    End Function
End Class
