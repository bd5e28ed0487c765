' Gathers contract rows from tblTenderiKupci with their partner names, narrowed by the year,
' cboVrstaOtpada and cboPravna choices on the form, and prints them through a Crystal Reports
' report. Separate aggregate queries on the general ledger sum debits and credits per contract.
' The credits are also split into two totals by the last character of the account number. Those
' ledger tables are keyed on UgovorID, so each report row can look up its totals by TenderID. One
' pass over the rows then computes day counts and the outstanding balance and reformats the date
' strings. A final pass drops rows by balance for some cboPravna options before the dataset goes
' to OpenReport.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class AmbazalaWizard
	Inherits Form

	''' <summary>
	''' While the rows are processed, the form's title bar shows progress, and it is set back to
	''' myTitle before the report opens.
	''' </summary>
	Private Sub Printaj_PregledPotrazivanja()

		Dim str As String
		Dim cmd As SqlClient.SqlCommand
		Dim prm As SqlClient.SqlParameter
		' ds receives the main query as its first table, and every later step reads and edits
		' ds.Tables(0) in place.
		Dim ds As New DataSet()
		' j holds the last row index of the main result and is used both as the loop bound and as
		' the denominator in the progress messages.
		Dim i, j As Integer


		Dim rowFA As DataRow                ' Fakture
		Dim rowPL As DataRow                ' Uplate

		Cursor.Current = Cursors.WaitCursor

		' select all


#Region " SQL ST - glavni "

		' The constant columns (0.00 or N'-') only reserve typed columns that the row pass fills
		' in later: 0.00 yields a Decimal column and N'-' a String column.
		str = "SELECT 0 AS RBR, dbo.tblTenderiKupci.TenderID,  " & vbCrLf

		str += " /* FOREIGN */ " & vbCrLf
		str += " ISNULL(dbo.tblPartners.PartnerName, N'-') AS PARTNER, ISNULL(dbo.tblTenderiKupci.Z_BROJ, N'-') AS F02_BROJ,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.Z_DATUM AS nvarchar), N'-') AS F02_DATUM, " & vbCrLf
		str += " 0.00 AS F04_IZNOS, "
		str += " 0.00 AS F06_UPLACENO, " & vbCrLf
		str += " N'-' AS F06_DATUM, " & vbCrLf
		str += " 0.00 AS F07_OSTALO, " & vbCrLf
		str += " N'-' AS F13_DATUM, " & vbCrLf
		str += " N'-' AS F14_DATUM_UPLATE, " & vbCrLf

		str += " /* IZ BAZE NATIVE */ " & vbCrLf
		' Each date is cast to nvarchar with '-' for NULL, so these are String columns in the
		' DataTable. The row pass tests for '-' before parsing with CDate.
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F03_DATUM_PRIJEMA AS nvarchar),N'-') AS F03_DATUM_PRIJEMA,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F03_DATUM_DOSTAVE AS nvarchar),N'-') AS F03_DATUM_DOSTAVE, "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F05_DATUM_DOC AS nvarchar),N'-') AS F05_DATUM_DOC, "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F08_DATUM_DOSTAVE AS nvarchar),N'-') AS F08_DATUM_DOSTAVE,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F08_DATUM_ZAPRIMANJA AS nvarchar),N'-') AS F08_DATUM_ZAPRIMANJA, "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F09_BROJ AS nvarchar),N'-') AS F09_BROJ, "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM AS nvarchar),N'-') AS F09_DATUM,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM_ZAPRIMANJA AS nvarchar),N'-') AS F09_DATUM_ZAPRIMANJA, "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM_KOPIJE AS nvarchar),N'-') AS F09_DATUM_KOPIJE,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM_DOSTAVE AS nvarchar),N'-') AS F10_DATUM_DOSTAVE,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F10_BROJ AS nvarchar),N'-') AS F10_BROJ,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM AS nvarchar),N'-') AS F10_DATUM,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F10_KOR_BROJ AS nvarchar),N'-') AS F10_KOR_BROJ,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F10_KOR_DATUM AS nvarchar),N'-') AS F10_KOR_DATUM,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM_FIN AS nvarchar),N'-') AS F10_DATUM_FIN,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM_ZAPRIMANJA AS nvarchar),N'-') AS F10_DATUM_ZAPRIMANJA,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F11_NIJE AS nvarchar),N'-') AS F11_NIJE,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA AS nvarchar),N'-') AS F12_DATUM_IZDAVANJA,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F12_DATUM_PRIJEMA AS nvarchar),N'-') AS F12_DATUM_PRIJEMA,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F12_DATUM_DOSTAVA AS nvarchar),N'-') AS F12_DATUM_DOSTAVA,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F14_DATUM_DOC AS nvarchar),N'-') AS F14_DATUM_DOC,  "
		str += " 0.00 AS F15_BROJ_DANA,  "
		str += " 0.00 AS F15_DANI_B,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F15_BROJ_DANA AS nvarchar),0) AS F15_BROJ_DANA_STVARNI,  "
		str += " ISNULL(dbo.tblTenderiKupci.F16_KAMATA,0.00) AS F16_KAMATA,  " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F16_DATUM_ISTORIJAT AS nvarchar),N'-') AS F16_DATUM_ISTORIJAT,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F16_DATUM_CBBH AS nvarchar),N'-') AS F16_DATUM_CBBH,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F17_DATUM AS nvarchar),N'-') AS F17_DATUM,  " & vbCrLf
		str += " ISNULL(dbo.tblTenderiKupci.F18_IZNOS,0.00) AS F18_IZNOS,  "
		str += " ISNULL(dbo.tblTenderiKupci.F18_IZNOSA,0.00) AS F18_IZNOSA,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F19_DATUM AS nvarchar),N'-') AS F19_DATUM,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F20_IZVRSENA AS nvarchar),N'-') AS F20_IZVRSENA,  "
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F20_RAZLOG  AS nvarchar),N'-') AS F20_RAZLOG, " & vbCrLf
		str += " ISNULL(F12_BROJ,N'') AS F12_BROJ, " & vbCrLf
		str += " ISNULL(CAST(dbo.tblTenderiKupci.F11_DATUM AS nvarchar),N'-') AS F11_DATUM,  "
		str += " ISNULL(dbo.tblTenderiKupci.F11_IZNOS,0.00) AS F11_IZNOS,  " & vbCrLf

		str += " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM_D AS nvarchar),N'-') AS F09_DATUM_D,  "
		' The WHERE clause already forces VRSTA=1, so A_KAT_OTPAD alone decides. 'AA' takes A_KM
		' and A_OPCA_KM, 'EE' takes E_KMP and E_KMO, and any other code gives 0.00 for both
		' obligation columns.
		str += " CASE WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='AA' THEN A_KM WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='EE' THEN E_KMP ELSE 0.00 END AS OBAVEZA_POSEBNA, "
		str += " CASE WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='AA' THEN A_OPCA_KM WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='EE' THEN E_KMO ELSE 0.00 END AS OBAVEZA_OPCA, "
		str += " 0.00 AS UPLACENO_OPCA, "
		str += " 0.00 AS UPLACENO_POSEBNA, "
		str += " ISNULL(DANI_OPCA,0) AS DANI_OPCA, "
		str += " ISNULL(DANI_POSEBNA,0)AS DANI_POSEBNA, "
		str += " ISNULL(KAMATA_OPCA,0) AS KAMATA_OPCA, "
		str += " ISNULL(KAMATA_POSEBNA,0) AS KAMATA_POSEBNA "
		str += " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
		str += " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
		str += " WHERE (ISNULL(dbo.tblTenderiKupci.VRSTA, 0) = 1) " & vbCrLf

		' Index 0 of cboGodina means no year filter. Option 5 skips the WBCODE test because it
		' compares the year of F12_DATUM_IZDAVANJA with @Godina further down instead.
		If cboGodina.SelectedIndex > 0 AndAlso cboPravna.SelectedIndex <> 5 Then str += " AND dbo.tblTenderiKupci.WBCODE=@Godina "

#End Region

#Region " SQL ST - filteri "

		' The cboPravna conditions are added only when rbPravnaPregled is checked. The ledger
		' cutoff for options 3 and 18 and the row removal for options 3, 16 and 18 below do not
		' depend on this radio button.
		If rbPravnaPregled.Checked Then

			If chkBezStornoRjesenja.Checked Then
				str += " AND Z_STATUS <> 'STORNO RJEŠENJA' "
			End If

			If cboPravna.SelectedIndex = 1 Then
				str += " AND ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,N'') <> N'' "
			End If

			If cboPravna.SelectedIndex = 2 Then
				str += " AND ISNULL(dbo.tblTenderiKupci.F16_KAMATA,0) <> 0 "
			End If

			If cboPravna.SelectedIndex = 4 Then
				str += " AND ISNULL(dbo.tblTenderiKupci.Z_BROJ,N'') <> N'' "
			End If

			' Option 5 requires both a nonzero F16_KAMATA and an issue date, and it takes its year
			' from that issue date rather than from WBCODE.
			If cboPravna.SelectedIndex = 5 Then
				str += " AND ISNULL(dbo.tblTenderiKupci.F16_KAMATA,0) <> 0 "
				str += " AND ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,N'') <> N'' "
				If cboGodina.SelectedIndex > 0 Then
					str += " AND YEAR(ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,2090)) = @Godina "
				End If
			End If

			If cboPravna.SelectedIndex = 6 Then
				' BETWEEN includes both @OdDat and @DoDat, so a row dated exactly on either end is
				' kept. Options 6 through 13 apply this same window, each to its own date column.
				str += " AND F12_DATUM_DOSTAVA BETWEEN @OdDat AND @DoDat "
				str += " AND ISNULL(F12_DATUM_DOSTAVA,'')<> '' "
			End If

			' When cboVrstaOtpada is past index 0, A_KAT_OTPAD must equal the combo's text,
			' whatever cboPravna option is chosen.
			If Me.cboVrstaOtpada.SelectedIndex > 0 Then
				str += " AND A_KAT_OTPAD=@VrstaOtpada "
			End If

			If cboPravna.SelectedIndex = 7 Then
				str += " AND Z_DATUM BETWEEN @OdDat AND @DoDat "
				str += " AND ISNULL(Z_DATUM,'')<> '' "
			End If

			If cboPravna.SelectedIndex = 8 Then
				str += " AND F08_DATUM_ZAPRIMANJA  BETWEEN @OdDat AND @DoDat "
				str += " AND ISNULL(F08_DATUM_ZAPRIMANJA,'')<> '' "
			End If

			If cboPravna.SelectedIndex = 9 Then
				str += " AND F09_DATUM  BETWEEN @OdDat AND @DoDat "
				str += " AND ISNULL(F09_DATUM,'')<> '' "
			End If

			If cboPravna.SelectedIndex = 10 Then
				str += " AND F10_DATUM  BETWEEN @OdDat AND @DoDat "
				str += " AND ISNULL(F10_DATUM,'')<> '' "
			End If

			If cboPravna.SelectedIndex = 11 Then
				str += " AND F12_DATUM_IZDAVANJA  BETWEEN @OdDat AND @DoDat "
				str += " AND ISNULL(F12_DATUM_IZDAVANJA,'')<> '' "
			End If

			If cboPravna.SelectedIndex = 12 Then
				str += " AND F17_DATUM  BETWEEN @OdDat AND @DoDat "
				str += " AND ISNULL(F17_DATUM,'')<> '' "
			End If

			If cboPravna.SelectedIndex = 13 Then
				str += " AND F19_DATUM  BETWEEN @OdDat AND @DoDat "
				str += " AND ISNULL(F19_DATUM,'')<> '' "
			End If

			If cboPravna.SelectedIndex = 14 Then
				str += " AND ISNULL(F20_RAZLOG,'')<> '' "
			End If

			If cboPravna.SelectedIndex = 16 Then
				str += " AND ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,N'') <> N'' "
			End If

		End If

#End Region

		str += " ORDER BY dbo.tblTenderiKupci.TenderID "

		cmd = New SqlClient.SqlCommand(str, AppGetDB())
		cmd.CommandType = CommandType.Text

		' All four parameters are attached on every run, even when the SQL built above does not
		' reference them. txtOdDat and txtDoDat must therefore hold text convertible to a date,
		' because the SmallDateTime values are converted when the command runs.
		prm = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
		prm.Value = txtOdDat.Text
		cmd.Parameters.Add(prm)

		prm = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
		prm.Value = txtDoDat.Text
		cmd.Parameters.Add(prm)

		prm = New SqlClient.SqlParameter("@Godina", SqlDbType.NVarChar)
		prm.Value = cboGodina.Text
		cmd.Parameters.Add(prm)

		prm = New SqlClient.SqlParameter("@VrstaOtpada", SqlDbType.NVarChar)
		prm.Value = cboVrstaOtpada.Text
		cmd.Parameters.Add(prm)


		' If the connection from AppGetDB is closed, Fill opens it and closes it again around the
		' query. The result lands as ds.Tables(0).
		Dim adapLista As New SqlClient.SqlDataAdapter(cmd)
		adapLista.Fill(ds)
		adapLista.Dispose()
		cmd.Dispose()

		' FAKTURE

#Region " FAKTURE "

		Dim dtFA As New DataTable
		' Debits on accounts of KontoTypeID 1 give the invoiced total per contract. Zero-debit
		' lines and lines with UgovorID 0 are excluded before grouping, so each UgovorID appears
		' once.
		str = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.DUGUJE) AS Faktura "
		str += " FROM dbo.tblGkMaster INNER JOIN "
		str += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
		str += " WHERE(dbo.tblKonta.KontoTypeID = 1) "
		str += " AND dbo.tblGkMaster.UgovorID<>0 AND dbo.tblGkMaster.DUGUJE<>0 "
		' Options 3 and 18 compute balances as of txtDoDat by counting only ledger entries dated
		' up to and including it. Every other option sums the whole ledger.
		If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 18 Then str += " AND dbo.tblGkMaster.DatDok<=@DoDat "
		str += " GROUP BY dbo.tblGkMaster.UgovorID "

		cmd = New SqlClient.SqlCommand(str, AppGetDB())
		cmd.CommandType = CommandType.Text

		' Here @DoDat is added only when the cutoff clause above references it.
		If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 18 Then

			prm = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
		prm.Value = txtDoDat.Text
		cmd.Parameters.Add(prm)

		End If

		Dim adapFA As New SqlClient.SqlDataAdapter(cmd)
		adapFA.Fill(dtFA)
		adapFA.Dispose()
		cmd.Dispose()

		' The primary key lets Rows.Find look a contract up by TenderID during the row pass, which
		' relies on TenderID and UgovorID holding the same identifiers.
		dtFA.PrimaryKey = New DataColumn() {dtFA.Columns("UgovorID")}


#End Region

		' PLACANJA

#Region " Placanja "

		Dim dtPL As New DataTable
		' Credits on the same accounts give the total paid per contract, with the same cutoff rule
		' as the debits.
		str = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS Placanje "
		str += " FROM dbo.tblGkMaster INNER JOIN "
		str += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
		str += " WHERE(dbo.tblKonta.KontoTypeID = 1) "
		str += " AND dbo.tblGkMaster.UgovorID<>0 AND dbo.tblGkMaster.POTRAZUJE<>0 "
		If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 18 Then str += " AND dbo.tblGkMaster.DatDok<=@DoDat "
		str += " GROUP BY dbo.tblGkMaster.UgovorID "

		cmd = New SqlClient.SqlCommand(str, AppGetDB())
		cmd.CommandType = CommandType.Text

		If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 18 Then
			prm = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
		prm.Value = txtDoDat.Text
		cmd.Parameters.Add(prm)
		End If

		Dim adapPL As New SqlClient.SqlDataAdapter(cmd)
		adapPL.Fill(dtPL)
		adapPL.Dispose()
		cmd.Dispose()
		dtPL.PrimaryKey = New DataColumn() {dtPL.Columns("UgovorID")}

		' This query and the next split the same credits by the last character of the account.
		' Accounts not ending in '1' feed UPLACENO_OPCA and those ending in '1' feed
		' UPLACENO_POSEBNA, so for each contract the two sums add up to its Placanje in dtPL.
		Dim dtPL_OPCA As New DataTable
		str = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS Placanje "
		str += " FROM dbo.tblGkMaster INNER JOIN "
		str += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
		str += " WHERE(dbo.tblKonta.KontoTypeID = 1) "
		str += " AND dbo.tblGkMaster.UgovorID<>0 AND dbo.tblGkMaster.POTRAZUJE<>0 "
		str += " AND RIGHT(dbo.tblGkMaster.Konto,1)<>'1' "
		If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 18 Then str += " AND dbo.tblGkMaster.DatDok<=@DoDat "
		str += " GROUP BY dbo.tblGkMaster.UgovorID "

		cmd = New SqlClient.SqlCommand(str, AppGetDB())
		cmd.CommandType = CommandType.Text

		If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 18 Then
			prm = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
			prm.Value = txtDoDat.Text
		cmd.Parameters.Add(prm)
		End If

		Dim adapPLOPCA As New SqlClient.SqlDataAdapter(cmd)
		adapPLOPCA.Fill(dtPL_OPCA)
		adapPLOPCA.Dispose()
		cmd.Dispose()
		dtPL_OPCA.PrimaryKey = New DataColumn() {dtPL_OPCA.Columns("UgovorID")}

		Dim dtPL_POSEBNA As New DataTable
		str = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS Placanje "
		str += " FROM dbo.tblGkMaster INNER JOIN "
		str += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
		str += " WHERE(dbo.tblKonta.KontoTypeID = 1) "
		str += " AND dbo.tblGkMaster.UgovorID<>0 AND dbo.tblGkMaster.POTRAZUJE<>0 "
		' Only accounts ending in '1' are summed here, which is the complement of the previous
		' query's filter.
		str += " AND RIGHT(dbo.tblGkMaster.Konto,1)='1' "
		If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 18 Then str += " AND dbo.tblGkMaster.DatDok<=@DoDat "
		str += " GROUP BY dbo.tblGkMaster.UgovorID "

		cmd = New SqlClient.SqlCommand(str, AppGetDB())
		cmd.CommandType = CommandType.Text

		If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 18 Then
			prm = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
			prm.Value = txtDoDat.Text
		cmd.Parameters.Add(prm)
		End If

		Dim adapPLPOSEBNA As New SqlClient.SqlDataAdapter(cmd)
		adapPLPOSEBNA.Fill(dtPL_POSEBNA)
		adapPLPOSEBNA.Dispose()
		cmd.Dispose()
		dtPL_POSEBNA.PrimaryKey = New DataColumn() {dtPL_POSEBNA.Columns("UgovorID")}

#End Region

		' POD OBRACUN
		j = ds.Tables(0).Rows.Count - 1

		' Each main row gets its day counts, its money columns from the ledger tables, its
		' balance, and short-date formatting of its date strings.
		For i = 0 To j

			' F15_BROJ_DANA counts the days from F05_DATUM_DOC to F12_DATUM_DOSTAVA, parsed from
			' the raw SQL strings before reformatting. It stays 0.00 when either date is '-'. For
			' example, 2 March to 17 March gives 15.
			If ds.Tables(0).Rows(i)("F05_DATUM_DOC") <> "-" And ds.Tables(0).Rows(i)("F12_DATUM_DOSTAVA") <> "-" Then ds.Tables(0).Rows(i)("F15_BROJ_DANA") = DateDiff(DateInterval.Day, CDate(ds.Tables(0).Rows(i)("F05_DATUM_DOC")), CDate(ds.Tables(0).Rows(i)("F12_DATUM_DOSTAVA")))
			' F15_DANI_B is computed the same way, starting from F12_DATUM_PRIJEMA instead.
			If ds.Tables(0).Rows(i)("F12_DATUM_PRIJEMA") <> "-" And ds.Tables(0).Rows(i)("F12_DATUM_DOSTAVA") <> "-" Then ds.Tables(0).Rows(i)("F15_DANI_B") = DateDiff(DateInterval.Day, CDate(ds.Tables(0).Rows(i)("F12_DATUM_PRIJEMA")), CDate(ds.Tables(0).Rows(i)("F12_DATUM_DOSTAVA")))
			' A negative span, where the end date comes before the start, is clamped to 0, so 17
			' March to 2 March gives 0 rather than -15.
			If ds.Tables(0).Rows(i)("F15_BROJ_DANA") < 0 Then ds.Tables(0).Rows(i)("F15_BROJ_DANA") = 0
			If ds.Tables(0).Rows(i)("F15_DANI_B") < 0 Then ds.Tables(0).Rows(i)("F15_DANI_B") = 0

			' Setting 0 before the lookup means a contract with no matching ledger debits shows 0
			' invoiced.
			ds.Tables(0).Rows(i)("F04_IZNOS") = 0D
			rowFA = dtFA.Rows().Find(ds.Tables(0).Rows(i)("TenderID"))
			If Not rowFA Is Nothing Then ds.Tables(0).Rows(i)("F04_IZNOS") = rowFA("Faktura")

			ds.Tables(0).Rows(i)("F06_UPLACENO") = 0D
			rowPL = dtPL.Rows().Find(ds.Tables(0).Rows(i)("TenderID"))
			If Not rowPL Is Nothing Then ds.Tables(0).Rows(i)("F06_UPLACENO") = rowPL("Placanje")

			' RBR follows the TenderID order of the query and is set before any row removal, so
			' rows kept after filtering keep their numbers. The next statement sets the balance:
			' invoiced 1200.00 minus paid 950.00 gives 250.00, and a negative result means more
			' was paid than invoiced.
			ds.Tables(0).Rows(i)("RBR") = i + 1

			' Kalkulacije
			ds.Tables(0).Rows(i)("F07_OSTALO") = ds.Tables(0).Rows(i)("F04_IZNOS") - ds.Tables(0).Rows(i)("F06_UPLACENO")
			' F06_DATUM copies the raw F12_DATUM_DOSTAVA string and is formatted later with its
			' own empty and '-' check.
			ds.Tables(0).Rows(i)("F06_DATUM") = ds.Tables(0).Rows(i)("F12_DATUM_DOSTAVA")

			' F12_BROJ comes from ISNULL(...,'') and so is never NULL. When it is empty, F13_DATUM
			' and F14_DATUM_UPLATE stay '-'; otherwise both take Pravna_GetDatumUplate's result
			' for the same arguments.
			If ds.Tables(0).Rows(i)("F12_BROJ") = "" Then ' Rjesenje o zakljucenju nije izdato
				ds.Tables(0).Rows(i)("F13_DATUM") = "-"
				ds.Tables(0).Rows(i)("F14_DATUM_UPLATE") = "-"
			Else
				ds.Tables(0).Rows(i)("F13_DATUM") = Pravna_GetDatumUplate(ds.Tables(0).Rows(i)("TenderID"), False)
				ds.Tables(0).Rows(i)("F14_DATUM_UPLATE") = Pravna_GetDatumUplate(ds.Tables(0).Rows(i)("TenderID"), False) ' Datum uplate - ostalo po rjesenju
			End If

			' ISNULL maps only NULL to '-', so an empty string stored in the database would pass
			' through. These lines replace empty values with '-' as well.
			If NullToPrazno(ds.Tables(0).Rows(i)("F02_BROJ")) = "" Then ds.Tables(0).Rows(i)("F02_BROJ") = "-"
			If NullToPrazno(ds.Tables(0).Rows(i)("F09_BROJ")) = "" Then ds.Tables(0).Rows(i)("F09_BROJ") = "-"
			If NullToPrazno(ds.Tables(0).Rows(i)("F10_BROJ")) = "" Then ds.Tables(0).Rows(i)("F10_BROJ") = "-"
			If NullToPrazno(ds.Tables(0).Rows(i)("F10_KOR_BROJ")) = "" Then ds.Tables(0).Rows(i)("F10_KOR_BROJ") = "-"
			If NullToPrazno(ds.Tables(0).Rows(i)("F11_NIJE")) = "" Then ds.Tables(0).Rows(i)("F11_NIJE") = "-"
			If NullToPrazno(ds.Tables(0).Rows(i)("F20_IZVRSENA")) = "" Then ds.Tables(0).Rows(i)("F20_IZVRSENA") = "-"
			If NullToPrazno(ds.Tables(0).Rows(i)("F20_RAZLOG")) = "" Then ds.Tables(0).Rows(i)("F20_RAZLOG") = "-"

			' FORMAT DATUMA

			If ds.Tables(0).Rows(i)("F02_DATUM") <> "-" Then ds.Tables(0).Rows(i)("F02_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F02_DATUM")), DateFormat.ShortDate)
			' A date column holding '-' is left alone. Any other value is parsed with CDate and
			' rewritten as a short date in the current culture, so the report receives strings
			' rather than dates.
			If ds.Tables(0).Rows(i)("F03_DATUM_PRIJEMA") <> "-" Then ds.Tables(0).Rows(i)("F03_DATUM_PRIJEMA") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F03_DATUM_PRIJEMA")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F03_DATUM_DOSTAVE") <> "-" Then ds.Tables(0).Rows(i)("F03_DATUM_DOSTAVE") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F03_DATUM_DOSTAVE")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F05_DATUM_DOC") <> "-" Then ds.Tables(0).Rows(i)("F05_DATUM_DOC") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F05_DATUM_DOC")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F08_DATUM_DOSTAVE") <> "-" Then ds.Tables(0).Rows(i)("F08_DATUM_DOSTAVE") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F08_DATUM_DOSTAVE")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F08_DATUM_ZAPRIMANJA") <> "-" Then ds.Tables(0).Rows(i)("F08_DATUM_ZAPRIMANJA") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F08_DATUM_ZAPRIMANJA")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F09_DATUM") <> "-" Then ds.Tables(0).Rows(i)("F09_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F09_DATUM")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F09_DATUM_ZAPRIMANJA") <> "-" Then ds.Tables(0).Rows(i)("F09_DATUM_ZAPRIMANJA") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F09_DATUM_ZAPRIMANJA")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F09_DATUM_KOPIJE") <> "-" Then ds.Tables(0).Rows(i)("F09_DATUM_KOPIJE") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F09_DATUM_KOPIJE")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F10_DATUM_DOSTAVE") <> "-" Then ds.Tables(0).Rows(i)("F10_DATUM_DOSTAVE") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F10_DATUM_DOSTAVE")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F10_DATUM") <> "-" Then ds.Tables(0).Rows(i)("F10_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F10_DATUM")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F10_KOR_DATUM") <> "-" Then ds.Tables(0).Rows(i)("F10_KOR_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F10_KOR_DATUM")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F10_DATUM_FIN") <> "-" Then ds.Tables(0).Rows(i)("F10_DATUM_FIN") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F10_DATUM_FIN")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F10_DATUM_ZAPRIMANJA") <> "-" Then ds.Tables(0).Rows(i)("F10_DATUM_ZAPRIMANJA") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F10_DATUM_ZAPRIMANJA")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F12_DATUM_IZDAVANJA") <> "-" Then ds.Tables(0).Rows(i)("F12_DATUM_IZDAVANJA") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F12_DATUM_IZDAVANJA")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F12_DATUM_PRIJEMA") <> "-" Then ds.Tables(0).Rows(i)("F12_DATUM_PRIJEMA") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F12_DATUM_PRIJEMA")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F12_DATUM_DOSTAVA") <> "-" Then ds.Tables(0).Rows(i)("F12_DATUM_DOSTAVA") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F12_DATUM_DOSTAVA")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F14_DATUM_DOC") <> "-" Then ds.Tables(0).Rows(i)("F14_DATUM_DOC") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F14_DATUM_DOC")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F16_DATUM_ISTORIJAT") <> "-" Then ds.Tables(0).Rows(i)("F16_DATUM_ISTORIJAT") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F16_DATUM_ISTORIJAT")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F16_DATUM_CBBH") <> "-" Then ds.Tables(0).Rows(i)("F16_DATUM_CBBH") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F16_DATUM_CBBH")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F17_DATUM") <> "-" Then ds.Tables(0).Rows(i)("F17_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F17_DATUM")), DateFormat.ShortDate)
			If ds.Tables(0).Rows(i)("F19_DATUM") <> "-" Then ds.Tables(0).Rows(i)("F19_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F19_DATUM")), DateFormat.ShortDate)

			' These last date columns are checked for both empty and '-', because F13_DATUM and
			' F14_DATUM_UPLATE come from Pravna_GetDatumUplate rather than from the SQL '-'
			' convention.
			If NullToPrazno(ds.Tables(0).Rows(i)("F06_DATUM")) = "" Or NullToPrazno(ds.Tables(0).Rows(i)("F06_DATUM")) = "-" Then
				ds.Tables(0).Rows(i)("F06_DATUM") = "-"
			Else
				ds.Tables(0).Rows(i)("F06_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F06_DATUM")), DateFormat.ShortDate)
			End If

			If NullToPrazno(ds.Tables(0).Rows(i)("F13_DATUM")) = "" Or NullToPrazno(ds.Tables(0).Rows(i)("F13_DATUM")) = "-" Then
				ds.Tables(0).Rows(i)("F13_DATUM") = "-"
			Else
				ds.Tables(0).Rows(i)("F13_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F13_DATUM")), DateFormat.ShortDate)
			End If

			If NullToPrazno(ds.Tables(0).Rows(i)("F14_DATUM_UPLATE")) = "" Or NullToPrazno(ds.Tables(0).Rows(i)("F14_DATUM_UPLATE")) = "-" Then
				ds.Tables(0).Rows(i)("F14_DATUM_UPLATE") = "-"
			Else
				ds.Tables(0).Rows(i)("F14_DATUM_UPLATE") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F14_DATUM_UPLATE")), DateFormat.ShortDate)
			End If

			If NullToPrazno(ds.Tables(0).Rows(i)("F11_DATUM")) = "" Or NullToPrazno(ds.Tables(0).Rows(i)("F11_DATUM")) = "-" Then
				ds.Tables(0).Rows(i)("F11_DATUM") = "-"
			Else
				ds.Tables(0).Rows(i)("F11_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F11_DATUM")), DateFormat.ShortDate)
			End If

			If NullToPrazno(ds.Tables(0).Rows(i)("F09_DATUM_D")) = "" Or NullToPrazno(ds.Tables(0).Rows(i)("F09_DATUM_D")) = "-" Then
				ds.Tables(0).Rows(i)("F09_DATUM_D") = "-"
			Else
				ds.Tables(0).Rows(i)("F09_DATUM_D") = FormatDateTime(CDate(ds.Tables(0).Rows(i)("F09_DATUM_D")), DateFormat.ShortDate)
			End If

			' UPLACENO_OPCA and UPLACENO_POSEBNA stay 0 when the contract has no credits in that
			' account group.
			ds.Tables(0).Rows(i)("UPLACENO_OPCA") = 0D
			rowPL = dtPL_OPCA.Rows().Find(ds.Tables(0).Rows(i)("TenderID"))
			If Not rowPL Is Nothing Then ds.Tables(0).Rows(i)("UPLACENO_OPCA") = rowPL("Placanje")

			ds.Tables(0).Rows(i)("UPLACENO_POSEBNA") = 0D
			rowPL = dtPL_POSEBNA.Rows().Find(ds.Tables(0).Rows(i)("TenderID"))
			If Not rowPL Is Nothing Then ds.Tables(0).Rows(i)("UPLACENO_POSEBNA") = rowPL("Placanje")

			' Progress is written every tenth row as the current index over the last index, for
			' example 20/57.
			If i Mod 10 = 0 Then Me.Text = "Pripremam izvještaj... " & i & "/" & j

		Next

		' AcceptChanges commits the row pass's edits, so every row is Unchanged before the
		' optional removals.
		ds.AcceptChanges()

#Region " KORIGOVANJE "

		' Options 3 and 16 keep only rows with an open balance in either direction, meaning
		' |F07_OSTALO| must exceed 0.01: 0.005 is dropped while -0.02 stays. Walking backwards
		' keeps RemoveAt from shifting rows that have not been visited yet.
		If Me.cboPravna.SelectedIndex = 3 OrElse Me.cboPravna.SelectedIndex = 16 Then
			For i = ds.Tables(0).Rows.Count - 1 To 0 Step -1
				If Not Math.Abs(ds.Tables(0).Rows(i)("F07_OSTALO")) > 0.01D Then ds.Tables(0).Rows.RemoveAt(i)
				' Here i counts down while j is still the original last index, so the shown
				' fraction falls toward 0.
				If i Mod 10 = 0 Then Me.Text = "Pripremam izvještaj (B)... " & i & "/" & j
			Next
		End If

		' Option 18 keeps only rows paid beyond the invoiced amount, with F07_OSTALO below -0.01.
		' For example, -5.00 stays, while 0.00 and 3.00 are dropped.
		If Me.cboPravna.SelectedIndex = 18 Then
			For i = ds.Tables(0).Rows.Count - 1 To 0 Step -1
				If Not ds.Tables(0).Rows(i)("F07_OSTALO") < -0.01D Then ds.Tables(0).Rows.RemoveAt(i)
				If i Mod 10 = 0 Then Me.Text = "Pripremam izvještaj (B2)... " & i & "/" & j
			Next
		End If

#End Region

		ds.AcceptChanges()
		' This restores the title that the progress messages replaced.
		Me.Text = myTitle

		' The finished dataset goes to OpenReport under the report name
		' Pravna_PregledPotrazivanja, along with the year text and the end date, and the remaining
		' arguments are empty strings.
		OpenReport("Pravna_PregledPotrazivanja", ds, "1", cboGodina.Text, txtDoDat.Text, "", "", "", "", "", "", "", "")

		ds.Dispose()
		dtPL.Dispose()

	End Sub

End Class
