' Stand-in for Microsoft SQL Server: T-SQL's built-in functions (dates, strings, CONVERT) as SQLite functions.
Public Module TSqlFunctions

    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Sub Register()
        For Each t In GetType(TSqlFunctions).Assembly.GetTypes
            If t.IsSubclassOf(GetType(SqliteFunction)) AndAlso t.GetCustomAttributes(GetType(SqliteFunctionAttribute), False).Length > 0 Then
                SqliteFunction.RegisterFunction(t)
            End If
        Next
    End Sub

    Public Function IsNull(ByVal v As Object) As Boolean
        Return v Is Nothing OrElse IsDBNull(v)
    End Function

    Public Function DateText(ByVal d As DateTime) As String
        Return d.ToString(SqlValues.DateFormat, Inv)
    End Function

    Public Function PartName(ByVal p As Object) As String
        Dim s = CStr(p).Trim.ToLowerInvariant
        Select Case s
            Case "yy", "yyyy", "year" : Return "year"
            Case "qq", "q", "quarter" : Return "quarter"
            Case "mm", "m", "month" : Return "month"
            Case "dy", "y", "dayofyear" : Return "dayofyear"
            Case "dd", "d", "day" : Return "day"
            Case "wk", "ww", "week" : Return "week"
            Case "dw", "w", "weekday" : Return "weekday"
            Case "hh", "hour" : Return "hour"
            Case "mi", "n", "minute" : Return "minute"
            Case "ss", "s", "second" : Return "second"
            Case "ms", "millisecond" : Return "millisecond"
        End Select
        Return s
    End Function

    Public Function DateAdd(ByVal part As String, ByVal n As Double, ByVal d As DateTime) As DateTime
        Dim k = CInt(Math.Truncate(n))
        Select Case PartName(part)
            Case "year" : Return d.AddYears(k)
            Case "quarter" : Return d.AddMonths(3 * k)
            Case "month" : Return d.AddMonths(k)
            Case "week" : Return d.AddDays(7 * k)
            Case "hour" : Return d.AddHours(k)
            Case "minute" : Return d.AddMinutes(k)
            Case "second" : Return d.AddSeconds(k)
            Case "millisecond" : Return d.AddMilliseconds(k)
            ' An unknown part name falls to adding days in this stub, where SQL Server rejects an
            ' unrecognised datepart with an error.
            Case Else : Return d.AddDays(k)
        End Select
    End Function

    ' Counts the boundaries crossed between a and b, as DATEDIFF does.
    Public Function DateDiff(ByVal part As String, ByVal a As DateTime, ByVal b As DateTime) As Long
        Select Case PartName(part)
            Case "year" : Return b.Year - a.Year
            Case "quarter" : Return (b.Year - a.Year) * 4 + ((b.Month - 1) \ 3 - (a.Month - 1) \ 3)
            Case "month" : Return (b.Year - a.Year) * 12 + b.Month - a.Month
            Case "week"
                Dim sa = a.Date.AddDays(-CInt(a.DayOfWeek))
                Dim sb = b.Date.AddDays(-CInt(b.DayOfWeek))
                Return CLng((sb - sa).TotalDays) \ 7
            Case "hour" : Return CLng(Math.Floor((b - New DateTime(1900, 1, 1)).TotalHours)) - CLng(Math.Floor((a - New DateTime(1900, 1, 1)).TotalHours))
            Case "minute" : Return CLng(Math.Floor((b - New DateTime(1900, 1, 1)).TotalMinutes)) - CLng(Math.Floor((a - New DateTime(1900, 1, 1)).TotalMinutes))
            Case "second" : Return CLng(Math.Floor((b - New DateTime(1900, 1, 1)).TotalSeconds)) - CLng(Math.Floor((a - New DateTime(1900, 1, 1)).TotalSeconds))
            Case "millisecond" : Return CLng((b - a).TotalMilliseconds)
            Case Else : Return CLng((b.Date - a.Date).TotalDays)
        End Select
    End Function

    Public Function DatePart(ByVal part As String, ByVal d As DateTime) As Long
        Select Case PartName(part)
            Case "year" : Return d.Year
            Case "quarter" : Return (d.Month - 1) \ 3 + 1
            Case "month" : Return d.Month
            Case "dayofyear" : Return d.DayOfYear
            Case "week" : Return (d.DayOfYear + CInt(New DateTime(d.Year, 1, 1).DayOfWeek) - 1) \ 7 + 1
            Case "weekday" : Return CInt(d.DayOfWeek) + 1
            Case "hour" : Return d.Hour
            Case "minute" : Return d.Minute
            Case "second" : Return d.Second
            Case "millisecond" : Return d.Millisecond
            ' An unknown part name gives the day of the month in this stub, where SQL Server
            ' rejects an unrecognised datepart with an error.
            Case Else : Return d.Day
        End Select
    End Function

    Private ReadOnly StyleFormats As New Dictionary(Of Integer, String) From {
        {1, "MM/dd/yy"}, {101, "MM/dd/yyyy"}, {2, "yy.MM.dd"}, {102, "yyyy.MM.dd"}, {3, "dd/MM/yy"}, {103, "dd/MM/yyyy"},
        {4, "dd.MM.yy"}, {104, "dd.MM.yyyy"}, {5, "dd-MM-yy"}, {105, "dd-MM-yyyy"}, {10, "MM-dd-yy"}, {110, "MM-dd-yyyy"},
        {11, "yy/MM/dd"}, {111, "yyyy/MM/dd"}, {12, "yyMMdd"}, {112, "yyyyMMdd"}, {8, "HH:mm:ss"}, {108, "HH:mm:ss"},
        {20, "yyyy-MM-dd HH:mm:ss"}, {120, "yyyy-MM-dd HH:mm:ss"}, {21, "yyyy-MM-dd HH:mm:ss.fff"}, {121, "yyyy-MM-dd HH:mm:ss.fff"},
        {126, "yyyy-MM-ddTHH:mm:ss.fff"}, {0, "MMM d yyyy h:mmtt"}, {100, "MMM d yyyy h:mmtt"}}

    ' CONVERT(type, value, style) and CAST(value AS type).
    Public Function ConvertValue(ByVal typeText As String, ByVal v As Object, ByVal style As Object) As Object
        If IsNull(v) Then Return DBNull.Value
        Dim prec = 18, scale = 0
        Dim t = SqlValues.FromDeclared(typeText, prec, scale)
        Dim baseName = typeText.Trim.ToLowerInvariant
        Dim size = -1
        Dim p = baseName.IndexOf("("c)
        If p >= 0 Then
            Integer.TryParse(baseName.Substring(p + 1).TrimEnd(")"c).Split(","c)(0).Trim, size)
            baseName = baseName.Substring(0, p).Trim
        End If
        Dim st = If(IsNull(style), -1, CInt(SqlValues.ToDouble(style)))
        ' a datetime as a number: days since 1900-01-01 with the time as a fraction
        If TypeOf v Is String AndAlso t <> "datetime" AndAlso t <> "nvarchar" AndAlso t <> "ntext" AndAlso SqlValues.FromValue(v) = "datetime" Then v = SqlValues.ToDouble(SqlValues.ToDate(v))
        Select Case t
            Case "tinyint", "smallint", "int", "bigint", "bit"
                Dim r = SqlValues.ConvertTo(v, t)
                If TypeOf r Is Boolean Then Return If(CBool(r), 1L, 0L)
                Return r
            Case "decimal", "numeric", "money"
                Dim d = SqlValues.ToDecimal(v)
                If t = "money" Then scale = 4
                Return CDbl(Math.Round(d, scale, MidpointRounding.AwayFromZero))
            Case "float", "real"
                Return SqlValues.ConvertTo(v, t)
            Case "datetime"
                Dim d As DateTime
                If TypeOf v Is String AndAlso st > 0 AndAlso StyleFormats.ContainsKey(st) Then
                    If Not DateTime.TryParseExact(CStr(v).Trim, StyleFormats(st), Inv, DateTimeStyles.AllowWhiteSpaces, d) Then d = SqlValues.ToDate(v)
                Else
                    d = SqlValues.ToDate(v)
                End If
                If baseName = "date" Then d = d.Date
                If baseName = "smalldatetime" Then d = d.Date.AddMinutes(Math.Round(d.TimeOfDay.TotalMinutes))
                Return DateText(d)
            Case "varbinary", "image"
                If TypeOf v Is Byte() Then Return v
                Return Encoding.Unicode.GetBytes(SqlValues.ToText(v))
            Case Else
                Dim s As String
                If (st = 0 OrElse st = 100 OrElse (st = -1 AndAlso SqlValues.FromValue(v) = "datetime")) AndAlso Not (TypeOf v Is Long OrElse TypeOf v Is Double) Then
                    ' a datetime's default text: "Jan  5 2024  1:45PM"
                    Dim d = SqlValues.ToDate(v)
                    s = d.ToString("MMM", Inv) & " " & d.Day.ToString(Inv).PadLeft(2) & " " & d.Year.ToString(Inv) & " " &
                        d.ToString("%h", Inv).PadLeft(2) & ":" & d.ToString("mm", Inv) & d.ToString("tt", Inv)
                ElseIf st >= 0 AndAlso StyleFormats.ContainsKey(st) AndAlso Not (TypeOf v Is Long OrElse TypeOf v Is Double) Then
                    Try
                        s = SqlValues.ToDate(v).ToString(StyleFormats(st), Inv)
                    Catch ex As Exception
                        s = SqlValues.ToText(v)
                    End Try
                ElseIf TypeOf v Is Double Then
                    Dim dv = CDbl(v)
                    s = If(dv = Math.Truncate(dv) AndAlso Math.Abs(dv) < 1.0E+15, dv.ToString("0.0###############", Inv), dv.ToString("R", Inv))
                    If Not typeText.ToLowerInvariant.Contains("char") Then s = dv.ToString(Inv)
                Else
                    s = SqlValues.ToText(v)
                End If
                If size = -1 AndAlso baseName.Contains("char") AndAlso Not typeText.Contains("(") Then size = 30
                If size > 0 AndAlso s.Length > size Then s = s.Substring(0, size)
                Return s
        End Select
    End Function

End Module

' T-SQL's +: numbers add, strings join, a date and a number give the date that many days on.
<SqliteFunction(Name:="TSQL_PLUS", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnPlus
    Inherits SqliteFunction
    Private Shared Function IsNumber(ByVal v As Object) As Boolean
        Return TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal
    End Function
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Dim a = args(0), b = args(1)
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        If IsNumber(a) AndAlso IsNumber(b) Then
            If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
            Return SqlValues.ToDouble(a) + SqlValues.ToDouble(b)
        End If
        If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return CType(a, Byte()).Concat(CType(b, Byte())).ToArray
        If IsNumber(a) OrElse IsNumber(b) Then
            Dim text = CStr(If(IsNumber(a), b, a))
            Dim num = If(IsNumber(a), a, b)
            If SqlValues.FromValue(text) = "datetime" Then Return DateText(SqlValues.ToDate(text).AddDays(SqlValues.ToDouble(num)))
            Dim d As Double
            If Double.TryParse(text.Trim, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                If TypeOf num Is Long AndAlso d = Math.Truncate(d) AndAlso Not text.Contains(".") Then Return CLng(num) + CLng(d)
                Return SqlValues.ToDouble(num) + d
            End If
        End If
        ' When one side is a number and the text is neither a date nor a number, this stub joins
        ' the two as text, so 'abc' + 1 gives "abc1". SQL Server instead fails converting 'abc' to
        ' int.
        Return SqlValues.ToText(a) & SqlValues.ToText(b)
    End Function
End Class

' A value of a datetime column in the one text form dates are kept in; a value that is no date stays as it is.
<SqliteFunction(Name:="TSQL_DATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnDate
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Try
            Return DateText(SqlValues.ToDate(args(0)))
        Catch ex As Exception
            Return args(0)
        End Try
    End Function
End Class

<SqliteFunction(Name:="TSQL_GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnGetDate
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return DateText(DateTime.Now)
    End Function
End Class

<SqliteFunction(Name:="TSQL_GETUTCDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnGetUtcDate
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return DateText(DateTime.UtcNow)
    End Function
End Class

<SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnYear
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Return CLng(SqlValues.ToDate(args(0)).Year)
    End Function
End Class

<SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnMonth
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Return CLng(SqlValues.ToDate(args(0)).Month)
    End Function
End Class

<SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnDay
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Return CLng(SqlValues.ToDate(args(0)).Day)
    End Function
End Class

<SqliteFunction(Name:="DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnDateAdd
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(1)) OrElse IsNull(args(2)) Then Return DBNull.Value
        Return DateText(TSqlFunctions.DateAdd(CStr(args(0)), SqlValues.ToDouble(args(1)), SqlValues.ToDate(args(2))))
    End Function
End Class

<SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnDateDiff
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(1)) OrElse IsNull(args(2)) Then Return DBNull.Value
        Return TSqlFunctions.DateDiff(CStr(args(0)), SqlValues.ToDate(args(1)), SqlValues.ToDate(args(2)))
    End Function
End Class

<SqliteFunction(Name:="DATEPART", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnDatePart
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(1)) Then Return DBNull.Value
        Return TSqlFunctions.DatePart(CStr(args(0)), SqlValues.ToDate(args(1)))
    End Function
End Class

<SqliteFunction(Name:="DATENAME", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnDateName
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(1)) Then Return DBNull.Value
        Dim d = SqlValues.ToDate(args(1))
        Select Case PartName(CStr(args(0)))
            Case "month" : Return d.ToString("MMMM", CultureInfo.InvariantCulture)
            Case "weekday" : Return d.DayOfWeek.ToString
            Case Else : Return CStr(TSqlFunctions.DatePart(CStr(args(0)), d))
        End Select
    End Function
End Class

<SqliteFunction(Name:="TSQL_CONVERT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnConvert
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return ConvertValue(CStr(args(0)), args(1), If(args.Length > 2, args(2), DBNull.Value))
    End Function
End Class

<SqliteFunction(Name:="TSQL_LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnLen
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Return CLng(SqlValues.ToText(args(0)).TrimEnd(" "c).Length)
    End Function
End Class

<SqliteFunction(Name:="TSQL_DATALENGTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnDataLength
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        If TypeOf args(0) Is Byte() Then Return CLng(CType(args(0), Byte()).Length)
        ' Every text value counts two bytes per character here, as nvarchar does. SQL Server gives
        ' DATALENGTH('abc') for the varchar literal as 3, where this stub gives 6.
        Return CLng(SqlValues.ToText(args(0)).Length * 2)
    End Function
End Class

<SqliteFunction(Name:="TSQL_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLeft
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
        Dim s = SqlValues.ToText(args(0))
        ' A negative length is clamped to 0 here and yields "". SQL Server's LEFT raises an
        ' invalid length parameter error instead.
        Dim n = Math.Max(0, CInt(SqlValues.ToDouble(args(1))))
        Return If(n >= s.Length, s, s.Substring(0, n))
    End Function
End Class

<SqliteFunction(Name:="TSQL_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnRight
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
        Dim s = SqlValues.ToText(args(0))
        ' A negative length is clamped to 0 here and yields "". SQL Server's RIGHT raises an
        ' invalid length parameter error instead.
        Dim n = Math.Max(0, CInt(SqlValues.ToDouble(args(1))))
        Return If(n >= s.Length, s, s.Substring(s.Length - n))
    End Function
End Class

<SqliteFunction(Name:="TSQL_SUBSTRING", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnSubstring
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) OrElse IsNull(args(1)) OrElse IsNull(args(2)) Then Return DBNull.Value
        Dim s = SqlValues.ToText(args(0))
        Dim start = CInt(SqlValues.ToDouble(args(1)))
        Dim len = CInt(SqlValues.ToDouble(args(2)))
        Dim from = Math.Max(start, 1)
        Dim upto = Math.Min(start + len, s.Length + 1)
        ' A negative length makes upto fall below from, so this stub returns "". SQL Server's
        ' SUBSTRING raises an error for a negative length.
        If upto <= from Then Return ""
        Return s.Substring(from - 1, upto - from)
    End Function
End Class

<SqliteFunction(Name:="CHARINDEX", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnCharIndex
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
        Dim start = If(args.Length > 2 AndAlso Not IsNull(args(2)), Math.Max(1, CInt(SqlValues.ToDouble(args(2)))), 1)
        Dim s = SqlValues.ToText(args(1))
        If start > s.Length Then Return 0L
        ' For an empty search string, IndexOf finds it at the start position, so CHARINDEX('',
        ' 'abc') gives 1 here. SQL Server gives 0.
        Return CLng(s.IndexOf(SqlValues.ToText(args(0)), start - 1, StringComparison.OrdinalIgnoreCase) + 1)
    End Function
End Class

<SqliteFunction(Name:="ISNUMERIC", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnIsNumeric
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return 0L
        Dim d As Double
        ' Only text that Double.TryParse accepts counts as numeric here, so '$' or '-' alone gives
        ' 0. SQL Server's ISNUMERIC gives 1 for those.
        Return If(Double.TryParse(SqlValues.ToText(args(0)), NumberStyles.Float, CultureInfo.InvariantCulture, d), 1L, 0L)
    End Function
End Class

<SqliteFunction(Name:="ISDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnIsDate
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Try
            If IsNull(args(0)) Then Return 0L
            SqlValues.ParseDate(SqlValues.ToText(args(0)))
            Return 1L
        Catch ex As Exception
            Return 0L
        End Try
    End Function
End Class

<SqliteFunction(Name:="NEWID", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnNewId
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return Guid.NewGuid.ToString.ToUpperInvariant
    End Function
End Class

<SqliteFunction(Name:="SPACE", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnSpace
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        ' A negative count is clamped to 0 and gives "" in this stub, where SQL Server's SPACE
        ' returns NULL.
        Return New String(" "c, Math.Max(0, CInt(SqlValues.ToDouble(args(0)))))
    End Function
End Class

<SqliteFunction(Name:="REPLICATE", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnReplicate
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
        Dim sb As New StringBuilder
        ' With a count of 0 or below the loop never runs, so this stub returns "". SQL Server's
        ' REPLICATE returns NULL for a negative count.
        For i = 1 To CInt(SqlValues.ToDouble(args(1)))
            sb.Append(SqlValues.ToText(args(0)))
        Next
        Return sb.ToString
    End Function
End Class

<SqliteFunction(Name:="STR", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnStr
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Dim len = If(args.Length > 1, CInt(SqlValues.ToDouble(args(1))), 10)
        Dim dec = If(args.Length > 2, CInt(SqlValues.ToDouble(args(2))), 0)
        Dim s = Math.Round(SqlValues.ToDouble(args(0)), dec, MidpointRounding.AwayFromZero).ToString("F" & dec, CultureInfo.InvariantCulture)
        If s.Length > len Then Return New String("*"c, len)
        Return s.PadLeft(len)
    End Function
End Class

<SqliteFunction(Name:="CEILING", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnCeiling
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        If TypeOf args(0) Is Long Then Return args(0)
        Return Math.Ceiling(SqlValues.ToDouble(args(0)))
    End Function
End Class

<SqliteFunction(Name:="FLOOR", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnFloor
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        If TypeOf args(0) Is Long Then Return args(0)
        Return Math.Floor(SqlValues.ToDouble(args(0)))
    End Function
End Class

<SqliteFunction(Name:="SIGN", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnSign
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Return CLng(Math.Sign(SqlValues.ToDouble(args(0))))
    End Function
End Class

<SqliteFunction(Name:="POWER", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnPower
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
        ' The result is always a Double here, so POWER(2, -2) gives 0.25. SQL Server returns the
        ' first argument's type, so with int arguments it gives 0.
        Return Math.Pow(SqlValues.ToDouble(args(0)), SqlValues.ToDouble(args(1)))
    End Function
End Class

<SqliteFunction(Name:="ROUND", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnRound3
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Dim digits = CInt(SqlValues.ToDouble(args(1)))
        Dim v = SqlValues.ToDecimal(args(0))
        Dim f = CDec(Math.Pow(10, Math.Abs(digits)))
        If SqlValues.ToDouble(args(2)) <> 0 Then
            v = If(digits >= 0, Decimal.Truncate(v * f) / f, Decimal.Truncate(v / f) * f)
        Else
            v = If(digits >= 0, Math.Round(v, digits, MidpointRounding.AwayFromZero), Math.Round(v / f, MidpointRounding.AwayFromZero) * f)
        End If
        Return CDbl(v)
    End Function
End Class

<SqliteFunction(Name:="ROUND", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnRound2
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
        Dim digits = CInt(SqlValues.ToDouble(args(1)))
        If TypeOf args(0) Is Long AndAlso digits >= 0 Then Return args(0)
        Dim v = SqlValues.ToDecimal(args(0))
        Dim f = CDec(Math.Pow(10, Math.Abs(digits)))
        v = If(digits >= 0, Math.Round(v, digits, MidpointRounding.AwayFromZero), Math.Round(v / f, MidpointRounding.AwayFromZero) * f)
        Return CDbl(v)
    End Function
End Class

' A stored scalar function called inside a statement: TSQL_UDF('name', args...)
<SqliteFunction(Name:="TSQL_UDF", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnUdf
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Dim s = SqlSession.Current
        If s Is Nothing Then Return DBNull.Value
        Dim rest(args.Length - 2) As Object
        Array.Copy(args, 1, rest, 0, args.Length - 1)
        Return SqlValues.ToSqlite(s.CallScalarFunction(CStr(args(0)), rest))
    End Function
End Class

<SqliteFunction(Name:="TSQL_ID", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnObjectId
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Dim h As Long = 17
        For Each c In CStr(args(0)).ToLowerInvariant
            h = (h * 31 + AscW(c)) Mod 2147483629L
        Next
        Return h + 1
    End Function
End Class

' The bare name in 'dbo.name' or '[dbo].[name]', as OBJECT_ID takes it.
<SqliteFunction(Name:="TSQL_OBJNAME", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnObjName
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Dim s = CStr(args(0)).Replace("[", "").Replace("]", "")
        Dim p = s.LastIndexOf("."c)
        Return If(p >= 0, s.Substring(p + 1), s)
    End Function
End Class

' T-SQL's LIKE (SQL Server's usual collation): without case for every letter, with [a-z] and [^a-z] sets; SQLite calls
' like(pattern, text[, escape]) for "text LIKE pattern [ESCAPE e]".
Public Class TSqlLike
    Private Shared ReadOnly cache As New Dictionary(Of String, Text.RegularExpressions.Regex)

    Public Shared Function Matches(ByVal args() As Object) As Object
        If IsNull(args(0)) OrElse IsNull(args(1)) Then Return DBNull.Value
        Dim pattern = SqlValues.ToText(args(0))
        Dim esc = If(args.Length > 2 AndAlso Not IsNull(args(2)), SqlValues.ToText(args(2)), "")
        Dim key = esc & ChrW(0) & pattern
        Dim re As Text.RegularExpressions.Regex = Nothing
        SyncLock cache
            If Not cache.TryGetValue(key, re) Then
                If cache.Count > 2000 Then cache.Clear()
                re = New Text.RegularExpressions.Regex(ToRegex(pattern, esc), Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.CultureInvariant Or Text.RegularExpressions.RegexOptions.Singleline)
                cache(key) = re
            End If
        End SyncLock
        Return If(re.IsMatch(SqlValues.ToText(args(1))), 1L, 0L)
    End Function

    Private Shared Function ToRegex(ByVal p As String, ByVal esc As String) As String
        Dim sb As New StringBuilder("^")
        Dim i = 0
        While i < p.Length
            Dim c = p(i)
            If esc <> "" AndAlso c = esc(0) AndAlso i + 1 < p.Length Then
                sb.Append(Text.RegularExpressions.Regex.Escape(p(i + 1).ToString))
                i += 2
                Continue While
            End If
            Dim close = If(c = "["c, p.IndexOf("]"c, i + 1), -1)
            If c = "%"c Then
                sb.Append(".*")
            ElseIf c = "_"c Then
                sb.Append(".")
            ElseIf close > i + 1 Then
                Dim inner = p.Substring(i + 1, close - i - 1)
                sb.Append("["c)
                If inner.StartsWith("^") Then
                    sb.Append("^"c)
                    inner = inner.Substring(1)
                End If
                For Each ch In inner
                    sb.Append(If(ch = "-"c, "-", Text.RegularExpressions.Regex.Escape(ch.ToString).Replace("]", "\]")))
                Next
                sb.Append("]"c)
                i = close
            Else
                sb.Append(Text.RegularExpressions.Regex.Escape(c.ToString))
            End If
            i += 1
        End While
        Return sb.Append("$").ToString
    End Function
End Class

<SqliteFunction(Name:="LIKE", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLike2
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return TSqlLike.Matches(args)
    End Function
End Class

<SqliteFunction(Name:="LIKE", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnLike3
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return TSqlLike.Matches(args)
    End Function
End Class

' The text columns' collation (COLLATE NOCASE): SQL Server's usual one compares without case for every letter (not
' only ASCII's), in the language's order, and ignores trailing spaces.
<SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
Public Class CollNoCase
    Inherits SqliteFunction
    Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
        Return String.Compare(If(param1, "").TrimEnd(" "c), If(param2, "").TrimEnd(" "c), CultureInfo.InvariantCulture, CompareOptions.IgnoreCase)
    End Function
End Class

' COL_LENGTH's answer for a column's declared type: its length in bytes (-1 for max).
<SqliteFunction(Name:="TSQL_COLLENGTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnColLength
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If IsNull(args(0)) Then Return 4L
        Dim d = CStr(args(0)).Trim.ToLowerInvariant.Replace("[", "").Replace("]", "")
        Dim size = 0L
        Dim p = d.IndexOf("("c)
        If p >= 0 Then
            Long.TryParse(d.Substring(p + 1).Split(","c, ")"c)(0).Trim, size)
            d = d.Substring(0, p)
        End If
        d = d.Trim
        If d.Contains(" ") Then d = d.Substring(0, d.IndexOf(" "c))
        Dim prec = If(size > 0, size, 18)
        Select Case d
            Case "tinyint", "bit" : Return 1L
            Case "smallint" : Return 2L
            Case "int", "integer", "real", "smalldatetime", "smallmoney" : Return 4L
            Case "bigint", "float", "double", "datetime", "money", "timestamp", "rowversion" : Return 8L
            Case "date" : Return 3L
            Case "uniqueidentifier" : Return 16L
            Case "ntext", "text", "image" : Return 16L
            Case "decimal", "numeric", "dec" : Return If(prec <= 9, 5L, If(prec <= 19, 9L, If(prec <= 28, 13L, 17L)))
            Case "nvarchar", "nchar" : Return If(size <= 0, 2L, If(size > 4000, -1L, size * 2))
            Case "varchar", "char", "varbinary", "binary" : Return If(size <= 0, 1L, If(size > 8000, -1L, size))
        End Select
        Return If(size > 0, size, 4L)
    End Function
End Class
