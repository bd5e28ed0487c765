' Builds report data for the tender whose TenderID equals MyID and hands it to OpenReport. Each
' method builds a SELECT over tblTenderiKupci joined to tblPartners (and to tblGradovi in some),
' fills a DataSet through the AppGetDB connection, and edits the filled rows in memory. It then
' sets lblIzvjestaj and opens the report by name. The edits are never sent back through the
' adapter, so they only change what the report shows.
Imports System.Data.SqlClient

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the Asfalt_Word report. The INNER JOIN to tblGradovi on LocationID means a tender
    ''' without a matching city row returns no rows at all.
    ''' </summary>
    Private Sub Asfalt_Word()
        Cursor.Current = Cursors.WaitCursor
        Dim str As String
        ' MyID is concatenated as text into the WHERE clause, so its string form must be a valid
        ' SQL value for TenderID.
        str = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerJIB, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  " _
           & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, " _
           & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, " _
           & " dbo.tblTenderiKupci.Z_KMA_Proizvodnja AS BR, dbo.tblTenderiKupci.NazivEng, dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, " _
           & " dbo.tblTenderiKupci.Z_DOPUNA " _
           & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine _
           & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine _
           & " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbNewLine _
           & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmd As New SqlCommand(str, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim adapter As New SqlDataAdapter(cmd)
        Dim data As New DataSet

        adapter.Fill(data)
        adapter.Dispose()
        cmd.Dispose()

        ' With an empty result the address replacement is skipped, and the report still opens on
        ' an empty table.
        If data.Tables(0).Rows.Count > 0 Then
            ' Only the first row's PartnerAddress is replaced, using GetPartnerAdresa on that
            ' row's PartnerID; the column must hold a value convertible by CInt.
            data.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(CInt(data.Tables(0).Rows(0)("PartnerID")))
        End If
        lblIzvjestaj.Text = "Asfalt_Word"
        OpenReport("Asfalt_Word", data, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Fills the Ispusti_Neplacanje report from tender and partner data, with no city join.
    ''' </summary>
    Private Sub Ispusti_Neplacanje()
        Cursor.Current = Cursors.WaitCursor
        Dim str As String
        ' BR is a correlated subquery counting tblTenderiKupciIspusti rows with the same TenderID,
        ' so a tender with no such rows gets BR = 0.
        str = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  " _
           & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, " _
           & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.NazivEng, " _
           & " (SELECT COUNT(ID) FROM dbo.tblTenderiKupciIspusti WHERE dbo.tblTenderiKupciIspusti.TenderID=dbo.tblTenderiKupci.TenderID) AS BR, " _
           & " dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.Z_NAPOMENARJESENJE " _
           & " FROM dbo.tblTenderiKupci INNER JOIN " _
           & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " _
           & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmd As New SqlCommand(str, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim adapter As New SqlDataAdapter(cmd)
        Dim data As New DataSet

        adapter.Fill(data)
        adapter.Dispose()
        cmd.Dispose()

        If data.Tables(0).Rows.Count > 0 Then
            ' Uses GetPartnerAdresaBox rather than the GetPartnerAdresa used by Asfalt_Word, so
            ' the two reports can format the partner address differently.
            data.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresaBox(CInt(data.Tables(0).Rows(0)("PartnerID")))

        End If
        lblIzvjestaj.Text = "Ispusti_Neplacanje"
        OpenReport("Ispusti_Neplacanje", data, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Runs the same query as Ispusti_Neplacanje without Z_NAPOMENARJESENJE, feeding the
    ''' Asfalt_Neplacanje report.
    ''' </summary>
    Private Sub Asfalt_Neplacanje()
        Cursor.Current = Cursors.WaitCursor
        Dim str As String
        str = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress,  " _
           & " dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO, dbo.tblTenderiKupci.Z_KM_OBAVEZA, " _
           & " dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ,dbo.tblTenderiKupci.NazivEng, " _
           & " (SELECT COUNT(ID) FROM dbo.tblTenderiKupciIspusti WHERE dbo.tblTenderiKupciIspusti.TenderID=dbo.tblTenderiKupci.TenderID) AS BR, " _
           & " dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM " _
           & " FROM dbo.tblTenderiKupci INNER JOIN " _
           & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " _
           & " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmd As New SqlCommand(str, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim adapter As New SqlDataAdapter(cmd)
        Dim data As New DataSet

        adapter.Fill(data)
        adapter.Dispose()
        cmd.Dispose()

        If data.Tables(0).Rows.Count > 0 Then
            data.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresaBox(CInt(data.Tables(0).Rows(0)("PartnerID")))

        End If
        lblIzvjestaj.Text = "Asflat_Neplacanje"
        OpenReport("Asfalt_Neplacanje", data, "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Fills the Zagadjivaci_MisljenjeSluzbe report, renaming columns to the field names the report
    ''' expects and computing invoiced and paid totals per row.
    ''' </summary>
    Private Sub Zagadjivaci_MisljenjeSluzbe()
        Dim i As Integer = 0
        Dim str As String
        Cursor.Current = Cursors.WaitCursor
        str = "SELECT dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.WBCode AS GODINA, dbo.tblPartners.PartnerName AS PARTNER, dbo.tblPartners.PartnerAddress AS ADRESA,  " & vbNewLine
        str += " dbo.tblGradovi.GradNaziv AS LOKACIJA, dbo.tblTenderiKupci.Z_IZBROJ AS BROJ, dbo.tblTenderiKupci.Z_IZDATUM AS DATUM,  " & vbNewLine
        str += " dbo.tblTenderiKupci.Z_DOPUNA AS NADOPUNA, dbo.tblTenderiKupci.Z_STATUS AS STATUS, dbo.tblTenderiKupci.Z_BROJ AS R_BROJ,  " & vbNewLine
        ' The literal 0.00 columns give the table FAKTURIRANO and PLACENO columns that the loop
        ' below overwrites for each row.
        str += " dbo.tblTenderiKupci.Z_DATUM AS R_DATUM, dbo.tblTenderiKupci.ID_BROJ, dbo.tblTenderiKupci.ID_DATUM, 0.00 AS FAKTURIRANO,  " & vbNewLine
        str += " 0.00 AS PLACENO, dbo.tblTenderiKupci.F12_DATUM_DOSTAVA AS DATUM_PLACANJA, dbo.tblTenderiKupci.F08_DATUM_DOSTAVE AS ZALBA,  " & vbNewLine
        str += " dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA AS OPOMENA, dbo.tblTenderiKupci.Z_MJERITELJ AS MJERITELJ,  " & vbNewLine
        str += " dbo.tblTenderiKupci.Z_VRSTAMJERENJA AS VRSTA_MJERENJA, dbo.tblTenderiKupci.Z_Nacin AS NACIN_ZAGADJENJA,  " & vbNewLine
        str += " dbo.tblTenderiKupci.Z_ODBROJ AS OKOLINSKA, dbo.tblTenderiKupci.Z_ODDATUM AS DATUM_OKOLINSKA, dbo.tblTenderiKupci.Z_ODNIVO AS NIVO,  " & vbNewLine
        str += " dbo.tblTenderiKupci.Z_GRANA AS GRANA, dbo.tblTenderiKupci.Z_PODGRANA AS PODGRANA, dbo.tblTenderiKupci.Z_AKTIVNOST AS AKTIVNOST,  " & vbNewLine
        str += " dbo.tblTenderiKupci.Z_SIFPOSTROJENJA AS SIFRA, dbo.tblTenderiKupci.Napomena AS ZABILJESKA, " & vbNewLine
        str += " dbo.tblTenderiKupci.Z_KONTAKT AS KONTAKT, dbo.tblTenderiKupci.Z_NAPOMENARJESENJE AS NAPOMENARJESENJE "
        str += " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        str += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
        str += " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbNewLine
        str += " WHERE (dbo.tblTenderiKupci.TenderID = " & MyID & ") " & vbNewLine

        Dim cmdd As New SqlCommand(str, AppGetDB)
        cmdd.CommandType = CommandType.Text
        Dim ada As New SqlDataAdapter(cmdd)
        Dim dataa As New DataSet
        ada.Fill(dataa)

        ada.Dispose()
        cmdd.Dispose()

        For i = 0 To dataa.Tables(0).Rows.Count - 1
            ' When R_BROJ (Z_BROJ) is empty, the number and date fall back to ID_BROJ and
            ' ID_DATUM. The Try ignores a failed assignment, so if the date copy fails, R_BROJ
            ' keeps the copied ID_BROJ while R_DATUM stays unchanged.
            If NullToPrazno(dataa.Tables(0).Rows(i)("R_BROJ")) = "" Then
                Try
                    dataa.Tables(0).Rows(i)("R_BROJ") = NullToPrazno(dataa.Tables(0).Rows(i)("ID_BROJ"))
                    dataa.Tables(0).Rows(i)("R_DATUM") = NullToPrazno(dataa.Tables(0).Rows(i)("ID_DATUM"))
                Catch

                End Try
            End If
            ' Totals come from GetUfakturirano and GetUplaceno keyed by the row's TenderID, one
            ' call each per row.
            dataa.Tables(0).Rows(i)("FAKTURIRANO") = GetUfakturirano(CInt(dataa.Tables(0).Rows(i)("TenderID")))
            dataa.Tables(0).Rows(i)("PLACENO") = GetUplaceno(CInt(dataa.Tables(0).Rows(i)("TenderID")))
        Next
        ' AcceptChanges marks the in-memory edits as unchanged. The database is not touched.
        dataa.AcceptChanges()

        lblIzvjestaj.Text = "Zagadjivaci_MIsljenjeSluzbe"
        OpenReport("Zagadjivaci_MisljenjeSluzbe", dataa, "", "", "", "", "", "", "", "", "", "", "")

        ' The DataSet is disposed only after OpenReport returns, so OpenReport has to be finished
        ' with it by then.
        dataa.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the AA_Obracun report with every tblTenderiKupci column plus the partner name.
    ''' </summary>
    Private Sub AA_Obracun()
        Dim i As Integer = 0
        Dim str As String
        Cursor.Current = Cursors.WaitCursor
        str = " SELECT dbo.tblTenderiKupci.*, tblPartners.PartnerName as PARTNER "
        str += " FROM dbo.tblTenderiKupci"
        str += " INNER JOIN "
        str += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        str += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdd As New SqlCommand(str, AppGetDB)
        cmdd.CommandType = CommandType.Text
        Dim ada As New SqlDataAdapter(cmdd)
        Dim dataa As New DataSet
        ada.Fill(dataa)
        ada.Dispose()
        cmdd.Dispose()

        ' i is never changed from 0, so only the first row is adjusted, and only when the query
        ' returned at least one row.
        If dataa IsNot Nothing AndAlso dataa.Tables.Count > 0 AndAlso dataa.Tables(0).Rows.Count > 0 Then
            ' Scales A_OPCA_KOEF down by 1000 before display; for example, a stored 2500 is shown
            ' as 2.5.
            dataa.Tables(0).Rows(i)("A_OPCA_KOEF") = dataa.Tables(0).Rows(i)("A_OPCA_KOEF") / 1000
        End If

        lblIzvjestaj.Text = "AA_Obracun"
        OpenReport("AA_Obracun", dataa, "", "", "", "", "", "", "", "", "", "", "")

        dataa.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the EE_Obracun report and picks a report parameter depending on E_KMP.
    ''' </summary>
    Private Sub EE_Obracun()
        Dim str As String
        Dim par As String = ""
        Cursor.Current = Cursors.WaitCursor
        str = " SELECT dbo.tblTenderiKupci.*, tblPartners.PartnerName as PARTNER "
        str += " FROM dbo.tblTenderiKupci"
        str += " INNER JOIN "
        str += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        str += " WHERE dbo.tblTenderiKupci.TenderID=" & MyID

        Dim cmdd As New SqlCommand(str, AppGetDB)
        cmdd.CommandType = CommandType.Text
        Dim ada As New SqlDataAdapter(cmdd)
        Dim dataa As New DataSet
        ada.Fill(dataa)
        ada.Dispose()
        cmdd.Dispose()

        ' Rows(0) is read without a row-count check, so the query must return at least one row
        ' here. E_KMP equal to 0 gives par = "SamoOpca"; any other value, such as 12.5, gives
        ' "Obje".
        If dataa.Tables(0).Rows(0)("E_KMP") = 0D Then
            par = "SamoOpca"
        Else
            par = "Obje"
        End If

        lblIzvjestaj.Text = "EE_Obracun"
        ' par is the only non-empty extra argument any method here passes to OpenReport.
        OpenReport("EE_Obracun", dataa, par, "", "", "", "", "", "", "", "", "", "")

        dataa.Dispose()
    End Sub

End Class
