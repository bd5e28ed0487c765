' Stand-in for Microsoft SQL Server: writes the TDS tokens of a server response (column metadata, rows, DONE, errors, ...).
Public Class TdsWriter

    Public Const DONE_FINAL As Integer = 0
    Public Const DONE_MORE As Integer = 1
    Public Const DONE_ERROR As Integer = 2
    Public Const DONE_COUNT As Integer = &H10
    Public Const DONE_ATTN As Integer = &H20

    ' SQL_Latin1_General_CP1_CI_AS
    Public Shared ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly ms As New MemoryStream
    Public ServerName As String = Environment.MachineName
    Public HasError As Boolean

    Public ReadOnly Property Length As Long
        Get
            Return ms.Length
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return ms.ToArray
    End Function

    Public Sub Clear()
        ms.SetLength(0)
        HasError = False
    End Sub

    Public Sub Byte1(ByVal b As Integer)
        ms.WriteByte(CByte(b And &HFF))
    End Sub

    Public Sub Bytes(ByVal b() As Byte)
        ms.Write(b, 0, b.Length)
    End Sub

    Public Sub UInt16(ByVal v As Integer)
        Byte1(v And &HFF)
        Byte1((v >> 8) And &HFF)
    End Sub

    Public Sub Int32(ByVal v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub Int64(ByVal v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub Unicode(ByVal s As String)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ' B_VARCHAR: length in characters as one byte
    Public Sub BVarChar(ByVal s As String)
        If s Is Nothing Then s = ""
        If s.Length > 255 Then s = s.Substring(0, 255)
        Byte1(s.Length)
        Unicode(s)
    End Sub

    ' US_VARCHAR: length in characters as two bytes
    Public Sub UsVarChar(ByVal s As String)
        If s Is Nothing Then s = ""
        UInt16(s.Length)
        Unicode(s)
    End Sub

    Public Sub Done(ByVal token As Integer, ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long)
        Byte1(token)
        UInt16(status)
        UInt16(curCmd)
        Int64(count)
    End Sub

    Public Sub EnvChange(ByVal type As Integer, ByVal newValue As String, ByVal oldValue As String)
        Dim body As New TdsWriter
        body.Byte1(type)
        body.BVarChar(newValue)
        body.BVarChar(oldValue)
        Dim b = body.ToArray
        Byte1(&HE3)
        UInt16(b.Length)
        Bytes(b)
    End Sub

    Public Sub EnvChangeBytes(ByVal type As Integer, ByVal newValue() As Byte, ByVal oldValue() As Byte)
        Dim n = If(newValue Is Nothing, 0, newValue.Length)
        Dim o = If(oldValue Is Nothing, 0, oldValue.Length)
        Byte1(&HE3)
        UInt16(3 + n + o)
        Byte1(type)
        Byte1(n)
        If n > 0 Then Bytes(newValue)
        Byte1(o)
        If o > 0 Then Bytes(oldValue)
    End Sub

    ' ERROR (&HAA) or INFO (&HAB)
    Public Sub Message(ByVal token As Integer, ByVal number As Integer, ByVal state As Integer, ByVal severity As Integer, ByVal text As String, Optional ByVal procName As String = "", Optional ByVal line As Integer = 1)
        Dim body As New TdsWriter
        body.Int32(number)
        body.Byte1(state)
        body.Byte1(severity)
        body.UsVarChar(text)
        body.BVarChar(ServerName)
        body.BVarChar(procName)
        body.Int32(line)
        Dim b = body.ToArray
        Byte1(token)
        UInt16(b.Length)
        Bytes(b)
        If token = &HAA Then HasError = True
    End Sub

    Public Sub ErrorMessage(ByVal number As Integer, ByVal text As String, Optional ByVal severity As Integer = 16, Optional ByVal state As Integer = 1, Optional ByVal procName As String = "")
        Message(&HAA, number, state, severity, text, procName)
    End Sub

    Public Sub Info(ByVal number As Integer, ByVal text As String, Optional ByVal procName As String = "")
        Message(&HAB, number, 1, 0, text, procName)
    End Sub

    Public Sub LoginAck(ByVal progName As String, ByVal major As Integer, ByVal minor As Integer, ByVal build As Integer)
        Dim body As New TdsWriter
        body.Byte1(1)
        ' TDS 7.3 (SQL Server 2008 family), written high byte first
        body.Bytes(New Byte() {&H73, &HB, &H0, &H3})
        body.BVarChar(progName)
        body.Byte1(major)
        body.Byte1(minor)
        body.Byte1(build >> 8)
        body.Byte1(build And &HFF)
        Dim b = body.ToArray
        Byte1(&HAD)
        UInt16(b.Length)
        Bytes(b)
    End Sub

    Public Sub ReturnStatus(ByVal value As Integer)
        Byte1(&H79)
        Int32(value)
    End Sub

    ' COLMETADATA
    Public Sub ColumnMetadata(ByVal cols As List(Of SqlColumn))
        Byte1(&H81)
        UInt16(cols.Count)
        For Each c In cols
            Int32(0)
            UInt16(If(c.Identity, &H11, &H9))
            TypeInfo(c)
            BVarChar(c.Name)
        Next
    End Sub

    Public Sub TypeInfo(ByVal c As SqlColumn)
        Select Case c.SqlType
            Case "tinyint" : Byte1(&H26) : Byte1(1)
            Case "smallint" : Byte1(&H26) : Byte1(2)
            Case "int" : Byte1(&H26) : Byte1(4)
            Case "bigint" : Byte1(&H26) : Byte1(8)
            Case "bit" : Byte1(&H68) : Byte1(1)
            Case "decimal", "numeric"
                Byte1(If(c.SqlType = "decimal", &H6A, &H6C))
                Byte1(17)
                Byte1(c.Precision)
                Byte1(c.Scale)
            Case "money" : Byte1(&H6E) : Byte1(8)
            Case "float" : Byte1(&H6D) : Byte1(8)
            Case "real" : Byte1(&H6D) : Byte1(4)
            Case "datetime" : Byte1(&H6F) : Byte1(8)
            Case "uniqueidentifier" : Byte1(&H24) : Byte1(16)
            Case "varbinary" : Byte1(&HA5) : UInt16(8000)
            Case "image"
                Byte1(&H22)
                Int32(&H7FFFFFFF)
                TableName()
            Case "ntext"
                Byte1(&H63)
                Int32(&H7FFFFFFE)
                Bytes(Collation)
                TableName()
            Case Else ' nvarchar
                Byte1(&HE7)
                UInt16(8000)
                Bytes(Collation)
        End Select
    End Sub

    Private Sub TableName()
        Byte1(1)
        UsVarChar("t")
    End Sub

    Public Sub Row(ByVal cols As List(Of SqlColumn), ByVal values() As Object)
        Byte1(&HD1)
        For i = 0 To cols.Count - 1
            Value(cols(i), values(i))
        Next
    End Sub

    ' One value in the form its column's type takes it; a value that does not convert is sent as NULL.
    Public Sub Value(ByVal c As SqlColumn, ByVal v As Object)
        Dim t = c.SqlType
        If v IsNot Nothing AndAlso Not IsDBNull(v) Then
            Try
                v = SqlValues.ConvertTo(v, t, c.Scale)
            Catch ex As Exception
                v = Nothing
            End Try
        End If
        Dim isNull = v Is Nothing OrElse IsDBNull(v)
        Select Case t
            Case "tinyint", "smallint", "int", "bigint"
                Dim size = If(t = "tinyint", 1, If(t = "smallint", 2, If(t = "int", 4, 8)))
                If isNull Then
                    Byte1(0)
                Else
                    Byte1(size)
                    Dim b = BitConverter.GetBytes(CLng(v))
                    ms.Write(b, 0, size)
                End If
            Case "bit"
                If isNull Then Byte1(0) Else Byte1(1) : Byte1(If(CBool(v), 1, 0))
            Case "decimal", "numeric"
                If isNull Then
                    Byte1(0)
                Else
                    Dim d As Decimal = Math.Round(CDec(v), c.Scale, MidpointRounding.AwayFromZero)
                    Byte1(17)
                    Byte1(If(d < 0, 0, 1))
                    Dim bits = Decimal.GetBits(Math.Abs(d))
                    Dim digitsScale = (bits(3) >> 16) And &HFF
                    Dim unscaled As New System.Numerics.BigInteger(0)
                    Dim mag = New Byte(12) {}
                    Buffer.BlockCopy(bits, 0, mag, 0, 12)
                    unscaled = New System.Numerics.BigInteger(mag)
                    If digitsScale < c.Scale Then
                        unscaled = unscaled * System.Numerics.BigInteger.Pow(10, c.Scale - digitsScale)
                    ElseIf digitsScale > c.Scale Then
                        unscaled = System.Numerics.BigInteger.Divide(unscaled, System.Numerics.BigInteger.Pow(10, digitsScale - c.Scale))
                    End If
                    Dim raw = unscaled.ToByteArray
                    Dim outb = New Byte(15) {}
                    Array.Copy(raw, outb, Math.Min(16, raw.Length))
                    Bytes(outb)
                End If
            Case "money"
                If isNull Then
                    Byte1(0)
                Else
                    Dim m As Long = CLng(Math.Round(CDec(v) * 10000D, MidpointRounding.AwayFromZero))
                    Byte1(8)
                    Int32(CInt(m >> 32))
                    Bytes(BitConverter.GetBytes(CUInt(m And &HFFFFFFFFL)))
                End If
            Case "float"
                If isNull Then Byte1(0) Else Byte1(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
            Case "real"
                If isNull Then Byte1(0) Else Byte1(4) : Bytes(BitConverter.GetBytes(CSng(v)))
            Case "datetime"
                If isNull Then
                    Byte1(0)
                Else
                    Dim d As DateTime = CDate(v)
                    Dim days = CInt(Math.Floor((d.Date - New DateTime(1900, 1, 1)).TotalDays))
                    Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                    If ticks >= 25920000L Then ticks = 25919999L
                    Byte1(8)
                    Int32(days)
                    Int32(CInt(ticks))
                End If
            Case "uniqueidentifier"
                If isNull Then Byte1(0) Else Byte1(16) : Bytes(CType(v, Guid).ToByteArray)
            Case "varbinary"
                If isNull Then
                    UInt16(&HFFFF)
                Else
                    Dim b As Byte() = CType(v, Byte())
                    UInt16(b.Length)
                    Bytes(b)
                End If
            Case "image", "ntext"
                If isNull Then
                    Byte1(0)
                Else
                    Dim b As Byte() = If(t = "image", CType(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                    Byte1(16)
                    Bytes(New Byte(15) {})
                    Bytes(New Byte(7) {})
                    Int32(b.Length)
                    Bytes(b)
                End If
            Case Else
                If isNull Then
                    UInt16(&HFFFF)
                Else
                    Dim b = Encoding.Unicode.GetBytes(CStr(v))
                    UInt16(b.Length)
                    Bytes(b)
                End If
        End Select
    End Sub

    ' RETURNVALUE for an OUTPUT parameter
    Public Sub ReturnValue(ByVal ordinal As Integer, ByVal name As String, ByVal c As SqlColumn, ByVal v As Object)
        Byte1(&HAC)
        UInt16(ordinal)
        BVarChar(name)
        Byte1(1)
        Int32(0)
        UInt16(9)
        TypeInfo(c)
        Value(c, v)
    End Sub

End Class

' A column of a result: its name and SQL Server type.
Public Class SqlColumn
    Public Name As String
    Public SqlType As String = "nvarchar"
    Public Precision As Integer = 18
    Public Scale As Integer = 0
    Public Identity As Boolean

    Public Sub New(ByVal name As String, ByVal sqlType As String, Optional ByVal precision As Integer = 18, Optional ByVal scale As Integer = 0)
        Me.Name = name
        Me.SqlType = sqlType
        Me.Precision = precision
        Me.Scale = scale
    End Sub
End Class
