' Sets up the energy-evaluation form when it loads: captions and the Esc binding are set, the
' user's right decides whether saving is allowed, and the combo boxes named in the Load handler
' are filled before any record data is touched. The database-backed lists (projects, cities,
' partners, evaluations) each start with a blank entry whose ID is zero, followed by rows read
' through one forward-only reader per query. The other lists are fixed captions with no IDs, so
' their position is what identifies them. The numeric text boxes are then reset to zero, and
' either an existing record is loaded or the calculations run for a new one, all while MyLoading
' stays True.
Partial Public Class EvaluacijaEnergetskaSingle
	Inherits System.Windows.Forms.Form

	Private Sub EvaluacijaEnergetskaSingle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' MyLoading is set before any control changes and cleared only after the last step, so it
		' stays True for the whole population and loading sequence.
		MyLoading = True
		Resursi()
		UserRights()
		PopulateCBOProject()
		PopulateCBOTip()
		PopulateCBOTipVlasnistva()
		PopulateCBOTipVlasnistvaJR()
		PopulateCBOPartner()
		PopulateCBOGrad()
		PopulateCBOEvaluacija()
		PopulateCBOObskrbljivac()
		PopulatecboEF11_Adekvatnost()
		PopulatecboEF12_Namjena()
		PopulatecboEF1A_PovrsinaDaNe()
		PopulatecboEF1B_VlasnistvoDaNe()
		PopulatecboEF21_Primjenjenost()
		PopulatecboEF25_Stepen()
		PopulatecboEF31_Sufinansiranje()
		PopulatecboJR11_Adekvatnost()
		PopulatecboJR31_OcekivaniVijek()
		PopulatecboJR41_PrimjenjenaRasvjeta()
		PopulatecboJR51_Spremnost()
		' Zeros are written before LoadFields, so a loaded record overwrites them; when MyID
		' equals -1 the fields keep zero and RacunajEF and RacunajJR run instead of LoadFields.
		ClearFields()
		If MyID <> -1 Then
			LoadFields()
		Else
			RacunajEF()
			RacunajJR()
		End If
		PostavkeTabova(True)
		MyLoading = False
	End Sub

	Private Sub Resursi()
		' Assigning CancelButton makes the Esc key act as a click on cmdExit.
		Me.CancelButton = Me.cmdExit
		Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)
		Me.cmdSave.Text = JeziciStuff.LoadRes(55, 0)
		Me.lblID.Text = ""
	End Sub

	Private Sub UserRights()
		' Only a right value of exactly 1 restricts the form; any other value leaves cmdSave
		' visible and MyReadOnly unchanged.
		If GetBRITENEXRight(BRITENEXRight.BRITENEX_Evaluacija2) = 1 Then
			Me.cmdSave.Visible = False
			MyReadOnly = True
		End If
	End Sub

	Private Sub PopulateCBOProject()
		' Puni ProjektID
		Me.cboProject.Items.Clear()
		Dim sqlcmd1 As New SqlClient.SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB)
		sqlcmd1.CommandType = CommandType.Text
		Dim dr1 As SqlClient.SqlDataReader
		Dim c As clsComboHolder
		dr1 = sqlcmd1.ExecuteReader
		' Disposing the command does not close the reader it produced, so reading continues in the
		' loop below, and the reader itself is closed after the loop.
		sqlcmd1.Dispose()
		c = New clsComboHolder
		' The blank first entry with ID 0 is what SelectedIndex = 0 selects, so no project is
		' chosen by default.
		c.ID = 0
		c.Naziv = ""
		Me.cboProject.Items.Add(c)
		Do While dr1.Read
			c = New clsComboHolder
			c.ID = dr1.Item("ProjectID")
			c.Naziv = NullToPrazno(dr1.Item("ProjectShortName"))
			Me.cboProject.Items.Add(c)
		Loop
		dr1.Close()
		Me.cboProject.SelectedIndex = 0
	End Sub

	Private Sub PopulateCBOGrad()
		Dim c As clsComboHolder
		'Opcina - kanton
		Me.cboGrad.Items.Clear()
		c = New clsComboHolder
		c.ID = "0"
		c.Naziv = ""
		Me.cboGrad.Items.Add(c)
		Dim sqlcmd As New SqlClient.SqlCommand("SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", AppGetDB)
		sqlcmd.CommandType = CommandType.Text
		Dim dr As SqlClient.SqlDataReader
		dr = sqlcmd.ExecuteReader
		sqlcmd.Dispose()
		Do While dr.Read
			c = New clsComboHolder
			c.ID = dr("GradID")
			c.Naziv = NullToPrazno(dr("GradNaziv"))
			Me.cboGrad.Items.Add(c)
		Loop
		dr.Close()
		Me.cboGrad.SelectedIndex = 0
	End Sub

	Private Sub PopulateCBOPartner()
		Dim c As clsComboHolder
		'partner
		Me.cboPartner.Items.Clear()
		c = New clsComboHolder
		c.ID = "0"
		c.Naziv = ""
		Me.cboPartner.Items.Add(c)
		Dim sqlcmd2 As New SqlClient.SqlCommand("SELECT * FROM dbo.tblPartners ORDER BY PartnerName", AppGetDB)
		sqlcmd2.CommandType = CommandType.Text
		Dim dr2 As SqlClient.SqlDataReader
		dr2 = sqlcmd2.ExecuteReader
		sqlcmd2.Dispose()
		Do While dr2.Read
			c = New clsComboHolder
			c.ID = dr2("PartnerID")
			c.Naziv = NullToPrazno(dr2("PartnerName"))
			Me.cboPartner.Items.Add(c)
		Loop
		dr2.Close()
		Me.cboPartner.SelectedIndex = 0
	End Sub

	Private Sub PopulateCBOTip()
		Dim c As clsComboHolder
		c = New clsComboHolder
		' No IDs are set on these items, so the chosen type is known only by its index: 0 for the
		' first caption, 1 for the second.
		c.Naziv = "Nestambeni Objekti"
		Me.cboTip.Items.Add(c)
		c = New clsComboHolder
		c.Naziv = "Javna Rasvjeta"
		Me.cboTip.Items.Add(c)
		Me.cboTip.SelectedIndex = 0
	End Sub

	Private Sub PopulateCBOTipVlasnistva()
		Dim c As clsComboHolder
		c = New clsComboHolder
		c.Naziv = "Privatno"
		Me.cboTipVlasnistva.Items.Add(c)
		c = New clsComboHolder
		c.Naziv = "Javno"
		Me.cboTipVlasnistva.Items.Add(c)
		c = New clsComboHolder
		c.Naziv = "U najmu"
		Me.cboTipVlasnistva.Items.Add(c)
		Me.cboTipVlasnistva.SelectedIndex = 0
	End Sub

	Private Sub PopulateCBOTipVlasnistvaJR()
		Dim c As clsComboHolder
		c = New clsComboHolder
		c.Naziv = "Budžet"
		Me.cboTipVlasnistvaJR.Items.Add(c)
		c = New clsComboHolder
		c.Naziv = "Koncesija"
		Me.cboTipVlasnistvaJR.Items.Add(c)
		Me.cboTipVlasnistvaJR.SelectedIndex = 0
	End Sub

	Private Sub PopulateCBOEvaluacija()
		Dim c As clsComboHolder
		Me.cboEvaluacijaID.Items.Clear()
		c = New clsComboHolder
		c.ID = "0"
		c.Naziv = ""
		Me.cboEvaluacijaID.Items.Add(c)
		Dim sqlcmd As New SqlClient.SqlCommand("SELECT * FROM dbo.tblEvaluacija ORDER BY EVID", AppGetDB)
		sqlcmd.CommandType = CommandType.Text
		Dim dr As SqlClient.SqlDataReader
		dr = sqlcmd.ExecuteReader
		sqlcmd.Dispose()
		Do While dr.Read
			c = New clsComboHolder
			c.ID = dr("EVID")
			' Display text joins the key and the name, e.g. EVID 7 with NAZIV Alpha shows as "7 -
			' Alpha"; a null NAZIV goes through NullToPrazno first.
			c.Naziv = dr("EVID") & " - " & NullToPrazno(dr("NAZIV"))
			Me.cboEvaluacijaID.Items.Add(c)
		Loop
		dr.Close()
		Me.cboEvaluacijaID.SelectedIndex = 0
	End Sub

	Private Sub PopulateCBOObskrbljivac()
		Dim c As clsComboHolder
		c = New clsComboHolder
		c.Naziv = "Elektroprivreda"
		Me.cboOpskrbljivac.Items.Add(c)
		c = New clsComboHolder
		c.Naziv = "OIE"
		Me.cboOpskrbljivac.Items.Add(c)
		Me.cboOpskrbljivac.SelectedIndex = 0
	End Sub

	Private Sub ClearFields()
		' FormatNumber(0, 2) gives zero with two decimals in the current culture, such as 0.00, or
		' 0,00 where a comma is the decimal separator.
		Me.txtTroskoviElEnergije.Text = FormatNumber(0, 2)
		Me.txtPotrosnjaElEnergije.Text = FormatNumber(0, 2)
		Me.txtEmisijaCO2.Text = FormatNumber(0, 2)
		Me.txtVrijednostProjekta.Text = FormatNumber(0, 2)
		Me.txtPredvidjenaUsteda.Text = FormatNumber(0, 2)
		Me.txtPeriodPovrata.Text = FormatNumber(0, 2)
		Me.txtUcesceKorisnika.Text = FormatNumber(0, 2)
		Me.txtPrijedlogDirektora.Text = FormatNumber(0, 2)
	End Sub

End Class
