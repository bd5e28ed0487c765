Option Strict Off
Option Explicit On

''' <summary>
''' Groups the rows of a DataTable into a new table, as the reports that sum balances by account,
''' partner or group use it.
''' </summary>
Public Class DataSetHelper

    ''' <summary>
    ''' Returns a new table TableName with the columns of FieldList, one row for each distinct value
    ''' of the GroupBy columns among the SourceTable rows that pass RowFilter, in GroupBy order.
    ''' FieldList items are "Column", "Column Alias" or "SUM(Column) Alias" (also COUNT, MIN, MAX);
    ''' SUM skips NULLs, and a plain column takes the first row's value of its group.
    ''' </summary>
    Public Function SelectGroupByInto(ByVal TableName As String, ByVal SourceTable As DataTable, ByVal FieldList As String, ByVal RowFilter As String, ByVal GroupBy As String) As DataTable
        Dim dt As New DataTable(TableName)
        Dim Polja As New List(Of String())
        Dim Grupe As New List(Of String)
        Dim s As String
        Dim Stari As DataRow = Nothing
        Dim Novi As DataRow = Nothing

        ' Each field becomes {function, source column, new column}.
        For Each s In FieldList.Split(","c)
            s = s.Trim
            If s = "" Then Continue For
            Dim sFun As String = ""
            Dim sIzvor As String = s
            Dim sNaziv As String
            Dim iZag As Integer = s.IndexOf("(")
            If iZag > 0 And s.IndexOf(")") > iZag Then
                sFun = s.Substring(0, iZag).Trim.ToUpper
                sIzvor = s.Substring(iZag + 1, s.IndexOf(")") - iZag - 1).Trim
                sNaziv = s.Substring(s.IndexOf(")") + 1).Trim
            Else
                Dim dijelovi() As String = s.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                sIzvor = dijelovi(0)
                sNaziv = dijelovi(dijelovi.Length - 1)
            End If
            If sNaziv = "" Then sNaziv = sIzvor
            Polja.Add(New String() {sFun, sIzvor, sNaziv})

            If sFun = "COUNT" Then
                dt.Columns.Add(sNaziv, GetType(Integer))
            Else
                dt.Columns.Add(sNaziv, SourceTable.Columns(sIzvor).DataType)
            End If
        Next

        For Each s In GroupBy.Split(","c)
            If s.Trim <> "" Then Grupe.Add(s.Trim)
        Next

        For Each r As DataRow In SourceTable.Select(RowFilter, GroupBy)
            If Novi Is Nothing OrElse Not IstaGrupa(Stari, r, Grupe) Then
                Novi = dt.NewRow
                For Each p As String() In Polja
                    Select Case p(0)
                        Case "SUM", "COUNT"
                            Novi(p(2)) = 0
                        Case "MIN", "MAX"
                        Case Else
                            Novi(p(2)) = r(p(1))
                    End Select
                Next
                dt.Rows.Add(Novi)
            End If

            For Each p As String() In Polja
                If IsDBNull(r(p(1))) Then Continue For
                Select Case p(0)
                    Case "SUM"
                        Novi(p(2)) = Novi(p(2)) + r(p(1))
                    Case "COUNT"
                        Novi(p(2)) = Novi(p(2)) + 1
                    Case "MIN"
                        If IsDBNull(Novi(p(2))) OrElse r(p(1)) < Novi(p(2)) Then Novi(p(2)) = r(p(1))
                    Case "MAX"
                        If IsDBNull(Novi(p(2))) OrElse r(p(1)) > Novi(p(2)) Then Novi(p(2)) = r(p(1))
                End Select
            Next

            Stari = r
        Next

        Return dt
    End Function

    Private Function IstaGrupa(ByVal a As DataRow, ByVal b As DataRow, ByVal Grupe As List(Of String)) As Boolean
        For Each g As String In Grupe
            If Not a(g).Equals(b(g)) Then Return False
        Next
        Return True
    End Function

End Class
