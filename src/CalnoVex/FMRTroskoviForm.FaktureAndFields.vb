' Fills the list view with posted tblGkMaster rows that match the filter boxes, lets the user open
' one row in an edit panel, and fills the SOE and currency combo boxes. PopulateLVFakture builds
' one parameterized query, where InParams turns each comma-separated filter box into an IN list of
' numbered parameters, then adds one list item per returned row. Double-click, Enter or the modify
' button call Modify, which uses Lock(True) to swap the list and filters for panel PN and
' LoadFields to reload the selected row by its ID. Whether PN is visible decides if the modify and
' exit buttons open, save or leave edit mode.
Imports CalnoVex.clsUtility
Imports CalnoVex.JeziciStuff
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient

Partial Public Class FMRTroskoviForm

	Private Sub PopulateLVFakture()
		' When a date box is empty, the wide default bounds stand in, so the BETWEEN test still
		' has both parameters and filters nothing out on that side.
		Dim str As String = "", VrDat As Date = "1/1/1995", DoDat As Date = "1/1/2059"
		Dim temp As String = "", Konta() As String
		Dim i As Integer
		Dim KontoString As String = ""
		Dim CP As SqlClient.SqlParameter
		Dim RD As SqlClient.SqlDataReader
		Dim LVI As ListViewItem
		Dim Params As New List(Of SqlClient.SqlParameter)

		LV.Items.Clear()


		If txfOdDat.Text <> "" Then
			VrDat = txfOdDat.Text
		End If
		If txfDoDat.Text <> "" Then
			DoDat = txfDoDat.Text
		End If

		' Konto values get their parameters here rather than through InParams, but with the same
		' naming: "101,102" yields "@Konto0,@Konto1" and two parameters. Values are passed exactly
		' as typed, including any spaces around the commas.
		If txfKonto.Text <> "" Then
			Konta = txfKonto.Text.Split(",")

			For i = 0 To Konta.Length - 1
				If KontoString = "" Then
					KontoString = "@Konto" & i
				Else
					KontoString &= ",@Konto" & i
				End If
				Params.Add(New SqlClient.SqlParameter("@Konto" & i, Konta(i).ToString))
			Next

		End If


		' The INNER JOIN to tblKonta drops ledger rows whose KONTO has no tblKonta row, while the
		' LEFT JOINs keep rows with missing lookups. That is why the lookup names are wrapped in
		' ISNULL and the reader loop passes fields through NullToPrazno.
		temp = "SELECT     dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID, CAST(dbo.tblGkMaster.NALOG AS nvarchar) AS NALOG, dbo.tblGkMaster.DATNALOG, dbo.tblGkMaster.KONTO,  " & vbCrLf
		temp &= "                      dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblGkMaster.PartnerID, ISNULL(dbo.tblPartners.PartnerName, N'') AS PartnerName, dbo.tblGkMaster.DOK,  " & vbCrLf
		temp &= "                      dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE, dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.OPISENG,  " & vbCrLf
		temp &= "                      CAST(dbo.tblGkMaster.TRANS AS nvarchar) AS TRANS, dbo.tblGkMaster.IzvorID, dbo.tblIzvori.IzvorNazivEng, ISNULL(dbo.tblIzvori.IzvorNazivLoc, N'')  " & vbCrLf
		temp &= "                      AS IzvorNazivLoc, dbo.tblGkMaster.UgovorID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, ISNULL(dbo.tblTenderi.NazivLoc, N'') AS NazivLoc,  " & vbCrLf
		temp &= "                      dbo.tblGkMaster.TrosakID, dbo.tblTroskovi.TrosakNazivENG, ISNULL(dbo.tblTroskovi.TrosakNazivLOC, N'') AS TrosakNazivLOC, dbo.tblGkMaster.AktivnostID,  " & vbCrLf
		temp &= "                      dbo.tblAktivnostiSub.SubAktivnostNazivENG, ISNULL(dbo.tblAktivnostiSub.SubAktivnostNazivLOC, N'') AS SubAktivnostNazivLOC,  " & vbCrLf
		temp &= "                      CAST(dbo.tblGkMaster.ProjectID AS nvarchar) AS ProjectID, dbo.tblGkMaster.SOE, dbo.tblObrJedinice.ObrJedID, dbo.tblObrJedinice.ObrJedEng,  " & vbCrLf
		temp &= "                      dbo.tblObrJedinice.ObrJedLoc " & vbCrLf
		temp &= "FROM         dbo.tblGkMaster INNER JOIN " & vbCrLf
		temp &= "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto LEFT OUTER JOIN " & vbCrLf
		temp &= "                      dbo.tblObrJedinice ON dbo.tblGkMaster.ObrJedID = dbo.tblObrJedinice.ObrJedID LEFT OUTER JOIN " & vbCrLf
		temp &= "                      dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID LEFT OUTER JOIN " & vbCrLf
		temp &= "                      dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID LEFT OUTER JOIN " & vbCrLf
		temp &= "                      dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID LEFT OUTER JOIN " & vbCrLf
		temp &= "                      dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbCrLf
		temp &= "                      dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
		' Only rows with Knjizeno = 1, a KontoTypeID of 2 and a nonzero POTRAZUJE are listed, and
		' the date range is tested on DATDOK, not DATNALOG.
		temp &= "WHERE     (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster.POTRAZUJE <> 0) AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND  " & vbCrLf
		temp &= "                      @DoDat) " & vbCrLf

		If txfVN.Text <> "" Then
			' Each comma-separated value in txfVN gets its own parameter, as in the other filters.
			temp = temp & " AND dbo.tblGkMaster.VNID IN (" & InParams(txfVN.Text, "VN", Params) & ") "
		End If

		' Each prefix is distinct, so the parameter names from different filters never collide in
		' the single Params list.
		If txfNalog.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.NALOG IN (" & InParams(txfNalog.Text, "Nalog", Params) & ") "
		End If

		If txfPartner.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.PartnerID IN (" & InParams(txfPartner.Text, "Partner", Params) & ") "
		End If

		If txfIzvor.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.IzvorID IN (" & InParams(txfIzvor.Text, "Izvor", Params) & ") "
		End If

		If txfUgovor.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.UgovorID IN (" & InParams(txfUgovor.Text, "Ugovor", Params) & ") "
		End If

		If txfTrosak.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.TrosakID IN (" & InParams(txfTrosak.Text, "Trosak", Params) & ") "
		End If

		If txfAktivnost.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.AktivnostID IN (" & InParams(txfAktivnost.Text, "Aktivnost", Params) & ") "
		End If

		If txfProjekat.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.ProjectID IN (" & InParams(txfProjekat.Text, "Projekat", Params) & ") "
		End If

		If txfKonto.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.KONTO IN (" & KontoString & ") "
		End If

		If txfObrJed.Text <> "" Then
			temp = temp & " AND dbo.tblGkMaster.ObrJedID IN (" & InParams(txfObrJed.Text, "ObrJed", Params) & ") "
		End If

		' ORDER BY is appended after every optional AND clause, so any new filter must be added
		' before this line.
		temp = temp & "ORDER BY dbo.tblGkMaster.DATDOK  " & vbCrLf

		' The command goes to the form-level CO, not a local, and all filter parameters are
		' attached in one AddRange after the two date parameters.
		CO = New SqlClient.SqlCommand(temp, AppGetDB)
		CO.CommandType = CommandType.Text

		CP = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
		CP.Value = VrDat
		CO.Parameters.Add(CP)

		CP = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
		CP.Value = DoDat
		CO.Parameters.Add(CP)
		CO.Parameters.AddRange(Params.ToArray)
		Cursor.Current = Cursors.WaitCursor

		' Each subitem is added in a fixed order that must match the list view's column order.
		' Numeric and date subitems are tagged "Broj" or "Datum" as they are added.
		RD = CO.ExecuteReader
		While RD.Read


			LVI = New ListViewItem
			LVI.Text = RD.Item("ID")
			LVI.SubItems.Add(RD.Item("VNID"))
			LVI.SubItems.Add(RD.Item("NALOG")).Tag = "Broj"
			LVI.SubItems.Add(RD.Item("DATNALOG")).Tag = "Datum"

			str = NullToPrazno(RD.Item("KONTO"))
			If UserStuff.CurrentUser.Language = "English" Then
				str = str & " - " & NullToPrazno(RD.Item("KontoEng"))
			Else
				str = str & " - " & NullToPrazno(RD.Item("KontoLoc"))
			End If
			LVI.SubItems.Add(str)

			' A PartnerID of 0 is shown as blank, but the " - " separator stays, so a row without
			' a partner shows " - " followed by an empty name.
			str = NullToPrazno(RD.Item("PartnerID"))
			If str = "0" Then
				str = ""
			End If
			str = str & " - " & NullToPrazno(RD.Item("PartnerName"))
			LVI.SubItems.Add(str)

			LVI.SubItems.Add(NullToPrazno(RD.Item("DOK")))
			LVI.SubItems.Add(NullToPrazno(RD.Item("DATDOK"))).Tag = "Datum"
			LVI.SubItems.Add(FormatNumber(NullToNula(RD.Item("DUGUJE")), 2)).Tag = "Broj"
			LVI.SubItems.Add(FormatNumber(NullToNula(RD.Item("POTRAZUJE")), 2)).Tag = "Broj"
			If UserStuff.CurrentUser.Language = "English" Then
				LVI.SubItems.Add(NullToPrazno(RD.Item("OPISENG")))
			Else
				LVI.SubItems.Add(NullToPrazno(RD.Item("OPISLOC")))
			End If
			LVI.SubItems.Add(NullToNula(RD.Item("TRANS")))

			'-- Izvor
			str = NullToPrazno(RD.Item("IzvorID"))
			If str = "0" Then
				str = ""
			End If

			If UserStuff.CurrentUser.Language = "English" Then
				str = str & " - " & NullToPrazno(RD.Item("IzvorNazivEng"))
			Else
				str = str & " - " & NullToPrazno(RD.Item("IzvorNazivLoc"))
			End If
			LVI.SubItems.Add(str)

			'-- Ugovor
			str = NullToPrazno(RD.Item("UgovorID"))
			If str = "0" Then
				str = ""
			Else
				str &= " - " & NullToPrazno(RD.Item("WBCODE")) & " - "
			End If

			If UserStuff.CurrentUser.Language = "English" Then
				str &= NullToPrazno(RD.Item("NazivEng"))
			Else
				str &= NullToPrazno(RD.Item("NazivLoc"))
			End If
			LVI.SubItems.Add(str)

			'--Trosak
			str = NullToPrazno(RD.Item("TrosakID"))
			If str = "0" Then
				str = ""
			End If
			If UserStuff.CurrentUser.Language = "English" Then
				str = str & " - " & NullToPrazno(RD.Item("TrosakNazivEng"))
			Else
				str = str & " - " & NullToPrazno(RD.Item("TrosakNazivLoc"))
			End If
			LVI.SubItems.Add(str)

			'-- Aktivnost
			str = NullToPrazno(RD.Item("AktivnostID"))
			If str = "0" Then
				str = ""
			End If

			If UserStuff.CurrentUser.Language = "English" Then
				str = str & " - " & NullToPrazno(RD.Item("SubAktivnostNazivEng"))
			Else
				str = str & " - " & NullToPrazno(RD.Item("SubAktivnostNazivLoc"))
			End If
			LVI.SubItems.Add(str)


			LVI.SubItems.Add(NullToPrazno(RD.Item("ProjectID")))
			' An SOE value of 0 shows "SOE", and any other value shows "SS".
			If NullToNula(RD.Item("SOE")) = 0 Then LVI.SubItems.Add("SOE") Else LVI.SubItems.Add("SS")

			'-- ObrJedinica
			str = NullToPrazno(RD.Item("ObrJedID"))
			If str = "0" Then
				str = ""
			End If
			If UserStuff.CurrentUser.Language = "English" Then
				str &= " - " & NullToPrazno(RD.Item("ObrJedEng"))
			Else
				str &= " - " & NullToPrazno(RD.Item("ObrJedLoc"))
			End If
			LVI.SubItems.Add(str)
			LVI.SubItems.Add(NullToPrazno(RD.Item("OPISENG")))
			LV.Items.Add(LVI)
		End While
		RD.Close()
		Cursor.Current = Cursors.Default
		' The caption is the LoadRes text followed by the row count, for example "(12)" when
		' twelve rows were read.
		Text = LoadRes(674, -1) & " (" & LV.Items.Count & ")"

		If LV.Items.Count > 0 Then LV.Items(0).Selected = True

	End Sub

	Private Function InParams(ByVal Lista As String, ByVal Prefiks As String, ByVal Params As List(Of SqlClient.SqlParameter)) As String
		Dim Imena As String = ""
		Dim Vrijednosti() As String = Lista.Split(",")
		Dim x As Integer

		For x = 0 To Vrijednosti.Length - 1
			If Imena <> "" Then Imena &= ","
			Imena &= "@" & Prefiks & x
			Params.Add(New SqlClient.SqlParameter("@" & Prefiks & x, Vrijednosti(x)))
		Next

		Return Imena
	End Function


	''' <summary>
	''' The item order here has to match the stored SOE values, because LoadFields sets
	''' SelectedIndex straight from the SOE column: 0 selects "SOE" and 1 selects "Summary Sheet".
	''' </summary>
	Private Sub PopulateCBOSOE()
		Dim CH As clsComboHolder
		cboSOE.Items.Clear()

		CH = New clsComboHolder
		CH.ID = 0
		CH.Naziv = "SOE"
		cboSOE.Items.Add(CH)
		CH = Nothing

		CH = New clsComboHolder
		CH.ID = 1
		CH.Naziv = "Summary Sheet"
		cboSOE.Items.Add(CH)
		CH = Nothing

		cboSOE.SelectedIndex = 0

	End Sub

	''' <summary>
	''' The first entry is the company currency shown in angle brackets, followed by one entry per
	''' ValutaID row from GetValute. Index 0 therefore selects the company currency.
	''' </summary>
	Private Sub PopulateCBOValuta()
		Dim y As Short
		Dim dt As New DataTable
		Dim CH As clsComboHolder

		cboValuta.Items.Clear()

		dt = GetValute()

		CH = New clsComboHolder
		CH.ID = SinglesStuff.MojaFirma.Currency
		CH.Naziv = "<" & SinglesStuff.MojaFirma.Currency & ">"
		cboValuta.Items.Add(CH)

		For y = 0 To dt.Rows.Count - 1
			CH = New clsComboHolder
			CH.ID = dt.Rows(y)("ValutaID")
			CH.Naziv = dt.Rows(y)("ValutaID")
			cboValuta.Items.Add(CH)

		Next

		dt.Dispose()

		If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 0

	End Sub

	''' <summary>
	''' Double-click and Enter both go through Modify, which runs its own selection and MyReadOnly
	''' checks as well.
	''' </summary>
	Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
		If LV.SelectedItems.Count = 0 Then Exit Sub
		Modify()
	End Sub

	Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
		If LV.SelectedItems.Count = 0 Then Exit Sub
		If e.KeyCode = Keys.Enter Then Modify()
	End Sub

	''' <summary>
	''' The same button has two roles: outside edit mode it calls Sviraj("IZLAZ") and closes the
	''' form, and inside edit mode it only hides the panel through Lock(False), without calling
	''' Save.
	''' </summary>
	Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		If PN.Visible = False Then

			Sviraj("IZLAZ")
			Me.Close()

		Else

			Lock(False)

		End If
	End Sub

	''' <summary>
	''' In edit mode this button calls Save instead of Modify. Lock swaps its caption to match the
	''' current role.
	''' </summary>
	Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click
		If PN.Visible = False Then

			Modify()

		Else

			Save()

		End If

	End Sub


	Private Sub cmdRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
		PopulateLV()
	End Sub


	Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
		Printaj()
	End Sub

	Private Sub cmdPovrat_Click(sender As Object, e As EventArgs) Handles cmdPovrat.Click
		Vrati()
	End Sub

	''' <summary>
	''' Edit mode is entered only when a row is selected and MyReadOnly is False. Lock runs before
	''' LoadFields so the panel is shown while its fields are filled.
	''' </summary>
	Private Sub Modify()
		If LV.SelectedItems.Count = 0 Then Exit Sub
		If MyReadOnly Then Exit Sub

		Lock(True)
		LoadFields()
		txtTransakcija.Focus()

	End Sub

	''' <summary>
	''' Ulaz = True hides the list and filters, moves PN to (12,12) and shows it. False reverses
	''' this. The button captions come from LoadRes and change with each mode.
	''' </summary>
	Private Sub Lock(ByVal Ulaz As Boolean)
		If Ulaz Then
			LV.Visible = False
			gbFilter.Visible = False
			PN.Location = New Point(12, 12)
			PN.Visible = True
			cmdModify.Text = LoadRes(55, 0)
			cmdExit.Text = LoadRes(45, 0)

		Else
			PN.Visible = False
			LV.Visible = True
			gbFilter.Visible = True
			cmdModify.Text = LoadRes(42, 0)
			cmdExit.Text = LoadRes(22, 0)

		End If
	End Sub
	Private Sub ClearFields()
		lblID.Text = ""
		txtVN.Text = ""
		txtVNNaziv.Text = ""
		txtNalog.Text = ""
		txtDatNalog.Text = ""
		txtKonto.Text = ""
		txtKontoNaziv.Text = ""
		txtPartner.Text = ""
		txtPartnerNaziv.Text = ""
		txtDok.Text = ""
		txtDatDok.Text = ""
		txtDuguje.Text = ""
		txtPotrazuje.Text = ""
		txtOpis.Text = ""
		txtOpisEng.Text = ""
		txtTransakcija.Text = ""
		lbnTransakcija.Text = ""
		txtIzvor.Text = ""
		lbnIzvor.Text = ""
		txtTrosak.Text = ""
		lbnTrosak.Text = ""
		txtAktivnost.Text = ""
		lbnAktivnost.Text = ""
		txtUgovor.Text = ""
		lbnUgovor.Text = ""
		txtProject.Text = ""
		lbnProject.Text = ""
		txtObrJed.Text = ""
		lbnObrJed.Text = ""


	End Sub
	''' <summary>
	''' ClearFields runs first, so if no row matches the selected ID, every field stays empty.
	''' </summary>
	Private Sub LoadFields()
		Dim CO As SqlClient.SqlCommand
		Dim RD As SqlClient.SqlDataReader
		Dim str As String

		ClearFields()

		If LV.SelectedItems.Count = 0 Then Exit Sub


		str = "SELECT * FROM tblGKMaster WHERE ID=@ID"
		CO = New SqlCommand(str, AppGetDB)
		CO.CommandType = CommandType.Text
		' The ID comes from the selected item's text, which PopulateLVFakture set from the ID
		' column.
		CO.Parameters.Add(New SqlParameter("@ID", LV.SelectedItems(0).Text))
		RD = CO.ExecuteReader
		CO.Dispose()

		While RD.Read
			lblID.Text = RD.Item("ID")
			txtVN.Text = NullToPrazno(RD.Item("VNID"))
			txtNalog.Text = NullToPrazno(RD.Item("NALOG"))
			txtDatNalog.Text = NullToPrazno(RD.Item("DATNALOG"))

			txtKonto.Text = NullToPrazno(RD.Item("KONTO"))
			txtProject.Text = NullToPrazno(RD.Item("ProjectID"))

			' A zero or null ID is shown as an empty box, so the Check lookups below get an empty
			' string instead of "0".
			If NullToNula(RD.Item("PartnerID")) = 0 Then
				txtPartner.Text = ""
			Else
				txtPartner.Text = NullToPrazno(RD.Item("PartnerID"))
			End If

			txtDok.Text = NullToPrazno(RD.Item("DOK"))
			txtDatDok.Text = NullToPrazno(RD.Item("DATDOK"))

			txtDuguje.Text = FormatNumber(NullToNula(RD.Item("DUGUJE")), 2)
			txtPotrazuje.Text = FormatNumber(NullToNula(RD.Item("POTRAZUJE")), 2)

			txtOpis.Text = NullToPrazno(RD.Item("OPISLOC"))
			txtOpisEng.Text = NullToPrazno(RD.Item("OPISENG"))

			If NullToNula(RD.Item("IzvorID")) = 0 Then
				txtIzvor.Text = ""
			Else
				txtIzvor.Text = NullToPrazno(RD.Item("IZVORID"))
			End If

			If NullToNula(RD.Item("TRANS")) = 0 Then
				txtTransakcija.Text = ""
			Else
				txtTransakcija.Text = NullToPrazno(RD.Item("TRANS"))
			End If

			If NullToNula(RD.Item("TROSAKID")) = 0 Then
				txtTrosak.Text = ""
			Else
				txtTrosak.Text = NullToNula(RD.Item("TROSAKID"))
			End If

			If NullToNula(RD.Item("AKTIVNOSTID")) = 0 Then
				txtAktivnost.Text = ""
			Else
				txtAktivnost.Text = NullToNula(RD.Item("AKTIVNOSTID"))
			End If

			If NullToNula(RD.Item("UGOVORID")) = 0 Then
				txtUgovor.Text = ""
			Else
				txtUgovor.Text = NullToNula(RD.Item("UGOVORID"))
			End If

			If NullToNula(RD.Item("ObrJedID")) = 0 Then
				txtObrJed.Text = ""
			Else
				txtObrJed.Text = NullToNula(RD.Item("ObrJedID"))
			End If

			' SOE must be 0 or 1, matching the two items added by PopulateCBOSOE. Any other value
			' is out of range for SelectedIndex.
			cboSOE.SelectedIndex = RD.Item("SOE")


		End While

		RD.Close()
		' The name lookups run after the loop because each one takes the text box value filled
		' from the row. For a row that was not found, they get empty strings.
		txtVNNaziv.Text = CheckVN(txtVN.Text)
		txtKontoNaziv.Text = CheckKonto(txtKonto.Text)
		lbnProject.Text = CheckProject(txtProject.Text)
		txtPartnerNaziv.Text = CheckPartner(txtPartner.Text)
		lbnTransakcija.Text = CheckTransakcija(txtTransakcija.Text)
		lbnTrosak.Text = CheckTrosak(txtTrosak.Text)
		lbnAktivnost.Text = CheckAktivnost(txtAktivnost.Text)
		lbnUgovor.Text = CheckTender(txtUgovor.Text, False)
		lbnIzvor.Text = CheckIzvor(txtIzvor.Text)
		lbnObrJed.Text = CheckObrJed(txtObrJed.Text)


	End Sub


	Private Sub lblProject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblProject.LinkClicked
		Skakanje("ProjectsFMR", "%")

	End Sub

	Private Sub lblTransakcija_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTransakcija.LinkClicked
		Skakanje("TransakcijeFMR", "%")

	End Sub

	''' <summary>
	''' The current project, or "%" when the project box is empty, is passed to Skakanje with the
	''' "IzvoriFMR" key.
	''' </summary>
	Private Sub lblIzvor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblIzvor.LinkClicked
		Dim str As String = ""

		If txtProject.Text = "" Then
			str = "%"
		Else
			str = txtProject.Text
		End If
		Skakanje("IzvoriFMR", str)

	End Sub

	Private Sub lblUgovor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblUgovor.LinkClicked
		Dim Str As String = ""

		If txtProject.Text = "" Then
			Str = "%"
		Else
			Str = txtProject.Text
		End If
		SkakanjeUgovori("UgovoriFMR")

	End Sub

End Class
