' Stand-in for Microsoft SQL Server: rewrites T-SQL statements (names, literals, TOP, built-in functions, + on
' strings, CREATE TABLE with IDENTITY, ALTER TABLE, CREATE INDEX) into SQLite's dialect.
Public Module TSqlRewrite

    ' Functions whose result is text, so that + next to them joins strings.
    Private ReadOnly TextFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "LTRIM", "RTRIM", "UPPER", "LOWER", "SUBSTRING", "LEFT", "RIGHT", "REPLACE", "STR", "SPACE", "REPLICATE",
        "DATENAME", "NEWID", "TSQL_LEFT", "TSQL_RIGHT", "TSQL_SUBSTRING", "substr", "DB_NAME", "HOST_NAME", "USER_NAME", "SUSER_SNAME",
        "APP_NAME", "REVERSE", "QUOTENAME", "CHAR", "NCHAR"}

    Private Function W(ByVal text As String, Optional ByVal space As Boolean = True) As Token
        Return New Token(TokKind.Word, text, space)
    End Function

    Private Function S(ByVal text As String, Optional ByVal space As Boolean = False) As Token
        Return New Token(TokKind.Sym, text, space)
    End Function

    Private Function Lit(ByVal text As String, Optional ByVal space As Boolean = True) As Token
        Return New Token(TokKind.Str, text, space)
    End Function

    Private Function IsTextType(ByVal typeText As String) As Boolean
        Dim t = typeText.ToLowerInvariant
        Return t.Contains("char") OrElse t.Contains("text") OrElse t.Contains("sysname")
    End Function

    ' A SELECT/INSERT/UPDATE/DELETE (or an expression after SELECT) in SQLite's words.
    ' Table functions called with values only (no column): each is worked out once for the statement, as a
    ' MATERIALIZED common table expression in front of it (SQLite would otherwise run the function's query again for
    ' every row it is joined to).
    <ThreadStatic> Private tableCalls As List(Of String)
    <ThreadStatic> Private dmlDepth As Integer

    Public Function Dml(ByVal input As List(Of Token), ByVal session As SqlSession, ByVal scope As SqlSession.Scope) As String
        dmlDepth += 1
        Try
            If dmlDepth = 1 Then tableCalls = New List(Of String)
            Dim sql = StatementDml(input, session, scope)
            If dmlDepth > 1 OrElse tableCalls.Count = 0 Then Return sql
            Dim m = Text.RegularExpressions.Regex.Match(sql, "^\s*WITH\s+(RECURSIVE\s+)?", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If m.Success Then Return sql.Substring(0, m.Length) & String.Join(", ", tableCalls) & ", " & sql.Substring(m.Length)
            Return "WITH " & String.Join(", ", tableCalls) & " " & sql
        Finally
            dmlDepth -= 1
        End Try
    End Function

    Private Function StatementDml(ByVal input As List(Of Token), ByVal session As SqlSession, ByVal scope As SqlSession.Scope) As String
        Dim toks = TSql.StripSchemas(input)
        If toks.Where(Function(x) x.IsWord("JOIN")).Count > 1 Then toks = NestJoins(toks)
        If scope IsNot Nothing AndAlso scope.Vars.Count > 0 Then toks = CompareAsNumbers(toks, scope)
        If session IsNot Nothing Then toks = DateLiterals(toks, session)
        If toks.Count > 0 AndAlso toks(0).IsWord("UPDATE") Then toks = UnqualifySet(toks)
        Dim outp As New List(Of Token)
        ' for each open bracket: the depth's pending LIMIT and whether it belongs to a text function
        Dim limits As New Dictionary(Of Integer, List(Of Token))
        Dim textParen As New Stack(Of Boolean)
        Dim lastClosedText = False
        Dim depth = 0
        Dim i = 0
        While i < toks.Count
            Dim t = toks(i)
            Dim nx = If(i + 1 < toks.Count, toks(i + 1), S(""))
            Dim closedText = False

            If t.IsSym("(") Then
                Dim fn = If(outp.Count > 0 AndAlso outp(outp.Count - 1).Kind = TokKind.Word, outp(outp.Count - 1).Text, "")
                textParen.Push(TextFunctions.Contains(fn))
                depth += 1
                outp.Add(t)
                i += 1
                Continue While
            End If
            If t.IsSym(")") Then
                If limits.ContainsKey(depth) Then
                    outp.AddRange(limits(depth))
                    limits.Remove(depth)
                End If
                depth -= 1
                If textParen.Count > 0 Then closedText = textParen.Pop
                outp.Add(t)
                lastClosedText = closedText
                i += 1
                Continue While
            End If

            ' SELECT [DISTINCT] TOP n [PERCENT] [WITH TIES]
            If t.IsWord("TOP") AndAlso outp.Count > 0 AndAlso outp(outp.Count - 1).IsWord("SELECT", "DISTINCT", "ALL") AndAlso i + 1 < toks.Count Then
                Dim j = i + 1
                Dim limitToks As New List(Of Token)
                If toks(j).IsSym("(") Then
                    Dim c = TSql.Closing(toks, j)
                    limitToks.AddRange(toks.GetRange(j, c - j + 1))
                    j = c + 1
                Else
                    limitToks.Add(toks(j))
                    j += 1
                End If
                Dim percent = False
                If j < toks.Count AndAlso toks(j).IsWord("PERCENT") Then percent = True : j += 1
                ' WITH TIES is dropped here, so LIMIT cuts rows at exactly n. SQL Server's TOP n
                ' WITH TIES also returns the rows that tie with the last one in the ORDER BY.
                If j + 1 < toks.Count AndAlso toks(j).IsWord("WITH") AndAlso toks(j + 1).IsWord("TIES") Then j += 2
                ' TOP n PERCENT gives no LIMIT at all in this stub, so every row comes back. SQL
                ' Server returns only that percentage of the rows.
                If Not percent Then
                    Dim lt As New List(Of Token)
                    lt.Add(W("LIMIT"))
                    For Each x In Dml(limitToks, session, scope).Split(" "c)
                        lt.Add(W(x))
                    Next
                    limits(depth) = lt
                End If
                i = j
                Continue While
            End If

            ' WITH (NOLOCK) and other table hints
            If (t.IsWord("WITH") AndAlso nx.IsSym("(") AndAlso i + 2 < toks.Count AndAlso toks(i + 2).IsWord("NOLOCK", "READPAST", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "TABLOCK", "TABLOCKX", "NOWAIT", "READUNCOMMITTED", "PAGLOCK", "XLOCK", "INDEX")) OrElse
               (t.IsSym("(") AndAlso nx.IsWord("NOLOCK")) Then
                ' Table hints such as NOLOCK, UPDLOCK, TABLOCKX or INDEX(...) are simply removed
                ' here, so they change neither locking nor index choice. SQL Server acts on them.
                i = TSql.Closing(toks, If(t.IsSym("("), i, i + 1)) + 1
                Continue While
            End If

            ' DELETE t WHERE ... and INSERT t (...) without FROM / INTO
            If t.IsWord("DELETE") AndAlso nx.IsName AndAlso Not nx.IsWord("FROM") AndAlso outp.Count = 0 Then
                outp.Add(t)
                outp.Add(W("FROM"))
                i += 1
                Continue While
            End If
            If t.IsWord("INSERT") AndAlso nx.IsName AndAlso Not nx.IsWord("INTO") Then
                outp.Add(t)
                outp.Add(W("INTO"))
                i += 1
                Continue While
            End If

            If t.Kind = TokKind.Var AndAlso t.Text.StartsWith("@@") Then
                outp.Add(GlobalVariable(t, session, scope))
                i += 1
                Continue While
            End If

            If t.Kind = TokKind.Word AndAlso t.IsWord("CURRENT_TIMESTAMP") Then
                outp.Add(W("TSQL_GETDATE()", t.Space))
                i += 1
                Continue While
            End If
            If t.Kind = TokKind.Word AndAlso t.IsWord("CURRENT_USER", "SYSTEM_USER", "SESSION_USER") Then
                outp.Add(Lit(session.User, t.Space))
                i += 1
                Continue While
            End If

            ' function calls
            If t.Kind = TokKind.Word AndAlso nx.IsSym("(") AndAlso Not (outp.Count > 0 AndAlso outp(outp.Count - 1).IsSym(".")) Then
                Dim close = TSql.Closing(toks, i + 1)
                Dim inner = toks.GetRange(i + 2, close - i - 2)
                Dim args = TSql.SplitCommas(inner)
                Dim repl As String = Nothing
                Select Case t.Upper
                    Case "GETDATE", "SYSDATETIME" : repl = "TSQL_GETDATE()"
                    Case "GETUTCDATE", "SYSUTCDATETIME" : repl = "TSQL_GETUTCDATE()"
                    Case "ISNULL" : repl = "ifnull(" & Dml(inner, session, scope) & ")"
                    Case "LEN" : repl = "TSQL_LEN(" & Dml(inner, session, scope) & ")"
                    Case "DATALENGTH" : repl = "TSQL_DATALENGTH(" & Dml(inner, session, scope) & ")"
                    Case "LEFT" : repl = "TSQL_LEFT(" & Dml(inner, session, scope) & ")"
                    Case "RIGHT" : repl = "TSQL_RIGHT(" & Dml(inner, session, scope) & ")"
                    Case "SUBSTRING" : repl = "TSQL_SUBSTRING(" & Dml(inner, session, scope) & ")"
                    ' IDENT_CURRENT's table argument is ignored, and it gives this connection's
                    ' last inserted row id. SQL Server's IDENT_CURRENT gives the last identity
                    ' value made for the named table in any session or scope. @@IDENTITY and
                    ' SCOPE_IDENTITY() also become the same last_insert_rowid() here, although SQL
                    ' Server tells them apart by scope.
                    Case "SCOPE_IDENTITY", "IDENT_CURRENT" : repl = "last_insert_rowid()"
                    Case "DB_NAME" : repl = SqlValues.Literal(session.Database)
                    ' Any argument is ignored, so USER_NAME(id) and SUSER_NAME(id) always give the
                    ' session's user in this stub. SQL Server looks up the name that belongs to
                    ' the given id.
                    Case "USER_NAME", "SUSER_SNAME", "SUSER_NAME" : repl = SqlValues.Literal(session.User)
                    Case "HOST_NAME" : repl = SqlValues.Literal(session.Host)
                    Case "APP_NAME" : repl = SqlValues.Literal(session.App)
                    Case "OBJECT_ID"
                        ' Only the first argument is used: OBJECT_ID's second argument, the object
                        ' type, is ignored here. SQL Server returns NULL when the named object is
                        ' not of that type.
                        repl = "(SELECT id FROM sysobjects WHERE name = TSQL_OBJNAME(" & Dml(args(0), session, scope) & ") COLLATE NOCASE)"
                    Case "COL_LENGTH"
                        If args.Count = 2 Then repl = "(SELECT TSQL_COLLENGTH(p.type) FROM pragma_table_info(TSQL_OBJNAME(" & Dml(args(0), session, scope) & ")) p WHERE p.name = " & Dml(args(1), session, scope) & " COLLATE NOCASE)"
                    Case "DB_ID"
                        repl = If(args.Count = 0 OrElse inner.Count = 0, "(SELECT dbid FROM sysdatabases WHERE name = " & SqlValues.Literal(session.Database) & ")",
                                  "(SELECT dbid FROM sysdatabases WHERE name = " & Dml(args(0), session, scope) & ")")
                    Case "DATEADD", "DATEDIFF", "DATEPART", "DATENAME"
                        Dim rest = If(args.Count > 1, inner.GetRange(args(0).Count + 1, inner.Count - args(0).Count - 1), New List(Of Token))
                        repl = t.Upper & "(" & SqlValues.Literal(args(0)(0).Text) & ", " & Dml(rest, session, scope) & ")"
                    Case "CONVERT", "TRY_CONVERT"
                        Dim rest = inner.GetRange(args(0).Count + 1, inner.Count - args(0).Count - 1)
                        repl = "TSQL_CONVERT(" & SqlValues.Literal(TSql.Join(args(0), False)) & ", " & Dml(rest, session, scope) & ")"
                        If IsTextType(TSql.Join(args(0), False)) Then closedText = True
                    Case "CAST", "TRY_CAST"
                        Dim asAt = -1
                        Dim d2 = 0
                        For k = 0 To inner.Count - 1
                            If inner(k).IsSym("(") Then d2 += 1
                            If inner(k).IsSym(")") Then d2 -= 1
                            If d2 = 0 AndAlso inner(k).IsWord("AS") Then asAt = k
                        Next
                        If asAt > 0 Then
                            Dim typeText = TSql.Join(inner.GetRange(asAt + 1, inner.Count - asAt - 1), False)
                            repl = "TSQL_CONVERT(" & SqlValues.Literal(typeText) & ", " & Dml(inner.GetRange(0, asAt), session, scope) & ")"
                            If IsTextType(typeText) Then closedText = True
                        End If
                    Case Else
                        Dim r = If(session IsNot Nothing, session.FindRoutine(t.Text), Nothing)
                        If r IsNot Nothing AndAlso r.Kind = "FN" Then
                            repl = "TSQL_UDF(" & SqlValues.Literal(r.Name) & If(inner.Count > 0, ", " & Dml(inner, session, scope), "") & ")"
                            If r.Returns IsNot Nothing AndAlso (r.Returns.SqlType = "nvarchar" OrElse r.Returns.SqlType = "ntext") Then closedText = True
                        ElseIf r IsNot Nothing AndAlso r.Kind = "IF" AndAlso tableCalls IsNot Nothing AndAlso
                               inner.All(Function(x) x.Kind = TokKind.Var OrElse x.Kind = TokKind.Str OrElse x.Kind = TokKind.Num OrElse x.Kind = TokKind.Sym OrElse x.IsWord("NULL")) Then
                            Dim body = InlineFunction(r, args, session, scope)
                            repl = "__tablecall" & (tableCalls.Count + 1)
                            tableCalls.Add(repl & " AS MATERIALIZED (" & body & ")")
                        ElseIf r IsNot Nothing AndAlso r.Kind = "IF" Then
                            repl = "(" & InlineFunction(r, args, session, scope) & ")"
                        End If
                End Select
                If repl IsNot Nothing Then
                    If TextFunctions.Contains(t.Text) Then closedText = True
                    outp.Add(W(repl, t.Space))
                    lastClosedText = closedText
                    i = close + 1
                    Continue While
                End If
            End If

            outp.Add(t)
            If Not t.IsSym(")") Then lastClosedText = False
            i += 1
        End While
        If limits.ContainsKey(0) Then outp.AddRange(limits(0))
        Return TSql.Join(Plus(outp))
    End Function

    Private ReadOnly Boundaries As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "AND", "OR", "NOT", "AS", "FROM", "WHERE", "THEN", "ELSE", "WHEN", "END", "CASE", "SELECT", "BY", "ON", "IS", "IN",
        "LIKE", "BETWEEN", "SET", "VALUES", "DISTINCT", "TOP", "ALL", "ORDER", "GROUP", "HAVING", "UNION", "JOIN", "INNER",
        "LEFT", "RIGHT", "OUTER", "CROSS", "FULL", "INTO", "UPDATE", "DELETE", "INSERT", "EXISTS", "LIMIT", "ASC", "DESC",
        "WITH", "COLLATE", "ESCAPE", "EXCEPT", "INTERSECT", "OFFSET", "RETURN", "PRINT", "DEFAULT"}

    Private Function IsBoundary(ByVal item As List(Of Token)) As Boolean
        If item.Count <> 1 Then Return False
        Dim t = item(0)
        If t.Kind = TokKind.Sym Then Return t.Text <> "*" AndAlso t.Text <> "/" AndAlso t.Text <> "%" AndAlso t.Text <> "." AndAlso t.Text <> "||" AndAlso t.Text <> "&" AndAlso t.Text <> "|" AndAlso t.Text <> "^"
        Return t.Kind = TokKind.Word AndAlso Boundaries.Contains(t.Text)
    End Function

    ' T-SQL's + adds numbers, joins strings and adds days to a date: each a + b becomes TSQL_PLUS(a, b).
    Public Function Plus(ByVal toks As List(Of Token)) As List(Of Token)
        If Not toks.Any(Function(x) x.IsSym("+")) Then Return toks
        Dim items As New List(Of List(Of Token))
        Dim i = 0
        While i < toks.Count
            Dim t = toks(i)
            If t.IsSym("(") Then
                Dim c = TSql.Closing(toks, i)
                Dim group As New List(Of Token)
                group.Add(t)
                group.AddRange(Plus(toks.GetRange(i + 1, c - i - 1)))
                group.Add(toks(c))
                If items.Count > 0 AndAlso items(items.Count - 1).Count >= 1 AndAlso Not t.Space AndAlso
                   (items(items.Count - 1).Last.Kind = TokKind.Word OrElse items(items.Count - 1).Last.Kind = TokKind.Quoted) AndAlso Not IsBoundary(items(items.Count - 1)) Then
                    items(items.Count - 1).AddRange(group)
                Else
                    items.Add(group)
                End If
                i = c + 1
            ElseIf t.IsWord("CASE") Then
                Dim depth = 0, e = i
                For e = i To toks.Count - 1
                    If toks(e).IsWord("CASE") Then depth += 1
                    If toks(e).IsWord("END") Then
                        depth -= 1
                        If depth = 0 Then Exit For
                    End If
                Next
                If e >= toks.Count Then e = toks.Count - 1
                Dim group As New List(Of Token)
                group.Add(t)
                group.AddRange(Plus(toks.GetRange(i + 1, e - i - 1)))
                group.Add(toks(e))
                items.Add(group)
                i = e + 1
            ElseIf t.IsSym(".") AndAlso items.Count > 0 AndAlso i + 1 < toks.Count Then
                items(items.Count - 1).Add(t)
                items(items.Count - 1).Add(toks(i + 1))
                i += 2
            Else
                items.Add(New List(Of Token) From {t})
                i += 1
            End If
        End While
        Do
            Dim k = items.FindIndex(Function(it) it.Count = 1 AndAlso it(0).IsSym("+") AndAlso Not it(0).Text.StartsWith("+ "))
            If k < 0 Then Exit Do
            Dim st = k - 1
            Do While st >= 0
                If Not IsBoundary(items(st)) Then
                    st -= 1
                    Continue Do
                End If
                If items(st)(0).IsSym("-") Then
                    ' a minus of the chain (a - b + c) or a sign in front of the operand
                    If st > 0 AndAlso Not IsBoundary(items(st - 1)) Then
                        st -= 1
                        Continue Do
                    End If
                    st -= 1
                End If
                Exit Do
            Loop
            st += 1
            Dim en = k + 1
            If en < items.Count AndAlso items(en).Count = 1 AndAlso items(en)(0).IsSym("-") Then en += 1
            While en < items.Count AndAlso Not IsBoundary(items(en))
                en += 1
            End While
            en -= 1
            If st >= k OrElse en <= k Then
                ' a unary plus stays as it is
                items(k)(0) = New Token(TokKind.Sym, "+ ", items(k)(0).Space)
                Continue Do
            End If
            Dim merged As New List(Of Token)
            merged.Add(New Token(TokKind.Word, "TSQL_PLUS(", items(st)(0).Space))
            For j = st To k - 1
                merged.AddRange(items(j))
            Next
            merged.Add(S(","))
            For j = k + 1 To en
                merged.AddRange(items(j))
            Next
            merged.Add(S(")"))
            items.RemoveRange(st, en - st + 1)
            items.Insert(st, merged)
        Loop
        Dim r As New List(Of Token)
        For Each it In items
            r.AddRange(it)
        Next
        Return r
    End Function

    ' FROM a JOIN b JOIN c ON x ON y: T-SQL pairs the inner ON with the inner JOIN; SQLite takes that only in
    ' brackets: FROM a JOIN (b JOIN c ON x) ON y.
    Private ReadOnly FromEnds As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "OPTION", "FOR"}

    Private Function NestJoins(ByVal toks As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < toks.Count
            Dim t = toks(i)
            If t.IsSym("(") Then
                Dim c = TSql.Closing(toks, i)
                r.Add(t)
                r.AddRange(NestJoins(toks.GetRange(i + 1, c - i - 1)))
                If c < toks.Count AndAlso c > i Then r.Add(toks(c))
                i = c + 1
                Continue While
            End If
            r.Add(t)
            i += 1
            If t.IsWord("FROM") Then
                Dim e = i, depth = 0
                While e < toks.Count
                    If toks(e).IsSym("(") Then depth += 1
                    If toks(e).IsSym(")") Then depth -= 1
                    If depth < 0 OrElse (depth = 0 AndAlso (toks(e).IsSym(";") OrElse (toks(e).Kind = TokKind.Word AndAlso FromEnds.Contains(toks(e).Text)))) Then Exit While
                    e += 1
                End While
                Dim clause = toks.GetRange(i, e - i)
                Dim pos = 0
                Dim compound = False
                r.AddRange(JoinSource(clause, pos, compound, True))
                If pos < clause.Count Then r.AddRange(NestJoins(clause.GetRange(pos, clause.Count - pos)))
                i = e
            End If
        End While
        Return r
    End Function

    Private Function IsJoinStart(ByVal c As List(Of Token), ByVal pos As Integer) As Boolean
        Dim t = c(pos)
        Dim nx = If(pos + 1 < c.Count, c(pos + 1), S(""))
        Return t.IsWord("JOIN", "INNER", "CROSS", "FULL") OrElse (t.IsWord("LEFT", "RIGHT") AndAlso nx.IsWord("JOIN", "OUTER")) OrElse
               (t.IsWord("OUTER") AndAlso nx.IsWord("APPLY", "JOIN"))
    End Function

    ' Tokens from pos up to a join, ON or comma at depth 0 (brackets gone through NestJoins).
    Private Function UpToJoin(ByVal c As List(Of Token), ByRef pos As Integer, ByVal stopAtComma As Boolean) As List(Of Token)
        Dim r As New List(Of Token)
        While pos < c.Count
            If c(pos).IsSym("(") Then
                Dim e = TSql.Closing(c, pos)
                Dim inner = c.GetRange(pos + 1, e - pos - 1)
                r.Add(c(pos))
                If inner.Count > 0 AndAlso Not inner(0).IsWord("SELECT", "WITH") AndAlso inner.Any(Function(x) x.IsWord("JOIN")) Then
                    Dim p2 = 0
                    Dim cp = False
                    r.AddRange(JoinSource(inner, p2, cp, True))
                    If p2 < inner.Count Then r.AddRange(inner.GetRange(p2, inner.Count - p2))
                Else
                    r.AddRange(NestJoins(inner))
                End If
                r.Add(c(e))
                pos = e + 1
                Continue While
            End If
            If c(pos).IsWord("ON") OrElse IsJoinStart(c, pos) OrElse (stopAtComma AndAlso c(pos).IsSym(",")) Then Exit While
            r.Add(c(pos))
            pos += 1
        End While
        Return r
    End Function

    Private Function JoinSource(ByVal c As List(Of Token), ByRef pos As Integer, ByRef compound As Boolean, ByVal top As Boolean) As List(Of Token)
        Dim r = UpToJoin(c, pos, True)
        compound = False
        While pos < c.Count
            If IsJoinStart(c, pos) Then
                Dim noOn = c(pos).IsWord("CROSS") OrElse (c(pos).IsWord("OUTER") AndAlso pos + 1 < c.Count AndAlso c(pos + 1).IsWord("APPLY"))
                While pos < c.Count AndAlso c(pos).IsWord("INNER", "LEFT", "RIGHT", "FULL", "OUTER", "CROSS")
                    r.Add(c(pos))
                    pos += 1
                End While
                If pos < c.Count Then
                    r.Add(c(pos))
                    pos += 1
                End If
                Dim rc = False
                Dim right = JoinSource(c, pos, rc, False)
                If rc Then
                    r.Add(S("(", True))
                    r.AddRange(right)
                    r.Add(S(")"))
                Else
                    r.AddRange(right)
                End If
                If Not noOn AndAlso pos < c.Count AndAlso c(pos).IsWord("ON") Then
                    r.Add(c(pos))
                    pos += 1
                    r.AddRange(UpToJoin(c, pos, True))
                End If
                compound = True
            ElseIf top AndAlso c(pos).IsSym(",") Then
                r.Add(c(pos))
                pos += 1
                r.AddRange(UpToJoin(c, pos, True))
            Else
                Exit While
            End If
        End While
        Return r
    End Function

    ' T-SQL compares a number with a text as numbers (the text is converted); SQLite does so only next to a column. So a
    ' text variable compared with a numeric expression (ISNULL(ProjectID, 0) = @ProjectID), or a numeric variable with
    ' a text expression (LEFT(Konto, 3) = @Konto), gets the text side in CAST(... AS float).
    Private ReadOnly NumberFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "YEAR", "MONTH", "DAY", "DATEPART", "DATEDIFF", "LEN", "DATALENGTH", "COUNT", "SUM", "AVG", "ABS", "ROUND", "FLOOR",
        "CEILING", "CHARINDEX", "SIGN"}
    Private ReadOnly TextResultFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "LEFT", "RIGHT", "SUBSTRING", "LTRIM", "RTRIM", "UPPER", "LOWER", "REPLACE", "REPLICATE"}

    ' "n" for a numeric expression, "t" for a text one, "" when not known (a column keeps its own affinity).
    Private Function OperandKind(ByVal op As List(Of Token), ByVal scope As SqlSession.Scope) As String
        If op.Count = 1 Then
            If op(0).Kind = TokKind.Var AndAlso scope.Vars.ContainsKey(op(0).Text) Then
                Dim t = scope.Vars(op(0).Text).Column.SqlType
                If t = "nvarchar" OrElse t = "ntext" Then Return "t"
                If t = "datetime" OrElse t = "varbinary" OrElse t = "image" OrElse t = "uniqueidentifier" Then Return ""
                Return "n"
            End If
            If op(0).Kind = TokKind.Num Then Return "n"
            Return ""
        End If
        If op.Count < 3 OrElse op(0).Kind <> TokKind.Word OrElse Not op(1).IsSym("(") Then Return ""
        Dim inner = op.GetRange(2, op.Count - 3)
        If op(0).IsWord("CAST", "CONVERT") Then
            Dim typeText As String
            If op(0).IsWord("CONVERT") Then
                typeText = TSql.Join(TSql.SplitCommas(inner)(0), False)
            Else
                Dim k = inner.FindLastIndex(Function(x) x.IsWord("AS"))
                If k < 0 Then Return ""
                typeText = TSql.Join(inner.GetRange(k + 1, inner.Count - k - 1), False)
            End If
            Dim prec = 0, scale = 0
            Dim t = SqlValues.FromDeclared(typeText, prec, scale)
            If t = "nvarchar" Then Return "t"
            If t = "" OrElse t = "datetime" OrElse t = "ntext" OrElse t = "varbinary" OrElse t = "image" OrElse t = "uniqueidentifier" Then Return ""
            Return "n"
        End If
        If op(0).IsWord("ISNULL", "COALESCE") Then
            Dim args = TSql.SplitCommas(inner)
            Dim last = args(args.Count - 1)
            Return If(last.Count = 1 AndAlso last(0).Kind = TokKind.Num, "n", "")
        End If
        If NumberFunctions.Contains(op(0).Text) Then Return "n"
        If TextResultFunctions.Contains(op(0).Text) Then Return "t"
        Return ""
    End Function

    Private Function CompareAsNumbers(ByVal toks As List(Of Token), ByVal scope As SqlSession.Scope) As List(Of Token)
        If Not toks.Any(Function(x) x.Kind = TokKind.Var) Then Return toks
        Dim r As New List(Of Token)(toks)
        Dim k = 1
        While k < r.Count - 1
            Dim t = r(k)
            If Not (t.Kind = TokKind.Sym AndAlso (t.Text = "=" OrElse t.Text = "<>" OrElse t.Text = "!=" OrElse t.Text = "<" OrElse t.Text = ">" OrElse t.Text = "<=" OrElse t.Text = ">=")) Then
                k += 1
                Continue While
            End If
            ' the operand on the left: a token, or name( ... )
            Dim ls = k - 1
            If r(ls).IsSym(")") Then
                Dim depth = 0
                For j = ls To 0 Step -1
                    If r(j).IsSym(")") Then depth += 1
                    If r(j).IsSym("(") Then depth -= 1
                    If depth = 0 Then
                        ls = j
                        Exit For
                    End If
                Next
                If ls > 0 AndAlso r(ls - 1).Kind = TokKind.Word AndAlso Not (ls > 1 AndAlso r(ls - 2).IsSym(".")) Then ls -= 1 Else ls = -1
            ElseIf ls > 0 AndAlso r(ls - 1).IsSym(".") Then
                ls = -1
            End If
            ' the operand on the right
            Dim re = k + 1
            If r(re).Kind = TokKind.Word AndAlso re + 1 < r.Count AndAlso r(re + 1).IsSym("(") Then
                re = TSql.Closing(r, re + 1)
            ElseIf re + 1 < r.Count AndAlso r(re + 1).IsSym(".") Then
                re = -1
            End If
            If ls < 0 OrElse re < 0 Then
                k += 1
                Continue While
            End If
            Dim left = r.GetRange(ls, k - ls)
            Dim right = r.GetRange(k + 1, re - k)
            Dim lk = OperandKind(left, scope), rk = OperandKind(right, scope)
            Dim textSide = If(lk = "t" AndAlso rk = "n", left, If(lk = "n" AndAlso rk = "t", right, Nothing))
            If textSide Is Nothing OrElse Not (left.Count = 1 AndAlso left(0).Kind = TokKind.Var OrElse right.Count = 1 AndAlso right(0).Kind = TokKind.Var) Then
                k += 1
                Continue While
            End If
            Dim at = If(textSide Is left, ls, k + 1)
            Dim wrapped As New List(Of Token)
            wrapped.Add(W("CAST", textSide(0).Space))
            wrapped.Add(S("("))
            wrapped.AddRange(textSide)
            wrapped.Add(W("AS"))
            wrapped.Add(W("float"))
            wrapped.Add(S(")"))
            r.RemoveRange(at, textSide.Count)
            r.InsertRange(at, wrapped)
            k = If(textSide Is left, k + wrapped.Count - textSide.Count + 1, k + 1)
        End While
        Return r
    End Function

    ' T-SQL turns a text compared with a datetime column into a date: DatDok = '20240105' (or '2024-01-05', or the
    ' login's day-first '05.01.2024.', or BETWEEN '2024-01-01' AND '2024-01-31') finds the dates kept as
    ' '2024-01-05 00:00:00.000'. Such a literal next to a datetime column of the statement's tables is written in that form.
    Private ReadOnly DateLiteral As New Text.RegularExpressions.Regex("^\s*(\d{8}|\d{4}-\d\d-\d\d|\d{1,2}([./-])\d{1,2}\2\d{2}(\d\d)?\.?)([ T]\d{1,2}:\d\d(:\d\d(\.\d+)?)?)?\s*$")

    Private Function DateLiterals(ByVal toks As List(Of Token), ByVal session As SqlSession) As List(Of Token)
        If Not toks.Any(Function(x) x.Kind = TokKind.Str AndAlso DateLiteral.IsMatch(x.Text)) Then Return toks
        Dim tables As New List(Of String)
        For i = 1 To toks.Count - 1
            If toks(i).IsName AndAlso toks(i - 1).IsWord("FROM", "JOIN", "UPDATE", "INTO") AndAlso Not (i + 1 < toks.Count AndAlso toks(i + 1).IsSym("(")) Then tables.Add(toks(i).Text)
        Next
        If tables.Count = 0 Then Return toks
        Dim r As New List(Of Token)(toks)
        For i = 0 To r.Count - 1
            If r(i).Kind <> TokKind.Str OrElse Not DateLiteral.IsMatch(r(i).Text) Then Continue For
            ' the column: before a comparison, or before BETWEEN (for both of its ends)
            Dim j = i - 1
            If j >= 0 AndAlso r(j).IsWord("AND") AndAlso j - 2 >= 0 AndAlso r(j - 2).IsWord("BETWEEN") Then j -= 2
            Dim col As Token = Nothing
            If j >= 1 AndAlso (r(j).IsWord("BETWEEN") OrElse (r(j).Kind = TokKind.Sym AndAlso "=,<>,!=,<,>,<=,>=".Split(","c).Contains(r(j).Text))) AndAlso r(j - 1).IsName Then
                col = r(j - 1)
            ElseIf i + 2 < r.Count AndAlso r(i + 1).Kind = TokKind.Sym AndAlso "=,<>,!=,<,>,<=,>=".Split(","c).Contains(r(i + 1).Text) AndAlso r(i + 2).IsName Then
                col = If(i + 4 < r.Count AndAlso r(i + 3).IsSym("."), r(i + 4), r(i + 2))
            End If
            If col Is Nothing OrElse Not session.IsDateColumn(tables, col.Text) Then Continue For
            Dim d As DateTime
            Try
                d = SqlValues.ToDate(r(i).Text)
            Catch ex As Exception
                Continue For
            End Try
            r(i) = New Token(TokKind.Str, d.ToString(SqlValues.DateFormat, CultureInfo.InvariantCulture), r(i).Space)
        Next
        Return r
    End Function

    ' UPDATE t SET t.a = 1: SQLite takes only the bare column name on the left of SET's assignments.
    Private Function UnqualifySet(ByVal toks As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim depth = 0
        Dim inSet = False
        Dim startOfItem = False
        Dim i = 0
        While i < toks.Count
            Dim t = toks(i)
            If t.IsSym("(") Then depth += 1
            If t.IsSym(")") Then depth -= 1
            If depth = 0 AndAlso t.IsWord("SET") Then
                inSet = True
                startOfItem = True
                r.Add(t)
                i += 1
                Continue While
            End If
            If depth = 0 AndAlso t.IsWord("WHERE", "FROM", "OUTPUT") Then inSet = False
            If inSet AndAlso startOfItem AndAlso t.IsName AndAlso i + 3 < toks.Count AndAlso toks(i + 1).IsSym(".") AndAlso toks(i + 2).IsName AndAlso toks(i + 3).IsSym("=") Then
                r.Add(New Token(toks(i + 2).Kind, toks(i + 2).Text, t.Space))
                i += 3
                startOfItem = False
                Continue While
            End If
            startOfItem = inSet AndAlso depth = 0 AndAlso t.IsSym(",")
            r.Add(t)
            i += 1
        End While
        Return r
    End Function

    Private Function NextCastIsText(ByVal toks As List(Of Token), ByVal at As Integer) As Boolean
        If at + 1 >= toks.Count OrElse Not toks(at + 1).IsSym("(") Then Return False
        Dim close = TSql.Closing(toks, at + 1)
        Dim inner = toks.GetRange(at + 2, close - at - 2)
        If toks(at).IsWord("CONVERT") Then Return IsTextType(TSql.Join(TSql.SplitCommas(inner)(0), False))
        Dim k = inner.FindLastIndex(Function(x) x.IsWord("AS"))
        Return k >= 0 AndAlso IsTextType(TSql.Join(inner.GetRange(k + 1, inner.Count - k - 1), False))
    End Function

    Private Function GlobalVariable(ByVal t As Token, ByVal session As SqlSession, ByVal scope As SqlSession.Scope) As Token
        Dim v As String
        Select Case t.Upper
            Case "@@IDENTITY" : v = "last_insert_rowid()"
            Case "@@ROWCOUNT" : v = session.RowCount.ToString
            Case "@@TRANCOUNT" : v = session.TranCount.ToString
            ' These are always 0 in this stub. SQL Server gives the number of the last error, the
            ' status of the last FETCH and the current nesting level of procedures and triggers.
            Case "@@ERROR", "@@FETCH_STATUS", "@@NESTLEVEL" : v = "0"
            Case "@@SPID" : v = session.Spid.ToString
            Case "@@SERVERNAME", "@@SERVICENAME" : v = SqlValues.Literal(Environment.MachineName)
            Case "@@VERSION" : v = SqlValues.Literal("Microsoft SQL Server " & Databases.ServerVersion & " (stand-in on SQLite) on " & Environment.OSVersion.VersionString)
            ' The language is fixed here. SQL Server reports the session's current language, which
            ' SET LANGUAGE or the login's default can change.
            Case "@@LANGUAGE" : v = "'us_english'"
            ' Always 7 in this stub. SQL Server's value follows SET DATEFIRST and the session
            ' language, and DATEPART(weekday, ...) there depends on it.
            Case "@@DATEFIRST" : v = "7"
            Case "@@MAX_PRECISION" : v = "38"
            ' An unknown @@ name becomes NULL here. SQL Server rejects it as a variable that must
            ' be declared.
            Case Else : v = "NULL"
        End Select
        Return W(v, t.Space)
    End Function

    ' The body of an inline table-valued function with its parameters replaced by the call's arguments.
    Private Function InlineFunction(ByVal r As SqlSession.Routine, ByVal args As List(Of List(Of Token)), ByVal session As SqlSession, ByVal scope As SqlSession.Scope) As String
        Dim body As New List(Of Token)
        For Each t In r.Body
            Dim k = r.Params.FindIndex(Function(p) t.Kind = TokKind.Var AndAlso p.Name.Equals(t.Text, StringComparison.OrdinalIgnoreCase))
            If k >= 0 Then
                body.Add(S("(", t.Space))
                If k < args.Count AndAlso args(k).Count > 0 Then
                    body.AddRange(args(k))
                ElseIf r.Defaults.ContainsKey(r.Params(k).Name) Then
                    body.AddRange(r.Defaults(r.Params(k).Name))
                Else
                    body.Add(W("NULL"))
                End If
                body.Add(S(")"))
            Else
                body.Add(t)
            End If
        Next
        Return Dml(body, session, scope)
    End Function

    ' CREATE TABLE: IDENTITY columns become SQLite's INTEGER PRIMARY KEY AUTOINCREMENT, text columns compare
    ' without case as SQL Server's usual collation does, and storage options go.
    Public Function CreateTable(ByVal input As List(Of Token)) As String
        Dim toks = TSql.StripSchemas(input)
        Dim open = toks.FindIndex(Function(t) t.IsSym("("))
        If open < 0 Then Return TSql.Join(toks)
        Dim close = TSql.Closing(toks, open)
        Dim head = toks.GetRange(0, open)
        Dim temp = head.Any(Function(t) t.Kind = TokKind.Word AndAlso t.Text.StartsWith("#"))
        Dim defs = TSql.SplitCommas(toks.GetRange(open + 1, close - open - 1))
        Dim identityCol As String = Nothing
        For Each d In defs
            If d.Count > 1 AndAlso Not d(0).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") AndAlso d.Any(Function(t) t.IsWord("IDENTITY")) Then identityCol = d(0).Text
        Next
        Dim parts As New List(Of String)
        For Each d In defs
            If d.Count = 0 Then Continue For
            Dim isConstraint = d(0).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX")
            Dim cleaned = CleanOptions(d)
            If isConstraint Then
                Dim pk = cleaned.FindIndex(Function(t) t.IsWord("PRIMARY"))
                If pk >= 0 AndAlso identityCol IsNot Nothing Then
                    Dim cols = cleaned.Skip(pk).Where(Function(t) t.IsName AndAlso Not t.IsWord("PRIMARY", "KEY", "ASC", "DESC")).ToList
                    If cols.Count = 1 AndAlso cols(0).Text.Equals(identityCol, StringComparison.OrdinalIgnoreCase) Then Continue For
                    ' a key on other columns stays unique; the IDENTITY column is the row id
                    cleaned(pk) = W("UNIQUE", cleaned(pk).Space)
                    cleaned.RemoveAt(pk + 1)
                End If
                If cleaned.Any(Function(t) t.IsWord("INDEX")) Then Continue For
                parts.Add(TSql.Join(cleaned))
                Continue For
            End If
            ' a column: name type [options]
            Dim name = cleaned(0)
            Dim rest = cleaned.GetRange(1, cleaned.Count - 1)
            Dim typeEnd = 0
            If rest.Count > 0 AndAlso rest(0).IsName Then
                typeEnd = 1
                If rest.Count > 1 AndAlso rest(1).IsSym("(") Then typeEnd = TSql.Closing(rest, 1) + 1
            End If
            Dim typeText = RealAffinity(TSql.Join(rest.GetRange(0, typeEnd), False))
            Dim options = rest.GetRange(typeEnd, rest.Count - typeEnd)
            Dim sb As New StringBuilder(name.Sqlite)
            If name.Text.Equals(identityCol, StringComparison.OrdinalIgnoreCase) Then
                sb.Append(" INTEGER PRIMARY KEY AUTOINCREMENT")
                Dim o2 As New List(Of Token)
                Dim k = 0
                While k < options.Count
                    If options(k).IsWord("IDENTITY") Then
                        If k + 1 < options.Count AndAlso options(k + 1).IsSym("(") Then k = TSql.Closing(options, k + 1)
                    ElseIf options(k).IsWord("PRIMARY") Then
                        k += 1
                    ElseIf Not options(k).IsWord("NULL") AndAlso Not (options(k).IsWord("NOT") AndAlso k + 1 < options.Count AndAlso options(k + 1).IsWord("NULL")) Then
                        o2.Add(options(k))
                    ElseIf options(k).IsWord("NOT") Then
                        k += 1
                    End If
                    k += 1
                End While
                If o2.Count > 0 Then sb.Append(" " & DefaultsRewritten(o2))
            Else
                If typeText <> "" Then sb.Append(" " & typeText)
                Dim o = DefaultsRewritten(options)
                If o <> "" Then sb.Append(" " & o)
                If IsTextType(typeText) AndAlso Not options.Any(Function(t) t.IsWord("COLLATE")) Then sb.Append(" COLLATE NOCASE")
            End If
            parts.Add(sb.ToString)
        Next
        Dim headText = TSql.Join(head)
        If temp Then headText = System.Text.RegularExpressions.Regex.Replace(headText, "(?i)^CREATE\s+TABLE", "CREATE TEMP TABLE")
        Return headText & " (" & String.Join(", ", parts) & ")"
    End Function

    ' decimal, numeric and money keep fractions in SQLite only with REAL affinity ("decimal float(18, 2)"); with
    ' NUMERIC affinity 10.00 would be kept as the integer 10 and divide as one.
    Public Function RealAffinity(ByVal typeText As String) As String
        ' SQLite takes only numbers as a type's size: (max) becomes the largest size
        typeText = Text.RegularExpressions.Regex.Replace(typeText, "\(\s*max\s*\)", "(2147483647)", Text.RegularExpressions.RegexOptions.IgnoreCase)
        Dim m = Text.RegularExpressions.Regex.Match(typeText, "^\s*\[?(decimal|numeric|money|smallmoney|dec)\]?", Text.RegularExpressions.RegexOptions.IgnoreCase)
        If Not m.Success Then Return typeText
        ' In SQL Server, decimal, numeric and money are exact fixed-point types. Here, with REAL
        ' affinity, their values are kept as binary floating point, so sums of fractions can
        ' differ in the last digits.
        Return m.Groups(1).Value & " float" & typeText.Substring(m.Length)
    End Function

    ' The options of a column with their defaults in SQLite's words (GETDATE() and the like).
    Private Function DefaultsRewritten(ByVal options As List(Of Token)) As String
        Dim o As New List(Of Token)
        Dim k = 0
        While k < options.Count
            Dim t = options(k)
            If t.IsWord("GETDATE", "SYSDATETIME") AndAlso k + 2 < options.Count AndAlso options(k + 1).IsSym("(") AndAlso options(k + 2).IsSym(")") Then
                o.Add(W("(strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime'))", t.Space))
                k += 3
                Continue While
            End If
            o.Add(t)
            k += 1
        End While
        Return TSql.Join(o)
    End Function

    ' Drops what SQLite does not take: CLUSTERED, WITH (...), ON [PRIMARY], TEXTIMAGE_ON, NOT FOR REPLICATION, ROWGUIDCOL,
    ' and turns SQL Server collations into NOCASE.
    Public Function CleanOptions(ByVal toks As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim k = 0
        While k < toks.Count
            Dim t = toks(k)
            Dim nx = If(k + 1 < toks.Count, toks(k + 1), S(""))
            If t.IsWord("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE") Then
                k += 1
                Continue While
            End If
            If t.IsWord("WITH") AndAlso nx.IsSym("(") Then
                k = TSql.Closing(toks, k + 1) + 1
                Continue While
            End If
            If t.IsWord("WITH") AndAlso nx.IsWord("FILLFACTOR") Then
                k += 4
                Continue While
            End If
            If (t.IsWord("ON") OrElse t.IsWord("TEXTIMAGE_ON")) AndAlso nx.IsName AndAlso (nx.Text.Equals("PRIMARY", StringComparison.OrdinalIgnoreCase) OrElse t.IsWord("TEXTIMAGE_ON")) Then
                k += 2
                Continue While
            End If
            If t.IsWord("NOT") AndAlso nx.IsWord("FOR") Then
                k += 3
                Continue While
            End If
            If t.IsWord("COLLATE") Then
                r.Add(t)
                ' Any collation named after COLLATE, including case-sensitive or binary ones, is
                ' replaced by NOCASE here, so such a column compares without case. SQL Server
                ' keeps the declared collation.
                r.Add(W("NOCASE"))
                k += 2
                Continue While
            End If
            If t.IsWord("INCLUDE") AndAlso nx.IsSym("(") Then
                k = TSql.Closing(toks, k + 1) + 1
                Continue While
            End If
            r.Add(t)
            k += 1
        End While
        Return r
    End Function

    Public Function CreateIndex(ByVal input As List(Of Token)) As String
        Dim toks = CleanOptions(TSql.StripSchemas(input))
        ' cut a WHERE filter's trailing options already gone; SQLite takes the rest
        Return TSql.Join(toks)
    End Function

    ' ALTER TABLE: ADD columns go through one by one; constraints, defaults added later and ALTER COLUMN are
    ' left out (SQLite cannot add them to a table).
    Public Function AlterTable(ByVal input As List(Of Token)) As List(Of String)
        Dim toks = CleanOptions(TSql.StripSchemas(input))
        Dim list As New List(Of String)
        Dim k = 3
        While k < toks.Count AndAlso toks(k).IsWord("WITH", "CHECK", "NOCHECK")
            k += 1
        End While
        Dim table = toks(2).Sqlite
        If k >= toks.Count Then Return list
        Dim verb = toks(k)
        ' Only ADD of columns and DROP COLUMN produce statements. ALTER COLUMN, NOCHECK/CHECK
        ' CONSTRAINT, DROP CONSTRAINT and the rest return an empty list, so they have no effect
        ' here, while SQL Server applies them.
        If verb.IsWord("ADD") Then
            Dim rest = toks.GetRange(k + 1, toks.Count - k - 1)
            ' ADD CONSTRAINT, PRIMARY KEY, FOREIGN KEY, UNIQUE, CHECK or DEFAULT added to an
            ' existing table yield no statement in this stub. SQL Server creates the constraint,
            ' and it enforces it on later changes.
            If rest.Count > 0 AndAlso rest(0).IsWord("CONSTRAINT", "PRIMARY", "FOREIGN", "UNIQUE", "CHECK", "DEFAULT") Then Return list
            For Each col In TSql.SplitCommas(rest)
                If col.Count = 0 OrElse col(0).IsWord("CONSTRAINT", "PRIMARY", "FOREIGN", "UNIQUE", "CHECK") Then Continue For
                Dim typeText = If(col.Count > 1, col(1).Text, "")
                Dim colToks = New List(Of Token)(col)
                ' an IDENTITY column: SQLite adds no counting column, so the row id numbers the rows there are and a
                ' trigger each new row (the row id is what SCOPE_IDENTITY gives)
                Dim ident = colToks.FindIndex(Function(t) t.IsWord("IDENTITY"))
                If ident > 0 Then
                    Dim identEnd = If(ident + 1 < colToks.Count AndAlso colToks(ident + 1).IsSym("("), TSql.Closing(colToks, ident + 1), ident)
                    colToks.RemoveRange(ident, identEnd - ident + 1)
                End If
                If colToks.Count > 1 Then colToks(1) = New Token(TokKind.Word, RealAffinity(colToks(1).Text), colToks(1).Space)
                ' SQLite adds a NOT NULL column only with a default
                Dim nn = colToks.FindIndex(Function(t) t.IsWord("NOT"))
                ' NOT NULL without a DEFAULT is dropped, so the new column accepts NULL here. SQL
                ' Server refuses to add such a column to a table that already has rows, and it
                ' enforces NOT NULL afterwards.
                If nn > 0 AndAlso nn + 1 < colToks.Count AndAlso colToks(nn + 1).IsWord("NULL") AndAlso Not colToks.Any(Function(t) t.IsWord("DEFAULT")) Then colToks.RemoveRange(nn, 2)
                Dim sql = "ALTER TABLE " & table & " ADD COLUMN " & DefaultsRewritten(colToks)
                If IsTextType(typeText) AndAlso Not col.Any(Function(t) t.IsWord("COLLATE")) Then sql &= " COLLATE NOCASE"
                list.Add(sql)
                If ident > 0 Then
                    Dim c = col(0).Sqlite
                    list.Add("UPDATE " & table & " SET " & c & " = rowid")
                    list.Add("CREATE TRIGGER IF NOT EXISTS ""__identity_" & toks(2).Text & "_" & col(0).Text & """ AFTER INSERT ON " & table &
                             " FOR EACH ROW WHEN NEW." & c & " IS NULL BEGIN UPDATE " & table & " SET " & c & " = NEW.rowid WHERE rowid = NEW.rowid; END")
                End If
            Next
        ElseIf verb.IsWord("DROP") Then
            Dim rest = toks.GetRange(k + 1, toks.Count - k - 1)
            If rest.Count > 0 AndAlso rest(0).IsWord("COLUMN") Then
                For Each col In TSql.SplitCommas(rest.GetRange(1, rest.Count - 1))
                    list.Add("ALTER TABLE " & table & " DROP COLUMN " & TSql.Join(col))
                Next
            End If
        End If
        Return list
    End Function

End Module
