' Builds the packaging reports window: on load it fills the year, legal-status and ROEE-status
' combo boxes, selects their first entries and normalizes the date range boxes. The print button
' normalizes the dates again and calls Printaj, which picks one report routine from whichever
' radio button is checked and, for some reports, from combo box indices. GRO queries the partners
' to list, rewrites the category and waste-type columns into printable marks, merges rows that
' share a partner name into one, renumbers them and passes the DataSet to OpenReport.
Imports System.Data.SqlClient

Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    Private Sub AmbazalaWizard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        myTitle = "Izvještaji - Ambalaža"
        Text = myTitle

        PopulateCBOGodine()
        PopulateCBOGodineDynamic()
        PopulateCBOPravna()
        PopulateCBOROEEStatus()
        ' Setting SelectedIndex to 0 needs each of these three combos to already hold at least one
        ' item, otherwise an ArgumentOutOfRangeException is raised during load.
        cboVrstaOtpada.SelectedIndex = 0
        cboPolugodiste.SelectedIndex = 0
        cboStat.SelectedIndex = 0

        ' Running Defaults at load means the date boxes show valid short dates before the user
        ' edits anything.
        Defaults()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' Defaults runs again before printing, so any blank or unparseable date typed by the user
        ' is replaced before a report is produced.
        Defaults()
        Printaj()
    End Sub

    ''' <summary>
    ''' A blank or invalid from-date becomes January 1 of the current year and a blank or invalid
    ''' to-date becomes today, while valid text is only reformatted; "01-01-" plus the year reads as
    ''' January 1 whether the culture puts day or month first.
    ''' </summary>
    Private Sub Defaults()

        If txtOdDat.Text = "" Then
            txtOdDat.Text = FormatDateTime("01-01-" & Year(Now), DateFormat.ShortDate)
        ElseIf Not IsDate(txtOdDat.Text) Then
            txtOdDat.Text = FormatDateTime("01-01-" & Year(Now), DateFormat.ShortDate)
        Else
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If

        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        ElseIf Not IsDate(txtDoDat.Text) Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            txtDoDat.Text = FormatDateTime(txtDoDat.Text, DateFormat.ShortDate)
        End If

    End Sub

    ''' <summary>
    ''' Index 0 "SVE" means all years, and GRO only adds a year filter when SelectedIndex is not 0;
    ''' the other entries are a fixed list of years.
    ''' </summary>
    Private Sub PopulateCBOGodine()

        cboGodina.Items.Clear()
        cboGodina.Items.Add("SVE")
        cboGodina.Items.Add(2011)
        cboGodina.Items.Add(2012)
        cboGodina.Items.Add(2013)
        cboGodina.Items.Add(2014)
        cboGodina.Items.Add(2015)
        cboGodina.Items.Add(2016)
        cboGodina.Items.Add(2017)
        cboGodina.Items.Add(2018)
        cboGodina.Items.Add(2019)
        cboGodina.Items.Add(2020)
        cboGodina.Items.Add(2021)
        cboGodina.Items.Add(2022)
        cboGodina.Items.Add(2023)
        cboGodina.Items.Add(2024)
        cboGodina.Items.Add(2025)
        cboGodina.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' This list has no "SVE" entry because Printaj converts its Text with Convert.ToInt32 for
    ''' Statistika_Kese, which would fail on non-numeric text.
    ''' </summary>
    Private Sub PopulateCBOGodineDynamic()

        cboGodineDynamic.Items.Clear()
        cboGodineDynamic.Items.Add(2013)
        cboGodineDynamic.Items.Add(2014)
        cboGodineDynamic.Items.Add(2015)
        cboGodineDynamic.Items.Add(2016)
        cboGodineDynamic.Items.Add(2017)
        cboGodineDynamic.Items.Add(2018)
        cboGodineDynamic.Items.Add(2019)
        cboGodineDynamic.Items.Add(2020)
        cboGodineDynamic.Items.Add(2021)
        cboGodineDynamic.Items.Add(2022)
        cboGodineDynamic.Items.Add(2023)
        cboGodineDynamic.Items.Add(2024)
        cboGodineDynamic.Items.Add(2025)
        cboGodineDynamic.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Printaj depends on these positions: index 15 is "Finansije 3 ročnost" and index 17 is
    ''' "Finansije 3 ročnost analitički", so inserting or reordering items changes which report
    ''' those choices print.
    ''' </summary>
    Private Sub PopulateCBOPravna()

        cboPravna.Items.Clear()
        cboPravna.Items.Add("SVE")
        cboPravna.Items.Add("Poslana opomena")
        cboPravna.Items.Add("Imaju kamatu")
        cboPravna.Items.Add("Sa saldom")
        cboPravna.Items.Add("Izdato rješenje")
        cboPravna.Items.Add("Finansije 1")
        cboPravna.Items.Add("Finansije 2")
        cboPravna.Items.Add("Pravna-Broj Rješenja")
        cboPravna.Items.Add("Pravna-Žalba na I-stepeno rješenje")
        cboPravna.Items.Add("Pravna-Odluka I-stepenog organa na žalbu")
        cboPravna.Items.Add("Pravna-Odluka II-stepenog organa")
        cboPravna.Items.Add("Pravna-Izdavanje opomene")
        cboPravna.Items.Add("Pravna-Dostava prijedloga za Prin.Nad.Sudu")
        cboPravna.Items.Add("Pravna-Dozvola prinudnog izvršenja")
        cboPravna.Items.Add("Pravna-Nije izvršena transakcija")
        cboPravna.Items.Add("Finansije 3 ročnost")
        cboPravna.Items.Add("Sa Saldom/Opomene 1/3")
        cboPravna.Items.Add("Finansije 3 ročnost analitički")
        cboPravna.Items.Add("Pretplate")
        cboPravna.SelectedIndex = 0

    End Sub
    Private Sub PopulateCBOROEEStatus()

        cboROEEStatus.Items.Clear()
        cboROEEStatus.Items.Add("SVE")
        cboROEEStatus.Items.Add("1. Izvještaj zaprimljen u Fond")
        cboROEEStatus.Items.Add("2. Izvještaj čeka nadopunu")
        cboROEEStatus.Items.Add("3.Izvještaj(zadovoljava)")
        cboROEEStatus.Items.Add("4. Izdato Rješenje o naknadi")
        cboROEEStatus.Items.Add("4A. Izdato Rješenje opća naknada")
        cboROEEStatus.Items.Add("4B. Izdato Rješenje operatoru sistema")
        cboROEEStatus.Items.Add("5. Izdata Obavjest da nisu obveznici plaćanja")
        cboROEEStatus.Items.Add("6. Druga kategorija pravnog lica")
        cboROEEStatus.Items.Add("7. Pravna lica koja nisu radila u obrač. god.")
        cboROEEStatus.Items.Add("8. Pravna lica koja su u sistemu operatera")
        cboROEEStatus.SelectedIndex = 0

    End Sub

    Private Sub Printaj()

        ' The radio buttons are tested in this order and the first checked one wins; if none of
        ' the listed ones is checked, PrintajGrupni runs.
        If rbGRO.Checked Then
            GRO()

        ElseIf rbROAA.Checked Then
            ROAA()
        ElseIf rbROEE.Checked Then
            ROEE()
        ElseIf rbROKT.Checked Then
            ROKT()
        ElseIf rbStatistika.Checked Then
            ' Only indices 0 to 3 are handled, so any other cboStat selection prints nothing.
            Select Case cboStat.SelectedIndex
                Case 0
                    Statistika_Svi()
                Case 1
                    Statistika_AA()
                Case 2
                    Statistika_EE()
                Case 3
                    Statistika_Kese(Convert.ToInt32(cboGodineDynamic.Text))
            End Select
        ElseIf rbPravnaPregled.Checked Then
            ' Index 15 prints the maturity overview with False and index 17 with True; every other
            ' legal-status choice, including "SVE", goes to the general overview.
            If cboPravna.SelectedIndex = 15 Then
                Call Printaj_PregledPotrazivanja_Rocnost(False)
            ElseIf cboPravna.SelectedIndex = 17 Then
                Call Printaj_PregledPotrazivanja_Rocnost(True)
            Else
                Call Printaj_PregledPotrazivanja()
            End If
        Else
            PrintajGrupni()
        End If

    End Sub

    Private Sub GRO()

        Dim strSQL As String
        Dim dbcomm As SqlCommand
        Dim DS As New DataSet
        Dim PP As Integer = 0
        Dim strK As String = ""

        Cursor.Current = Cursors.WaitCursor

        ' K2 to K8 and DDEL are selected as empty strings so that the filled DataTable has
        ' writable columns for the waste-type marks and the duplicate flag set later.
        strSQL = "SELECT 1 AS RBR, dbo.tblPartners.PartnerName AS NAZIV, ISNULL(dbo.tblTenderiKupci.A_SIFDJELATNOSTI,N'') AS SIFRA,  " & vbCrLf
        strSQL += " ISNULL(dbo.tblTenderiKupci.A_NAZDJELATNOSTI,N'-') AS VRSTA, dbo.tblTenderiKupci.A_KATEGORIJA AS KATEGORIJA, ISNULL(dbo.tblPartners.PartnerJIB,N'') AS PDV,  " & vbCrLf
        strSQL += " dbo.tblTenderiKupci.A_KAT_OTPAD AS K1, N'' AS K2, N'' AS K3, N'' AS K4, N'' AS K5, N'' AS K6, N'' AS K7, N'' AS K8,  " & vbCrLf
        strSQL += " dbo.tblGradovi.Regija AS KANTON, dbo.tblGradovi.GradNaziv AS GRAD, ISNULL(dbo.tblPartners.PartnerZip,N'') AS ZIP, ISNULL(dbo.tblPartners.PartnerAddress,N'') AS ADRESA,  " & vbCrLf
        strSQL += " ISNULL(dbo.tblTenderiKupci.A_PRED_IME,N'') AS OSOBA, ISNULL(dbo.tblTenderiKupci.A_PRED_TELEFON,N'') AS TEL, ISNULL(dbo.tblPartners.PartnerFax,N'') AS FAX,  " & vbCrLf
        strSQL += " ISNULL(dbo.tblTenderiKupci.A_PRED_EMAIL,N'') AS EMAIL, N'-' AS IZVOR, ISNULL(dbo.tblTenderiKupci.Napomena,N'') AS NAPOMENA, " & vbCrLf
        strSQL += " dbo.tblTenderiKupci.WBCode, N'' AS DDEL "
        strSQL += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        strSQL += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        strSQL += " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID " & vbCrLf
        ' Only partners with VRSTA 1 are listed, and rows whose status is 'STORNO RJEŠENJA' are
        ' excluded.
        strSQL += " WHERE (dbo.tblTenderiKupci.VRSTA = 1) "
        strSQL += " AND Z_STATUS <> 'STORNO RJEŠENJA' "
        ' With "SVE" selected no year filter is added; otherwise the selected year text, for
        ' example "2015", is compared with WBCode through a parameter rather than being joined
        ' into the SQL.
        If cboGodina.SelectedIndex <> 0 Then
            strSQL += " AND (dbo.tblTenderiKupci.WBCode = @WBCode) " & vbCrLf
        End If
        strSQL += " ORDER BY dbo.tblPartners.PartnerName "
        dbcomm = New SqlCommand(strSQL, AppGetDB())
        dbcomm.CommandType = CommandType.Text
        If cboGodina.SelectedIndex <> 0 Then
            dbcomm.Parameters.AddWithValue("@WBCode", cboGodina.Text)
        End If

        Dim ADet As New SqlDataAdapter(dbcomm)
        ADet.Fill(DS)
        ADet.Dispose()
        dbcomm.Dispose()

        '------------------------------------------------------------------------------------
        For PP = 0 To DS.Tables(0).Rows.Count - 1
            ' This numbering is temporary; RBR is set again after duplicate partners are removed.
            DS.Tables(0).Rows(PP)("RBR") = PP + 1
            strK = ""
            ' KATEGORIJA holds one flag character per role, and positions 0 to 4 map to producer,
            ' importer, filler/packer, distributor and operator; for example "01100" becomes
            ' "Uvoznik Punioc i/ili paker ". A value shorter than five characters makes Substring
            ' throw, and the catch then blanks the whole category even if some roles were already
            ' matched.
            Try
                Dim strT As String = modPomocneFunkcije.NullToPrazno(DS.Tables(0).Rows(PP)("KATEGORIJA"))
                If strT.Substring(0, 1) = "1" Then strK = "Proizvođač "
                If strT.Substring(1, 1) = "1" Then strK += "Uvoznik "
                If strT.Substring(2, 1) = "1" Then strK += "Punioc i/ili paker "
                If strT.Substring(3, 1) = "1" Then strK += "Distributer "
                If strT.Substring(4, 1) = "1" Then strK += "Operater "
                DS.Tables(0).Rows(PP)("KATEGORIJA") = strK
            Catch ex As Exception
                DS.Tables(0).Rows(PP)("KATEGORIJA") = ""
            End Try
            ' K1 holds the waste type from the query, so it is read before all eight mark columns
            ' are reset to "."; only AA, EE and Kese set an X (in K1, K2 and K8), and any other
            ' value leaves every column as ".".
            Dim strOtpad As String = modPomocneFunkcije.NullToPrazno(DS.Tables(0).Rows(PP)("K1"))
            DS.Tables(0).Rows(PP)("K1") = "."
            DS.Tables(0).Rows(PP)("K2") = "."
            DS.Tables(0).Rows(PP)("K3") = "."
            DS.Tables(0).Rows(PP)("K4") = "."
            DS.Tables(0).Rows(PP)("K5") = "."
            DS.Tables(0).Rows(PP)("K6") = "."
            DS.Tables(0).Rows(PP)("K7") = "."
            DS.Tables(0).Rows(PP)("K8") = "."
            If strOtpad = "AA" Then DS.Tables(0).Rows(PP)("K1") = "X"
            If strOtpad = "EE" Then DS.Tables(0).Rows(PP)("K2") = "X"
            If strOtpad = "Kese" Then DS.Tables(0).Rows(PP)("K8") = "X"

            ' Empty text fields are shown as "-"; the ISNULL wrappers in the query keep these
            ' columns from being DBNull, which these string comparisons rely on.
            If DS.Tables(0).Rows(PP)("SIFRA") = "" Then DS.Tables(0).Rows(PP)("SIFRA") = "-"
            If DS.Tables(0).Rows(PP)("VRSTA") = "" Then DS.Tables(0).Rows(PP)("VRSTA") = "-"
            If DS.Tables(0).Rows(PP)("KATEGORIJA") = "" Then DS.Tables(0).Rows(PP)("KATEGORIJA") = "-"
            If DS.Tables(0).Rows(PP)("PDV") = "" Then DS.Tables(0).Rows(PP)("PDV") = "-"

            If DS.Tables(0).Rows(PP)("ZIP") = "" Then DS.Tables(0).Rows(PP)("ZIP") = "-"
            If DS.Tables(0).Rows(PP)("ADRESA") = "" Then DS.Tables(0).Rows(PP)("ADRESA") = "-"
            If DS.Tables(0).Rows(PP)("OSOBA") = "" Then DS.Tables(0).Rows(PP)("OSOBA") = "-"
            If DS.Tables(0).Rows(PP)("TEL") = "" Then DS.Tables(0).Rows(PP)("TEL") = "-"
            If DS.Tables(0).Rows(PP)("FAX") = "" Then DS.Tables(0).Rows(PP)("FAX") = "-"
            If DS.Tables(0).Rows(PP)("EMAIL") = "" Then DS.Tables(0).Rows(PP)("EMAIL") = "-"

            ' NAPOMENA is always printed as "-", whatever the query returned.
            DS.Tables(0).Rows(PP)("NAPOMENA") = "-"


        Next PP
        DS.AcceptChanges()
        'broj na firmama
        Dim strFirma As String = "", Rbr As Integer = 0
        ' Rows are ordered by partner name, so repeats sit next to each other and Rbr counts how
        ' far the current row is from the first row of its run. For example, if rows 4, 5 and 6
        ' share a name, row 5 has Rbr 1 and row 6 has Rbr 2, and both point to row 4. Their X
        ' marks are copied onto row 4 and they are flagged with DDEL "1".
        For PP = 0 To DS.Tables(0).Rows.Count - 1
            If strFirma = DS.Tables(0).Rows(PP)("NAZIV") Then
                Rbr = Rbr + 1
                If DS.Tables(0).Rows(PP)("K1") = "X" Then DS.Tables(0).Rows(PP - Rbr)("K1") = "X"
                If DS.Tables(0).Rows(PP)("K2") = "X" Then DS.Tables(0).Rows(PP - Rbr)("K2") = "X"
                If DS.Tables(0).Rows(PP)("K8") = "X" Then DS.Tables(0).Rows(PP - Rbr)("K8") = "X"
                DS.Tables(0).Rows(PP)("DDEL") = "1"
            Else
                Rbr = 0
            End If
            ' The name is compared as-is, so names that differ only in spacing or case stay as
            ' separate rows.
            strFirma = DS.Tables(0).Rows(PP)("NAZIV")
        Next PP
        DS.AcceptChanges()
        '-obriši iste
        For PP = DS.Tables(0).Rows.Count - 1 To 0 Step -1
            If DS.Tables(0).Rows(PP)("DDEL") = "1" Then
                DS.Tables(0).Rows.RemoveAt(PP)
            End If
        Next PP
        DS.AcceptChanges()

        '-rbr
        For PP = 0 To DS.Tables(0).Rows.Count - 1
            ' Final numbering runs 1 to N over the merged rows.
            DS.Tables(0).Rows(PP)("RBR") = PP + 1
        Next PP
        DS.AcceptChanges()

        '------------------------------------------------------------------------------------
        OpenReport("Ambalaza_GRO", DS, cboGodina.Text, "", "", "", "", "", "", "", "", "", "")
        DS.Dispose()

    End Sub

End Class
