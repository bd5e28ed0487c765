' Stand-in for Microsoft SQL Server: the state of one login (current database, variables, transactions) and the running
' of T-SQL batches, RPC calls, stored procedures and functions on that database's SQLite file.
Public Class SqlSession

    <ThreadStatic> Public Shared Current As SqlSession

    Public Database As String
    Private ReadOnly initialDatabase As String
    Private conn As SqliteConnection
    Public ReadOnly User As String
    Public ReadOnly Host As String
    Public ReadOnly App As String
    Public ReadOnly Spid As Integer
    Public NoCount As Boolean
    Public FmtOnly As Boolean
    Public TranCount As Integer
    Public RowCount As Long
    Private tranId As Long
    Private Shared nextTranId As Long = 1
    Private Shared ReadOnly serviceStates As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private procDepth As Integer

    Public Sub New(ByVal database As String, ByVal user As String, ByVal host As String, ByVal app As String, ByVal spid As Integer)
        Me.User = user
        Me.Host = host
        Me.App = app
        Me.Spid = spid
        OpenDatabase(database)
        initialDatabase = Me.Database
    End Sub

    Private Sub OpenDatabase(ByVal name As String)
        If conn IsNot Nothing Then conn.Close()
        conn = Databases.Open(name)
        Database = If(name.Equals("master", StringComparison.OrdinalIgnoreCase), "master", name.ToUpperInvariant)
        For Each n In Databases.Names
            If n.Equals(name, StringComparison.OrdinalIgnoreCase) Then Database = n
        Next
        Using cmd = conn.CreateCommand
            ' Every object is listed in schema dbo (schema_id 1, uid 0), and only tables, views
            ' and stored routines appear, unlike SQL Server, whose catalog keeps each object's own
            ' schema and also lists keys, constraints and other objects.
            cmd.CommandText = "CREATE TEMP VIEW sysobjects AS SELECT CAST(name AS nvarchar) AS name, TSQL_ID(name) AS id, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS xtype, " &
                "CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS type, 0 AS uid, 0 AS parent_obj FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%' AND name <> '__procedures' " &
                "UNION ALL SELECT CAST(name AS nvarchar), TSQL_ID(name), CAST(kind AS nvarchar), CAST(kind AS nvarchar), 0, 0 FROM main.__procedures;" &
                "CREATE TEMP VIEW sys_objects AS SELECT name, id AS object_id, CAST(xtype AS nvarchar) AS type, CASE xtype WHEN 'U' THEN 'USER_TABLE' WHEN 'V' THEN 'VIEW' WHEN 'P' THEN 'SQL_STORED_PROCEDURE' WHEN 'FN' THEN 'SQL_SCALAR_FUNCTION' ELSE 'SQL_INLINE_TABLE_VALUED_FUNCTION' END AS type_desc, 1 AS schema_id, 0 AS parent_object_id FROM sysobjects;" &
                "CREATE TEMP VIEW sys_tables AS SELECT * FROM sys_objects WHERE type = 'U';" &
                "CREATE TEMP VIEW sys_views AS SELECT * FROM sys_objects WHERE type = 'V';" &
                "CREATE TEMP VIEW sys_procedures AS SELECT * FROM sys_objects WHERE type = 'P';" &
                "CREATE TEMP VIEW sys_columns AS SELECT TSQL_ID(m.name) AS object_id, CAST(p.name AS nvarchar) AS name, p.cid + 1 AS column_id, 1 - p.""notnull"" AS is_nullable FROM main.sqlite_master m, pragma_table_info(m.name) p WHERE m.type IN ('table','view');" &
                "CREATE TEMP VIEW syscolumns AS SELECT object_id AS id, name, column_id AS colid FROM sys_columns;" &
                "CREATE TEMP VIEW information_schema_tables AS SELECT '" & Database & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE xtype WHEN 'U' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM sysobjects WHERE xtype IN ('U','V');" &
                "CREATE TEMP VIEW information_schema_columns AS SELECT '" & Database & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, CAST(m.name AS nvarchar) AS TABLE_NAME, CAST(p.name AS nvarchar) AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, CASE p.""notnull"" WHEN 1 THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, lower(p.type) AS DATA_TYPE FROM main.sqlite_master m, pragma_table_info(m.name) p WHERE m.type IN ('table','view');" &
                "CREATE TEMP VIEW information_schema_routines AS SELECT '" & Database & "' AS ROUTINE_CATALOG, 'dbo' AS ROUTINE_SCHEMA, name AS ROUTINE_NAME, CASE kind WHEN 'P' THEN 'PROCEDURE' ELSE 'FUNCTION' END AS ROUTINE_TYPE, definition AS ROUTINE_DEFINITION FROM main.__procedures;" &
                "CREATE TEMP TABLE sysdatabases (name nvarchar(128) COLLATE NOCASE, dbid int);" &
                "CREATE TEMP VIEW sys_databases AS SELECT name, dbid AS database_id FROM sysdatabases;"
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub RefreshDatabaseList()
        Using cmd = conn.CreateCommand
            Dim sb As New StringBuilder("DELETE FROM temp.sysdatabases;")
            Dim i = 1
            For Each n In Databases.Names
                sb.Append("INSERT INTO temp.sysdatabases VALUES (" & SqlValues.Literal(n) & ", " & i & ");")
                i += 1
            Next
            cmd.CommandText = sb.ToString
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Close()
        Try
            If TranCount > 0 Then Exec("ROLLBACK")
        Catch ex As Exception
        End Try
        conn.Close()
    End Sub

    ' sp_reset_connection: an open transaction is rolled back and the login's database comes back.
    Public Sub Reset(ByVal w As TdsWriter)
        If TranCount > 0 Then
            Try
                Exec("ROLLBACK")
            Catch ex As Exception
            End Try
            TranCount = 0
        End If
        NoCount = False
        FmtOnly = False
        ' Only the transaction, NOCOUNT, FMTONLY and the database are put back. Temp tables and
        ' other session settings stay, unlike SQL Server's sp_reset_connection, which also drops
        ' the connection's temp tables.
        If Database <> initialDatabase Then OpenDatabase(initialDatabase)
    End Sub

    Private Sub Exec(ByVal sql As String)
        Using cmd = conn.CreateCommand
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#Region "Errors"

    Public Class TSqlError
        Inherits Exception
        Public ReadOnly Number As Integer
        Public ReadOnly Severity As Integer
        Public ReadOnly State As Integer
        Public Sub New(ByVal number As Integer, ByVal message As String, Optional ByVal severity As Integer = 16, Optional ByVal state As Integer = 1)
            MyBase.New(message)
            Me.Number = number
            Me.Severity = severity
            Me.State = state
        End Sub
    End Class

    Private Class ReturnSignal
        Inherits Exception
    End Class

    Private Class LoopSignal
        Inherits Exception
        Public ReadOnly IsBreak As Boolean
        Public Sub New(ByVal isBreak As Boolean)
            Me.IsBreak = isBreak
        End Sub
    End Class

    ' SQLite's message in SQL Server's words and numbers.
    Private Shared Function Translate(ByVal ex As Exception) As TSqlError
        If TypeOf ex Is TSqlError Then Return CType(ex, TSqlError)
        Dim m = ex.Message
        Dim p = m.IndexOf(vbLf)
        If p >= 0 AndAlso m.Length > p + 1 Then m = m.Substring(p + 1)
        m = m.Trim
        Dim low = m.ToLowerInvariant
        If low.Contains("no such table:") Then Return New TSqlError(208, "Invalid object name '" & After(m, "no such table:") & "'.")
        If low.Contains("no such column:") Then Return New TSqlError(207, "Invalid column name '" & After(m, "no such column:") & "'.")
        If low.Contains("has no column named") Then Return New TSqlError(207, "Invalid column name '" & After(m, "has no column named") & "'.")
        If low.Contains("ambiguous column name:") Then Return New TSqlError(209, "Ambiguous column name '" & After(m, "ambiguous column name:") & "'.")
        If low.Contains("values were supplied") OrElse low.Contains("values for") Then Return New TSqlError(213, "Column name or number of supplied values does not match table definition.")
        If low.Contains("no such function:") Then Return New TSqlError(195, "'" & After(m, "no such function:") & "' is not a recognized built-in function name.", 15)
        If low.Contains("unique constraint failed") Then Return New TSqlError(2627, "Violation of PRIMARY KEY or UNIQUE constraint. Cannot insert duplicate key (" & After(m, "failed:") & "). The statement has been terminated.", 14)
        If low.Contains("not null constraint failed") Then Return New TSqlError(515, "Cannot insert the value NULL into column '" & After(m, "failed:") & "'; column does not allow nulls. INSERT fails. The statement has been terminated.")
        If low.Contains("foreign key constraint failed") Then Return New TSqlError(547, "The statement conflicted with a FOREIGN KEY constraint. The statement has been terminated.")
        If low.Contains("already exists") Then Return New TSqlError(2714, "There is already an object named " & m & " in the database.")
        If low.Contains("incomplete input") Then Return New TSqlError(102, "Incorrect syntax near the end of the statement: it ends where a value or name is still needed.", 15)
        If low.Contains("syntax error") Then Return New TSqlError(102, "Incorrect syntax: " & m, 15)
        ' SQLite's busy wait ends here, after the busy timeout that Databases.Open sets, with
        ' error 1222. SQL Server, with its default LOCK_TIMEOUT of -1, waits for a lock without
        ' end.
        If low.Contains("database is locked") OrElse low.Contains("busy") Then Return New TSqlError(1222, "Lock request time out period exceeded.")
        ' A message not matched above keeps SQLite's wording under number 50000, the number SQL
        ' Server gives only to messages raised by RAISERROR or THROW.
        Return New TSqlError(50000, m)
    End Function

    Private Shared Function After(ByVal m As String, ByVal key As String) As String
        Dim p = m.IndexOf(key, StringComparison.OrdinalIgnoreCase)
        If p < 0 Then Return m
        Return m.Substring(p + key.Length).Trim
    End Function

#End Region

#Region "Scopes and variables"

    Public Class Variable
        Public Name As String
        Public Column As SqlColumn
        Public Value As Object = DBNull.Value
    End Class

    Public Class Scope
        Public Vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
        Public InProc As Boolean
        Public ProcName As String = ""
        Public ReturnValue As Object = Nothing
        Public ResultTableRows As Boolean

        Public Sub SetVar(ByVal name As String, ByVal value As Object)
            Dim v As Variable = Nothing
            If Not Vars.TryGetValue(name, v) Then Throw New TSqlError(137, "Must declare the scalar variable """ & name & """.", 15, 2)
            If value Is Nothing OrElse IsDBNull(value) Then
                v.Value = DBNull.Value
            Else
                v.Value = SqlValues.ConvertTo(value, v.Column.SqlType, v.Column.Scale)
            End If
        End Sub
    End Class

    ' A column type written in T-SQL: int, nvarchar(50), decimal(18,2) ...
    Private Shared Function ColumnOf(ByVal name As String, ByVal typeText As String) As SqlColumn
        Dim prec = 18, scale = 0
        Dim t = SqlValues.FromDeclared(typeText, prec, scale)
        If t = "" Then t = "nvarchar"
        Return New SqlColumn(name, t, prec, scale)
    End Function

#End Region

#Region "Batches and RPC"

    Public Sub ExecuteBatch(ByVal sql As String, ByVal w As TdsWriter)
        Current = Me
        Dim scope As New Scope
        For Each part In TSql.SplitGo(sql)
            If part.Trim = "" Then Continue For
            If Not RunText(part, scope, w) Then Exit For
        Next
    End Sub

    ' Runs one batch text; False when an error stopped it (the error is written).
    Private Function RunText(ByVal sql As String, ByVal scope As Scope, ByVal w As TdsWriter) As Boolean
        Try
            Dim stmts = TSql.Parse(TSql.Tokenize(sql))
            RunList(stmts, scope, w)
            Return True
        Catch ex As ReturnSignal
            Return True
        Catch ex As Exception
            Dim e = Translate(ex)
            w.ErrorMessage(e.Number, e.Message, e.Severity, e.State, scope.ProcName)
            w.Done(If(scope.InProc, &HFF, &HFD), TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
            Return False
        End Try
    End Function

    Public Sub ExecuteRpc(ByVal name As String, ByVal params As List(Of RpcParameter), ByVal w As TdsWriter)
        Current = Me
        Dim bare = name.Replace("[", "").Replace("]", "")
        If bare.Contains(".") Then bare = bare.Substring(bare.LastIndexOf("."c) + 1)
        Dim status = 0
        Dim outputs As New List(Of KeyValuePair(Of Integer, RpcParameter))
        Try
            If bare.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim scope As New Scope
                scope.InProc = True
                Dim sql = If(params.Count > 0, CStr(params(0).Value), "")
                For i = 2 To params.Count - 1
                    Dim v As New Variable With {.Name = params(i).Name, .Column = params(i).Column, .Value = params(i).Value}
                    scope.Vars(v.Name) = v
                Next
                If params.Count > 1 AndAlso Not IsDBNull(params(1).Value) Then DeclaredTypes(CStr(params(1).Value), scope)
                If Not RunText(sql, scope, w) Then status = 0
                For i = 2 To params.Count - 1
                    If params(i).IsOutput Then
                        params(i).Value = scope.Vars(params(i).Name).Value
                        outputs.Add(New KeyValuePair(Of Integer, RpcParameter)(i, params(i)))
                    End If
                Next
            Else
                Dim args As New List(Of KeyValuePair(Of String, Object))
                For Each p In params
                    args.Add(New KeyValuePair(Of String, Object)(p.Name, p.Value))
                Next
                Dim outs As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                Dim scope As New Scope
                scope.InProc = True
                status = CallProcedure(name, args, outs, scope, w)
                For i = 0 To params.Count - 1
                    If params(i).IsOutput AndAlso outs.ContainsKey(params(i).Name) Then
                        params(i).Value = outs(params(i).Name)
                        outputs.Add(New KeyValuePair(Of Integer, RpcParameter)(i, params(i)))
                    End If
                Next
            End If
        Catch ex As Exception
            Dim e = Translate(ex)
            w.ErrorMessage(e.Number, e.Message, e.Severity, e.State, bare)
            w.Done(&HFF, TdsWriter.DONE_ERROR Or TdsWriter.DONE_MORE, 0, 0)
            status = -6
        End Try
        w.ReturnStatus(status)
        For Each o In outputs
            w.ReturnValue(o.Key, o.Value.Name, o.Value.Column, o.Value.Value)
        Next
        w.Done(&HFE, If(w.HasError, TdsWriter.DONE_ERROR, 0), 0, 0)
    End Sub

    ' The types sp_executesql declares (@p1 int, @p2 nvarchar(50) OUTPUT) for parameters the client did not type.
    Private Sub DeclaredTypes(ByVal decl As String, ByVal scope As Scope)
        For Each part In TSql.SplitCommas(TSql.Tokenize(decl))
            If part.Count < 2 OrElse part(0).Kind <> TokKind.Var Then Continue For
            Dim typeToks = part.Skip(1).Where(Function(t) Not t.IsWord("OUTPUT", "OUT")).ToList
            Dim col = ColumnOf(part(0).Text, TSql.Join(typeToks, False))
            If Not scope.Vars.ContainsKey(part(0).Text) Then
                scope.Vars(part(0).Text) = New Variable With {.Name = part(0).Text, .Column = col}
            End If
        Next
    End Sub

#End Region

#Region "Transactions"

    Private Function TranBytes(ByVal id As Long) As Byte()
        Return BitConverter.GetBytes(id)
    End Function

    Public Sub BeginTransaction(ByVal w As TdsWriter)
        If TranCount = 0 Then
            ' BEGIN IMMEDIATE takes SQLite's write lock on the whole database file at once, so
            ' another session's BEGIN or write waits or fails with 1222 until this one ends,
            ' unlike SQL Server, which takes row and page locks only as statements run.
            Exec("BEGIN IMMEDIATE")
            tranId = Interlocked.Increment(nextTranId)
            w.EnvChangeBytes(8, TranBytes(tranId), Nothing)
        End If
        TranCount += 1
    End Sub

    Public Sub CommitTransaction(ByVal w As TdsWriter)
        If TranCount = 0 Then
            w.ErrorMessage(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            Return
        End If
        TranCount -= 1
        If TranCount = 0 Then
            Exec("COMMIT")
            w.EnvChangeBytes(9, Nothing, TranBytes(tranId))
        End If
    End Sub

    Public Sub RollbackTransaction(ByVal w As TdsWriter)
        If TranCount = 0 Then
            w.ErrorMessage(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
            Return
        End If
        TranCount = 0
        Exec("ROLLBACK")
        w.EnvChangeBytes(10, Nothing, TranBytes(tranId))
    End Sub

#End Region

#Region "Statements"

    Private Sub RunList(ByVal stmts As List(Of Stmt), ByVal scope As Scope, ByVal w As TdsWriter)
        For Each s In stmts
            RunStmt(s, scope, w)
        Next
    End Sub

    Private Sub RunStmt(ByVal s As Stmt, ByVal scope As Scope, ByVal w As TdsWriter)
        Select Case s.Kind
            Case "BLOCK"
                RunList(s.Body, scope, w)
            Case "IF"
                If Condition(s.Tokens, scope) Then
                    RunList(s.Body, scope, w)
                ElseIf s.ElseBody IsNot Nothing Then
                    RunList(s.ElseBody, scope, w)
                End If
            Case "WHILE"
                Dim guard = 0
                While Condition(s.Tokens, scope)
                    guard += 1
                    ' The loop is stopped after ten million turns with error 50000, unlike SQL
                    ' Server, which puts no cap on WHILE.
                    If guard > 10000000 Then Throw New TSqlError(50000, "WHILE loop did not end.")
                    Try
                        RunList(s.Body, scope, w)
                    Catch ex As LoopSignal
                        If ex.IsBreak Then Exit While
                    End Try
                End While
            Case "TRY"
                Try
                    RunList(s.Body, scope, w)
                Catch ex As ReturnSignal
                    Throw
                Catch ex As LoopSignal
                    Throw
                Catch ex As Exception
                    If s.ElseBody IsNot Nothing Then RunList(s.ElseBody, scope, w)
                End Try
            Case Else
                If s.Tokens.Count > 0 Then RunSimple(s.Tokens, scope, w)
        End Select
    End Sub

    Private Function DoneToken(ByVal scope As Scope) As Integer
        Return If(scope.InProc, &HFF, &HFD)
    End Function

    Private Sub RunSimple(ByVal toks As List(Of Token), ByVal scope As Scope, ByVal w As TdsWriter)
        Dim first = toks(0).Upper
        Dim second = If(toks.Count > 1, toks(1).Upper, "")
        Select Case first
            Case "USE"
                Dim name = toks(1).Text
                If Not Databases.Exists(name) Then Throw New TSqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
                ' USE is refused inside an open transaction because the SQLite connection is
                ' swapped for another file, unlike SQL Server, which allows changing database
                ' within a transaction.
                If TranCount > 0 Then Throw New TSqlError(3902, "USE is not allowed inside a transaction here.")
                Dim old = Database
                OpenDatabase(name)
                w.EnvChange(1, Database, old)
                w.Info(5701, "Changed database context to '" & Database & "'.")
                Return
            Case "CREATE", "ALTER", "DROP"
                If second = "DATABASE" Then
                    DatabaseStatement(first, toks(2).Text, w, scope)
                    Return
                End If
                If second = "PROC" OrElse second = "PROCEDURE" OrElse second = "FUNCTION" OrElse second = "TRIGGER" OrElse second = "VIEW" Then
                    If first = "DROP" Then
                        DropRoutine(second, toks)
                    Else
                        CreateRoutine(first, second, toks)
                    End If
                    Return
                End If
                If first = "CREATE" AndAlso (second = "TABLE") Then
                    RunSql(TSqlRewrite.CreateTable(toks), scope, w, False)
                    Dim named = TSql.StripSchemas(toks)
                    If named.Count > 2 AndAlso Not named(2).Text.StartsWith("#") Then DateTriggers(named(2).Text)
                    Return
                End If
                If first = "CREATE" AndAlso (second = "INDEX" OrElse second = "UNIQUE" OrElse second = "NONCLUSTERED" OrElse second = "CLUSTERED") Then
                    RunSql(TSqlRewrite.CreateIndex(toks), scope, w, False)
                    Return
                End If
                If first = "ALTER" AndAlso second = "TABLE" Then
                    For Each alterSql In TSqlRewrite.AlterTable(toks)
                        RunSql(alterSql, scope, w, False)
                    Next
                    ' an added datetime column keeps its values in the one text form too
                    Dim altered = TSql.StripSchemas(toks)
                    If altered.Count > 2 AndAlso Not altered(2).Text.StartsWith("#") Then DateTriggers(altered(2).Text)
                    Return
                End If
                If first = "DROP" AndAlso second = "INDEX" Then
                    Dim rest = TSql.StripSchemas(toks.GetRange(2, toks.Count - 2))
                    Dim idx = rest(rest.Count - 1)
                    ' IF EXISTS is always added, so dropping an index that is not there passes
                    ' silently, unlike SQL Server, which raises error 3701.
                    RunSql("DROP INDEX IF EXISTS " & idx.Sqlite, scope, w, False)
                    Return
                End If
                If first = "DROP" AndAlso second = "TABLE" Then
                    For Each part In TSql.SplitCommas(TSql.StripSchemas(toks.GetRange(2, toks.Count - 2)))
                        Dim table = TSql.Join(part)
                        If Not part(0).IsWord("IF") AndAlso Not ObjectExists(part(part.Count - 1).Text) Then Throw New TSqlError(3701, "Cannot drop the table '" & part(part.Count - 1).Text & "', because it does not exist or you do not have permission.", 11, 5)
                        RunSql("DROP TABLE " & table, scope, w, False)
                    Next
                    Return
                End If
            Case "SET"
                SetStatement(toks, scope)
                Return
            Case "DECLARE"
                DeclareStatement(toks, scope)
                Return
            Case "BEGIN"
                BeginTransaction(w)
                Return
            Case "COMMIT"
                CommitTransaction(w)
                Return
            Case "ROLLBACK"
                RollbackTransaction(w)
                Return
            Case "BACKUP"
                Backup(toks, scope, w)
                Return
            ' These are accepted and do nothing. SAVE TRANSACTION sets no savepoint, so a later
            ' ROLLBACK always undoes the whole transaction, unlike SQL Server, where ROLLBACK
            ' TRANSACTION with a savepoint name returns only to that point.
            Case "SAVE", "GRANT", "DBCC", "GO", "DENY", "REVOKE", "CHECKPOINT"
                Return
            Case "EXEC", "EXECUTE"
                ExecStatement(toks, scope, w)
                Return
            Case "PRINT"
                w.Info(0, SqlValues.ToText(Evaluate(toks.GetRange(1, toks.Count - 1), scope)), scope.ProcName)
                Return
            Case "RAISERROR"
                RaiseError(toks, scope, w)
                Return
            Case "RETURN"
                If toks.Count > 1 Then scope.ReturnValue = Evaluate(toks.GetRange(1, toks.Count - 1), scope)
                Throw New ReturnSignal
            Case "BREAK"
                Throw New LoopSignal(True)
            Case "CONTINUE"
                Throw New LoopSignal(False)
            Case "TRUNCATE"
                Dim rest = TSql.StripSchemas(toks.GetRange(2, toks.Count - 2))
                RunSql("DELETE FROM " & TSql.Join(rest), scope, w, False)
                Try
                    Exec("DELETE FROM sqlite_sequence WHERE name = " & SqlValues.Literal(rest(rest.Count - 1).Text))
                Catch ex As Exception
                End Try
                Return
            Case "SELECT"
                If SelectAssign(toks, scope) Then Return
            Case "INSERT"
                If second = "BULK" Then
                    Dim p = 2
                    Dim st = p
                    BareName(toks, p)
                    bulkTable = toks(p - 1).Text
                    bulkKeepNulls = toks.Any(Function(t) t.IsWord("KEEP_NULLS"))
                    Return
                End If
        End Select
        ' SET FMTONLY ON (a client asking only for the shape of the results) changes nothing
        If FmtOnly AndAlso (first = "INSERT" OrElse first = "UPDATE" OrElse first = "DELETE") Then Return
        RunSql(TSqlRewrite.Dml(toks, Me, scope), scope, w, True, toks)
    End Sub

    Private Sub DatabaseStatement(ByVal verb As String, ByVal name As String, ByVal w As TdsWriter, ByVal scope As Scope)
        Select Case verb
            Case "CREATE"
                ' Only the name is read; ON, LOG ON, COLLATE and any other clause after it are
                ' ignored, unlike SQL Server, which applies them.
                If Databases.Exists(name) Then Throw New TSqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
                Databases.Create(name)
            Case "DROP"
                If Not Databases.Exists(name) Then Throw New TSqlError(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.", 11)
                ' Only this session's own current database counts as in use; other sessions with
                ' the file open are not checked, unlike SQL Server, which refuses with 3702 while
                ' any connection uses the database.
                If name.Equals(Database, StringComparison.OrdinalIgnoreCase) Then Throw New TSqlError(3702, "Cannot drop database """ & name & """ because it is currently in use.")
                Databases.Drop(name)
                ForgetRoutines()
        End Select
    End Sub

    ' BACKUP DATABASE name TO DISK = 'file' [WITH ...]: a copy of the database's SQLite file.
    Private Sub Backup(ByVal toks As List(Of Token), ByVal scope As Scope, ByVal w As TdsWriter)
        Dim name = If(toks(2).Kind = TokKind.Var, SqlValues.ToText(scope.Vars(toks(2).Text).Value), toks(2).Text)
        Dim eq = toks.FindIndex(Function(t) t.IsSym("="))
        Dim withAt = toks.FindIndex(Function(t) t.IsWord("WITH"))
        If eq < 0 Then Throw New TSqlError(102, "Incorrect syntax near 'BACKUP'.", 15)
        Dim target = SqlValues.ToText(Evaluate(toks.GetRange(eq + 1, If(withAt > eq, withAt, toks.Count) - eq - 1), scope))
        If Not Databases.Exists(name) Then Throw New TSqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        Try
            If File.Exists(target) Then File.Delete(target)
            Using c = Databases.Open(name)
                Using cmd = c.CreateCommand
                    ' The backup is a SQLite copy of the file made by VACUUM INTO, not a SQL
                    ' Server backup set; the WITH options are not read.
                    cmd.CommandText = "VACUUM INTO @f"
                    cmd.Parameters.Add(New SqliteParameter("@f", target))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As TSqlError
            Throw
        Catch ex As Exception
            Throw New TSqlError(3201, "Cannot open backup device '" & target & "'. " & ex.Message)
        End Try
        w.Info(3014, "BACKUP DATABASE successfully processed (database " & name & ", file " & target & ").")
    End Sub

    ' Dates are kept as text that sorts ('yyyy-MM-dd HH:mm:ss.fff'); triggers bring any other form a datetime
    ' column is given ('20240105', '2024-01-05', ...) to that one, so that comparisons keep T-SQL's results.
    Private Sub DateTriggers(ByVal table As String)
        Dim cols As New List(Of String)
        Using cmd = conn.CreateCommand
            cmd.CommandText = "SELECT name, type FROM pragma_table_info(@t)"
            cmd.Parameters.Add(New SqliteParameter("@t", table))
            Using r = cmd.ExecuteReader
                While r.Read
                    Dim p = 0, sc = 0
                    If SqlValues.FromDeclared(r.GetString(1), p, sc) = "datetime" Then cols.Add(r.GetString(0))
                End While
            End Using
        End Using
        For Each c In cols
            Dim q = """" & c.Replace("""", """""") & """"
            Dim t = """" & table.Replace("""", """""") & """"
            For Each ev In {"INSERT", "UPDATE OF " & q}
                Dim name = """__date_" & table & "_" & c & If(ev = "INSERT", "_i", "_u") & """"
                Exec("CREATE TRIGGER IF NOT EXISTS " & name & " AFTER " & ev & " ON " & t & " FOR EACH ROW WHEN NEW." & q & " IS NOT NULL AND NEW." & q & " IS NOT TSQL_DATE(NEW." & q & ") " &
                     "BEGIN UPDATE " & t & " SET " & q & " = TSQL_DATE(NEW." & q & ") WHERE rowid = NEW.rowid; END")
            Next
        Next
    End Sub

    Private Function ObjectExists(ByVal name As String) As Boolean
        Using cmd = conn.CreateCommand
            cmd.CommandText = "SELECT COUNT(*) FROM (SELECT name FROM sysobjects UNION ALL SELECT name FROM sqlite_temp_master WHERE type = 'table') WHERE name = @n COLLATE NOCASE"
            cmd.Parameters.Add(New SqliteParameter("@n", name))
            Return CLng(cmd.ExecuteScalar) > 0
        End Using
    End Function

    Private Sub SetStatement(ByVal toks As List(Of Token), ByVal scope As Scope)
        If toks.Count < 2 Then Return
        If toks(1).Kind = TokKind.Var Then
            Dim name = toks(1).Text
            Dim op = toks(2).Text
            Dim value = Evaluate(toks.GetRange(3, toks.Count - 3), scope)
            If op <> "=" Then
                Dim cur = scope.Vars(name).Value
                Select Case op
                    Case "+=" : value = If(scope.Vars(name).Column.SqlType.Contains("char") OrElse scope.Vars(name).Column.SqlType = "ntext", CObj(SqlValues.ToText(cur) & SqlValues.ToText(value)), CObj(SqlValues.ToDouble(cur) + SqlValues.ToDouble(value)))
                    Case "-=" : value = SqlValues.ToDouble(cur) - SqlValues.ToDouble(value)
                    Case "*=" : value = SqlValues.ToDouble(cur) * SqlValues.ToDouble(value)
                    ' Division is done in floating point and only then given the variable's type,
                    ' unlike SQL Server, which divides two ints as integers.
                    Case "/=" : value = SqlValues.ToDouble(cur) / SqlValues.ToDouble(value)
                End Select
            End If
            scope.SetVar(name, value)
            Return
        End If
        Dim opt = toks(1).Upper
        Dim onOff = toks(toks.Count - 1).IsWord("ON")
        If opt = "NOCOUNT" Then NoCount = onOff
        ' Any other SET option (ANSI_NULLS, QUOTED_IDENTIFIER, LOCK_TIMEOUT, ROWCOUNT, TRANSACTION
        ' ISOLATION LEVEL ...) is accepted and has no effect, unlike SQL Server, which applies it.
        If opt = "FMTONLY" Then FmtOnly = onOff
    End Sub

    Private Sub DeclareStatement(ByVal toks As List(Of Token), ByVal scope As Scope)
        For Each part In TSql.SplitCommas(toks.GetRange(1, toks.Count - 1))
            If part.Count = 0 OrElse part(0).Kind <> TokKind.Var Then Continue For
            Dim eq = part.FindIndex(Function(t) t.IsSym("="))
            Dim typeToks = part.GetRange(1, If(eq < 0, part.Count, eq) - 1).Where(Function(t) Not t.IsWord("AS")).ToList
            If typeToks.Count > 0 AndAlso typeToks(0).IsWord("CURSOR", "TABLE") Then Throw New TSqlError(50000, "DECLARE " & typeToks(0).Upper & " is not supported by this server.")
            Dim v As New Variable With {.Name = part(0).Text, .Column = ColumnOf(part(0).Text, TSql.Join(typeToks, False))}
            scope.Vars(v.Name) = v
            If eq >= 0 Then scope.SetVar(v.Name, Evaluate(part.GetRange(eq + 1, part.Count - eq - 1), scope))
        Next
    End Sub

    Private Sub RaiseError(ByVal toks As List(Of Token), ByVal scope As Scope, ByVal w As TdsWriter)
        Dim inner = toks.GetRange(1, toks.Count - 1)
        If inner.Count > 0 AndAlso inner(0).IsSym("(") Then inner = inner.GetRange(1, TSql.Closing(inner, 0) - 1)
        Dim args = TSql.SplitCommas(inner)
        ' The first argument is always taken as the message text, so a message number is printed
        ' as text rather than looked up in sys.messages as SQL Server does.
        Dim msg = SqlValues.ToText(Evaluate(args(0), scope))
        Dim sev = If(args.Count > 1, CInt(SqlValues.ToDouble(Evaluate(args(1), scope))), 16)
        Dim state = If(args.Count > 2, CInt(SqlValues.ToDouble(Evaluate(args(2), scope))), 1)
        If args.Count > 3 Then
            Dim vals As New List(Of Object)
            For i = 3 To args.Count - 1
                vals.Add(Evaluate(args(i), scope))
            Next
            Dim k = 0
            ' Each placeholder takes the next argument's plain text; width, precision and flags
            ' are dropped, unlike SQL Server, which applies them as printf does.
            msg = Text.RegularExpressions.Regex.Replace(msg, "%[-+ 0#]*\d*(\.\d+)?[dsiuxX]", Function(m)
                                                                                           k += 1
                                                                                           Return If(k <= vals.Count, SqlValues.ToText(vals(k - 1)), m.Value)
                                                                                       End Function)
        End If
        If sev > 10 Then Throw New TSqlError(50000, msg, sev, state)
        w.Info(50000, msg, scope.ProcName)
    End Sub

    ' SELECT @a = expr, @b = expr FROM ... : assigns from the last row, sends no result.
    Private Function SelectAssign(ByVal toks As List(Of Token), ByVal scope As Scope) As Boolean
        Dim i = 1
        ' SELECT TOP n @a = ...: the TOP stays with the query
        If i < toks.Count AndAlso toks(i).IsWord("TOP") Then
            i += 1
            If i < toks.Count AndAlso toks(i).IsSym("(") Then i = TSql.Closing(toks, i)
            i += 1
        End If
        If Not (i + 1 < toks.Count AndAlso toks(i).Kind = TokKind.Var AndAlso toks(i + 1).IsSym("=")) Then Return False
        ' the select list ends at FROM at depth 0
        Dim depth = 0
        Dim stop1 = toks.Count
        For j = 1 To toks.Count - 1
            If toks(j).IsSym("(") Then depth += 1
            If toks(j).IsSym(")") Then depth -= 1
            If depth = 0 AndAlso toks(j).IsWord("FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION") Then
                stop1 = j
                Exit For
            End If
        Next
        Dim names As New List(Of String)
        Dim exprs As New List(Of Token)
        exprs.AddRange(toks.GetRange(0, i))
        Dim items = TSql.SplitCommas(toks.GetRange(i, stop1 - i))
        For k = 0 To items.Count - 1
            Dim it = items(k)
            If it.Count < 3 OrElse it(0).Kind <> TokKind.Var OrElse Not it(1).IsSym("=") Then Return False
            names.Add(it(0).Text)
            If k > 0 Then exprs.Add(New Token(TokKind.Sym, ",", False))
            exprs.AddRange(it.GetRange(2, it.Count - 2))
        Next
        exprs.AddRange(toks.GetRange(stop1, toks.Count - stop1))
        Dim rs = Query(TSqlRewrite.Dml(exprs, Me, scope), scope, exprs)
        If rs.Rows.Count > 0 Then
            Dim last = rs.Rows(rs.Rows.Count - 1)
            For k = 0 To names.Count - 1
                scope.SetVar(names(k), last(k))
            Next
        End If
        RowCount = rs.Rows.Count
        Return True
    End Function

#End Region

#Region "Running SQL on SQLite"

    Public Class ResultSet
        Public Columns As New List(Of SqlColumn)
        Public Rows As New List(Of Object())
        Public Affected As Integer
    End Class

    Private Function NewCommand(ByVal sql As String, ByVal scope As Scope, ByVal toks As List(Of Token)) As SqliteCommand
        Dim cmd = conn.CreateCommand
        cmd.CommandText = sql
        If scope IsNot Nothing Then
            Dim used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each t In TSql.Tokenize(sql)
                If t.Kind = TokKind.Var AndAlso Not t.Text.StartsWith("@@") Then used.Add(t.Text)
            Next
            For Each name In used
                Dim v As Variable = Nothing
                If Not scope.Vars.TryGetValue(name, v) Then Throw New TSqlError(137, "Must declare the scalar variable """ & name & """.", 15, 2)
                cmd.Parameters.Add(New SqliteParameter(name.ToLowerInvariant, SqlValues.ToSqlite(v.Value)))
            Next
        End If
        If sql.IndexOf("sysdatabases", StringComparison.OrdinalIgnoreCase) >= 0 OrElse sql.IndexOf("sys_databases", StringComparison.OrdinalIgnoreCase) >= 0 Then RefreshDatabaseList()
        Return cmd
    End Function

    Private Shared Function ReadValue(ByVal r As SqliteDataReader, ByVal i As Integer) As Object
        Try
            Return r.GetValue(i)
        Catch ex As Exception
        End Try
        Try
            Return r.GetString(i)
        Catch ex As Exception
        End Try
        Try
            Return r.GetDouble(i)
        Catch ex As Exception
        End Try
        Try
            Return r.GetInt64(i)
        Catch ex As Exception
        End Try
        Return DBNull.Value
    End Function

    ' Runs a statement and reads all its rows, typing each column from its declared type, else from its values.
    Public Function Query(ByVal sql As String, ByVal scope As Scope, Optional ByVal toks As List(Of Token) = Nothing) As ResultSet
        Dim rs As New ResultSet
        Try
            Using cmd = NewCommand(sql, scope, toks)
                Using r = cmd.ExecuteReader
                    Dim n = r.FieldCount
                    Dim declared(n - 1) As String
                    For i = 0 To n - 1
                        Dim prec = 18, scale = 0
                        Dim decl = ""
                        Try
                            decl = r.GetDataTypeName(i)
                        Catch ex As Exception
                        End Try
                        declared(i) = SqlValues.FromDeclared(decl, prec, scale)
                        ' SQLite names a repeated column of a bracketed join "name:1"; SQL Server repeats the name
                        Dim colName = r.GetName(i)
                        Dim m = Text.RegularExpressions.Regex.Match(colName, "^(.+):\d+$")
                        If m.Success AndAlso rs.Columns.Any(Function(c) c.Name.Equals(m.Groups(1).Value, StringComparison.OrdinalIgnoreCase)) Then colName = m.Groups(1).Value
                        rs.Columns.Add(New SqlColumn(colName, declared(i), prec, scale))
                        ' CREATE TABLE gives an IDENTITY column this declared type (and T-SQL scripts write int)
                        rs.Columns(i).Identity = decl = "INTEGER"
                    Next
                    While r.Read
                        Dim row(n - 1) As Object
                        For i = 0 To n - 1
                            row(i) = ReadValue(r, i)
                        Next
                        rs.Rows.Add(row)
                    End While
                    ' a column of CAST, CONVERT or a variable has its T-SQL type (a literal's or a function's type
                    ' only serves when no row comes back: the rows of a UNION's other parts may be wider)
                    Dim listTypes = If(toks Is Nothing, Nothing, SelectListTypes(toks, scope))
                    If listTypes IsNot Nothing AndAlso listTypes.Count = n Then
                        For i = 0 To n - 1
                            If declared(i) <> "" OrElse listTypes(i) = "" Then Continue For
                            If Not listTypes(i).StartsWith("!") AndAlso rs.Rows.Count > 0 Then Continue For
                            Dim prec = 18, scale = 0
                            declared(i) = SqlValues.FromDeclared(listTypes(i).TrimStart("!"c), prec, scale)
                            rs.Columns(i).SqlType = declared(i)
                            rs.Columns(i).Precision = prec
                            rs.Columns(i).Scale = scale
                        Next
                    End If
                    rs.Affected = r.RecordsAffected
                    For i = 0 To n - 1
                        Dim c = rs.Columns(i)
                        If declared(i) = "" Then
                            Dim t = ""
                            For Each row In rs.Rows
                                If IsDBNull(row(i)) Then Continue For
                                Dim vt = SqlValues.FromValue(row(i))
                                If t = "" OrElse t = vt Then
                                    t = vt
                                ElseIf (t = "int" AndAlso vt = "bigint") OrElse (t = "bigint" AndAlso vt = "int") Then
                                    t = "bigint"
                                ElseIf (t = "int" OrElse t = "bigint" OrElse t = "float") AndAlso (vt = "int" OrElse vt = "bigint" OrElse vt = "float") Then
                                    t = "float"
                                Else
                                    t = "nvarchar"
                                End If
                            Next
                            ' A column with no rows, or only nulls, and no declared or known type
                            ' goes out as int, whatever type SQL Server would give that
                            ' expression.
                            c.SqlType = If(t = "", "int", t)
                            If c.SqlType = "decimal" Then c.Precision = 38 : c.Scale = 4
                        End If
                        If c.SqlType = "nvarchar" Then
                            For Each row In rs.Rows
                                If Not IsDBNull(row(i)) AndAlso SqlValues.ToText(row(i)).Length > 4000 Then
                                    ' A text value longer than 4000 characters turns the whole
                                    ' column into ntext, unlike SQL Server, whose column type does
                                    ' not change with the values returned.
                                    c.SqlType = "ntext"
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                End Using
            End Using
        Catch ex As SqliteException
            Throw Translate(ex)
        End Try
        Return rs
    End Function

    ' The T-SQL type of each item of a SELECT's list that is a CAST, a CONVERT, a variable, a literal or a known
    ' function ("" for others), "!" in front where the type holds for every row (CAST, CONVERT and variables outside a
    ' UNION); Nothing when the statement is no SELECT or its list has a *.
    Private Shared Function SelectListTypes(ByVal toks As List(Of Token), ByVal scope As Scope) As List(Of String)
        If toks.Count = 0 OrElse Not toks(0).IsWord("SELECT") Then Return Nothing
        Dim i = 1
        If i < toks.Count AndAlso toks(i).IsWord("DISTINCT", "ALL") Then i += 1
        If i < toks.Count AndAlso toks(i).IsWord("TOP") Then
            i += 1
            If i < toks.Count AndAlso toks(i).IsSym("(") Then i = TSql.Closing(toks, i)
            i += 1
            If i < toks.Count AndAlso toks(i).IsWord("PERCENT") Then i += 1
            If i + 1 < toks.Count AndAlso toks(i).IsWord("WITH") AndAlso toks(i + 1).IsWord("TIES") Then i += 2
        End If
        Dim e = i, depth = 0
        While e < toks.Count
            If toks(e).IsSym("(") Then depth += 1
            If toks(e).IsSym(")") Then depth -= 1
            If depth = 0 AndAlso toks(e).IsWord("FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "INTO") Then Exit While
            e += 1
        End While
        Dim union = False
        depth = 0
        For Each x In toks
            If x.IsSym("(") Then depth += 1
            If x.IsSym(")") Then depth -= 1
            If depth = 0 AndAlso x.IsWord("UNION", "EXCEPT", "INTERSECT") Then union = True
        Next
        Dim types As New List(Of String)
        For Each item In TSql.SplitCommas(toks.GetRange(i, e - i))
            If item.Count = 0 OrElse item(item.Count - 1).IsSym("*") Then Return Nothing
            Dim ex = item
            Dim asAt = -1
            depth = 0
            For k = 0 To item.Count - 1
                If item(k).IsSym("(") Then depth += 1
                If item(k).IsSym(")") Then depth -= 1
                If depth = 0 AndAlso item(k).IsWord("AS") Then asAt = k
            Next
            If asAt > 0 Then
                ex = item.GetRange(0, asAt)
            ElseIf item.Count > 2 AndAlso item(0).IsName AndAlso item(1).IsSym("=") Then
                ex = item.GetRange(2, item.Count - 2)
            ElseIf item.Count > 1 AndAlso item(item.Count - 1).IsName AndAlso (item(item.Count - 2).IsSym(")") OrElse item(item.Count - 2).Kind = TokKind.Num OrElse item(item.Count - 2).Kind = TokKind.Str) Then
                ex = item.GetRange(0, item.Count - 1)
            End If
            Dim t = ""
            If ex.Count = 1 AndAlso ex(0).Kind = TokKind.Num AndAlso Not ex(0).Text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then
                Dim p = ex(0).Text.IndexOf("."c)
                If p >= 0 AndAlso Not ex(0).Text.ToLowerInvariant.Contains("e") Then
                    Dim scale = ex(0).Text.Length - p - 1
                    t = "decimal(38," & scale & ")"
                ElseIf p < 0 AndAlso ex(0).Text.Length < 10 Then
                    t = "int"
                End If
            ElseIf ex.Count = 1 AndAlso ex(0).Kind = TokKind.Str Then
                t = "nvarchar"
            ElseIf ex.Count = 1 AndAlso ex(0).Kind = TokKind.Var AndAlso scope IsNot Nothing AndAlso scope.Vars.ContainsKey(ex(0).Text) Then
                Dim c = scope.Vars(ex(0).Text).Column
                t = "!" & c.SqlType & If(c.SqlType = "decimal" OrElse c.SqlType = "numeric", "(" & c.Precision & "," & c.Scale & ")", "")
            ElseIf ex.Count > 3 AndAlso ex(0).IsWord("CAST", "TRY_CAST", "CONVERT", "TRY_CONVERT") AndAlso ex(1).IsSym("(") AndAlso TSql.Closing(ex, 1) = ex.Count - 1 Then
                Dim inner = ex.GetRange(2, ex.Count - 3)
                If ex(0).IsWord("CONVERT", "TRY_CONVERT") Then
                    t = TSql.Join(TSql.SplitCommas(inner)(0), False)
                Else
                    Dim k = inner.FindLastIndex(Function(x) x.IsWord("AS"))
                    If k >= 0 Then t = TSql.Join(inner.GetRange(k + 1, inner.Count - k - 1), False)
                End If
                If t <> "" AndAlso Not union Then t = "!" & t
            ElseIf ex.Count = 3 AndAlso ex(0).IsWord("GETDATE", "GETUTCDATE", "SYSDATETIME") Then
                t = "datetime"
            ElseIf ex.Count > 2 AndAlso ex(1).IsSym("(") AndAlso TSql.Closing(ex, 1) = ex.Count - 1 Then
                If ex(0).IsWord("LEFT", "RIGHT", "SUBSTRING", "LTRIM", "RTRIM", "UPPER", "LOWER", "REPLACE", "STR", "SPACE", "REPLICATE", "DATENAME") Then t = "nvarchar"
                If ex(0).IsWord("COUNT", "LEN", "CHARINDEX", "DATEDIFF", "DATEPART", "YEAR", "MONTH", "DAY") Then t = "int"
            End If
            types.Add(t)
        Next
        Return types
    End Function

    ' Runs a rewritten statement: a result goes to the client as metadata, rows and DONE; a change counts its rows.
    Private Sub RunSql(ByVal sql As String, ByVal scope As Scope, ByVal w As TdsWriter, ByVal countRows As Boolean, Optional ByVal toks As List(Of Token) = Nothing)
        If sql Is Nothing OrElse sql.Trim = "" Then Return
        Dim rs = Query(sql, scope, toks)
        If rs.Columns.Count > 0 Then
            w.ColumnMetadata(rs.Columns)
            If Not FmtOnly Then
                For Each row In rs.Rows
                    w.Row(rs.Columns, row)
                Next
            End If
            RowCount = rs.Rows.Count
            w.Done(DoneToken(scope), TdsWriter.DONE_MORE Or If(NoCount, 0, TdsWriter.DONE_COUNT), &HC1, rs.Rows.Count)
        ElseIf countRows Then
            RowCount = Math.Max(0, rs.Affected)
            Dim first = If(toks IsNot Nothing AndAlso toks.Count > 0, toks(0).Upper, "")
            If first = "INSERT" OrElse first = "UPDATE" OrElse first = "DELETE" OrElse first = "WITH" OrElse first = "MERGE" Then
                w.Done(DoneToken(scope), TdsWriter.DONE_MORE Or If(NoCount, 0, TdsWriter.DONE_COUNT), If(first = "INSERT", &HC3, If(first = "DELETE", &HC4, &HC5)), RowCount)
            End If
        End If
    End Sub

    ' The value of a T-SQL expression.
    Public Function Evaluate(ByVal toks As List(Of Token), ByVal scope As Scope) As Object
        If toks.Count = 0 Then Return DBNull.Value
        If toks.Count = 1 Then
            Dim t = toks(0)
            If t.Kind = TokKind.Str Then Return t.Text
            If t.Kind = TokKind.Var AndAlso Not t.Text.StartsWith("@@") AndAlso scope.Vars.ContainsKey(t.Text) Then Return scope.Vars(t.Text).Value
            If t.IsWord("NULL") Then Return DBNull.Value
        End If
        Dim sel As New List(Of Token)
        sel.Add(New Token(TokKind.Word, "SELECT", False))
        sel.AddRange(toks)
        Dim rs = Query(TSqlRewrite.Dml(sel, Me, scope), scope, sel)
        If rs.Rows.Count = 0 OrElse rs.Columns.Count = 0 Then Return DBNull.Value
        Return rs.Rows(0)(0)
    End Function

    Private Function Condition(ByVal toks As List(Of Token), ByVal scope As Scope) As Boolean
        Dim e As New List(Of Token)
        e.Add(New Token(TokKind.Word, "CASE", False))
        e.Add(New Token(TokKind.Word, "WHEN", True))
        e.AddRange(toks)
        e.Add(New Token(TokKind.Word, "THEN", True))
        e.Add(New Token(TokKind.Num, "1", True))
        e.Add(New Token(TokKind.Word, "ELSE", True))
        e.Add(New Token(TokKind.Num, "0", True))
        e.Add(New Token(TokKind.Word, "END", True))
        Dim v = Evaluate(e, scope)
        Return Not IsDBNull(v) AndAlso SqlValues.ToDouble(v) <> 0
    End Function

#End Region

#Region "Bulk load"

    Private bulkTable As String
    Private bulkKeepNulls As Boolean

    ' The rows of a bulk load (after INSERT BULK): COLMETADATA, ROW tokens, DONE.
    Public Sub BulkLoad(ByVal body() As Byte, ByVal w As TdsWriter)
        Current = Me
        Dim count = 0
        Try
            If bulkTable Is Nothing Then Throw New TSqlError(4804, "The bulk load has no INSERT BULK before it.")
            Dim r As New TdsReader(body)
            Dim cols As List(Of TdsType) = Nothing
            Dim own = TranCount = 0
            If own Then Exec("BEGIN IMMEDIATE")
            Try
                Do While r.Pos < body.Length
                    Dim token = r.Byte1
                    If token = &H81 Then
                        cols = r.ColumnMetadata
                    ElseIf token = &HD1 Then
                        ' Without KEEP_NULLS a null takes the column's default: the column is left out of the row's INSERT
                        Dim vals = cols.Select(Function(c) SqlValues.ToSqlite(r.Value(c, True))).ToList
                        Dim given = Enumerable.Range(0, cols.Count).Where(Function(i) bulkKeepNulls OrElse Not IsDBNull(vals(i))).ToList
                        Using cmd = conn.CreateCommand
                            cmd.CommandText = "INSERT INTO """ & bulkTable & """ (" & String.Join(", ", given.Select(Function(i) """" & cols(i).Column.Name & """")) & ") VALUES (" &
                                              String.Join(", ", given.Select(Function(i) "@p" & i)) & ")"
                            For Each i In given
                                cmd.Parameters.Add(New SqliteParameter("@p" & i, vals(i)))
                            Next
                            cmd.ExecuteNonQuery()
                        End Using
                        count += 1
                    Else
                        Exit Do
                    End If
                Loop
                If own Then Exec("COMMIT")
            Catch
                If own Then Exec("ROLLBACK")
                Throw
            End Try
            w.Done(&HFD, TdsWriter.DONE_COUNT, 0, count)
        Catch ex As Exception
            Dim e = Translate(ex)
            w.ErrorMessage(e.Number, e.Message, e.Severity, e.State)
            w.Done(&HFD, TdsWriter.DONE_ERROR, 0, 0)
        End Try
        bulkTable = Nothing
    End Sub

#End Region

#Region "Procedures and functions"

    Public Class Routine
        Public Name As String
        Public Kind As String
        Public Params As New List(Of Variable)
        Public Defaults As New Dictionary(Of String, List(Of Token))(StringComparer.OrdinalIgnoreCase)
        Public Outputs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Public Body As New List(Of Token)
        Public Returns As SqlColumn
        Private parsed As List(Of Stmt)

        Public ReadOnly Property Statements As List(Of Stmt)
            Get
                If parsed Is Nothing Then parsed = TSql.Parse(Body)
                Return parsed
            End Get
        End Property
    End Class

    Private Shared Function BareName(ByVal toks As List(Of Token), ByRef pos As Integer) As String
        Dim name = toks(pos).Text
        pos += 1
        While pos + 1 < toks.Count AndAlso toks(pos).IsSym(".")
            name = toks(pos + 1).Text
            pos += 2
        End While
        Return name
    End Function

    Private Sub CreateRoutine(ByVal verb As String, ByVal kindWord As String, ByVal toks As List(Of Token))
        ForgetRoutines()
        Dim pos = 2
        Dim name = BareName(toks, pos)
        If kindWord = "VIEW" Then
            Dim asAt = toks.FindIndex(pos, Function(t) t.IsWord("AS"))
            Dim body = toks.GetRange(asAt + 1, toks.Count - asAt - 1)
            If verb = "ALTER" Then Exec("DROP VIEW IF EXISTS """ & name & """")
            Exec("CREATE VIEW """ & name & """ AS " & TSqlRewrite.Dml(body, Me, Nothing))
            Return
        End If
        ' CREATE and ALTER TRIGGER are accepted and store nothing, so no trigger ever runs, unlike
        ' SQL Server, which creates the trigger.
        If kindWord = "TRIGGER" Then Return
        Dim kind = If(kindWord = "FUNCTION", "FN", "P")
        If kind = "FN" Then
            Dim r = ParseRoutine(name, TSql.Join(toks, False), kind)
            kind = r.Kind
        End If
        Dim exists = ObjectExists(name)
        If verb = "CREATE" AndAlso exists Then Throw New TSqlError(2714, "There is already an object named '" & name & "' in the database.")
        If verb = "ALTER" AndAlso Not exists Then Throw New TSqlError(208, "Invalid object name '" & name & "'.")
        Using cmd = conn.CreateCommand
            cmd.CommandText = "INSERT OR REPLACE INTO __procedures (name, kind, definition) VALUES (@n, @k, @d)"
            cmd.Parameters.Add(New SqliteParameter("@n", name))
            cmd.Parameters.Add(New SqliteParameter("@k", kind))
            cmd.Parameters.Add(New SqliteParameter("@d", TSql.Join(toks, False)))
            cmd.ExecuteNonQuery()
        End Using
        ForgetRoutines()
    End Sub

    Private Sub DropRoutine(ByVal kindWord As String, ByVal toks As List(Of Token))
        ForgetRoutines()
        Dim pos = 2
        Dim ifExists = False
        If toks(pos).IsWord("IF") Then
            ifExists = True
            pos += 2
        End If
        Dim name = BareName(toks, pos)
        If kindWord = "VIEW" Then
            If Not ifExists AndAlso Not ObjectExists(name) Then Throw New TSqlError(3701, "Cannot drop the view '" & name & "', because it does not exist or you do not have permission.", 11, 5)
            Exec("DROP VIEW IF EXISTS """ & name & """")
            Return
        End If
        ' DROP TRIGGER does nothing and raises no error, even without IF EXISTS and for a name
        ' that does not exist, unlike SQL Server, which raises 3701.
        If kindWord = "TRIGGER" Then Return
        Using cmd = conn.CreateCommand
            cmd.CommandText = "DELETE FROM __procedures WHERE name = @n"
            cmd.Parameters.Add(New SqliteParameter("@n", name))
            If cmd.ExecuteNonQuery() = 0 AndAlso Not ifExists Then Throw New TSqlError(3701, "Cannot drop the " & If(kindWord = "FUNCTION", "function", "procedure") & " '" & name & "', because it does not exist or you do not have permission.", 11, 5)
        End Using
    End Sub

    ' Routines as read and parsed, by database file and name (Nothing for a name that is none); emptied whenever a
    ' routine is created, changed or dropped.
    Private Shared ReadOnly routineCache As New Dictionary(Of String, Routine)

    Private Shared Sub ForgetRoutines()
        SyncLock routineCache
            routineCache.Clear()
        End SyncLock
    End Sub

    ' Whether one of the tables has a datetime column of that name.
    Public Function IsDateColumn(ByVal tables As IEnumerable(Of String), ByVal column As String) As Boolean
        For Each t In tables
            Using cmd = conn.CreateCommand
                cmd.CommandText = "SELECT type FROM pragma_table_info(@t) WHERE name = @c COLLATE NOCASE"
                cmd.Parameters.Add(New SqliteParameter("@t", t))
                cmd.Parameters.Add(New SqliteParameter("@c", column))
                Dim decl = cmd.ExecuteScalar
                Dim p = 0, sc = 0
                If decl IsNot Nothing AndAlso Not IsDBNull(decl) AndAlso SqlValues.FromDeclared(CStr(decl), p, sc) = "datetime" Then Return True
            End Using
        Next
        Return False
    End Function

    ' The stored routine of that name (kind P, FN or IF), or Nothing.
    Public Function FindRoutine(ByVal name As String) As Routine
        Dim key = Databases.FileOf(Database) & "|" & name.ToLowerInvariant
        SyncLock routineCache
            If routineCache.ContainsKey(key) Then Return routineCache(key)
        End SyncLock
        Dim r = ReadRoutine(name)
        SyncLock routineCache
            routineCache(key) = r
        End SyncLock
        Return r
    End Function

    Private Function ReadRoutine(ByVal name As String) As Routine
        Using cmd = conn.CreateCommand
            cmd.CommandText = "SELECT definition, kind FROM __procedures WHERE name = @n"
            cmd.Parameters.Add(New SqliteParameter("@n", name))
            Using r = cmd.ExecuteReader
                If Not r.Read Then Return Nothing
                Return ParseRoutine(name, r.GetString(0), r.GetString(1))
            End Using
        End Using
    End Function

    Private Shared Function ParseRoutine(ByVal name As String, ByVal definition As String, ByVal kind As String) As Routine
        Dim toks = TSql.Tokenize(definition)
        Dim r As New Routine With {.Name = name, .Kind = kind}
        Dim pos = 2
        BareName(toks, pos)
        ' parameters: up to AS (procedures) or RETURNS (functions), maybe in brackets
        Dim stopAt = pos
        Dim depth = 0
        While stopAt < toks.Count
            If toks(stopAt).IsSym("(") Then depth += 1
            If toks(stopAt).IsSym(")") Then depth -= 1
            If depth = 0 AndAlso toks(stopAt).IsWord("AS", "RETURNS", "WITH") Then Exit While
            stopAt += 1
        End While
        Dim paramToks = toks.GetRange(pos, stopAt - pos)
        If paramToks.Count > 0 AndAlso paramToks(0).IsSym("(") AndAlso TSql.Closing(paramToks, 0) = paramToks.Count - 1 Then paramToks = paramToks.GetRange(1, paramToks.Count - 2)
        For Each part In TSql.SplitCommas(paramToks)
            If part.Count = 0 OrElse part(0).Kind <> TokKind.Var Then Continue For
            Dim eq = part.FindIndex(Function(t) t.IsSym("="))
            Dim typeEnd = If(eq < 0, part.Count, eq)
            Dim typeToks = part.GetRange(1, typeEnd - 1).Where(Function(t) Not t.IsWord("OUTPUT", "OUT", "AS", "READONLY")).ToList
            Dim v As New Variable With {.Name = part(0).Text, .Column = ColumnOf(part(0).Text, TSql.Join(typeToks, False))}
            r.Params.Add(v)
            If part.Any(Function(t) t.IsWord("OUTPUT", "OUT")) Then r.Outputs.Add(v.Name)
            If eq >= 0 Then r.Defaults(v.Name) = part.GetRange(eq + 1, part.Count - eq - 1).Where(Function(t) Not t.IsWord("OUTPUT", "OUT")).ToList
        Next
        pos = stopAt
        If pos < toks.Count AndAlso toks(pos).IsWord("RETURNS") Then
            pos += 1
            If toks(pos).IsWord("TABLE") Then
                r.Kind = "IF"
                pos += 1
            Else
                Dim st = pos
                While pos < toks.Count AndAlso Not toks(pos).IsWord("AS", "WITH", "BEGIN")
                    pos += 1
                End While
                r.Returns = ColumnOf("", TSql.Join(toks.GetRange(st, pos - st), False))
                r.Kind = "FN"
            End If
        End If
        While pos < toks.Count AndAlso toks(pos).IsWord("WITH")
            pos += 1
            While pos < toks.Count AndAlso Not toks(pos).IsWord("AS", "BEGIN")
                pos += 1
            End While
        End While
        If pos < toks.Count AndAlso toks(pos).IsWord("AS") Then pos += 1
        r.Body = toks.GetRange(pos, toks.Count - pos)
        If r.Kind = "IF" Then
            ' RETURN ( SELECT ... ) or RETURN SELECT ...
            Dim b = r.Body
            If b.Count > 0 AndAlso b(0).IsWord("RETURN") Then b = b.GetRange(1, b.Count - 1)
            If b.Count > 0 AndAlso b(0).IsSym("(") AndAlso TSql.Closing(b, 0) = b.Count - 1 Then b = b.GetRange(1, b.Count - 2)
            r.Body = b
        End If
        Return r
    End Function

    Private Function NewRoutineScope(ByVal r As Routine) As Scope
        Dim scope As New Scope With {.InProc = True, .ProcName = r.Name}
        For Each p In r.Params
            scope.Vars(p.Name) = New Variable With {.Name = p.Name, .Column = p.Column}
        Next
        Return scope
    End Function

    ' EXEC [@rc =] name args | EXEC (@sql) | EXEC ('sql')
    Private Sub ExecStatement(ByVal toks As List(Of Token), ByVal scope As Scope, ByVal w As TdsWriter)
        Dim pos = 1
        If pos < toks.Count AndAlso toks(pos).IsSym("(") Then
            Dim inner = toks.GetRange(pos + 1, TSql.Closing(toks, pos) - pos - 1)
            Dim sql = SqlValues.ToText(Evaluate(inner, scope))
            Dim sub1 As New Scope With {.InProc = scope.InProc}
            If Not RunText(sql, sub1, w) Then Throw New TSqlError(50000, "The dynamic statement failed.")
            Return
        End If
        Dim rcVar As String = Nothing
        If toks(pos).Kind = TokKind.Var AndAlso pos + 1 < toks.Count AndAlso toks(pos + 1).IsSym("=") Then
            rcVar = toks(pos).Text
            pos += 2
        End If
        Dim name As String
        If toks(pos).Kind = TokKind.Var Then
            name = SqlValues.ToText(scope.Vars(toks(pos).Text).Value)
            pos += 1
        Else
            ' name, db.schema.name, db..name or ..name
            Dim st = pos
            While pos < toks.Count AndAlso (toks(pos).IsSym(".") OrElse (toks(pos).IsName AndAlso (pos = st OrElse toks(pos - 1).IsSym("."))))
                pos += 1
            End While
            name = TSql.Join(toks.GetRange(st, pos - st), False)
        End If
        Dim args As New List(Of KeyValuePair(Of String, Object))
        Dim outMap As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim posIndex = 0
        For Each part In TSql.SplitCommas(toks.GetRange(pos, toks.Count - pos))
            If part.Count = 0 Then Continue For
            Dim isOut = part(part.Count - 1).IsWord("OUTPUT", "OUT")
            If isOut Then part = part.GetRange(0, part.Count - 1)
            Dim pname = ""
            If part.Count > 2 AndAlso part(0).Kind = TokKind.Var AndAlso part(1).IsSym("=") Then
                pname = part(0).Text
                part = part.GetRange(2, part.Count - 2)
            End If
            Dim value As Object
            If part.Count = 1 AndAlso part(0).IsWord("DEFAULT") Then
                value = Nothing
            ElseIf part.Count = 1 AndAlso part(0).Kind = TokKind.Word AndAlso Not part(0).IsWord("NULL") Then
                value = part(0).Text
            Else
                value = Evaluate(part, scope)
            End If
            If pname = "" Then pname = "#" & posIndex
            If isOut AndAlso part.Count = 1 AndAlso part(0).Kind = TokKind.Var Then outMap(pname) = part(0).Text
            args.Add(New KeyValuePair(Of String, Object)(pname, value))
            posIndex += 1
        Next
        Dim outs As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim inner2 As New Scope With {.InProc = True}
        Dim rc = CallProcedure(name, args, outs, inner2, w)
        For Each kv In outMap
            If outs.ContainsKey(kv.Key) Then scope.SetVar(kv.Value, outs(kv.Key))
        Next
        If rcVar IsNot Nothing Then scope.SetVar(rcVar, rc)
    End Sub

    ' Calls a system procedure or a stored procedure; args named "@x" or positional "#n"; returns the return status.
    Public Function CallProcedure(ByVal name As String, ByVal args As List(Of KeyValuePair(Of String, Object)), ByVal outs As Dictionary(Of String, Object), ByVal scope As Scope, ByVal w As TdsWriter) As Integer
        Dim bare = name.Replace("[", "").Replace("]", "")
        If bare.Contains(".") Then bare = bare.Substring(bare.LastIndexOf("."c) + 1)
        Dim sys = SystemProcedure(bare.ToLowerInvariant, args, scope, w)
        If sys IsNot Nothing Then Return CInt(sys)
        Dim r = FindRoutine(bare)
        If r Is Nothing OrElse r.Kind <> "P" Then Throw New TSqlError(2812, "Could not find stored procedure '" & name & "'.")
        procDepth += 1
        If procDepth > 32 Then
            procDepth = 0
            Throw New TSqlError(217, "Maximum stored procedure, function, trigger, or view nesting level exceeded (limit 32).")
        End If
        Try
            Dim inner = NewRoutineScope(r)
            Dim given As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim i = 0
            For Each a In args
                Dim pname = a.Key
                ' A positional argument after a named one takes the parameter at its own position
                ' in the list; SQL Server refuses that order with error 119.
                If pname.StartsWith("#") OrElse pname = "" Then
                    If i >= r.Params.Count Then Throw New TSqlError(8144, "Procedure or function " & r.Name & " has too many arguments specified.")
                    pname = r.Params(i).Name
                End If
                i += 1
                If Not inner.Vars.ContainsKey(pname) Then Throw New TSqlError(8145, pname & " is not a parameter for procedure " & r.Name & ".")
                If a.Value Is Nothing Then Continue For
                inner.SetVar(pname, a.Value)
                given.Add(pname)
            Next
            For Each p In r.Params
                If given.Contains(p.Name) Then Continue For
                If r.Defaults.ContainsKey(p.Name) Then
                    inner.SetVar(p.Name, Evaluate(r.Defaults(p.Name), inner))
                ElseIf Not r.Outputs.Contains(p.Name) Then
                    Throw New TSqlError(201, "Procedure or function '" & r.Name & "' expects parameter '" & p.Name & "', which was not supplied.", 16, 4)
                End If
            Next
            Dim saveNoCount = NoCount
            Try
                RunList(r.Statements, inner, w)
            Catch ex As ReturnSignal
            Finally
                NoCount = saveNoCount
            End Try
            For Each a In args
                Dim pname = a.Key
                If pname.StartsWith("#") Then pname = r.Params(CInt(pname.Substring(1))).Name
                If r.Outputs.Contains(pname) Then outs(a.Key) = inner.Vars(pname).Value
            Next
            If inner.ReturnValue IsNot Nothing AndAlso Not IsDBNull(inner.ReturnValue) Then Return CInt(SqlValues.ToDouble(inner.ReturnValue))
            Return 0
        Finally
            procDepth -= 1
        End Try
    End Function

    ' A stored scalar function, called from inside a statement.
    Public Function CallScalarFunction(ByVal name As String, ByVal args() As Object) As Object
        Dim r = FindRoutine(name)
        If r Is Nothing Then Throw New TSqlError(4121, "Cannot find either column ""dbo"" or the user-defined function or aggregate ""dbo." & name & """, or the name is ambiguous.")
        Dim inner = NewRoutineScope(r)
        ' Extra arguments are ignored and missing ones take their default or stay null, unlike SQL
        ' Server, which wants exactly one argument per parameter (DEFAULT written out) and raises
        ' an error otherwise.
        For i = 0 To r.Params.Count - 1
            If i < args.Length Then
                inner.SetVar(r.Params(i).Name, args(i))
            ElseIf r.Defaults.ContainsKey(r.Params(i).Name) Then
                inner.SetVar(r.Params(i).Name, Evaluate(r.Defaults(r.Params(i).Name), inner))
            End If
        Next
        Dim w As New TdsWriter
        Try
            RunList(r.Statements, inner, w)
        Catch ex As ReturnSignal
        End Try
        If inner.ReturnValue Is Nothing OrElse IsDBNull(inner.ReturnValue) Then Return DBNull.Value
        If r.Returns IsNot Nothing Then Return SqlValues.ConvertTo(inner.ReturnValue, r.Returns.SqlType, r.Returns.Scale)
        Return inner.ReturnValue
    End Function

    ' The system procedures the program calls, answered with this stand-in's own facts; Nothing when not one of them.
    Private Function SystemProcedure(ByVal name As String, ByVal args As List(Of KeyValuePair(Of String, Object)), ByVal scope As Scope, ByVal w As TdsWriter) As Object
        Dim rs As New ResultSet
        Select Case name
            Case "xp_msver"
                rs.Columns.Add(New SqlColumn("Index", "smallint"))
                rs.Columns.Add(New SqlColumn("Name", "nvarchar"))
                rs.Columns.Add(New SqlColumn("Internal_Value", "int"))
                rs.Columns.Add(New SqlColumn("Character_Value", "nvarchar"))
                Dim sqliteVersion = ""
                Using cmd = conn.CreateCommand
                    cmd.CommandText = "SELECT sqlite_version()"
                    sqliteVersion = CStr(cmd.ExecuteScalar)
                End Using
                Dim facts As New List(Of Object())
                facts.Add(New Object() {1, "ProductName", DBNull.Value, "SQL Server stand-in on SQLite " & sqliteVersion})
                facts.Add(New Object() {2, "ProductVersion", 9 * 65536, Databases.ServerVersion})
                facts.Add(New Object() {3, "Language", 1033, "English (United States)"})
                facts.Add(New Object() {4, "Platform", DBNull.Value, Environment.OSVersion.Platform.ToString})
                facts.Add(New Object() {5, "Comments", DBNull.Value, "Data folder " & Program.DataFolder})
                facts.Add(New Object() {8, "FileVersion", DBNull.Value, GetType(SqlSession).Assembly.GetName.Version.ToString})
                facts.Add(New Object() {9, "InternalName", DBNull.Value, "SqlServer"})
                facts.Add(New Object() {13, "WindowsVersion", DBNull.Value, Environment.OSVersion.VersionString})
                facts.Add(New Object() {14, "ProcessorCount", Environment.ProcessorCount, CStr(Environment.ProcessorCount)})
                facts.Add(New Object() {16, "ProcessorType", DBNull.Value, If(Environment.Is64BitOperatingSystem, "x64", "x86")})
                For Each f In facts
                    Dim want = If(args.Count > 0 AndAlso args(0).Value IsNot Nothing, SqlValues.ToText(args(0).Value), "")
                    If want = "" OrElse want.Equals(CStr(f(1)), StringComparison.OrdinalIgnoreCase) Then rs.Rows.Add(f)
                Next
            Case "sp_helpserver"
                For Each c In {"name", "network_name", "status", "id", "collation_name"}
                    rs.Columns.Add(New SqlColumn(c, "nvarchar"))
                Next
                rs.Columns.Add(New SqlColumn("connect_timeout", "int"))
                rs.Columns.Add(New SqlColumn("query_timeout", "int"))
                ' One fixed row for the local machine, unlike SQL Server, which also lists linked
                ' and remote servers.
                rs.Rows.Add(New Object() {Environment.MachineName, Environment.MachineName, "rpc,rpc out,use remote collation", "0", DBNull.Value, 0, 0})
            Case "xp_servicecontrol"
                Dim action = If(args.Count > 0, SqlValues.ToText(args(0).Value).ToUpperInvariant, "QUERYSTATE")
                Dim service = If(args.Count > 1, SqlValues.ToText(args(1).Value), "MSSQLServer")
                Dim state As String = Nothing
                SyncLock serviceStates
                    ' The state is only remembered in this process and shared by all sessions:
                    ' START and STOP start or stop nothing, unlike SQL Server, where
                    ' xp_servicecontrol controls the real service.
                    If Not serviceStates.TryGetValue(service, state) Then state = If(service.Equals("MSSQLServer", StringComparison.OrdinalIgnoreCase) OrElse service.Equals("MSSQLSERVER", StringComparison.OrdinalIgnoreCase), "Running.", "Stopped.")
                    Select Case action
                        Case "START" : serviceStates(service) = "Running." : state = "Running."
                        Case "STOP" : serviceStates(service) = "Stopped." : state = "Stopped."
                    End Select
                End SyncLock
                rs.Columns.Add(New SqlColumn("Current Service State", "nvarchar"))
                rs.Rows.Add(New Object() {state})
            Case "sp_who", "sp_who2"
                For Each c In {"spid", "status", "loginame", "hostname", "dbname", "cmd"}
                    rs.Columns.Add(New SqlColumn(c, If(c = "spid", "smallint", "nvarchar")))
                Next
                ' Only the calling session's row is returned, unlike SQL Server, which lists every
                ' session.
                rs.Rows.Add(New Object() {Spid, "runnable", User, Host, Database, "SELECT"})
            Case "sp_databases"
                rs.Columns.Add(New SqlColumn("DATABASE_NAME", "nvarchar"))
                rs.Columns.Add(New SqlColumn("DATABASE_SIZE", "int"))
                rs.Columns.Add(New SqlColumn("REMARKS", "nvarchar"))
                For Each n In Databases.Names
                    rs.Rows.Add(New Object() {n, CInt(New FileInfo(Databases.FileOf(n)).Length \ 1024), DBNull.Value})
                Next
            Case "sp_tablecollations_100", "sp_tablecollations_90", "sp_tablecollations"
                Dim table = SqlValues.ToText(args(0).Value).Replace("[", "").Replace("]", "")
                If table.Contains(".") Then table = table.Substring(table.LastIndexOf("."c) + 1)
                rs.Columns.Add(New SqlColumn("colid", "int"))
                rs.Columns.Add(New SqlColumn("name", "nvarchar"))
                rs.Columns.Add(New SqlColumn("tds_collation", "varbinary"))
                rs.Columns.Add(New SqlColumn("collation_name", "nvarchar"))
                Using cmd = conn.CreateCommand
                    cmd.CommandText = "SELECT cid, name, type FROM pragma_table_info(@t)"
                    cmd.Parameters.Add(New SqliteParameter("@t", table))
                    Using r = cmd.ExecuteReader
                        While r.Read
                            Dim p = 0, sc = 0
                            Dim t = SqlValues.FromDeclared(r.GetString(2), p, sc)
                            Dim isText = t = "nvarchar" OrElse t = "ntext"
                            ' Every nvarchar or ntext column reports the one collation
                            ' SQL_Latin1_General_CP1_CI_AS, unlike SQL Server, where each column
                            ' keeps the collation it was created with.
                            rs.Rows.Add(New Object() {r.GetInt32(0) + 1, r.GetString(1), If(isText, CObj(TdsWriter.Collation), DBNull.Value), If(isText, CObj("SQL_Latin1_General_CP1_CI_AS"), DBNull.Value)})
                        End While
                    End Using
                End Using
            Case "sp_reset_connection"
                Reset(w)
                Return 0
            Case "sp_executesql"
                Dim sql = SqlValues.ToText(args(0).Value)
                Dim inner As New Scope With {.InProc = True}
                If args.Count > 1 AndAlso args(1).Value IsNot Nothing AndAlso Not IsDBNull(args(1).Value) Then DeclaredTypes(SqlValues.ToText(args(1).Value), inner)
                For i = 2 To args.Count - 1
                    If inner.Vars.ContainsKey(args(i).Key) Then inner.SetVar(args(i).Key, args(i).Value)
                Next
                If Not RunText(sql, inner, w) Then Throw New TSqlError(50000, "The dynamic statement failed.")
                Return 0
            Case Else
                Return Nothing
        End Select
        w.ColumnMetadata(rs.Columns)
        For Each row In rs.Rows
            w.Row(rs.Columns, row)
        Next
        w.Done(&HFF, TdsWriter.DONE_MORE Or TdsWriter.DONE_COUNT, &HC1, rs.Rows.Count)
        Return 0
    End Function

#End Region

End Class
