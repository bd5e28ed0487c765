' Builds a single-row pivot query over bag ('Kese') records, with one SUM column per measure,
' region, year and half-year. It fills a DataSet with the result and opens the named report on it.
' Column aliases stay on the fixed years listed, while the WBCODE filter moves with startYear, so
' field names stay the same.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI

Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    Private Sub Statistika_Kese(startYear As Integer)
        Dim ds = New DataSet
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter

        Dim qry As String
        Dim regioni As String()
        Dim years As Integer()
        Dim kolonaLabele As String()
        Cursor.Current = Cursors.WaitCursor

        qry = "SELECT " & vbNewLine
        'regioni i posakuvani, se uste nzm sto se slovata sho vbidat, ako sakas promeni gi
        regioni = New String() {"KS", "HNK", "TK", "ZE-DO", "USK", "ZHK", "BPK", "K10", "PO", "SBK"}
        years = {2013, 2014, 2015, 2016, 2017, 2018}
        Dim yearsAndMonths(years.Length - 1) As Integer

        For i As Integer = 0 To yearsAndMonths.Length - 1
            yearsAndMonths(i) = startYear + i
        Next

        'sekoja labela i ima svoja kolona sto treba da ja presmeta i da ja pretstavi
        kolonaLabele = New String() {"1 ELSE 0", "K_UK ELSE 0.00", "K_KM ELSE 0.00"}

        'brouch menevme za sekoja kolona
        Dim colCounter = 0
        ' colCounter rises once per measure-region pair, from 1 to 30. With 6 years and 2 halves,
        ' that gives 360 columns.
        For k As Integer = 0 To kolonaLabele.Length - 1
            For i0 As Integer = 0 To regioni.Length - 1
                colCounter += 1
                For i1 As Integer = 0 To years.Length - 1
                    For i2 As Integer = 1 To 2

                        ' With startYear 2020 and i1=0, this gives WBCODE=2020 but the alias
                        ' F1_2013_1. The label text completes the CASE, so "1 ELSE 0" counts rows.
                        qry += String.Format(" SUM(CASE WHEN WBCODE={5} AND E_POLUGOD={1} AND Regija = N'{2}' THEN {4} END) AS F{3}_{0}_{1}, ", years(i1), i2, regioni(i0), colCounter, kolonaLabele(k), yearsAndMonths(i1))
                    Next
                Next
            Next
        Next

        ' Strips the comma and space left after the last column.
        qry = qry.Substring(0, qry.Length - 2)
        qry += " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbNewLine
        qry += " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='Kese') " & vbNewLine

        cmd = New SqlCommand(qry, AppGetDB)
        cmd.CommandType = CommandType.Text
        da = New SqlDataAdapter(cmd)
        da.Fill(ds)
        da.Dispose()
        cmd.Dispose()

        ' startYear is passed to the report as text.
        modReports.OpenReport("Ambalaza_Statistika_Kese", ds, startYear.ToString, "", "", "", "", "", "", "", "", "", "")
        ds.Dispose()

    End Sub

End Class
