' Stand-in for Microsoft SQL Server: maps SQLite's declared types and values to SQL Server's types and back.
Module SqlValues

    ''' <summary>
    ''' As text, a date has the form yyyy-MM-dd HH:mm:ss.fff in this stub. SQL Server's default
    ''' conversion of datetime to text gives the form mon dd yyyy hh:miAM instead.
    ''' </summary>
    Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.fff"
    Private ReadOnly DateText As New Text.RegularExpressions.Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d{3}$")
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly DateFormats() As String = {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFFFFFF", "yyyyMMdd HH:mm", "yyyy-MM-ddTHH:mm", "yyyy-MM-dd HH:mm:ss.FFFFFFFzzz"}

    ' The SQL Server type of a declared type such as "decimal(18, 2)", "nvarchar(50)" or "INTEGER"; "" when unknown.
    Public Function FromDeclared(ByVal decl As String, ByRef precision As Integer, ByRef scale As Integer) As String
        If decl Is Nothing Then Return ""
        Dim d = decl.Trim.ToLowerInvariant.Replace("""", "").Replace("[", "").Replace("]", "")
        Dim args = ""
        Dim p = d.IndexOf("("c)
        If p >= 0 Then
            Dim q = d.IndexOf(")"c, p)
            args = If(q > p, d.Substring(p + 1, q - p - 1), d.Substring(p + 1))
            d = d.Substring(0, p)
        End If
        d = d.Trim
        If d.Contains(" ") Then d = d.Substring(0, d.IndexOf(" "c))
        Dim size As Long = 0
        Dim isMax = args.Trim = "max" OrElse (Long.TryParse(args.Trim, size) AndAlso size > 8000)
        Select Case d
            Case "bigint" : Return "bigint"
            Case "int", "integer" : Return "int"
            Case "smallint" : Return "smallint"
            Case "tinyint" : Return "tinyint"
            Case "bit", "boolean" : Return "bit"
            Case "decimal", "numeric", "dec"
                precision = 18 : scale = 0
                Dim parts = args.Split(","c)
                If args.Trim <> "" Then Integer.TryParse(parts(0).Trim, precision)
                If parts.Length > 1 Then Integer.TryParse(parts(1).Trim, scale)
                Return If(d = "numeric", "numeric", "decimal")
            Case "money", "smallmoney" : Return "money"
            Case "float", "double" : Return "float"
            Case "real" : Return "real"
            ' All five date types become datetime in this stub, so a date column keeps a time of
            ' day and datetimeoffset loses its offset. In SQL Server each of these is a type of
            ' its own.
            Case "datetime", "smalldatetime", "date", "datetime2", "datetimeoffset" : Return "datetime"
            Case "uniqueidentifier" : Return "uniqueidentifier"
            ' Here text becomes ntext, and varchar and char below become nvarchar. SQL Server
            ' keeps text, varchar and char as non-Unicode types, apart from their n forms.
            Case "ntext", "text" : Return "ntext"
            ' The stub treats time and xml as plain text, although SQL Server has its own time and
            ' xml types.
            Case "nvarchar", "varchar", "nchar", "char", "character", "sysname", "xml", "time"
                Return If(isMax, "ntext", "nvarchar")
            ' Here timestamp and rowversion are only byte columns. SQL Server fills such a column
            ' itself on each insert and update.
            Case "varbinary", "binary", "blob", "timestamp", "rowversion"
                Return If(isMax, "image", "varbinary")
            Case "image" : Return "image"
        End Select
        Return ""
    End Function

    ' The SQL Server type a value stands for when its column has no declared type.
    Public Function FromValue(ByVal v As Object) As String
        If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
            Dim l = CLng(v)
            Return If(l > Integer.MaxValue OrElse l < Integer.MinValue, "bigint", "int")
        End If
        If TypeOf v Is Double OrElse TypeOf v Is Single Then Return "float"
        If TypeOf v Is Decimal Then Return "decimal"
        If TypeOf v Is DateTime Then Return "datetime"
        If TypeOf v Is Boolean Then Return "bit"
        If TypeOf v Is Byte() Then Return "varbinary"
        If TypeOf v Is Guid Then Return "uniqueidentifier"
        ' the text form dates are kept in and the date functions give
        If TypeOf v Is String AndAlso DateText.IsMatch(CStr(v)) Then Return "datetime"
        Return "nvarchar"
    End Function

    ' Numeric dates as the login's language (Bosnian, dateformat dmy) reads them: day first, with dots, slashes or
    ' dashes, such as "31.03.2025.", "31/03/2025" or "31-03-2025 14:30".
    Private ReadOnly DayFirstFormats() As String = (From sep In {".", "/", "-"} From y In {"yyyy", "yy"} From dot In If(sep = ".", {"", "."}, {""})
                                                    From t In {"", " H:mm", " H:mm:ss", " H:mm:ss.FFFFFFF"}
                                                    Select "d" & sep & "M" & sep & y & dot & t).ToArray

    Public Function ParseDate(ByVal s As String) As DateTime
        Dim d As DateTime
        s = s.Trim
        If DateTime.TryParseExact(s, DateFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        If DateTime.TryParseExact(s, DayFirstFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        Return DateTime.Parse(s, Inv)
    End Function

    Public Function ToDouble(ByVal v As Object) As Double
        If TypeOf v Is String Then Return Double.Parse(CStr(v).Trim, NumberStyles.Float, Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        If TypeOf v Is DateTime Then Return (CDate(v) - New DateTime(1900, 1, 1)).TotalDays
        Return Convert.ToDouble(v, Inv)
    End Function

    Public Function ToDecimal(ByVal v As Object) As Decimal
        If TypeOf v Is String Then Return Decimal.Parse(CStr(v).Trim, NumberStyles.Float, Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1D, 0D)
        Return Convert.ToDecimal(v, Inv)
    End Function

    Public Function ToDate(ByVal v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is String Then Return ParseDate(CStr(v))
        If TypeOf v Is Long AndAlso CLng(v) >= 17530101L AndAlso CLng(v) <= 99991231L Then
            ' 'yyyyMMdd' written into a datetime column, which SQLite kept as a number
            Dim ymd As DateTime
            If DateTime.TryParseExact(CLng(v).ToString(Inv), "yyyyMMdd", Inv, DateTimeStyles.None, ymd) Then Return ymd
        End If
        Dim d = ToDouble(v)
        ' a julian day number as SQLite's date functions give it, else days since 1900-01-01 as T-SQL counts
        If d > 1000000 Then Return New DateTime(1900, 1, 1).AddDays(d - 2415020.5)
        Return New DateTime(1900, 1, 1).AddDays(d)
    End Function

    Public Function ToText(ByVal v As Object) As String
        If TypeOf v Is DateTime Then Return CDate(v).ToString(DateFormat, Inv)
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
        If TypeOf v Is Single Then Return CSng(v).ToString("R", Inv)
        If TypeOf v Is Decimal Then Return CDec(v).ToString(Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is Byte() Then Return Encoding.Unicode.GetString(CType(v, Byte()))
        Return Convert.ToString(v, Inv)
    End Function

    ' A value in the form its SQL Server type is sent in.
    Public Function ConvertTo(ByVal v As Object, ByVal t As String, Optional ByVal scale As Integer = 0) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        Select Case t
            Case "tinyint", "smallint", "int", "bigint"
                If TypeOf v Is String Then
                    Dim l As Long
                    If Long.TryParse(CStr(v).Trim, NumberStyles.Integer, Inv, l) Then Return l
                    ' T-SQL takes an empty text as 0
                    If CStr(v).Trim = "" Then Return 0L
                    ' Text such as "1.5" is truncated to 1 in this stub. SQL Server fails that
                    ' conversion to an integer type with an error.
                    Return CLng(Math.Truncate(ToDouble(v)))
                End If
                If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return CLng(Math.Truncate(ToDouble(v)))
                If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                Return Convert.ToInt64(v, Inv)
            Case "bit"
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim.ToLowerInvariant
                    If s = "true" Then Return True
                    If s = "false" Then Return False
                    Return ToDouble(s) <> 0
                End If
                If TypeOf v Is Boolean Then Return v
                Return ToDouble(v) <> 0
            Case "decimal", "numeric", "money"
                Return ToDecimal(v)
            Case "float", "real"
                If TypeOf v Is String AndAlso CStr(v).Trim = "" Then Return 0.0
                Return ToDouble(v)
            Case "datetime"
                Return ToDate(v)
            Case "uniqueidentifier"
                If TypeOf v Is Guid Then Return v
                If TypeOf v Is Byte() Then Return New Guid(CType(v, Byte()))
                Return New Guid(CStr(v))
            Case "varbinary", "image"
                If TypeOf v Is Byte() Then Return v
                Return Encoding.Unicode.GetBytes(ToText(v))
            Case Else
                Return ToText(v)
        End Select
    End Function

    ' A parameter value in the form it is kept in SQLite: dates as text that sorts, decimals as numbers.
    Public Function ToSqlite(ByVal v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return CDate(v).ToString(DateFormat, Inv)
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Guid Then Return v.ToString.ToUpperInvariant
        If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return CLng(v)
        Return v
    End Function

    ' A SQL literal for a value (used where T-SQL puts a value in the text).
    Public Function Literal(ByVal v As Object) As String
        v = ToSqlite(v)
        If IsDBNull(v) Then Return "NULL"
        If TypeOf v Is Long Then Return CLng(v).ToString(Inv)
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
        If TypeOf v Is Byte() Then Return "X'" & BitConverter.ToString(CType(v, Byte())).Replace("-", "") & "'"
        Return "'" & CStr(v).Replace("'", "''") & "'"
    End Function

End Module
