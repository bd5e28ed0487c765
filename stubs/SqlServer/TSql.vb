' Stand-in for Microsoft SQL Server: reads T-SQL into tokens and statements (with IF/ELSE, WHILE, BEGIN/END and
' TRY/CATCH blocks) and joins tokens back into text.
Public Enum TokKind
    Word
    Quoted
    Str
    Num
    Var
    Sym
End Enum

Public Class Token
    Public Kind As TokKind
    Public Text As String
    Public Space As Boolean
    Public Unicode As Boolean

    Public Sub New(ByVal kind As TokKind, ByVal text As String, ByVal space As Boolean)
        Me.Kind = kind
        Me.Text = text
        Me.Space = space
    End Sub

    Public Function IsWord(ByVal ParamArray words() As String) As Boolean
        If Kind <> TokKind.Word Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public Function IsSym(ByVal s As String) As Boolean
        Return Kind = TokKind.Sym AndAlso Text = s
    End Function

    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.Quoted
        End Get
    End Property

    Public ReadOnly Property Upper As String
        Get
            Return Text.ToUpperInvariant
        End Get
    End Property

    ' The token as T-SQL writes it.
    Public Function Source() As String
        Select Case Kind
            Case TokKind.Quoted : Return "[" & Text.Replace("]", "]]") & "]"
            Case TokKind.Str : Return If(Unicode, "N", "") & "'" & Text.Replace("'", "''") & "'"
            Case Else : Return Text
        End Select
    End Function

    ' The token as SQLite reads it.
    Public Function Sqlite() As String
        Select Case Kind
            Case TokKind.Quoted
                ' in brackets SQLite never takes an unknown name for a string, as it does with "name"
                If Not Text.Contains("]") Then Return "[" & Text & "]"
                Return """" & Text.Replace("""", """""") & """"
            Case TokKind.Str : Return "'" & Text.Replace("'", "''") & "'"
            Case TokKind.Num
                ' An odd count of hex digits is padded with a 0 at the end, so 0x123 becomes
                ' X'1230'. SQL Server pads at the front and reads the same literal as 0x0123.
                If Text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return "X'" & Text.Substring(2) & If(Text.Length Mod 2 = 1, "0", "") & "'"
                Return Text
            Case TokKind.Word
                If Text.StartsWith("#") Then Return """" & Text & """"
                Return Text
            Case TokKind.Var
                ' T-SQL's variables ignore case, SQLite's parameters do not
                Return Text.ToLowerInvariant
            Case Else : Return Text
        End Select
    End Function
End Class

' A statement: plain (Tokens), or IF/WHILE (Tokens = condition, Body, ElseBody), BLOCK (Body), TRY (Body, ElseBody = CATCH).
Public Class Stmt
    Public Kind As String = "SQL"
    Public Tokens As New List(Of Token)
    Public Body As New List(Of Stmt)
    Public ElseBody As List(Of Stmt)

    Public ReadOnly Property First As String
        Get
            If Tokens.Count = 0 Then Return ""
            Return Tokens(0).Upper
        End Get
    End Property

    Public Function Word(ByVal i As Integer) As String
        If i >= Tokens.Count Then Return ""
        Return Tokens(i).Upper
    End Function
End Class

Public Module TSql

    Public Function Tokenize(ByVal sql As String) As List(Of Token)
        Dim list As New List(Of Token)
        Dim i = 0
        Dim n = sql.Length
        Dim space = False
        While i < n
            Dim c = sql(i)
            If Char.IsWhiteSpace(c) Then
                space = True : i += 1 : Continue While
            End If
            If c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                space = True : Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim depth = 0
                Do
                    If i + 1 < n AndAlso sql(i) = "/"c AndAlso sql(i + 1) = "*"c Then
                        depth += 1 : i += 2
                    ElseIf i + 1 < n AndAlso sql(i) = "*"c AndAlso sql(i + 1) = "/"c Then
                        depth -= 1 : i += 2
                    Else
                        i += 1
                    End If
                Loop While depth > 0 AndAlso i < n
                space = True : Continue While
            End If
            Dim t As Token
            ' A string with no closing quote runs to the end of the text in this stub. SQL Server
            ' stops with an unclosed quotation mark error.
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                Dim uni = c <> "'"c
                If uni Then i += 1
                i += 1
                Dim sb As New StringBuilder
                While i < n
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2 : Continue While
                        End If
                        i += 1 : Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                t = New Token(TokKind.Str, sb.ToString, space)
                t.Unicode = uni
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                i += 1
                Dim sb As New StringBuilder
                While i < n
                    If sql(i) = close Then
                        If i + 1 < n AndAlso sql(i + 1) = close Then
                            sb.Append(close) : i += 2 : Continue While
                        End If
                        i += 1 : Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                t = New Token(TokKind.Quoted, sb.ToString, space)
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim st = i
                If c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(sql(i)) : i += 1 : End While
                Else
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse ((sql(i + 1) = "-"c OrElse sql(i + 1) = "+"c) AndAlso i + 2 < n AndAlso Char.IsDigit(sql(i + 2)))) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    End If
                End If
                t = New Token(TokKind.Num, sql.Substring(st, i - st), space)
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim st = i
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c)
                    i += 1
                End While
                t = New Token(If(c = "@"c, TokKind.Var, TokKind.Word), sql.Substring(st, i - st), space)
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                ' Of T-SQL's compound assignments, only +=, -=, *= and /= become one token here.
                ' %=, &=, |= and ^= come out as two symbols, though SQL Server reads each of them
                ' as one operator.
                If two = "<>" OrElse two = "!=" OrElse two = ">=" OrElse two = "<=" OrElse two = "!<" OrElse two = "!>" OrElse two = "||" OrElse
                   two = "+=" OrElse two = "-=" OrElse two = "*=" OrElse two = "/=" Then
                    t = New Token(TokKind.Sym, two, space)
                    i += 2
                Else
                    t = New Token(TokKind.Sym, c.ToString, space)
                    i += 1
                End If
            End If
            list.Add(t)
            space = False
        End While
        Return list
    End Function

    ' Splits a script at lines that hold GO alone.
    Public Function SplitGo(ByVal sql As String) As List(Of String)
        Dim parts As New List(Of String)
        Dim sb As New StringBuilder
        For Each line In sql.Replace(vbCrLf, vbLf).Split(vbLf(0))
            ' Only a GO that stands alone on its line splits the script. sqlcmd and Management
            ' Studio also accept GO followed by a repeat count, but that line stays in the batch
            ' as text here.
            If line.Trim.Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                parts.Add(sb.ToString)
                sb.Length = 0
            Else
                sb.Append(line).Append(vbLf)
            End If
        Next
        parts.Add(sb.ToString)
        Return parts
    End Function

    Private ReadOnly Starters As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "DECLARE", "SET", "IF", "ELSE", "BEGIN", "END",
        "RETURN", "EXEC", "EXECUTE", "WHILE", "PRINT", "USE", "TRUNCATE", "COMMIT", "ROLLBACK", "RAISERROR", "GO", "BREAK",
        "CONTINUE", "GRANT", "DBCC", "SAVE", "WITH"}

    ' The statements of a batch.
    Public Function Parse(ByVal tokens As List(Of Token)) As List(Of Stmt)
        Dim pos = 0
        Dim list As New List(Of Stmt)
        While pos < tokens.Count
            Dim s = ParseStatement(tokens, pos)
            If s IsNot Nothing Then list.Add(s)
        End While
        Return list
    End Function

    Private Function Peek(ByVal tokens As List(Of Token), ByVal pos As Integer) As Token
        If pos < tokens.Count Then Return tokens(pos)
        Return New Token(TokKind.Sym, "", False)
    End Function

    Public Function ParseStatement(ByVal tokens As List(Of Token), ByRef pos As Integer) As Stmt
        While pos < tokens.Count AndAlso tokens(pos).IsSym(";")
            pos += 1
        End While
        If pos >= tokens.Count Then Return Nothing
        Dim t = tokens(pos)
        Dim s As New Stmt
        If t.IsWord("BEGIN") AndAlso Peek(tokens, pos + 1).IsWord("TRY") Then
            pos += 2
            s.Kind = "TRY"
            s.Body = ParseUntilEnd(tokens, pos)
            If Peek(tokens, pos).IsWord("TRY") Then pos += 1
            ' A TRY with no CATCH after it is accepted here and simply gets no CATCH body. SQL
            ' Server rejects a TRY block that is not directly followed by a CATCH block.
            If Peek(tokens, pos).IsWord("BEGIN") AndAlso Peek(tokens, pos + 1).IsWord("CATCH") Then
                pos += 2
                s.ElseBody = ParseUntilEnd(tokens, pos)
                If Peek(tokens, pos).IsWord("CATCH") Then pos += 1
            End If
            Return s
        End If
        If t.IsWord("BEGIN") AndAlso Not Peek(tokens, pos + 1).IsWord("TRAN", "TRANSACTION", "DISTRIBUTED") Then
            pos += 1
            s.Kind = "BLOCK"
            s.Body = ParseUntilEnd(tokens, pos)
            Return s
        End If
        If t.IsWord("IF", "WHILE") Then
            pos += 1
            s.Kind = t.Upper
            s.Tokens = ReadSimple(tokens, pos, True)
            Dim body = ParseStatement(tokens, pos)
            If body IsNot Nothing Then s.Body.Add(body)
            Dim save = pos
            While pos < tokens.Count AndAlso tokens(pos).IsSym(";")
                pos += 1
            End While
            If s.Kind = "IF" AndAlso Peek(tokens, pos).IsWord("ELSE") Then
                pos += 1
                s.ElseBody = New List(Of Stmt)
                Dim e = ParseStatement(tokens, pos)
                If e IsNot Nothing Then s.ElseBody.Add(e)
            Else
                pos = save
            End If
            Return s
        End If
        ' Such a CREATE or ALTER takes every token to the end of the batch, wherever it starts.
        ' SQL Server also requires it to be the first statement of its batch and fails otherwise,
        ' which this stub does not check.
        If t.IsWord("CREATE", "ALTER") AndAlso Peek(tokens, pos + 1).IsWord("PROC", "PROCEDURE", "FUNCTION", "TRIGGER", "VIEW") Then
            s.Tokens = tokens.GetRange(pos, tokens.Count - pos)
            pos = tokens.Count
            Return s
        End If
        s.Tokens = ReadSimple(tokens, pos, False)
        Return s
    End Function

    Private Function ParseUntilEnd(ByVal tokens As List(Of Token), ByRef pos As Integer) As List(Of Stmt)
        Dim list As New List(Of Stmt)
        Do
            While pos < tokens.Count AndAlso tokens(pos).IsSym(";")
                pos += 1
            End While
            If pos >= tokens.Count Then Exit Do
            If tokens(pos).IsWord("END") Then
                pos += 1
                Exit Do
            End If
            Dim s = ParseStatement(tokens, pos)
            If s Is Nothing Then Exit Do
            If s.Kind = "SQL" AndAlso s.Tokens.Count = 0 Then
                pos += 1
                Continue Do
            End If
            list.Add(s)
        Loop
        Return list
    End Function

    ' The tokens of one plain statement (or of an IF/WHILE condition), up to where the next statement starts.
    Private Function ReadSimple(ByVal tokens As List(Of Token), ByRef pos As Integer, ByVal condition As Boolean) As List(Of Token)
        Dim list As New List(Of Token)
        Dim depth = 0, caseDepth = 0
        Dim first = ""
        Dim sawSet = False, sawValues = False, sawSelect = False, sawMain = False
        While pos < tokens.Count
            Dim t = tokens(pos)
            If t.IsSym("(") Then depth += 1
            If t.IsSym(")") Then depth -= 1
            If t.IsSym(";") AndAlso depth <= 0 Then
                pos += 1
                Exit While
            End If
            If t.Kind = TokKind.Word AndAlso depth <= 0 Then
                If t.IsWord("CASE") Then caseDepth += 1
                If list.Count = 0 AndAlso Not condition Then
                    first = t.Upper
                ElseIf caseDepth > 0 AndAlso t.IsWord("END", "ELSE") Then
                    If t.IsWord("END") Then caseDepth -= 1
                ElseIf Starters.Contains(t.Text) Then
                    Dim prev = If(list.Count > 0, list(list.Count - 1), Nothing)
                    Dim goOn = False
                    If Not condition Then
                        Select Case t.Upper
                            Case "SELECT"
                                goOn = (prev IsNot Nothing AndAlso (prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT") OrElse prev.IsSym("("))) OrElse
                                       (first = "INSERT" AndAlso Not sawValues AndAlso Not sawSelect) OrElse
                                       (first = "WITH" AndAlso Not sawMain) OrElse (first = "DECLARE" AndAlso prev IsNot Nothing AndAlso prev.IsWord("FOR"))
                            Case "SET"
                                goOn = (first = "UPDATE" AndAlso Not sawSet) OrElse (prev IsNot Nothing AndAlso prev.IsWord("DELETE", "UPDATE"))
                            Case "DELETE", "UPDATE", "INSERT"
                                ' ON DELETE CASCADE / ON UPDATE SET NULL in a key, FOR INSERT in a trigger; after "SET NOCOUNT ON" or
                                ' "... ON [PRIMARY]" the word starts the next statement
                                Dim nx = Peek(tokens, pos + 1)
                                goOn = (prev IsNot Nothing AndAlso prev.IsWord("ON") AndAlso nx.IsWord("CASCADE", "NO", "SET")) OrElse
                                       (prev IsNot Nothing AndAlso (prev.IsWord("FOR", "AFTER") OrElse prev.IsSym(",")) AndAlso (first = "CREATE" OrElse first = "ALTER")) OrElse
                                       (first = "WITH" AndAlso Not sawMain)
                            Case "EXEC", "EXECUTE"
                                goOn = first = "INSERT" AndAlso Not sawValues AndAlso Not sawSelect
                            Case "DROP", "ALTER"
                                goOn = first = "ALTER"
                            Case "IF"
                                goOn = prev IsNot Nothing AndAlso prev.IsWord("TABLE", "VIEW", "PROCEDURE", "PROC", "FUNCTION", "INDEX")
                            Case "WITH"
                                goOn = True
                        End Select
                    ElseIf t.IsWord("WITH") Then
                        goOn = True
                    End If
                    If Not goOn Then Exit While
                    If t.IsWord("SET") Then sawSet = True
                    If t.IsWord("SELECT") Then sawSelect = True
                    If t.IsWord("SELECT", "INSERT", "UPDATE", "DELETE") Then sawMain = True
                End If
                If t.IsWord("VALUES") Then sawValues = True
            End If
            list.Add(t)
            pos += 1
        End While
        Return list
    End Function

    ' Joins tokens back into text.
    Public Function Join(ByVal tokens As IEnumerable(Of Token), Optional ByVal forSqlite As Boolean = True) As String
        Dim sb As New StringBuilder
        For Each t In tokens
            Dim text = If(forSqlite, t.Sqlite, t.Source)
            If sb.Length > 0 AndAlso text.Length > 0 AndAlso (t.Space OrElse (IsNameChar(sb(sb.Length - 1)) AndAlso IsNameChar(text(0)))) Then sb.Append(" "c)
            sb.Append(text)
        Next
        Return sb.ToString
    End Function

    Private Function IsNameChar(ByVal c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c
    End Function

    ' Index of the ")" that closes the "(" at index open.
    Public Function Closing(ByVal tokens As List(Of Token), ByVal open As Integer) As Integer
        Dim depth = 0
        For i = open To tokens.Count - 1
            If tokens(i).IsSym("(") Then depth += 1
            If tokens(i).IsSym(")") Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Return tokens.Count - 1
    End Function

    ' Splits tokens at commas that stand outside brackets.
    Public Function SplitCommas(ByVal tokens As List(Of Token)) As List(Of List(Of Token))
        Dim parts As New List(Of List(Of Token))
        Dim cur As New List(Of Token)
        Dim depth = 0
        For Each t In tokens
            If t.IsSym("(") Then depth += 1
            If t.IsSym(")") Then depth -= 1
            If t.IsSym(",") AndAlso depth = 0 Then
                parts.Add(cur)
                cur = New List(Of Token)
            Else
                cur.Add(t)
            End If
        Next
        If cur.Count > 0 OrElse parts.Count > 0 Then parts.Add(cur)
        Return parts
    End Function

    ' Drops the database and schema parts of dotted names: CALNOVEX.dbo.tbl, master..x, [dbo].[tbl] -> tbl; sys.objects -> sys_objects.
    Public Function StripSchemas(ByVal tokens As List(Of Token)) As List(Of Token)
        Dim r As New List(Of Token)
        Dim i = 0
        While i < tokens.Count
            Dim t = tokens(i)
            Dim prevDot = r.Count > 0 AndAlso r(r.Count - 1).IsSym(".")
            If t.IsName AndAlso Not prevDot AndAlso i + 1 < tokens.Count AndAlso tokens(i + 1).IsSym(".") Then
                Dim nx = Peek(tokens, i + 2)
                If String.Equals(t.Text, "dbo", StringComparison.OrdinalIgnoreCase) AndAlso nx.IsName Then
                    Dim keep = New Token(nx.Kind, nx.Text, t.Space)
                    r.Add(keep)
                    i += 3
                    Continue While
                End If
                ' The database name is dropped, so master..x names the same table as x here. SQL
                ' Server looks up the first in the master database.
                If nx.IsSym(".") Then
                    Dim n3 = Peek(tokens, i + 3)
                    r.Add(New Token(n3.Kind, n3.Text, t.Space))
                    i += 4
                    Continue While
                End If
                If nx.IsName AndAlso Peek(tokens, i + 3).IsSym(".") AndAlso Peek(tokens, i + 4).IsName Then
                    ' db.schema.name
                    Dim schema = nx.Text
                    Dim n4 = Peek(tokens, i + 4)
                    If schema.Equals("sys", StringComparison.OrdinalIgnoreCase) OrElse schema.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase) Then
                        r.Add(New Token(TokKind.Word, schema.ToLowerInvariant & "_" & n4.Text.ToLowerInvariant, t.Space))
                    Else
                        ' Both the database and the schema are dropped, so db1.sales.t and
                        ' db2.hr.t name one table in this stub. SQL Server keeps them apart.
                        r.Add(New Token(n4.Kind, n4.Text, t.Space))
                    End If
                    i += 5
                    Continue While
                End If
                If (t.Text.Equals("sys", StringComparison.OrdinalIgnoreCase) OrElse t.Text.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)) AndAlso nx.IsName Then
                    r.Add(New Token(TokKind.Word, t.Text.ToLowerInvariant & "_" & nx.Text.ToLowerInvariant, t.Space))
                    i += 3
                    Continue While
                End If
            End If
            r.Add(t)
            i += 1
        End While
        Return r
    End Function

End Module
