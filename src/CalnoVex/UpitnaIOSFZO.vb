' A report launcher form that lets the user pick projects, a balance date, a partner and a report
' mode, then builds DevExpress reports and shows them in a ribbon preview. On load it sets
' captions, sets a default date and fills LVProjekti with the user's projects. cmdPrint_Click
' checks the date again and then picks one of three paths: IOS for the three partner-statement
' variants, Struktura1 for per-project aging totals, or Struktura2 for each project's largest
' debtors. The check state of LVProjekti is the state these paths share. When every project is
' checked, or none is, no project filter is applied.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Public Class UpitnaIOSFZO

	''' <summary>
	''' The order matters: DefaultDate must run before anything reads txtStanjeNaDan, and
	''' PopulateLVProjekti runs last so the list is filled when the form appears.
	''' </summary>
	Private Sub UpitnaIOSFZO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		Resursi()

		Call DefaultDate()

		Call PopulateLVProjekti()
	End Sub

	Private Sub Resursi()
		cmdPrint.Text = LoadRes(CStr(44), 0)
		cmdExit.Text = LoadRes(CStr(22), 0)
		lblStanjeNaDan.Text = "Stanje na dan:"
		lblNaziv.Text = ""
		lblSifra.Text = "Partner:"
		ColumnHeader1.Text = " "
		ColumnHeader2.Text = LoadRes(CStr(53), -1)
	End Sub

#Region " Partners / Project Procedures & Functions "

	''' <summary>
	''' Lists only projects where the current user's AccessLevel is not 0 and that appear in
	''' tblTenderiKupci, sorted by short name. The ProjectID goes into the item text, and every item
	''' starts checked, so by default the reports are not filtered by project.
	''' </summary>
	Private Sub PopulateLVProjekti()
		Dim SQLstring As String = ""

		SQLstring = _
		" SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblUsersProjects.UserID, dbo.tblUsersProjects.AccessLevel,   " & vbCrLf & _
		" dbo.tblProjects.BrRacunSpec, dbo.tblProjects.BrRacunLoc, dbo.tblProjects.PosebnoTroskovi, dbo.tblProjects.ProjectLongNameEng,   " & vbCrLf & _
		" dbo.tblProjects.ProjectLongNameLoc  " & vbCrLf & _
		" FROM dbo.tblProjects INNER JOIN  " & vbCrLf & _
		" dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID  " & vbCrLf & _
		" WHERE (dbo.tblUsersProjects.UserID = @UserID) AND (dbo.tblUsersProjects.AccessLevel <> 0)  " & vbCrLf
		SQLstring += " AND dbo.tblProjects.ProjectID IN (SELECT ProjectID FROM tblTenderiKupci) "
		SQLstring += " ORDER BY dbo.tblProjects.ProjectShortName " & vbCrLf

		Dim cmd As SqlCommand = New SqlCommand(SQLstring, AppGetDB)
		cmd.CommandType = CommandType.Text

		Dim prmUserID As SqlParameter = New SqlParameter("@UserID", SqlDbType.Int)
		prmUserID.Value = gUserID
		cmd.Parameters.Add(prmUserID)

		Dim rdr As SqlDataReader = cmd.ExecuteReader
		cmd.Dispose()

		LVProjekti.Items.Clear()
		While rdr.Read
			Dim LI As ListViewItem = New ListViewItem
			' Struktura1 and Struktura2 read project IDs back from this Text, so it must stay the
			' raw ProjectID.
			LI.Text = rdr("ProjectID")
			LI.SubItems.Add(NullToPrazno(rdr("ProjectShortName")))
			LI.Checked = True
			LVProjekti.Items.Add(LI)
		End While
		rdr.Close()

		' Selecting the first item only highlights it; the reports look at check state, not
		' selection.
		If LVProjekti.Items.Count > 0 Then
			LVProjekti.Items(0).Selected = True
		End If

	End Sub

#End Region

	''' <summary>
	''' Clicking any column header inverts each item's check separately. All checked becomes all
	''' unchecked, while a mix of three checked and two unchecked becomes two checked and three
	''' unchecked.
	''' </summary>
	Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
		Dim x As Integer

		For x = 0 To LVProjekti.Items.Count - 1
			LVProjekti.Items(x).Checked = Not LVProjekti.Items(x).Checked
		Next

	End Sub

	Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub

	''' <summary>
	''' DefaultDate runs first so every report gets a parseable date. If no radio button is checked,
	''' nothing is printed.
	''' </summary>
	Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
		Call DefaultDate()

		If rbPrikaziSavPromet.Checked = True Then
			' The numbers 0, 1 and 2 are passed through IOS to rptx_IOSFZOl as
			' MakniSaUkupnimSaldomNula.
			IOS(0)
		ElseIf rbPrikaziSamoSaObaveznama.Checked = True Then
			IOS(1)
		ElseIf rbSamoSaSaldomNula.Checked = True Then
			IOS(2)
		ElseIf rbStrukturaPotrazivanja.Checked = True Then
			Call Struktura1()
		ElseIf rbNajznacajnija.Checked = True Then
			Call Struktura2()
		End If
	End Sub

#Region " Proknjizeni Commercial Invoices "

	''' <summary>
	''' Builds one row per top debtor partner, at most 9 per project, plus a '*Ukupno svi ostali'
	''' row for the remaining partners. Rows are numbered within each project and passed to
	''' rptx_Struktura2.
	''' </summary>
	Private Sub Struktura2()
		Dim SQLstring As String = ""
		Dim cmd As SqlCommand
		Dim prmRptDate As SqlParameter
		Dim dt As DataTable = New DataTable
		Dim dtP As DataTable = New DataTable
		Dim i As Integer = 0
		Dim j As Integer = 0
		Dim sPartnerID As String = ""
		Dim sPROJECT_IDs As String = ""
		Dim sPROJEKAT As String
		Dim rbr As Integer
		Dim Report As XtraReport
		Dim lstPartnerIDs As List(Of Object) = New List(Of Object)

		' A filter is built only when some but not all projects are checked. With none checked,
		' the loop adds nothing and every project is included.
		If LVProjekti.Items.Count <> LVProjekti.CheckedItems.Count Then
			For i = 0 To LVProjekti.CheckedItems.Count - 1
				If sPROJECT_IDs = "" Then
					' The placeholders @PRJ0, @PRJ1 and so on are matched by index to the
					' parameters added in the loop further down.
					sPROJECT_IDs = "@PRJ" & i
				Else
					sPROJECT_IDs += ",@PRJ" & i
				End If
			Next
		End If

		' Collects the distinct projects that have postings on accounts with KontoTypeID 1 up to
		' the chosen date. Only these projects are queried one by one below.
		SQLstring = "SELECT DISTINCT tblGKMaster.ProjectID "
		SQLstring += " FROM tblGKMaster "
		SQLstring += " INNER JOIN tblKonta ON tblGKMaster.Konto=tblKonta.Konto "
		SQLstring += " WHERE KontoTypeID=1 "
		SQLstring += " AND DATNALOG<=@NaDan "
		If sPROJECT_IDs <> "" Then SQLstring += " AND tblGKMaster.ProjectID IN (" & sPROJECT_IDs & ") "

		cmd = New SqlCommand(SQLstring, AppGetDB)
		cmd.CommandType = CommandType.Text

		prmRptDate = New SqlParameter("@NaDan", SqlDbType.Date)
		' The date is passed as text and converted to SqlDbType.Date when the command runs.
		' DefaultDate has already ensured IsDate accepts it.
		prmRptDate.Value = txtStanjeNaDan.Text
		cmd.Parameters.Add(prmRptDate)

		If sPROJECT_IDs <> "" Then
			For i = 0 To LVProjekti.CheckedItems.Count - 1
				cmd.Parameters.AddWithValue("@PRJ" & i, LVProjekti.CheckedItems(i).Text)
			Next
		End If

		Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
		da.Fill(dtP)
		da.Dispose()

		'ovo vrtjenje po Projektima
		For i = 0 To dtP.Rows.Count - 1
			' For one project, sums DUGUJE-POTRAZUJE per partner, keeps only positive balances and
			' takes the 9 largest. RBR and POSTO are placeholder columns that are filled in or
			' used later.
			SQLstring = "SELECT TOP 9 0 AS RBR, ProjectLongNameLoc AS PROJEKAT, PartnerName AS NAZIV, tblGKMaster.PartnerID, tblGKMaster.ProjectID, "
			SQLstring += " SUM(DUGUJE-POTRAZUJE) AS IZNOS, 0.00 AS POSTO "
			SQLstring += " FROM tblGKMaster "
			SQLstring += " INNER JOIN tblProjects ON tblGKMaster.ProjectID=tblProjects.ProjectID "
			SQLstring += " INNER JOIN tblPartners ON tblGKMaster.PartnerID=tblPartners.PartnerID "
			SQLstring += " INNER JOIN tblKonta ON tblGKMaster.Konto=tblKonta.Konto "
			SQLstring += " WHERE KontoTypeID=1 "
			SQLstring += " AND DATNALOG<=@NaDan "

			SQLstring += " AND tblGKMaster.ProjectID=@ProjectID "
			SQLstring += " GROUP BY ProjectLongNameLoc, PartnerName, tblGKMaster.PartnerID, tblGKMaster.ProjectID "
			SQLstring += " HAVING SUM(DUGUJE-POTRAZUJE)>0 "
			SQLstring += " ORDER BY SUM(DUGUJE-POTRAZUJE) DESC "

			cmd = New SqlCommand(SQLstring, AppGetDB)
			cmd.CommandType = CommandType.Text

			prmRptDate = New SqlParameter("@NaDan", SqlDbType.Date)
			prmRptDate.Value = txtStanjeNaDan.Text
			cmd.Parameters.Add(prmRptDate)
			cmd.Parameters.AddWithValue("@ProjectID", dtP.Rows(i).Item("ProjectID"))

			da = New SqlDataAdapter(cmd)
			' Fill appends to the same dt on every pass, so dt also holds rows from earlier
			' projects. That is why the loop below filters by ProjectID.
			da.Fill(dt)
			da.Dispose()

			sPartnerID = ""
			lstPartnerIDs.Clear()

			For j = 0 To dt.Rows.Count - 1
				' Only this project's partners are collected. Each one is given @PRT0, @PRT1 and
				' so on, in the same order as lstPartnerIDs, so the parameter loop below lines up.
				If dt.Rows(j)("ProjectID") = dtP.Rows(i).Item("ProjectID") Then
					If sPartnerID = "" Then
						sPartnerID = "@PRT" & lstPartnerIDs.Count
					Else
						sPartnerID += ",@PRT" & lstPartnerIDs.Count
					End If
					lstPartnerIDs.Add(dt.Rows(j)("PartnerID"))
				End If
			Next

			' The rest row is queried only when the project had at least one top partner. Its
			' HAVING clause drops the row when the other partners' combined balance is zero or
			' negative.
			If sPartnerID <> "" Then
				SQLstring = "SELECT 0 AS RBR, ProjectLongNameLoc AS PROJEKAT, '*Ukupno svi ostali' AS NAZIV, 0 AS PartnerID, tblGKMaster.ProjectID, "
				SQLstring += " SUM(DUGUJE-POTRAZUJE) AS IZNOS, 0.00 AS POSTO "
				SQLstring += " FROM tblGKMaster "
				SQLstring += " INNER JOIN tblProjects ON tblGKMaster.ProjectID=tblProjects.ProjectID "
				SQLstring += " INNER JOIN tblPartners ON tblGKMaster.PartnerID=tblPartners.PartnerID "
				SQLstring += " INNER JOIN tblKonta ON tblGKMaster.Konto=tblKonta.Konto "
				SQLstring += " WHERE KontoTypeID=1 "
				SQLstring += " AND DATNALOG<=@NaDan "

				SQLstring += " AND tblGKMaster.ProjectID=@ProjectID "
				SQLstring += " AND tblGKMaster.PartnerID NOT IN (" & sPartnerID & ") "
				SQLstring += " GROUP BY ProjectLongNameLoc, tblGKMaster.ProjectID "
				SQLstring += " HAVING SUM(DUGUJE-POTRAZUJE)>0 "

				cmd = New SqlCommand(SQLstring, AppGetDB)
				cmd.CommandType = CommandType.Text

				prmRptDate = New SqlParameter("@NaDan", SqlDbType.Date)
				prmRptDate.Value = txtStanjeNaDan.Text
				cmd.Parameters.Add(prmRptDate)
				cmd.Parameters.AddWithValue("@ProjectID", dtP.Rows(i).Item("ProjectID"))
				For j = 0 To lstPartnerIDs.Count - 1
					cmd.Parameters.AddWithValue("@PRT" & j, lstPartnerIDs(j))
				Next

				da = New SqlDataAdapter(cmd)
				da.Fill(dt)
				da.Dispose()
			End If
		Next

		sPROJEKAT = ""
		rbr = 0
		' RBR restarts at 1 whenever PROJEKAT differs from the previous row. Because rows were
		' appended project by project, 9 top partners plus a rest row are numbered 1 to 10.
		For i = 0 To dt.Rows.Count - 1
			If dt.Rows(i)("PROJEKAT") <> sPROJEKAT Then rbr = 0
			rbr += 1
			dt.Rows(i).Item("RBR") = rbr
			sPROJEKAT = dt.Rows(i)("PROJEKAT")
		Next
		dt.AcceptChanges()

		Report = New rptx_Struktura2(txtStanjeNaDan.Text, dt)
		Dim PrintTool As ReportPrintTool = New ReportPrintTool(Report, False)
		PrintTool.ShowRibbonPreview()

		dt.Dispose()
		dtP.Dispose()
	End Sub

	''' <summary>
	''' Runs rptx_Rocnost twice to fill dtDEO1 and dtTOTAL1, merges them, and sums the aging buckets
	''' per PROJEKAT for rptx_StrukturaPotrazivanja.
	''' </summary>
	Private Sub Struktura1()
		Dim dtDEO1 As DataTable = New DataTable
		Dim dtTOTAL1 As DataTable = New DataTable
		Dim Report As XtraReport
		Dim i As Integer = 0
		Dim sPROJECT_IDs As String = ""

		' Unlike Struktura2, the checked IDs are joined into one comma-separated text, for example
		' "3,7", and handed to rptx_Rocnost. An empty text means no project filter.
		If LVProjekti.Items.Count <> LVProjekti.CheckedItems.Count Then
			For i = 0 To LVProjekti.CheckedItems.Count - 1
				If sPROJECT_IDs = "" Then
					sPROJECT_IDs = LVProjekti.CheckedItems(i).Text
				Else
					sPROJECT_IDs += "," & LVProjekti.CheckedItems(i).Text
				End If
			Next
		End If

		' Both reports are built and disposed without being shown. The code below relies on their
		' constructors having filled the passed tables with PROJEKAT and F12 to F20.
		Report = New rptx_Rocnost(txtStanjeNaDan.Text, txtStanjeNaDan.Text, 0, "", False, dtDEO1, sPROJECT_IDs)
		Report.Dispose()
		Report = New rptx_Rocnost(txtStanjeNaDan.Text, txtStanjeNaDan.Text, 1, "SVE", False, dtTOTAL1, sPROJECT_IDs)
		Report.Dispose()

		'da spoji ove dve tabele
		dtDEO1.Merge(dtTOTAL1.Copy)
		dtTOTAL1.Dispose()
		'da promeni imena kolona
		dtDEO1.Columns("F12").ColumnName = "D_0"
		' The renames depend on the exact column names F12 to F20. If a column is missing, Columns
		' returns Nothing and the rename throws.
		dtDEO1.Columns("F13").ColumnName = "D_1_30"
		dtDEO1.Columns("F14").ColumnName = "D_31_60"
		dtDEO1.Columns("F15").ColumnName = "D_61_90"
		dtDEO1.Columns("F16").ColumnName = "D_91_120"
		dtDEO1.Columns("F17").ColumnName = "D_121_180"
		dtDEO1.Columns("F18").ColumnName = "D_PREKO_180"
		dtDEO1.Columns("F19").ColumnName = "D_UKUPNO"
		dtDEO1.Columns("F20").ColumnName = "P_UKUPNO"
		dtDEO1.AcceptChanges()

		'da namesti data u finalnu tabelu
		Dim dsh As DataSetHelper = New DataSetHelper
		' Groups the merged rows by PROJEKAT and sums each bucket, so rows from both runs for the
		' same project collapse into one row.
		dtTOTAL1 = dsh.SelectGroupByInto("Destination", dtDEO1, _
				"PROJEKAT,SUM(D_0) D_0,SUM(D_1_30) D_1_30, SUM(D_31_60) D_31_60, SUM(D_61_90) D_61_90,SUM(D_91_120) D_91_120,SUM(D_121_180) D_121_180,SUM(D_PREKO_180) D_PREKO_180,SUM(D_UKUPNO) D_UKUPNO,SUM(P_UKUPNO) P_UKUPNO", _
				"", "PROJEKAT")
		dtTOTAL1.AcceptChanges()

		Report = New rptx_StrukturaPotrazivanja(txtStanjeNaDan.Text, dtTOTAL1)
		Dim PrintTool As ReportPrintTool = New ReportPrintTool(Report, False)
		PrintTool.ShowRibbonPreview()

		dtDEO1.Dispose()
		dtTOTAL1.Dispose()
	End Sub

#End Region

	''' <summary>
	''' Shows rptx_IOSFZOl for the balance date and the partner code in txtSifra, which may be
	''' empty.
	''' </summary>
	Private Sub IOS(ByVal MakniSaUkupnimSaldomNula As Short)
		Dim ZbirAnalitika As Short = 0

		' Checking chkBezKonta passes ZbirAnalitika as 1; otherwise it stays 0.
		If chkBezKonta.Checked = True Then
			ZbirAnalitika = 1
		End If

		Dim Report As XtraReport = New rptx_IOSFZOl(txtStanjeNaDan.Text, MakniSaUkupnimSaldomNula, ZbirAnalitika, txtSifra.Text)
		Dim PrintTool As ReportPrintTool = New ReportPrintTool(Report, False)
		PrintTool.ShowRibbonPreview()
	End Sub

	''' <summary>
	''' An empty or unparseable date is replaced with December 31 of the previous year, so a run in
	''' year Y gets December 31 of Y-1. A valid entry is left as it is.
	''' </summary>
	Private Sub DefaultDate()
		' The ISO-style text is parsed by CDate, then shown in the current culture's short date
		' format.
		Dim dFDate As Date = CDate(CStr((Year(Now)) - 1) & "-12-31")

		If txtStanjeNaDan.Text = "" Then
			txtStanjeNaDan.Text = FormatDateTime(dFDate, vbShortDate)
			Exit Sub
		End If

		If IsDate(txtStanjeNaDan.Text) = False Then txtStanjeNaDan.Text = FormatDateTime(dFDate, vbShortDate)
	End Sub

#Region " Partners "

	Private Sub lblSifra_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSifra.LinkClicked
		Call Skakanje()
	End Sub

	''' <summary>
	''' Closes any open BrowseForm, ignoring errors, then reopens it owned by this form with the
	''' sender name "UpitnaIOSFZO" and pattern "%".
	''' </summary>
	Private Sub Skakanje()
		Try
			BrowseForm.Close()
		Catch ex As Exception
		End Try

		BrowseForm.Owner = Me
		BrowseForm.SetPosiljalac("UpitnaIOSFZO", "%")
		BrowseForm.Show()
		BrowseForm.BringToFront()
	End Sub

	''' <summary>
	''' When the field loses focus, a non-empty code is looked up through CheckPartner, and an empty
	''' result opens the browse form. Clearing the code also clears the shown name.
	''' </summary>
	Private Sub txtSifra_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.Leave
		If txtSifra.Text <> "" Then
			lblNaziv.Text = CheckPartner(txtSifra.Text)
			If lblNaziv.Text = "" Then Skakanje()
		Else
			lblNaziv.Text = ""
		End If
	End Sub

#End Region

End Class
