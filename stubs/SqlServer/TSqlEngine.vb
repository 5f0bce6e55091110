' Stand-in for SQL Server, for the tests and the example: runs the T-SQL subset that the library
' and src/Database/*.sql use on SQLite (Microsoft.Data.Sqlite). One connection; every public method
' takes a lock, so requests are serialised. No canned answers: every result comes from SQLite data.
Public Class TSqlEngine

    ''' <summary>
    ''' This one lock serialises every request from every connection, so sessions never run side by
    ''' side or block one another on locks as they can in SQL Server.
    ''' </summary>
    Private ReadOnly _lock As New Object
    Private ReadOnly _conn As Microsoft.Data.Sqlite.SqliteConnection
    Private ReadOnly _procs As New Dictionary(Of String, ProcDef)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Table → column → declared T-SQL type (as written: nvarchar(50), decimal(18,4)).</summary>
    Private ReadOnly _tableTypes As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Table → its primary key constraint's name.</summary>
    Private ReadOnly _pkNames As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>View → column → T-SQL type of its CAST(... AS type) columns.</summary>
    Private ReadOnly _viewCasts As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
    ''' <summary>View → the names its text mentions (views may read views).</summary>
    Private ReadOnly _viewNames As New Dictionary(Of String, HashSet(Of String))(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Parsed text of ExecuteSql/ExecuteBatch requests.</summary>
    Private ReadOnly _textCache As New Dictionary(Of String, List(Of Stmt))(StringComparer.Ordinal)

    Private Class ProcParam
        Public Name As String
        Public TypeName As String
        Public HasDefault As Boolean
        Public DefaultValue As Object
        Public IsOutput As Boolean
    End Class

    Private Class ProcDef
        Public Name As String
        Public ReadOnly Params As New List(Of ProcParam)
        Public Body As List(Of Stmt)
    End Class

    Private Class VarSlot
        Public Name As String
        Public TypeName As String
        Public Value As Object = DBNull.Value
    End Class

    Private Class ExecContext
        Public ReadOnly Vars As New Dictionary(Of String, VarSlot)(StringComparer.OrdinalIgnoreCase)
        Public Result As New ExecResult
        Public Returned As Boolean
    End Class

    ''' <summary>databasePath Nothing or empty: an in-memory database; else a SQLite file, whose tables and
    ''' data outlast a restart (the scripts make only what it lacks).</summary>
    Public Sub New(Optional databasePath As String = Nothing)
        Dim cs = If(String.IsNullOrEmpty(databasePath), "Data Source=:memory:", "Data Source=" & databasePath)
        _conn = New Microsoft.Data.Sqlite.SqliteConnection(cs)
        _conn.Open()
        _conn.CreateFunction(Of Object, Object, Object)("tsql_add", AddressOf TSqlAdd, True)
        _conn.CreateCollation("TSQL_CI", AddressOf CompareText)
    End Sub

    ''' <summary>The text columns' collation: as SQL Server's default, case and trailing blanks do not count.</summary>
    Private Shared Function CompareText(a As String, b As String) As Integer
        Return String.CompareOrdinal(a.TrimEnd(" "c).ToLowerInvariant(), b.TrimEnd(" "c).ToLowerInvariant())
    End Function

    ''' <summary>T-SQL's "+": joins two strings, adds numbers (a string beside a number is read as a
    ''' number), adds days to a date; NULL when either side is NULL.</summary>
    Private Shared Function TSqlAdd(a As Object, b As Object) As Object
        If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return DBNull.Value
        Dim aText = TypeOf a Is String, bText = TypeOf b Is String
        If aText AndAlso bText Then Return CStr(a) & CStr(b)
        If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return CType(a, Byte()).Concat(CType(b, Byte())).ToArray()
        If aText OrElse bText Then
            Dim s = CStr(If(aText, a, b)).Trim()
            Dim other = If(aText, b, a)
            If RegularExpressions.Regex.IsMatch(s, "^\d{4}-\d{2}-\d{2}") Then
                Return TSqlTypes.FormatDate(TSqlTypes.ParseDate(s).AddDays(Convert.ToDouble(other)))
            End If
            Dim n As Long, d As Double
            ' A decimal string beside an integer becomes a Double here; SQL Server converts the
            ' string to int and raises a conversion error for a value such as '1.5'.
            If Long.TryParse(s, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, n) Then
                If aText Then a = n Else b = n
            ElseIf Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
                If aText Then a = d Else b = d
            Else
                Throw New TSqlException($"Conversion failed when converting the nvarchar value '{s}' to data type int.")
            End If
        End If
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
        Return Convert.ToDouble(a) + Convert.ToDouble(b)
    End Function

    ' =========================================================================================
    ' Scripts

    ''' <summary>Runs a script: batches split by lines holding only GO; CREATE TABLE/VIEW/INDEX are made,
    ''' CREATE PROCEDURE is stored. Throws (with the script position) when a batch fails.</summary>
    Public Sub LoadScript(text As String)
        SyncLock _lock
            For Each batch In SplitBatches(text)
                Dim what As String = "batch"
                Try
                    Dim toks = Lex(batch.Text, batch.Line)
                    LoadBatch(toks, what)
                Catch ex As Exception
                    Dim msg = If(TypeOf ex Is Microsoft.Data.Sqlite.SqliteException, SqliteMessage(CType(ex, Microsoft.Data.Sqlite.SqliteException)), ex.Message)
                    Throw New InvalidOperationException($"Line {batch.Line}: {what}: {msg}", ex)
                End Try
            Next
        End SyncLock
    End Sub

    Private Shared Function SplitBatches(text As String) As List(Of (Text As String, Line As Integer))
        Dim res As New List(Of (Text As String, Line As Integer))
        Dim lines = text.Replace(vbCrLf, vbLf).Split(ChrW(10))
        Dim sb As New StringBuilder
        Dim start = 1
        For i = 0 To lines.Length - 1
            ' Only a line holding just GO splits a batch; sqlcmd also takes GO followed by a
            ' repeat count, which here stays in the batch text.
            If lines(i).Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                If sb.ToString().Trim() <> "" Then res.Add((sb.ToString(), start))
                sb.Clear()
                start = i + 2
            Else
                sb.Append(lines(i)).Append(ChrW(10))
            End If
        Next
        If sb.ToString().Trim() <> "" Then res.Add((sb.ToString(), start))
        Return res
    End Function

    Private Sub LoadBatch(t As List(Of Tok), ByRef what As String)
        Dim p = 0
        Dim ctx As New ExecContext
        While p < t.Count
            If t(p).IsOp(";") Then p += 1 : Continue While
            Dim x = t(p)
            If x.IsWord("CREATE") Then
                Dim q = p + 1
                If q >= t.Count Then Throw New TSqlException("CREATE what?")
                Select Case t(q).Upper
                    Case "TABLE"
                        what = "CREATE TABLE " & PeekObjectName(t, q + 1)
                        p = CreateTable(t, q + 1)
                    Case "UNIQUE", "CLUSTERED", "NONCLUSTERED", "INDEX"
                        what = "CREATE INDEX"
                        p = CreateIndex(t, q)
                    Case "VIEW"
                        what = "CREATE VIEW " & PeekObjectName(t, q + 1)
                        CreateView(t, q + 1)
                        p = t.Count
                    Case "PROC", "PROCEDURE"
                        what = "CREATE PROCEDURE " & PeekObjectName(t, q + 1)
                        CreateProcedure(t, q + 1)
                        p = t.Count
                    Case Else
                        Throw New TSqlException($"CREATE {t(q).Text} is outside the stand-in's T-SQL subset.")
                End Select
            Else
                what = "statement on line " & x.Line
                Dim parser As New TSqlParser(t, p)
                Dim st = parser.ParseStatement()
                p = parser.P
                RunStatement(st, ctx)
                If ctx.Result.ErrorMessage IsNot Nothing Then Throw New TSqlException(ctx.Result.ErrorMessage)
            End If
        End While
    End Sub

    ''' <summary>[db.][schema.]name at q; moves q past it and returns the last part.</summary>
    Private Shared Function ReadObjectName(t As List(Of Tok), ByRef q As Integer) As String
        If q >= t.Count OrElse Not t(q).IsName Then Throw New TSqlException("An object name is missing.")
        Dim name = t(q).Text
        q += 1
        While q + 1 < t.Count AndAlso t(q).IsOp(".") AndAlso t(q + 1).IsName
            name = t(q + 1).Text
            q += 2
        End While
        Return name
    End Function

    Private Shared Function PeekObjectName(t As List(Of Tok), q As Integer) As String
        Try
            Return ReadObjectName(t, q)
        Catch ex As TSqlException
            Return "?"
        End Try
    End Function

    Private Sub Exec(sql As String)
        Using cmd = _conn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function QName(s As String) As String
        Return TSqlTranslator.QuoteName(s)
    End Function

    Private Function CreateTable(t As List(Of Tok), q As Integer) As Integer
        Dim name = ReadObjectName(t, q)
        If q >= t.Count OrElse Not t(q).IsOp("(") Then Throw New TSqlException("CREATE TABLE needs its column list.")
        Dim c = MatchParen(t, q)
        Dim defs As New List(Of String)
        Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim pkName As String = Nothing
        For Each item In SplitTopLevel(t, q + 1, c)
            If item.E <= item.S Then Throw New TSqlException("An empty column definition.")
            Dim f = t(item.S)
            If f.Kind = TokKind.Word AndAlso (f.Upper = "CONSTRAINT" OrElse f.Upper = "PRIMARY" OrElse f.Upper = "UNIQUE" OrElse f.Upper = "CHECK" OrElse f.Upper = "FOREIGN") Then
                Dim d = TableConstraint(t, item.S, item.E, name, pkName)
                If d IsNot Nothing Then defs.Add(d)
                Continue For
            End If
            If Not f.IsName Then Throw New TSqlException($"A column name is missing near '{f}'.")
            Dim j = item.S + 1
            If j < item.E AndAlso t(j).IsWord("AS") Then Throw New TSqlException($"Computed column {f.Text} is outside the stand-in's T-SQL subset.")
            Dim tp As New TSqlParser(t, j)
            Dim typ = tp.ParseTypeName()
            j = tp.P
            types(f.Text) = typ
            Dim sb As New StringBuilder(QName(f.Text) & " " & TSqlTypes.SqliteDeclType(typ))
            If TSqlTypes.IsTextType(typ) Then sb.Append(" COLLATE TSQL_CI")
            Dim notNull = False
            Dim extra As New StringBuilder
            While j < item.E
                Dim w = t(j)
                Select Case If(w.Kind = TokKind.Word, w.Upper, "")
                    Case "NOT"
                        If j + 1 >= item.E OrElse Not t(j + 1).IsWord("NULL") Then Throw New TSqlException($"NOT without NULL in column {f.Text}.")
                        notNull = True
                        j += 2
                    Case "NULL"
                        j += 1
                    Case "PRIMARY"
                        j += 2
                        While j < item.E AndAlso (t(j).IsWord("CLUSTERED") OrElse t(j).IsWord("NONCLUSTERED") OrElse t(j).IsWord("ASC") OrElse t(j).IsWord("DESC"))
                            j += 1
                        End While
                        extra.Append(" PRIMARY KEY")
                        If pkName Is Nothing Then pkName = "PK_" & name
                    Case "UNIQUE"
                        j += 1
                        While j < item.E AndAlso (t(j).IsWord("CLUSTERED") OrElse t(j).IsWord("NONCLUSTERED"))
                            j += 1
                        End While
                        extra.Append(" UNIQUE")
                    Case "CONSTRAINT"
                        If j + 2 < item.E AndAlso t(j + 2).IsWord("PRIMARY") Then pkName = t(j + 1).Text
                        extra.Append(" CONSTRAINT " & QName(t(j + 1).Text))
                        j += 2
                    Case "DEFAULT"
                        j += 1
                        Dim s = j
                        If j < item.E AndAlso t(j).IsOp("(") Then
                            j = MatchParen(t, j) + 1
                        ElseIf j + 1 < item.E AndAlso t(j).Kind = TokKind.Word AndAlso t(j + 1).IsOp("(") Then
                            j = MatchParen(t, j + 1) + 1
                        ElseIf j < item.E AndAlso (t(j).IsOp("-") OrElse t(j).IsOp("+")) Then
                            j += 2
                        Else
                            j += 1
                        End If
                        extra.Append(" DEFAULT (" & TSqlTranslator.Translate(t.GetRange(s, j - s)).Text & ")")
                    ' The named collation is skipped and the column keeps TSQL_CI, unlike SQL
                    ' Server, which applies the collation the script names.
                    Case "COLLATE"
                        j += 2
                    Case "ROWGUIDCOL", "SPARSE", "FILESTREAM"
                        j += 1
                    Case "CHECK"
                        Dim cc = MatchParen(t, j + 1)
                        extra.Append(" CHECK (" & TSqlTranslator.Translate(t.GetRange(j + 2, cc - j - 2)).Text & ")")
                        j = cc + 1
                    Case "REFERENCES", "FOREIGN"
                        ' Foreign keys are dropped, so unlike SQL Server no reference is checked
                        ' on insert, update or delete.
                        j = item.E
                    Case Else
                        Throw New TSqlException($"'{w}' in column {f.Text} is outside the stand-in's T-SQL subset.")
                End Select
            End While
            If notNull Then sb.Append(" NOT NULL")
            sb.Append(extra)
            defs.Add(sb.ToString())
        Next
        Dim p = c + 1
        While p < t.Count
            If (t(p).IsWord("ON") OrElse t(p).IsWord("TEXTIMAGE_ON") OrElse t(p).IsWord("FILESTREAM_ON")) AndAlso p + 1 < t.Count Then
                p += 2
            ElseIf t(p).IsWord("WITH") AndAlso p + 1 < t.Count AndAlso t(p + 1).IsOp("(") Then
                p = MatchParen(t, p + 1) + 1
            Else
                Exit While
            End If
        End While
        ' IF NOT EXISTS keeps an existing table without a word, where SQL Server raises an error
        ' that the object already exists; indexes and views below behave the same way.
        Exec("CREATE TABLE IF NOT EXISTS " & QName(name) & " (" & String.Join(", ", defs) & ")")
        _tableTypes(name) = types
        If pkName IsNot Nothing Then _pkNames(name) = pkName
        Return p
    End Function

    Private Shared Function ColumnList(t As List(Of Tok), s As Integer, e As Integer) As String
        Dim cols As New List(Of String)
        For Each it In SplitTopLevel(t, s, e)
            Dim col = QName(t(it.S).Text)
            If it.E - it.S > 1 AndAlso (t(it.E - 1).IsWord("ASC") OrElse t(it.E - 1).IsWord("DESC")) Then col &= " " & t(it.E - 1).Upper
            cols.Add(col)
        Next
        Return String.Join(", ", cols)
    End Function

    Private Function TableConstraint(t As List(Of Tok), s As Integer, e As Integer, table As String, ByRef pkName As String) As String
        Dim j = s
        Dim prefix = ""
        Dim cname As String = Nothing
        If t(j).IsWord("CONSTRAINT") Then
            cname = t(j + 1).Text
            prefix = "CONSTRAINT " & QName(cname) & " "
            j += 2
        End If
        Select Case t(j).Upper
            Case "PRIMARY", "UNIQUE"
                Dim isPk = t(j).IsWord("PRIMARY")
                j += If(isPk, 2, 1)
                While j < e AndAlso (t(j).IsWord("CLUSTERED") OrElse t(j).IsWord("NONCLUSTERED")) : j += 1 : End While
                If j >= e OrElse Not t(j).IsOp("(") Then Throw New TSqlException("A key constraint needs its column list.")
                Dim c = MatchParen(t, j)
                If isPk Then pkName = If(cname, "PK_" & table)
                Return prefix & If(isPk, "PRIMARY KEY", "UNIQUE") & " (" & ColumnList(t, j + 1, c) & ")"
            Case "CHECK"
                Dim c = MatchParen(t, j + 1)
                Return prefix & "CHECK (" & TSqlTranslator.Translate(t.GetRange(j + 2, c - j - 2)).Text & ")"
            Case "FOREIGN"
                Return Nothing
        End Select
        Throw New TSqlException($"Constraint '{t(j)}' is outside the stand-in's T-SQL subset.")
    End Function

    Private Function CreateIndex(t As List(Of Tok), q As Integer) As Integer
        Dim unique = False
        While q < t.Count AndAlso Not t(q).IsWord("INDEX")
            If t(q).IsWord("UNIQUE") Then unique = True
            q += 1
        End While
        q += 1
        Dim idx = ReadObjectName(t, q)
        If q >= t.Count OrElse Not t(q).IsWord("ON") Then Throw New TSqlException("CREATE INDEX needs ON table.")
        q += 1
        Dim table = ReadObjectName(t, q)
        If q >= t.Count OrElse Not t(q).IsOp("(") Then Throw New TSqlException("CREATE INDEX needs its column list.")
        Dim c = MatchParen(t, q)
        Dim cols = ColumnList(t, q + 1, c)
        Dim p = c + 1
        While p < t.Count
            If t(p).IsWord("INCLUDE") AndAlso p + 1 < t.Count AndAlso t(p + 1).IsOp("(") Then
                p = MatchParen(t, p + 1) + 1
            ElseIf t(p).IsWord("WITH") AndAlso p + 1 < t.Count AndAlso t(p + 1).IsOp("(") Then
                p = MatchParen(t, p + 1) + 1
            ElseIf t(p).IsWord("ON") AndAlso p + 1 < t.Count Then
                p += 2
            Else
                Exit While
            End If
        End While
        ' SQLite index names are database-wide while SQL Server's are per table, hence the table
        ' name in front of the index name.
        Exec("CREATE " & If(unique, "UNIQUE ", "") & "INDEX IF NOT EXISTS " & QName(table & "__" & idx) & " ON " & QName(table) & " (" & cols & ")")
        Return p
    End Function

    Private Sub CreateView(t As List(Of Tok), q As Integer)
        Dim name = ReadObjectName(t, q)
        Dim colList As String = Nothing
        Dim colNames As New List(Of String)
        If q < t.Count AndAlso t(q).IsOp("(") Then
            Dim c = MatchParen(t, q)
            For Each it In SplitTopLevel(t, q + 1, c)
                colNames.Add(t(it.S).Text)
            Next
            colList = "(" & String.Join(", ", colNames.Select(Function(z) QName(z))) & ")"
            q = c + 1
        End If
        If q < t.Count AndAlso t(q).IsWord("WITH") Then
            While q < t.Count AndAlso Not t(q).IsWord("AS") : q += 1 : End While
        End If
        If q >= t.Count OrElse Not t(q).IsWord("AS") Then Throw New TSqlException("CREATE VIEW needs AS.")
        q += 1
        Dim e = t.Count
        While e > q AndAlso t(e - 1).IsOp(";") : e -= 1 : End While
        Dim body = t.GetRange(q, e - q)
        Dim tr = TSqlTranslator.Translate(body)
        Exec("CREATE VIEW IF NOT EXISTS " & QName(name) & If(colList IsNot Nothing, " " & colList, "") & " AS " & tr.Text)
        Dim casts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each kv In tr.CastByName
            casts(kv.Key) = kv.Value
        Next
        If tr.CastByIndex IsNot Nothing AndAlso colNames.Count = tr.CastByIndex.Count Then
            For i = 0 To colNames.Count - 1
                If tr.CastByIndex(i) IsNot Nothing Then casts(colNames(i)) = tr.CastByIndex(i)
            Next
        End If
        _viewCasts(name) = casts
        _viewNames(name) = tr.Names
        _textCache.Clear()
    End Sub

    Private Sub CreateProcedure(t As List(Of Tok), q As Integer)
        Dim def As New ProcDef With {.Name = ReadObjectName(t, q)}
        ' Numbered procedures lose their number: proc;2 is stored as proc, replacing any earlier
        ' definition, while SQL Server keeps the numbered members of a group apart.
        If q < t.Count AndAlso t(q).IsOp(";") AndAlso q + 1 < t.Count AndAlso t(q + 1).Kind = TokKind.Num Then q += 2
        Dim paren = False
        If q < t.Count AndAlso t(q).IsOp("(") Then paren = True : q += 1
        While q < t.Count AndAlso t(q).Kind = TokKind.Variable
            Dim param As New ProcParam With {.Name = t(q).Text}
            q += 1
            If q < t.Count AndAlso t(q).IsWord("AS") Then q += 1
            Dim tp As New TSqlParser(t, q)
            param.TypeName = tp.ParseTypeName()
            q = tp.P
            If q < t.Count AndAlso t(q).IsWord("VARYING") Then q += 1
            If q < t.Count AndAlso t(q).IsOp("=") Then
                q += 1
                Dim neg = False
                If q < t.Count AndAlso (t(q).IsOp("-") OrElse t(q).IsOp("+")) Then neg = t(q).IsOp("-") : q += 1
                If q >= t.Count Then Throw New TSqlException($"A default is missing for {param.Name}.")
                Dim d = t(q)
                Dim v As Object
                Select Case d.Kind
                    Case TokKind.Str : v = d.Text
                    Case TokKind.Num
                        If d.Text.Contains("."c) OrElse d.Text.Contains("e"c) OrElse d.Text.Contains("E"c) Then
                            v = Decimal.Parse(d.Text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                            If neg Then v = -CDec(v)
                        Else
                            v = Long.Parse(d.Text, Globalization.CultureInfo.InvariantCulture)
                            If neg Then v = -CLng(v)
                        End If
                    Case TokKind.Word
                        If d.Upper <> "NULL" Then Throw New TSqlException($"The default of {param.Name} must be a constant or NULL.")
                        v = DBNull.Value
                    Case Else
                        Throw New TSqlException($"The default of {param.Name} must be a constant or NULL.")
                End Select
                q += 1
                param.HasDefault = True
                param.DefaultValue = TSqlTypes.ConvertVar(v, param.TypeName)
            End If
            While q < t.Count AndAlso (t(q).IsWord("OUTPUT") OrElse t(q).IsWord("OUT") OrElse t(q).IsWord("READONLY"))
                If Not t(q).IsWord("READONLY") Then param.IsOutput = True
                q += 1
            End While
            def.Params.Add(param)
            If q < t.Count AndAlso t(q).IsOp(",") Then q += 1 Else Exit While
        End While
        If paren Then
            If q >= t.Count OrElse Not t(q).IsOp(")") Then Throw New TSqlException($"')' expected after the parameters, near '{If(q < t.Count, t(q).ToString(), "the end")}'.")
            q += 1
        End If
        If q < t.Count AndAlso t(q).IsWord("WITH") Then
            q += 1
            While q < t.Count AndAlso Not t(q).IsWord("AS")
                ' EXECUTE AS and the other procedure options are skipped, so the body runs without
                ' the security context switch that SQL Server would make.
                If t(q).IsWord("EXECUTE") OrElse t(q).IsWord("EXEC") Then q += 3 Else q += 1
            End While
        End If
        If q >= t.Count OrElse Not t(q).IsWord("AS") Then
            Throw New TSqlException($"AS expected after the parameters, near '{If(q < t.Count, t(q).ToString(), "the end")}' (line {If(q < t.Count, t(q).Line, 0)}).")
        End If
        def.Body = New TSqlParser(t, q + 1).ParseAll()
        For Each st In def.Body
            PrepareAll(st)
        Next
        ' A later CREATE PROCEDURE with the same name replaces the stored one, where SQL Server
        ' refuses it because the procedure already exists.
        _procs(def.Name) = def
    End Sub

    ''' <summary>Translates every statement now (so one the stand-in cannot take fails the script).</summary>
    Private Sub PrepareAll(st As Stmt)
        Select Case True
            Case TypeOf st Is BlockStmt
                For Each s In CType(st, BlockStmt).Body : PrepareAll(s) : Next
            Case TypeOf st Is IfStmt
                Dim i = CType(st, IfStmt)
                Tr(i.Cond, CondPrefix, CondSuffix)
                PrepareAll(i.ThenPart)
                If i.ElsePart IsNot Nothing Then PrepareAll(i.ElsePart)
            Case TypeOf st Is DeclareStmt
                For Each v In CType(st, DeclareStmt).Vars
                    If v.Init IsNot Nothing Then Tr(v.Init, "SELECT ", "")
                Next
            Case TypeOf st Is SetVarStmt : Tr(CType(st, SetVarStmt).Expr, "SELECT ", "")
            Case TypeOf st Is SelectAssignStmt : Tr(CType(st, SelectAssignStmt).Query)
            Case TypeOf st Is SqlStmt : Tr(CType(st, SqlStmt).Query)
            Case TypeOf st Is ReturnStmt
                Dim r = CType(st, ReturnStmt)
                If r.Expr IsNot Nothing Then Tr(r.Expr, "SELECT ", "")
        End Select
    End Sub

    ' =========================================================================================
    ' Requests

    ''' <summary>A SQLBatch: T-SQL text without parameters.</summary>
    Public Function ExecuteBatch(sql As String) As ExecResult
        Return ExecuteSql(sql, Nothing)
    End Function

    ''' <summary>sp_executesql: T-SQL text with its parameters bound by name.</summary>
    Public Function ExecuteSql(sql As String, params As List(Of SqlParam)) As ExecResult
        SyncLock _lock
            Dim ctx As New ExecContext
            Try
                Dim stmts As List(Of Stmt) = Nothing
                If Not _textCache.TryGetValue(sql, stmts) Then
                    stmts = New TSqlParser(Lex(sql)).ParseAll()
                    For Each st In stmts : PrepareAll(st) : Next
                    If _textCache.Count > 5000 Then _textCache.Clear()
                    _textCache(sql) = stmts
                End If
                If params IsNot Nothing Then
                    For Each p In params
                        Dim n = If(p.Name, "")
                        If Not n.StartsWith("@") Then n = "@" & n
                        ' Values keep the .NET type the client sent and the slot gets no type
                        ' name; SQL Server converts each value to the type in the sp_executesql
                        ' parameter definition.
                        ctx.Vars(n) = New VarSlot With {.Name = n, .Value = If(p.Value, DBNull.Value)}
                    Next
                End If
                ' Any failing statement ends the whole request; unless XACT_ABORT is on, SQL
                ' Server carries on after statement-level errors such as a key violation.
                RunList(stmts, ctx)
                If params IsNot Nothing Then
                    For Each p In params
                        Dim n = If(p.Name, "")
                        If Not n.StartsWith("@") Then n = "@" & n
                        ctx.Result.OutputValues(n) = ctx.Vars(n).Value
                    Next
                End If
            Catch ex As Exception
                Fail(ctx, ex)
            End Try
            Return ctx.Result
        End SyncLock
    End Function

    ''' <summary>An RPC call of a stored procedure by name (dbo. and [] allowed).</summary>
    Public Function ExecuteProcedure(name As String, params As List(Of SqlParam)) As ExecResult
        SyncLock _lock
            Dim ctx As New ExecContext
            Try
                Dim pname = ProcName(name)
                Dim def As ProcDef = Nothing
                If Not _procs.TryGetValue(pname, def) Then
                    ctx.Result.ErrorMessage = $"Could not find stored procedure '{pname}'."
                    Return ctx.Result
                End If
                Dim sent As New Dictionary(Of String, SqlParam)(StringComparer.OrdinalIgnoreCase)
                Dim positional As New List(Of SqlParam)
                If params IsNot Nothing Then
                    For Each p In params
                        If String.IsNullOrEmpty(p.Name) Then
                            positional.Add(p)
                        Else
                            Dim n = If(p.Name.StartsWith("@"), p.Name, "@" & p.Name)
                            If Not def.Params.Any(Function(d) d.Name.Equals(n, StringComparison.OrdinalIgnoreCase)) Then
                                Throw New TSqlException($"{n} is not a parameter for procedure {def.Name}.")
                            End If
                            sent(n) = p
                        End If
                    Next
                End If
                If positional.Count > def.Params.Count Then Throw New TSqlException($"Procedure or function {def.Name} has too many arguments specified.")
                For i = 0 To def.Params.Count - 1
                    Dim d = def.Params(i)
                    Dim slot As New VarSlot With {.Name = d.Name, .TypeName = d.TypeName}
                    Dim sp As SqlParam = Nothing
                    If i < positional.Count Then sp = positional(i) Else sent.TryGetValue(d.Name, sp)
                    If sp IsNot Nothing Then
                        ' A parameter that has no default and that the caller omitted stays NULL
                        ' here; SQL Server raises an error that the parameter was expected but not
                        ' supplied.
                        slot.Value = TSqlTypes.ConvertVar(sp.Value, d.TypeName)
                    ElseIf d.HasDefault Then
                        slot.Value = d.DefaultValue
                    End If
                    ctx.Vars(d.Name) = slot
                Next
                RunList(def.Body, ctx)
                For Each d In def.Params
                    ctx.Result.OutputValues(d.Name) = TSqlTypes.ConvertVar(ctx.Vars(d.Name).Value, d.TypeName)
                Next
            Catch ex As Exception
                Fail(ctx, ex)
            End Try
            Return ctx.Result
        End SyncLock
    End Function

    Private Shared Function ProcName(name As String) As String
        Dim n = If(name, "").Trim()
        Dim semi = n.IndexOf(";"c)
        If semi >= 0 Then n = n.Substring(0, semi)
        Dim parts = n.Split("."c)
        ' Only the last dotted part is kept, so any schema or database prefix reaches the same
        ' procedure, unlike SQL Server's name resolution.
        n = parts(parts.Length - 1).Trim()
        If n.StartsWith("[") AndAlso n.EndsWith("]") Then n = n.Substring(1, n.Length - 2)
        Return n
    End Function

    Private Sub Fail(ctx As ExecContext, ex As Exception)
        Dim msg As String
        If TypeOf ex Is Microsoft.Data.Sqlite.SqliteException Then
            msg = SqliteMessage(CType(ex, Microsoft.Data.Sqlite.SqliteException))
        ElseIf TypeOf ex Is TSqlException Then
            msg = ex.Message
        Else
            msg = ex.GetType().Name & ": " & ex.Message
        End If
        ctx.Result.ErrorMessage = msg
    End Sub

    Private Function SqliteMessage(ex As Microsoft.Data.Sqlite.SqliteException) As String
        Dim m = ex.Message
        Dim a = m.IndexOf("'"c), b = m.LastIndexOf("'"c)
        Dim inner = If(a >= 0 AndAlso b > a, m.Substring(a + 1, b - a - 1), m)
        Const uniquePrefix = "UNIQUE constraint failed: "
        Const notNullPrefix = "NOT NULL constraint failed: "
        If inner.StartsWith(uniquePrefix) Then
            Dim first = inner.Substring(uniquePrefix.Length).Split(","c)(0).Trim()
            Dim table = first.Split("."c)(0)
            Dim pk As String = Nothing
            If _pkNames.TryGetValue(table, pk) Then
                Return $"Violation of PRIMARY KEY constraint '{pk}'. Cannot insert duplicate key in object 'dbo.{table}'."
            End If
            ' A fixed name, UQ_ followed by the table, is reported instead of the real name of the
            ' violated constraint, which SQL Server gives.
            Return $"Violation of UNIQUE KEY constraint 'UQ_{table}'. Cannot insert duplicate key in object 'dbo.{table}'."
        End If
        If inner.StartsWith(notNullPrefix) Then
            Dim tableColumn = inner.Substring(notNullPrefix.Length).Split("."c)
            ' The database name in this message is fixed, while SQL Server names the current
            ' database.
            If tableColumn.Length = 2 Then Return $"Cannot insert the value NULL into column '{tableColumn(1)}', table 'LorbeDor.dbo.{tableColumn(0)}'; column does not allow nulls. INSERT fails."
        End If
        If inner.StartsWith("no such table: ") Then Return $"Invalid object name '{inner.Substring(15)}'."
        If inner.StartsWith("no such column: ") Then Return $"Invalid column name '{inner.Substring(16)}'."
        Return inner
    End Function

    ' =========================================================================================
    ' Running statements

    Private Const CondPrefix As String = "SELECT CASE WHEN ("
    Private Const CondSuffix As String = ") THEN 1 ELSE 0 END"

    Private Shared Function Tr(f As SqlFrag, Optional prefix As String = "", Optional suffix As String = "") As TranslatedSql
        If f.Translation Is Nothing Then f.Translation = TSqlTranslator.Translate(f.Toks, prefix, suffix)
        Return f.Translation
    End Function

    Private Sub RunList(stmts As List(Of Stmt), ctx As ExecContext)
        For Each s In stmts
            RunStatement(s, ctx)
            If ctx.Returned Then Exit For
        Next
    End Sub

    Private Sub RunStatement(st As Stmt, ctx As ExecContext)
        Select Case True
            Case TypeOf st Is BlockStmt
                RunList(CType(st, BlockStmt).Body, ctx)
            Case TypeOf st Is IfStmt
                Dim i = CType(st, IfStmt)
                If EvalBool(i.Cond, ctx) Then
                    RunStatement(i.ThenPart, ctx)
                ElseIf i.ElsePart IsNot Nothing Then
                    RunStatement(i.ElsePart, ctx)
                End If
            Case TypeOf st Is DeclareStmt
                For Each v In CType(st, DeclareStmt).Vars
                    If ctx.Vars.ContainsKey(v.Name) Then
                        Throw New TSqlException($"The variable name '{v.Name}' has already been declared. Variable names must be unique within a query batch or stored procedure.")
                    End If
                    Dim slot As New VarSlot With {.Name = v.Name, .TypeName = v.TypeName}
                    If v.Init IsNot Nothing Then slot.Value = TSqlTypes.ConvertVar(EvalScalar(v.Init, ctx), v.TypeName)
                    ctx.Vars(v.Name) = slot
                Next
            Case TypeOf st Is SetVarStmt
                Dim s = CType(st, SetVarStmt)
                Dim slot = GetVar(ctx, s.Name)
                slot.Value = TSqlTypes.ConvertVar(EvalScalar(s.Expr, ctx), slot.TypeName)
            Case TypeOf st Is SelectAssignStmt
                Dim s = CType(st, SelectAssignStmt)
                Dim slots = s.Names.Select(Function(n) GetVar(ctx, n)).ToList()
                Dim last As Object() = Nothing
                Using cmd = NewCommand(Tr(s.Query), ctx)
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            Dim row(r.FieldCount - 1) As Object
                            r.GetValues(row)
                            last = row
                        End While
                    End Using
                End Using
                If last IsNot Nothing Then
                    For i = 0 To slots.Count - 1
                        slots(i).Value = TSqlTypes.ConvertVar(last(i), slots(i).TypeName)
                    Next
                End If
            Case TypeOf st Is SqlStmt
                Dim s = CType(st, SqlStmt)
                Dim tr = SqlTranslation(s.Query)
                Using cmd = NewCommand(tr, ctx)
                    If s.Kind = "SELECT" Then
                        Dim rs = ReadResultSet(cmd, tr, ctx)
                        ctx.Result.Items.Add(New ResultItem With {.ResultSet = rs, .RowCount = rs.Rows.Count})
                    Else
                        Dim n = cmd.ExecuteNonQuery()
                        ctx.Result.Items.Add(New ResultItem With {.RowCount = n})
                    End If
                End Using
            Case TypeOf st Is ReturnStmt
                Dim r = CType(st, ReturnStmt)
                If r.Expr IsNot Nothing Then
                    Dim v = EvalScalar(r.Expr, ctx)
                    ctx.Result.ReturnStatus = If(TypeOf v Is DBNull, 0, CInt(TSqlTypes.ToNet(v, "int")))
                End If
                ctx.Returned = True
            Case TypeOf st Is NoopStmt
            Case Else
                Throw New TSqlException("Unknown statement.")
        End Select
    End Sub

    Private Shared Function SqlTranslation(f As SqlFrag) As TranslatedSql
        Return Tr(f)
    End Function

    Private Shared Function GetVar(ctx As ExecContext, name As String) As VarSlot
        Dim slot As VarSlot = Nothing
        If Not ctx.Vars.TryGetValue(name, slot) Then Throw New TSqlException($"Must declare the scalar variable ""{name}"".")
        Return slot
    End Function

    Private Function NewCommand(tr As TranslatedSql, ctx As ExecContext) As Microsoft.Data.Sqlite.SqliteCommand
        Dim cmd = _conn.CreateCommand()
        cmd.CommandText = tr.Text
        For Each v In tr.Vars
            cmd.Parameters.AddWithValue(v, TSqlTypes.ToSqlite(GetVar(ctx, v).Value))
        Next
        Return cmd
    End Function

    Private Function EvalScalar(f As SqlFrag, ctx As ExecContext) As Object
        Return Scalar(Tr(f, "SELECT ", ""), ctx)
    End Function

    Private Function Scalar(tr As TranslatedSql, ctx As ExecContext) As Object
        Using cmd = NewCommand(tr, ctx)
            Using r = cmd.ExecuteReader()
                If r.Read() Then Return r.GetValue(0)
            End Using
        End Using
        Return DBNull.Value
    End Function

    Private Function EvalBool(f As SqlFrag, ctx As ExecContext) As Boolean
        Dim v = Scalar(Tr(f, CondPrefix, CondSuffix), ctx)
        Return Not TypeOf v Is DBNull AndAlso Convert.ToInt64(v) = 1
    End Function

    Private Function ReadResultSet(cmd As Microsoft.Data.Sqlite.SqliteCommand, tr As TranslatedSql, ctx As ExecContext) As ResultSet
        Dim rs As New ResultSet
        Using r = cmd.ExecuteReader()
            Dim n = r.FieldCount
            If tr.ColumnTypes Is Nothing OrElse tr.ColumnTypes.Length <> n Then tr.ColumnTypes = DeclaredTypes(r, tr)
            Dim raw As New List(Of Object())
            While r.Read()
                Dim row(n - 1) As Object
                r.GetValues(row)
                raw.Add(row)
            End While
            Dim types(n - 1) As String
            For i = 0 To n - 1
                Dim col = i
                Dim declared = tr.ColumnTypes(i)
                If declared IsNot Nothing AndAlso declared.StartsWith("@var:") Then
                    Dim slot As VarSlot = Nothing
                    declared = If(ctx.Vars.TryGetValue(declared.Substring(5), slot), slot.TypeName, Nothing)
                End If
                types(i) = TSqlTypes.MapType(declared)
                If types(i) Is Nothing Then types(i) = TSqlTypes.InferType(raw.Select(Function(z) z(col)))
                ' An expression without an alias has no name in SQL Server.
                Dim name = r.GetName(i)
                ' A column whose name has any other character, such as an alias with a space, also
                ' loses its name here; SQL Server keeps such aliases.
                If Not name.All(Function(ch) Char.IsLetterOrDigit(ch) OrElse ch = "_"c OrElse ch = "#"c OrElse ch = "$"c) Then name = ""
                rs.Columns.Add(New ResultColumn With {.Name = name, .TypeName = types(i)})
            Next
            For Each row In raw
                Dim conv(n - 1) As Object
                For i = 0 To n - 1
                    conv(i) = TSqlTypes.ToNet(row(i), types(i))
                Next
                rs.Rows.Add(conv)
            Next
        End Using
        Return rs
    End Function

    ''' <summary>Per result column: the T-SQL type of its base table column, of its CAST, or of the
    ''' CAST column of a view it reads; Nothing when none is known (the values decide).</summary>
    Private Function DeclaredTypes(r As Microsoft.Data.Sqlite.SqliteDataReader, tr As TranslatedSql) As String()
        Dim n = r.FieldCount
        Dim res(n - 1) As String
        Dim schema = r.GetSchemaTable()
        For i = 0 To n - 1
            Dim colName = r.GetName(i)
            Dim baseTable = Convert.ToString(schema.Rows(i)("BaseTableName"))
            Dim baseCol = Convert.ToString(schema.Rows(i)("BaseColumnName"))
            Dim typ As String = Nothing
            If baseTable <> "" AndAlso baseCol <> "" Then
                Dim cols As Dictionary(Of String, String) = Nothing
                If _tableTypes.TryGetValue(baseTable, cols) Then cols.TryGetValue(baseCol, typ)
                If typ Is Nothing Then
                    Dim decl = r.GetDataTypeName(i)
                    If decl IsNot Nothing AndAlso decl <> "INTEGER" AndAlso decl <> "REAL" AndAlso decl <> "TEXT" AndAlso decl <> "BLOB" Then
                        typ = If(TSqlTypes.MapType(decl) IsNot Nothing, decl, Nothing)
                    End If
                End If
            End If
            If typ Is Nothing AndAlso tr.CastByIndex IsNot Nothing AndAlso i < tr.CastByIndex.Count Then typ = tr.CastByIndex(i)
            If typ Is Nothing Then tr.CastByName.TryGetValue(colName, typ)
            If typ Is Nothing Then typ = ViewCastType(tr.Names, colName, New HashSet(Of String)(StringComparer.OrdinalIgnoreCase))
            If typ IsNot Nothing AndAlso typ.StartsWith("@") AndAlso Not typ.StartsWith("@var:") Then typ = ColumnHint(typ, tr)
            If typ Is Nothing Then tr.InnerCastByName.TryGetValue(colName, typ)
            res(i) = typ
        Next
        Return res
    End Function

    ''' <summary>"@col:Name" / "@sum:Name": the type of column Name in the tables and views that the
    ''' statement names, when they agree on one.</summary>
    Private Function ColumnHint(hint As String, tr As TranslatedSql) As String
        Dim col = hint.Substring(5)
        Dim found As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each nm In tr.Names
            Dim cols As Dictionary(Of String, String) = Nothing
            Dim typ As String = Nothing
            If _tableTypes.TryGetValue(nm, cols) AndAlso cols.TryGetValue(col, typ) Then found.Add(TSqlTypes.MapType(typ))
            typ = ViewCastType({nm}, col, New HashSet(Of String)(StringComparer.OrdinalIgnoreCase))
            If typ IsNot Nothing AndAlso Not typ.StartsWith("@") Then found.Add(TSqlTypes.MapType(typ))
        Next
        found.Remove(Nothing)
        If found.Count <> 1 Then Return Nothing
        Dim t = found.First()
        If hint.StartsWith("@sum:") Then
            Select Case t
                ' SUM over bit yields int here, where SQL Server rejects bit as an operand of SUM.
                Case "smallint", "tinyint", "bit" : Return "int"
                Case "nvarchar", "datetime", "varbinary" : Return Nothing
            End Select
        End If
        Return t
    End Function

    Private Function ViewCastType(names As IEnumerable(Of String), col As String, seen As HashSet(Of String)) As String
        For Each nm In names
            If Not _viewCasts.ContainsKey(nm) OrElse Not seen.Add(nm) Then Continue For
            Dim typ As String = Nothing
            If _viewCasts(nm).TryGetValue(col, typ) Then Return typ
            typ = ViewCastType(_viewNames(nm), col, seen)
            If typ IsNot Nothing Then Return typ
        Next
        Return Nothing
    End Function

End Class
