' Stand-in for SQL Server, for the tests and the example: the T-SQL lexer and the statement parser
' that TSqlEngine uses (only the subset of T-SQL that the library and src/Database/*.sql use).

Friend Enum TokKind
    Word
    Variable
    Str
    Num
    QIdent
    Op
    Hex
End Enum

Friend Class Tok
    Public Kind As TokKind
    ''' <summary>Word/Variable/Num/Op: as written; Str: the value; QIdent: the name; Hex: the hex digits.</summary>
    Public Text As String
    ''' <summary>Upper-case Text (Word, Variable, Op).</summary>
    Public Upper As String
    Public Line As Integer

    Public Function IsWord(w As String) As Boolean
        Return Kind = TokKind.Word AndAlso Upper = w
    End Function

    Public Function IsOp(o As String) As Boolean
        Return Kind = TokKind.Op AndAlso Text = o
    End Function

    ''' <summary>A name: a word or a quoted identifier.</summary>
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.QIdent
        End Get
    End Property

    Public Overrides Function ToString() As String
        Select Case Kind
            Case TokKind.Str : Return "'" & Text.Replace("'", "''") & "'"
            Case TokKind.QIdent : Return "[" & Text & "]"
            Case TokKind.Hex : Return "0x" & Text
            Case Else : Return Text
        End Select
    End Function
End Class

Friend Class TSqlException
    Inherits Exception
    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class

Friend Module TSqlLexer

    Public Function Lex(text As String, Optional firstLine As Integer = 1) As List(Of Tok)
        Dim toks As New List(Of Tok)
        Dim i = 0, n = text.Length, line = firstLine
        While i < n
            Dim c = text(i)
            If c = vbLf Then
                line += 1 : i += 1 : Continue While
            End If
            If Char.IsWhiteSpace(c) Then i += 1 : Continue While
            If c = "-"c AndAlso i + 1 < n AndAlso text(i + 1) = "-"c Then
                While i < n AndAlso text(i) <> vbLf : i += 1 : End While
                Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso text(i + 1) = "*"c Then
                Dim depth = 0
                While i < n
                    If text(i) = "/"c AndAlso i + 1 < n AndAlso text(i + 1) = "*"c Then
                        depth += 1 : i += 2
                    ElseIf text(i) = "*"c AndAlso i + 1 < n AndAlso text(i + 1) = "/"c Then
                        depth -= 1 : i += 2
                        If depth = 0 Then Exit While
                    Else
                        If text(i) = vbLf Then line += 1
                        i += 1
                    End If
                End While
                Continue While
            End If
            Dim t As New Tok With {.Line = line}
            If (c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso text(i + 1) = "'"c Then i += 1 : c = "'"c
            If c = "'"c Then
                Dim sb As New StringBuilder
                i += 1
                While True
                    If i >= n Then Throw New TSqlException($"Unclosed quotation mark (line {t.Line}).")
                    If text(i) = "'"c Then
                        If i + 1 < n AndAlso text(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit While
                        End If
                    Else
                        If text(i) = vbLf Then line += 1
                        sb.Append(text(i)) : i += 1
                    End If
                End While
                t.Kind = TokKind.Str : t.Text = sb.ToString()
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                Dim sb As New StringBuilder
                i += 1
                While True
                    If i >= n Then Throw New TSqlException($"Unclosed quoted name (line {t.Line}).")
                    If text(i) = close Then
                        If i + 1 < n AndAlso text(i + 1) = close Then
                            sb.Append(close) : i += 2
                        Else
                            i += 1 : Exit While
                        End If
                    Else
                        sb.Append(text(i)) : i += 1
                    End If
                End While
                t.Kind = TokKind.QIdent : t.Text = sb.ToString()
            ElseIf c = "@"c Then
                Dim s = i
                i += 1
                While i < n AndAlso (IsNameChar(text(i)) OrElse text(i) = "@"c) : i += 1 : End While
                t.Kind = TokKind.Variable : t.Text = text.Substring(s, i - s)
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (text(i + 1) = "x"c OrElse text(i + 1) = "X"c) Then
                Dim s = i + 2
                i += 2
                While i < n AndAlso Uri.IsHexDigit(text(i)) : i += 1 : End While
                t.Kind = TokKind.Hex : t.Text = text.Substring(s, i - s)
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(text(i + 1))) Then
                Dim s = i
                While i < n AndAlso Char.IsDigit(text(i)) : i += 1 : End While
                If i < n AndAlso text(i) = "."c Then
                    i += 1
                    While i < n AndAlso Char.IsDigit(text(i)) : i += 1 : End While
                End If
                If i < n AndAlso (text(i) = "e"c OrElse text(i) = "E"c) AndAlso i + 1 < n AndAlso
                        (Char.IsDigit(text(i + 1)) OrElse ((text(i + 1) = "+"c OrElse text(i + 1) = "-"c) AndAlso i + 2 < n AndAlso Char.IsDigit(text(i + 2)))) Then
                    i += 2
                    While i < n AndAlso Char.IsDigit(text(i)) : i += 1 : End While
                End If
                t.Kind = TokKind.Num : t.Text = text.Substring(s, i - s)
            ElseIf IsNameStart(c) Then
                Dim s = i
                While i < n AndAlso IsNameChar(text(i)) : i += 1 : End While
                t.Kind = TokKind.Word : t.Text = text.Substring(s, i - s)
            Else
                t.Kind = TokKind.Op
                Dim two = If(i + 1 < n, text.Substring(i, 2), "")
                If two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "||" OrElse
                        two = "+=" OrElse two = "-=" OrElse two = "*=" OrElse two = "/=" OrElse two = "!<" OrElse two = "!>" Then
                    t.Text = two : i += 2
                Else
                    t.Text = c.ToString() : i += 1
                End If
            End If
            t.Upper = t.Text.ToUpperInvariant()
            toks.Add(t)
        End While
        Return toks
    End Function

    Private Function IsNameStart(c As Char) As Boolean
        Return Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c
    End Function

    Private Function IsNameChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c
    End Function

    ''' <summary>Index of the ")" that closes the "(" at open.</summary>
    Public Function MatchParen(t As List(Of Tok), open As Integer) As Integer
        Dim depth = 0
        For i = open To t.Count - 1
            If t(i).Kind = TokKind.Op Then
                If t(i).Text = "(" Then
                    depth += 1
                ElseIf t(i).Text = ")" Then
                    depth -= 1
                    If depth = 0 Then Return i
                End If
            End If
        Next
        Throw New TSqlException($"Missing ')' for the '(' on line {t(open).Line}.")
    End Function

    ''' <summary>The ranges [start, end) between top-level commas of t(s..e-1).</summary>
    Public Function SplitTopLevel(t As List(Of Tok), s As Integer, e As Integer) As List(Of (S As Integer, E As Integer))
        Dim res As New List(Of (S As Integer, E As Integer))
        Dim depth = 0, st = s
        For i = s To e - 1
            If t(i).Kind = TokKind.Op Then
                Select Case t(i).Text
                    Case "(" : depth += 1
                    Case ")" : depth -= 1
                    Case ","
                        If depth = 0 Then res.Add((st, i)) : st = i + 1
                End Select
            End If
        Next
        If e > st OrElse res.Count > 0 Then res.Add((st, e))
        Return res
    End Function

    Public ReadOnly StatementKeywords As New HashSet(Of String) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "IF", "ELSE", "BEGIN", "END", "RETURN",
        "PRINT", "WITH", "EXEC", "EXECUTE", "WHILE", "TRUNCATE", "MERGE", "RAISERROR", "THROW", "COMMIT",
        "ROLLBACK", "BREAK", "CONTINUE", "GOTO", "USE", "CREATE", "ALTER", "DROP"}

    ''' <summary>Clause words that end a SELECT list.</summary>
    Public ReadOnly SelectListEnd As New HashSet(Of String) From {
        "FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "INTO", "OPTION"}

End Module

' ---------------------------------------------------------------------------------------------
' Statements

Friend MustInherit Class Stmt
    Public Line As Integer
End Class

Friend Class BlockStmt
    Inherits Stmt
    Public ReadOnly Body As New List(Of Stmt)
End Class

Friend Class IfStmt
    Inherits Stmt
    Public Cond As SqlFrag
    Public ThenPart As Stmt
    Public ElsePart As Stmt
End Class

Friend Class DeclVar
    Public Name As String
    Public TypeName As String
    Public Init As SqlFrag
End Class

Friend Class DeclareStmt
    Inherits Stmt
    Public ReadOnly Vars As New List(Of DeclVar)
End Class

Friend Class SetVarStmt
    Inherits Stmt
    Public Name As String
    ''' <summary>"=" or a compound operator ("+=", "-=", ...).</summary>
    Public Op As String
    Public Expr As SqlFrag
End Class

Friend Class SelectAssignStmt
    Inherits Stmt
    Public ReadOnly Names As New List(Of String)
    Public Query As SqlFrag
End Class

Friend Class SqlStmt
    Inherits Stmt
    ''' <summary>SELECT (a result set) or INSERT/UPDATE/DELETE (a row count).</summary>
    Public Kind As String
    Public Query As SqlFrag
End Class

Friend Class ReturnStmt
    Inherits Stmt
    Public Expr As SqlFrag
End Class

Friend Class NoopStmt
    Inherits Stmt
End Class

''' <summary>A piece of T-SQL (a statement or an expression) and, once translated, its SQLite text.</summary>
Friend Class SqlFrag
    Public ReadOnly Toks As List(Of Tok)
    Public Translation As TranslatedSql
    Public Sub New(toks As List(Of Tok))
        Me.Toks = toks
    End Sub
    Public Overrides Function ToString() As String
        Return String.Join(" ", Toks)
    End Function
End Class

' ---------------------------------------------------------------------------------------------
' Parser

Friend Class TSqlParser
    Private ReadOnly t As List(Of Tok)
    Public P As Integer

    Public Sub New(toks As List(Of Tok), Optional start As Integer = 0)
        t = toks
        P = start
    End Sub

    Private Function Peek(Optional k As Integer = 0) As Tok
        Return If(P + k < t.Count, t(P + k), Nothing)
    End Function

    Private Function PeekWord(w As String, Optional k As Integer = 0) As Boolean
        Dim x = Peek(k)
        Return x IsNot Nothing AndAlso x.IsWord(w)
    End Function

    Private Function PeekOp(o As String, Optional k As Integer = 0) As Boolean
        Dim x = Peek(k)
        Return x IsNot Nothing AndAlso x.IsOp(o)
    End Function

    Private Function Fail(msg As String) As Exception
        Dim x = Peek()
        Dim where = If(x Is Nothing, "at the end", $"near '{x}' (line {x.Line})")
        Return New TSqlException($"{msg} {where}.")
    End Function

    Private Sub SkipSemicolons()
        While PeekOp(";") : P += 1 : End While
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return P >= t.Count
        End Get
    End Property

    Public Function ParseAll() As List(Of Stmt)
        Dim res As New List(Of Stmt)
        While True
            SkipSemicolons()
            If AtEnd Then Exit While
            res.Add(ParseStatement())
        End While
        Return res
    End Function

    Private Function Slice(s As Integer, e As Integer) As List(Of Tok)
        Return t.GetRange(s, e - s)
    End Function

    Public Function ParseStatement() As Stmt
        SkipSemicolons()
        Dim x = Peek()
        If x Is Nothing Then Throw Fail("A statement is missing")
        Dim line = x.Line
        Dim s = ParseStatementCore()
        s.Line = line
        Return s
    End Function

    Private Function ParseStatementCore() As Stmt
        Dim x = Peek()
        If x.Kind <> TokKind.Word Then
            If x.IsOp("(") Then
                Dim e = ScanStatementEnd(P, "SELECT")
                Dim st As New SqlStmt With {.Kind = "SELECT", .Query = New SqlFrag(Slice(P, e))}
                P = e
                Return st
            End If
            Throw Fail("Incorrect syntax")
        End If
        Select Case x.Upper
            Case "BEGIN"
                ' SQL Server accepts BEGIN TRANSACTION and BEGIN TRY ... CATCH, but this parser
                ' rejects them with an error instead of parsing them, so a script that uses
                ' transactions or TRY blocks can't run here.
                If PeekWord("TRAN", 1) OrElse PeekWord("TRANSACTION", 1) OrElse PeekWord("TRY", 1) OrElse PeekWord("CATCH", 1) Then
                    Throw Fail("BEGIN TRANSACTION / TRY is outside the stand-in's T-SQL subset")
                End If
                P += 1
                Dim b As New BlockStmt
                While True
                    SkipSemicolons()
                    If AtEnd Then Throw Fail("BEGIN without END")
                    If PeekWord("END") Then P += 1 : Exit While
                    b.Body.Add(ParseStatement())
                End While
                Return b
            Case "IF"
                P += 1
                Dim e = ScanExprEnd(P, False)
                If e = P Then Throw Fail("IF without a condition")
                Dim st As New IfStmt With {.Cond = New SqlFrag(Slice(P, e))}
                P = e
                st.ThenPart = ParseStatement()
                Dim q = P
                While q < t.Count AndAlso t(q).IsOp(";") : q += 1 : End While
                If q < t.Count AndAlso t(q).IsWord("ELSE") Then
                    P = q + 1
                    st.ElsePart = ParseStatement()
                End If
                Return st
            Case "DECLARE"
                P += 1
                Dim st As New DeclareStmt
                While True
                    Dim v = Peek()
                    If v Is Nothing OrElse v.Kind <> TokKind.Variable Then Throw Fail("DECLARE needs a variable")
                    P += 1
                    If PeekWord("AS") Then P += 1
                    ' SQL Server allows DECLARE @t TABLE (...) and DECLARE c CURSOR, but this stub
                    ' throws for both, so table variables and cursors can't be used.
                    If PeekWord("TABLE") OrElse PeekWord("CURSOR") Then Throw Fail("Table variables and cursors are outside the stand-in's T-SQL subset")
                    Dim dv As New DeclVar With {.Name = v.Text, .TypeName = ParseTypeName()}
                    If PeekOp("=") Then
                        P += 1
                        Dim e = ScanExprEnd(P, True)
                        If e = P Then Throw Fail("An expression is missing")
                        dv.Init = New SqlFrag(Slice(P, e))
                        P = e
                    End If
                    st.Vars.Add(dv)
                    If PeekOp(",") Then P += 1 Else Exit While
                End While
                Return st
            Case "SET"
                P += 1
                Dim v = Peek()
                If v IsNot Nothing AndAlso v.Kind = TokKind.Variable AndAlso Not v.Text.StartsWith("@@") Then
                    P += 1
                    Dim op = Peek()
                    If op Is Nothing OrElse op.Kind <> TokKind.Op OrElse Not (op.Text = "=" OrElse op.Text = "+=" OrElse op.Text = "-=" OrElse op.Text = "*=" OrElse op.Text = "/=") Then
                        Throw Fail("SET @variable needs '='")
                    End If
                    P += 1
                    Dim e = ScanExprEnd(P, False)
                    If e = P Then Throw Fail("An expression is missing")
                    Dim expr = Slice(P, e)
                    If op.Text <> "=" Then
                        ' SET @v += expr  →  @v + (expr)
                        Dim l = op.Line
                        Dim wrapped As New List(Of Tok) From {v, New Tok With {.Kind = TokKind.Op, .Text = op.Text.Substring(0, 1), .Upper = op.Text.Substring(0, 1), .Line = l},
                            New Tok With {.Kind = TokKind.Op, .Text = "(", .Upper = "(", .Line = l}}
                        wrapped.AddRange(expr)
                        wrapped.Add(New Tok With {.Kind = TokKind.Op, .Text = ")", .Upper = ")", .Line = l})
                        expr = wrapped
                    End If
                    Dim st As New SetVarStmt With {.Name = v.Text, .Op = op.Text, .Expr = New SqlFrag(expr)}
                    P = e
                    Return st
                End If
                ' SET NOCOUNT ON, SET ANSI_NULLS ON, ...: options, ignored.
                P = ScanExprEnd(P, False)
                Return New NoopStmt
            Case "PRINT"
                P += 1
                ' PRINT only moves past its expression and yields a no-op. SQL Server evaluates
                ' the expression and sends it to the client as a message; here nothing is
                ' evaluated or reported.
                P = ScanExprEnd(P, False)
                Return New NoopStmt
            Case "USE"
                ' USE only skips the database name token and changes nothing. SQL Server switches
                ' the session's database context. A bracketed or multi-token name is not handled
                ' beyond that one token.
                P += 2
                Return New NoopStmt
            Case "RETURN"
                P += 1
                Dim st As New ReturnStmt
                Dim nx = Peek()
                If nx IsNot Nothing AndAlso Not nx.IsOp(";") AndAlso Not (nx.Kind = TokKind.Word AndAlso StatementKeywords.Contains(nx.Upper)) Then
                    Dim e = ScanExprEnd(P, False)
                    st.Expr = New SqlFrag(Slice(P, e))
                    P = e
                End If
                Return st
            Case "SELECT"
                Return ParseSelect()
            Case "INSERT", "UPDATE", "DELETE", "WITH"
                Dim e = ScanStatementEnd(P, x.Upper)
                Dim kind = x.Upper
                If kind = "WITH" Then kind = MainKeyword(P, e)
                Dim st As New SqlStmt With {.Kind = kind, .Query = New SqlFrag(Slice(P, e))}
                P = e
                Return st
            Case Else
                ' Every other statement word (WHILE, EXEC, CREATE, MERGE, THROW, and so on) throws
                ' here, although SQL Server runs them. Only the cases listed above are parsed.
                Throw Fail($"'{x.Text}' is outside the stand-in's T-SQL subset")
        End Select
    End Function

    ''' <summary>For a WITH statement: the keyword of the statement after the CTEs.</summary>
    Private Function MainKeyword(s As Integer, e As Integer) As String
        Dim depth = 0
        For i = s + 1 To e - 1
            Dim x = t(i)
            If x.IsOp("(") Then
                depth += 1
            ElseIf x.IsOp(")") Then
                depth -= 1
            ElseIf depth = 0 AndAlso x.Kind = TokKind.Word AndAlso (x.Upper = "SELECT" OrElse x.Upper = "INSERT" OrElse x.Upper = "UPDATE" OrElse x.Upper = "DELETE") Then
                Return x.Upper
            End If
        Next
        Throw New TSqlException($"WITH without a statement after it (line {t(s).Line}).")
    End Function

    ''' <summary>type [ ( n | max [, s] ) ] as lower-case text, e.g. nvarchar(50), decimal(18,4), nvarchar(max).</summary>
    Public Function ParseTypeName() As String
        Dim x = Peek()
        If x Is Nothing OrElse Not x.IsName Then Throw Fail("A type name is missing")
        P += 1
        Dim name = x.Text.ToLowerInvariant()
        If name = "dbo" AndAlso PeekOp(".") Then
            P += 1
            Return ParseTypeName()
        End If
        If name = "double" AndAlso PeekWord("PRECISION") Then P += 1 : name = "float"
        ' SQL Server accepts the synonym NATIONAL CHARACTER VARYING for nvarchar, but this stub
        ' refuses any type that starts with "national".
        If name = "national" Then Throw Fail("Write nvarchar/nchar")
        If PeekOp("(") Then
            Dim c = MatchParen(t, P)
            Dim parts As New List(Of String)
            For i = P + 1 To c - 1
                parts.Add(t(i).Text.ToLowerInvariant())
            Next
            name &= "(" & String.Join("", parts) & ")"
            P = c + 1
        End If
        Return name
    End Function

    Private Function ParseSelect() As Stmt
        Dim s = P
        Dim e = ScanStatementEnd(P, "SELECT")
        Dim q = P + 1
        If q < e AndAlso (t(q).IsWord("DISTINCT") OrElse t(q).IsWord("ALL")) Then q += 1
        If q < e AndAlso t(q).IsWord("TOP") Then
            q += 1
            If q < e AndAlso t(q).IsOp("(") Then q = MatchParen(t, q) + 1 Else q += 1
        End If
        If q + 1 < e AndAlso t(q).Kind = TokKind.Variable AndAlso t(q + 1).IsOp("=") Then
            ' SELECT @a = expr, @b = expr [FROM ...]
            Dim st As New SelectAssignStmt
            Dim listEnd = q, depth = 0
            While listEnd < e
                Dim x = t(listEnd)
                If x.IsOp("(") Then
                    depth += 1
                ElseIf x.IsOp(")") Then
                    depth -= 1
                ElseIf depth = 0 AndAlso x.Kind = TokKind.Word AndAlso SelectListEnd.Contains(x.Upper) Then
                    Exit While
                End If
                listEnd += 1
            End While
            Dim tokens As New List(Of Tok)(Slice(s, q))
            Dim first = True
            For Each item In SplitTopLevel(t, q, listEnd)
                If item.E - item.S < 3 OrElse t(item.S).Kind <> TokKind.Variable OrElse Not t(item.S + 1).IsOp("=") Then
                    Throw New TSqlException($"A SELECT that assigns a variable must assign in every item (line {t(item.S).Line}).")
                End If
                st.Names.Add(t(item.S).Text)
                If Not first Then tokens.Add(New Tok With {.Kind = TokKind.Op, .Text = ",", .Upper = ",", .Line = t(item.S).Line})
                first = False
                tokens.AddRange(Slice(item.S + 2, item.E))
            Next
            tokens.AddRange(Slice(listEnd, e))
            st.Query = New SqlFrag(tokens)
            P = e
            Return st
        End If
        Dim sq As New SqlStmt With {.Kind = "SELECT", .Query = New SqlFrag(Slice(s, e))}
        P = e
        Return sq
    End Function

    ''' <summary>End (exclusive) of an expression starting at s: a top-level ';', statement keyword,
    ''' ELSE/END outside CASE, ')' closing an outer group, or (stopAtComma) a top-level ','.</summary>
    Public Function ScanExprEnd(s As Integer, stopAtComma As Boolean) As Integer
        Dim depth = 0, caseDepth = 0, i = s
        While i < t.Count
            Dim x = t(i)
            If x.Kind = TokKind.Op Then
                If x.Text = "(" Then
                    depth += 1
                ElseIf x.Text = ")" Then
                    depth -= 1
                    If depth < 0 Then Exit While
                ElseIf depth = 0 AndAlso (x.Text = ";" OrElse (stopAtComma AndAlso x.Text = ",")) Then
                    Exit While
                End If
            ElseIf x.Kind = TokKind.Word Then
                If x.Upper = "CASE" Then
                    caseDepth += 1
                ElseIf x.Upper = "END" AndAlso caseDepth > 0 Then
                    caseDepth -= 1
                ElseIf depth = 0 AndAlso caseDepth = 0 AndAlso StatementKeywords.Contains(x.Upper) Then
                    If Not (x.Upper = "WITH" AndAlso i + 1 < t.Count AndAlso t(i + 1).IsOp("(")) Then Exit While
                End If
            End If
            i += 1
        End While
        Return i
    End Function

    ''' <summary>End (exclusive) of a SELECT/INSERT/UPDATE/DELETE/WITH statement starting at s.</summary>
    Public Function ScanStatementEnd(s As Integer, kind As String) As Integer
        Dim depth = 0, caseDepth = 0, i = s + 1
        Dim seenSelect = False, seenValues = False, seenSet = False, mainSeen = False
        Dim prev As Tok = t(s)
        While i < t.Count
            Dim x = t(i)
            If x.Kind = TokKind.Op Then
                If x.Text = "(" Then
                    depth += 1
                ElseIf x.Text = ")" Then
                    depth -= 1
                    If depth < 0 Then Exit While
                ElseIf depth = 0 AndAlso x.Text = ";" Then
                    Exit While
                End If
            ElseIf x.Kind = TokKind.Word Then
                If x.Upper = "CASE" Then
                    caseDepth += 1
                ElseIf x.Upper = "END" AndAlso caseDepth > 0 Then
                    caseDepth -= 1
                ElseIf depth = 0 AndAlso caseDepth = 0 Then
                    If x.Upper = "VALUES" Then seenValues = True
                    If StatementKeywords.Contains(x.Upper) Then
                        Dim ok = False
                        Select Case x.Upper
                            Case "SELECT"
                                If prev IsNot Nothing AndAlso prev.Kind = TokKind.Word AndAlso
                                        (prev.Upper = "UNION" OrElse prev.Upper = "ALL" OrElse prev.Upper = "EXCEPT" OrElse prev.Upper = "INTERSECT") Then
                                    ok = True
                                ElseIf kind = "INSERT" AndAlso Not seenSelect AndAlso Not seenValues Then
                                    seenSelect = True : ok = True
                                ElseIf kind = "WITH" AndAlso Not mainSeen Then
                                    mainSeen = True : ok = True
                                End If
                            Case "SET"
                                If kind = "UPDATE" AndAlso Not seenSet Then seenSet = True : ok = True
                            Case "INSERT", "UPDATE", "DELETE"
                                If kind = "WITH" AndAlso Not mainSeen Then mainSeen = True : kind = x.Upper : ok = True
                            Case "WITH"
                                ok = i + 1 < t.Count AndAlso t(i + 1).IsOp("(")
                        End Select
                        If Not ok Then Exit While
                    End If
                End If
            End If
            prev = x
            i += 1
        End While
        Return i
    End Function
End Class
