' Builds the data for the tender record identified by MyID and opens a printable report for it.
' Each procedure runs the same steps: it builds a SELECT filtered on TenderID, fills a DataSet
' through a SqlDataAdapter on the connection returned by AppGetDB, reshapes the rows where needed,
' writes the report name into lblIzvjestaj, and then hands the data either to
' modReports.OpenReport or to an XtraReport shown through ReportPrintTool. The procedures share
' only MyID, AppGetDB and the label, so they can be called in any order. Only Kese_Obracun and
' AA_Word change the fetched rows before display.
Imports CalnoVex.modReports
Imports CalnoVex.modDatabase
Imports CalnoVex.modPomocneFunkcije
Imports DevExpress.XtraReports.UI

Partial Public Class OptionsForm
  Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Reads one tender row joined to its main partner and up to three further partners
  ''' (K_PROIZVODJAC1 to 3), each with its city and country. The main partner and its city are INNER
  ''' joins, so a tender lacking either yields no row. The other three partners are outer joins, so
  ''' a missing one leaves its columns NULL, and the loop below turns those into "-".
  ''' </summary>
  Private Sub Kese_Obracun()

    Dim sSQL As String
    Dim b As Integer = 0    'Brojač
    ' Passed to OpenReport as the title argument and never given a value here.
    Dim sTitle2 As String = ""

    ' Shows the wait cursor while the query runs and the report is built.
    Cursor.Current = Cursors.WaitCursor

    sSQL = "SELECT dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.E_POLUGOD, "
    ' These constant empty columns exist only so that the DataTable has string columns named Z1 to
    ' X2 for the loop to write into; without them those assignments would fail because the columns
    ' would not exist.
    sSQL &= " N'' AS Z1, N'' AS Z2, N'' AS Z3, N'' AS Z4, N'' AS X1, N'' AS X2, "
    sSQL &= " dbo.tblPartners.PartnerName AS F1,  " & vbCrLf
    sSQL &= " dbo.tblPartners.PartnerJIB AS F2, dbo.tblTenderiKupci.A_SIFDJELATNOSTI AS F3, dbo.tblTenderiKupci.A_NAZDJELATNOSTI AS F4,  " & vbCrLf
    ' F8 is returned as the constant "-", so the later blank check on it never changes it; P7
    ' works the same way.
    sSQL &= " dbo.tblGradovi.Regija AS F5, dbo.tblGradovi.GradNaziv AS F6, dbo.tblPartners.PartnerAddress AS F7, N'-' AS F8, dbo.tblPartners.PartnerPhone AS F9,  " & vbCrLf
    sSQL &= " dbo.tblPartners.PartnerFax AS F10, dbo.tblPartners.PartnerEMail AS F11, dbo.tblTenderiKupci.A_PRED_IME AS F12,  " & vbCrLf
    ' The P columns come from the partner in K_PROIZVODJAC1, the R columns from K_PROIZVODJAC2 and
    ' the S columns from K_PROIZVODJAC3, each followed by its count K_BROJ1, 2 or 3.
    sSQL &= " dbo.tblTenderiKupci.A_PRED_FUNKCIJA AS F13, tblPartners_1.PartnerName AS P1, N'' AS P2, dbo.tblDrzave.DrzavaNaziv AS P3,  " & vbCrLf
    sSQL &= " tblGradovi_1.Regija AS P4, tblGradovi_1.GradNaziv AS P5, tblPartners_1.PartnerAddress AS P6, N'-' AS P7, tblPartners_1.PartnerPhone AS P8,  " & vbCrLf
    sSQL &= " tblPartners_1.PartnerFax AS P9, tblPartners_1.PartnerEMail AS P10, dbo.tblTenderiKupci.K_BROJ1 AS P11, tblPartners_2.PartnerName AS R1,  " & vbCrLf
    sSQL &= " N'' AS R2, tblDrzave_1.DrzavaNaziv AS R3, tblGradovi_2.Regija AS R4, tblGradovi_2.GradNaziv AS R5, tblPartners_2.PartnerAddress AS R6,  " & vbCrLf
    sSQL &= " N'' AS R7, tblPartners_2.PartnerPhone AS R8, tblPartners_2.PartnerFax AS R9, tblPartners_2.PartnerEMail AS R10,  " & vbCrLf
    sSQL &= " dbo.tblTenderiKupci.K_BROJ2 AS R11, tblPartners_3.PartnerName AS S1, N'' AS S2, tblDrzave_2.DrzavaNaziv AS S3, tblGradovi_3.Regija AS S4,  " & vbCrLf
    sSQL &= " tblGradovi_3.GradNaziv AS S5, tblPartners_3.PartnerAddress AS S6, N'' AS S7, tblPartners_3.PartnerPhone AS S8, tblPartners_3.PartnerFax AS S9,  " & vbCrLf
    sSQL &= " tblPartners_3.PartnerEMail AS S10, dbo.tblTenderiKupci.K_BROJ3 AS S11, dbo.tblTenderiKupci.K_PS AS O1, dbo.tblTenderiKupci.K_KU AS O2,  " & vbCrLf
    sSQL &= " dbo.tblTenderiKupci.K_PR AS O3, dbo.tblTenderiKupci.K_ZS AS O4, dbo.tblTenderiKupci.K_UK AS O5, dbo.tblTenderiKupci.K_KOEF AS O6,  " & vbCrLf
    ' O7 and O8 both read K_KM.
    sSQL &= " dbo.tblTenderiKupci.K_KM AS O7, dbo.tblTenderiKupci.K_KM AS O8, dbo.tblTenderiKupci.K_PRILOG AS O9 " & vbCrLf
    sSQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
    sSQL &= " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
    sSQL &= " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
    ' Nested join: city and country for partner 3 are joined first, then right-joined to
    ' tblPartners_3 so the partner is kept even without a city, and the whole group is left-joined
    ' on K_PROIZVODJAC3.
    sSQL &= " dbo.tblGradovi tblGradovi_3 LEFT OUTER JOIN " & vbCrLf
    sSQL &= " dbo.tblDrzave tblDrzave_2 ON tblGradovi_3.DrzavaID = tblDrzave_2.DrzavaID RIGHT OUTER JOIN " & vbCrLf
    sSQL &= " dbo.tblPartners tblPartners_3 ON tblGradovi_3.GradID = tblPartners_3.PartnerCityID ON  " & vbCrLf
    sSQL &= " dbo.tblTenderiKupci.K_PROIZVODJAC3 = tblPartners_3.PartnerID LEFT OUTER JOIN " & vbCrLf
    sSQL &= " dbo.tblPartners tblPartners_2 LEFT OUTER JOIN " & vbCrLf
    ' Same nesting for partner 2, with the country right-joined to the city so the city is kept
    ' without a country.
    sSQL &= " dbo.tblDrzave tblDrzave_1 RIGHT OUTER JOIN " & vbCrLf
    sSQL &= " dbo.tblGradovi tblGradovi_2 ON tblDrzave_1.DrzavaID = tblGradovi_2.DrzavaID ON tblPartners_2.PartnerCityID = tblGradovi_2.GradID ON  " & vbCrLf
    sSQL &= " dbo.tblTenderiKupci.K_PROIZVODJAC2 = tblPartners_2.PartnerID LEFT OUTER JOIN " & vbCrLf
    sSQL &= " dbo.tblPartners tblPartners_1 ON dbo.tblTenderiKupci.K_PROIZVODJAC1 = tblPartners_1.PartnerID LEFT OUTER JOIN " & vbCrLf
    sSQL &= " dbo.tblGradovi tblGradovi_1 LEFT OUTER JOIN " & vbCrLf
    sSQL &= " dbo.tblDrzave ON tblGradovi_1.DrzavaID = dbo.tblDrzave.DrzavaID ON tblPartners_1.PartnerCityID = tblGradovi_1.GradID  " & vbCrLf
    ' The TenderID filter is MyID converted with CStr and appended to the text, so the result
    ' normally holds at most the rows for that one tender.
    sSQL &= " WHERE dbo.tblTenderiKupci.TenderID=" & CStr(MyID)

    Dim oCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
    oCmd.CommandType = CommandType.Text
    Dim adp As New SqlClient.SqlDataAdapter(oCmd)
    Dim ds As New DataSet
    ' Fill creates Tables(0) and opens and closes the connection itself if it was closed.
    adp.Fill(ds)
    adp.Dispose()
    oCmd.Dispose()

    ' With no rows iLast is -1 and the loop body never runs.
    Dim iLast As Integer = ds.Tables(0).Rows.Count - 1
    For b = 0 To iLast
      ' Each period label is a fixed day-month prefix followed by the WBCode text, so Z1 reads "od
      ' 01.01." and then WBCode, and Z4 reads "do 31.12." and then WBCode.
      ds.Tables(0).Rows(b)("Z1") = "od 01.01." & ds.Tables(0).Rows(b)("WBCode")
      ds.Tables(0).Rows(b)("Z2") = "do 30.06." & ds.Tables(0).Rows(b)("WBCode")
      ds.Tables(0).Rows(b)("Z3") = "od 01.07." & ds.Tables(0).Rows(b)("WBCode")
      ds.Tables(0).Rows(b)("Z4") = "do 31.12." & ds.Tables(0).Rows(b)("WBCode")
      ' Marks which half-year applies: E_POLUGOD equal to 1 puts "X" in X1 and "." in X2, and any
      ' other value puts the mark in X2 instead.
      If NullToNula(ds.Tables(0).Rows(b)("E_POLUGOD")) = 1 Then
        ds.Tables(0).Rows(b)("X1") = "X"
        ds.Tables(0).Rows(b)("X2") = "."
      Else
        ds.Tables(0).Rows(b)("X1") = "."
        ds.Tables(0).Rows(b)("X2") = "X"
      End If
      ' Every text field that NullToPrazno reports as empty is replaced with "-"; this covers
      ' F1–F13, P1–P10, R1–R10, S1–S10 and O9, while P11, R11, S11 and O1–O8 keep whatever the
      ' query returned.
      If NullToPrazno(ds.Tables(0).Rows(b)("F1")) = "" Then ds.Tables(0).Rows(b)("F1") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F2")) = "" Then ds.Tables(0).Rows(b)("F2") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F3")) = "" Then ds.Tables(0).Rows(b)("F3") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F4")) = "" Then ds.Tables(0).Rows(b)("F4") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F5")) = "" Then ds.Tables(0).Rows(b)("F5") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F6")) = "" Then ds.Tables(0).Rows(b)("F6") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F7")) = "" Then ds.Tables(0).Rows(b)("F7") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F8")) = "" Then ds.Tables(0).Rows(b)("F8") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F9")) = "" Then ds.Tables(0).Rows(b)("F9") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F10")) = "" Then ds.Tables(0).Rows(b)("F10") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F11")) = "" Then ds.Tables(0).Rows(b)("F11") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F12")) = "" Then ds.Tables(0).Rows(b)("F12") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("F13")) = "" Then ds.Tables(0).Rows(b)("F13") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P1")) = "" Then ds.Tables(0).Rows(b)("P1") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P2")) = "" Then ds.Tables(0).Rows(b)("P2") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P3")) = "" Then ds.Tables(0).Rows(b)("P3") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P4")) = "" Then ds.Tables(0).Rows(b)("P4") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P5")) = "" Then ds.Tables(0).Rows(b)("P5") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P6")) = "" Then ds.Tables(0).Rows(b)("P6") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P7")) = "" Then ds.Tables(0).Rows(b)("P7") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P8")) = "" Then ds.Tables(0).Rows(b)("P8") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P9")) = "" Then ds.Tables(0).Rows(b)("P9") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("P10")) = "" Then ds.Tables(0).Rows(b)("P10") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R1")) = "" Then ds.Tables(0).Rows(b)("R1") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R2")) = "" Then ds.Tables(0).Rows(b)("R2") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R3")) = "" Then ds.Tables(0).Rows(b)("R3") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R4")) = "" Then ds.Tables(0).Rows(b)("R4") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R5")) = "" Then ds.Tables(0).Rows(b)("R5") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R6")) = "" Then ds.Tables(0).Rows(b)("R6") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R7")) = "" Then ds.Tables(0).Rows(b)("R7") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R8")) = "" Then ds.Tables(0).Rows(b)("R8") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R9")) = "" Then ds.Tables(0).Rows(b)("R9") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("R10")) = "" Then ds.Tables(0).Rows(b)("R10") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S1")) = "" Then ds.Tables(0).Rows(b)("S1") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S2")) = "" Then ds.Tables(0).Rows(b)("S2") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S3")) = "" Then ds.Tables(0).Rows(b)("S3") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S4")) = "" Then ds.Tables(0).Rows(b)("S4") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S5")) = "" Then ds.Tables(0).Rows(b)("S5") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S6")) = "" Then ds.Tables(0).Rows(b)("S6") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S7")) = "" Then ds.Tables(0).Rows(b)("S7") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S8")) = "" Then ds.Tables(0).Rows(b)("S8") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S9")) = "" Then ds.Tables(0).Rows(b)("S9") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("S10")) = "" Then ds.Tables(0).Rows(b)("S10") = "-"
      If NullToPrazno(ds.Tables(0).Rows(b)("O9")) = "" Then ds.Tables(0).Rows(b)("O9") = "-"
    Next
    ' Marks all edited rows as Unchanged, so the data reaches the report with no pending row
    ' state.
    ds.AcceptChanges()

    lblIzvjestaj.Text = "Kese_Obracun"
    ' Besides the report name and the DataSet, OpenReport receives sTitle2 and ten empty strings;
    ' ds is disposed once it returns.
    Call modReports.OpenReport("Kese_Obracun", ds, sTitle2, "", "", "", "", "", "", "", "", "", "")

    ds.Dispose()

  End Sub

  ''' <summary>
  ''' Shows three quantity × coefficient lines and a stored total. The KM column is K_KM as stored,
  ''' not the sum of the three products.
  ''' </summary>
  Private Sub Baterije_Obracun()

    Dim sSQL As String

    Cursor.Current = Cursors.WaitCursor

    sSQL = "SELECT dbo.tblTenderiKupci.WBCode AS GODINA, "
    sSQL &= " dbo.tblPartners.PartnerName AS OBVEZNIK,  "
    sSQL &= " dbo.tblGradovi.GradNaziv AS GRAD, "
    sSQL &= " dbo.tblTenderiKupci.K_PS AS I1_KOL, "
    sSQL &= " dbo.tblTenderiKupci.K_KU AS I1_KOEF, "
    ' The rounding happens in SQL; for example, K_PS = 10 and K_KU = 0.35 gives I1_KM = 3.5.
    sSQL &= " ROUND(dbo.tblTenderiKupci.K_PS*dbo.tblTenderiKupci.K_KU,2) AS I1_KM, "
    sSQL &= " dbo.tblTenderiKupci.K_BROJ3 AS P1_KOL, "
    sSQL &= " dbo.tblTenderiKupci.K_PR AS P1_KOEF, "
    ' This line pairs the K_BROJ3 quantity with the K_PR coefficient.
    sSQL &= " ROUND(dbo.tblTenderiKupci.K_BROJ3*dbo.tblTenderiKupci.K_PR,2) AS P1_KM, "
    sSQL &= " dbo.tblTenderiKupci.K_ZS AS S1_KOL, "
    sSQL &= " dbo.tblTenderiKupci.K_KOEF AS S1_KOEF, "
    sSQL &= " ROUND(dbo.tblTenderiKupci.K_ZS*dbo.tblTenderiKupci.K_KOEF,2) AS S1_KM, "
    sSQL &= " dbo.tblTenderiKupci.K_KM AS KM "
    sSQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
    sSQL &= " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
    sSQL &= " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
    sSQL &= " WHERE dbo.tblTenderiKupci.TenderID=" & CStr(MyID)

    Dim oCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
    oCmd.CommandType = CommandType.Text
    Dim adp As New SqlClient.SqlDataAdapter(oCmd)
    Dim ds As New DataSet
    adp.Fill(ds)
    adp.Dispose()
    oCmd.Dispose()

    lblIzvjestaj.Text = "Baterije_Obracun"
    ' The report gets a copy of the table, so its data stays valid after ds is disposed below
    ' while the preview window is still open.
    Dim report As XtraReport = New rptx_Baterije(ds.Tables(0).Copy)
    With New ReportPrintTool(report)
      .ShowRibbonPreview()
    End With

    ds.Dispose()

  End Sub

  ''' <summary>
  ''' The query is the same for every Vrsta. Vrsta only picks the label text and is passed on to
  ''' rptx_Gume, which receives the totals K_UK, K_KOEF and K_KM.
  ''' </summary>
  Private Sub Gume_Obracun(Vrsta As String)

    Dim sSQL As String

    Cursor.Current = Cursors.WaitCursor

    sSQL = "SELECT dbo.tblTenderiKupci.WBCode AS GODINA, "
    sSQL &= " dbo.tblPartners.PartnerName AS OBVEZNIK,  "
    sSQL &= " dbo.tblGradovi.GradNaziv AS GRAD, "
    sSQL &= " dbo.tblTenderiKupci.K_UK, "
    sSQL &= " dbo.tblTenderiKupci.K_KOEF, "
    sSQL &= " dbo.tblTenderiKupci.K_KM "
    sSQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
    sSQL &= " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
    sSQL &= " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
    sSQL &= " WHERE dbo.tblTenderiKupci.TenderID=" & CStr(MyID)

    Dim oCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
    oCmd.CommandType = CommandType.Text
    Dim adp As New SqlClient.SqlDataAdapter(oCmd)
    Dim ds As New DataSet
    adp.Fill(ds)
    adp.Dispose()
    oCmd.Dispose()

    ' A Vrsta other than "Gume", "Vozila" or "Ulja" matches no case and leaves the label showing
    ' its previous text.
    Select Case Vrsta
      Case "Gume"
        lblIzvjestaj.Text = "Gume_Obracun"
      Case "Vozila"
        lblIzvjestaj.Text = "Vozila_Obracun"
      Case "Ulja"
        lblIzvjestaj.Text = "Ulja_Obracun"
    End Select

    ' As in Baterije_Obracun, a copied table is passed so that disposing ds does not affect the
    ' open preview.
    Dim report As XtraReport = New rptx_Gume(ds.Tables(0).Copy, Vrsta)
    With New ReportPrintTool(report)
      .ShowRibbonPreview()
    End With

    ds.Dispose()

  End Sub

  ''' <summary>
  ''' Fetches the tender's partner and Z_/A_/E_ fields for the "AA_Word" report and replaces the
  ''' stored partner address with the one returned by GetPartnerAdresa.
  ''' </summary>
  Private Sub AA_Word()

    Dim sSQL As String

    Cursor.Current = Cursors.WaitCursor

    sSQL = "SELECT dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerJIB,  " & vbCrLf
    sSQL &= " dbo.tblPartners.PartnerAddress, dbo.tblTenderiKupci.Z_BROJ, dbo.tblTenderiKupci.Z_DATUM, dbo.tblTenderiKupci.Z_KM_UKUPNO,  " & vbCrLf
    sSQL &= " dbo.tblTenderiKupci.Z_KM_OBAVEZA, dbo.tblTenderiKupci.Z_ODBROJ, dbo.tblTenderiKupci.Z_IZBROJ, dbo.tblTenderiKupci.Z_IZDATUM, dbo.tblTenderiKupci.NazivEng,  " & vbCrLf
    sSQL &= " dbo.tblGradovi.GradNaziv, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblTenderiKupci.Z_DOPUNA, dbo.tblTenderiKupci.A_TONE,  " & vbCrLf
    sSQL &= " dbo.tblTenderiKupci.A_KM, dbo.tblTenderiKupci.A_OPCA_KM, dbo.tblTenderiKupci.E_PNB_OPCA, dbo.tblTenderiKupci.E_PNB_POSEBNA " & vbCrLf

    sSQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
    sSQL &= " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
    sSQL &= " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID " & vbCrLf
    sSQL &= " WHERE dbo.tblTenderiKupci.TenderID=" & CStr(MyID)

    Dim oCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
    oCmd.CommandType = CommandType.Text
    Dim adp As New SqlClient.SqlDataAdapter(oCmd)
    Dim ds As New DataSet
    adp.Fill(ds)
    adp.Dispose()
    oCmd.Dispose()

    ' Without this check, Rows(0) would fail when no tender matches MyID; in that case the report
    ' opens with an empty table.
    If ds.Tables(0).Rows.Count > 0 Then
      ' Only the first row is updated, and CInt requires PartnerID to be non-NULL; the INNER join
      ' to tblPartners already requires a matching partner.
      ds.Tables(0).Rows(0)("PartnerAddress") = GetPartnerAdresa(CInt(ds.Tables(0).Rows(0)("PartnerID")))
    End If


    lblIzvjestaj.Text = "AA_Word"
    ' Called without the module prefix used in Kese_Obracun, and with eleven empty strings after
    ' the DataSet.
    Call OpenReport("AA_Word", ds, "", "", "", "", "", "", "", "", "", "", "")

  End Sub

End Class
