' Layout of the tender form: the designer pieces hold its fields, this creates and places them.
Partial Class TenderSingleForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.v = New System.Windows.Forms.TabPage()
        Me.lblArchived = New System.Windows.Forms.Label()
        Me.lblSigned = New System.Windows.Forms.Label()
        Me.lblNODate = New System.Windows.Forms.Label()
        Me.lblReceived = New System.Windows.Forms.Label()
        Me.txtArchived = New CalnoVex.ELTextVS8()
        Me.txtSigned = New CalnoVex.ELTextVS8()
        Me.txtNODate = New CalnoVex.ELTextVS8()
        Me.txtReceived = New CalnoVex.ELTextVS8()
        Me.lblAktivnost = New System.Windows.Forms.Label()
        Me.lblTrosak = New System.Windows.Forms.Label()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.cboAktivnost = New CalnoVex.ELComboVS8()
        Me.cboTrosak = New CalnoVex.ELComboVS8()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.cboPartner = New CalnoVex.ELComboVS8()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.lblNazivEng = New System.Windows.Forms.Label()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.lblWBCode = New System.Windows.Forms.Label()
        Me.txtWBCode = New CalnoVex.ELTextVS8()
        Me.lblTenderID = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.txtZabiljeske = New CalnoVex.ELTextVS8()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.LVOstalo = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.pnlOstalo = New System.Windows.Forms.Panel()
        Me.txtOstalo = New CalnoVex.ELTextVS8()
        Me.lblOstalo = New System.Windows.Forms.Label()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.lblNapomena = New System.Windows.Forms.Label()
        Me.txtUkupno = New CalnoVex.ELTextVS8()
        Me.txtAneks = New CalnoVex.ELTextVS8()
        Me.txtUgovoreno = New CalnoVex.ELTextVS8()
        Me.LVFinansije = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.txtObaveze = New CalnoVex.ELTextVS8()
        Me.txtNeplaceno = New CalnoVex.ELTextVS8()
        Me.txtNeFakturirano = New CalnoVex.ELTextVS8()
        Me.lblObaveze = New System.Windows.Forms.Label()
        Me.lblNeplaceno = New System.Windows.Forms.Label()
        Me.lblNeFakturirano = New System.Windows.Forms.Label()
        Me.lblUkupno = New System.Windows.Forms.Label()
        Me.lblAneks = New System.Windows.Forms.Label()
        Me.lblUgovoreno = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTipUgovora = New System.Windows.Forms.Label()
        Me.cboTipUgovora = New CalnoVex.ELComboVS8()
        Me.lblJM = New System.Windows.Forms.Label()
        Me.txtKol = New CalnoVex.ELTextVS8()
        Me.txtJM = New CalnoVex.ELTextVS8()
        Me.lblKol = New System.Windows.Forms.Label()
        Me.lblObrJed = New System.Windows.Forms.Label()
        Me.cboObrJed = New CalnoVex.ELComboVS8()
        Me.lblDefaultSOE = New System.Windows.Forms.Label()
        Me.cboSOE = New CalnoVex.ELComboVS8()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.LVPosto = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.pnlPosto = New System.Windows.Forms.Panel()
        Me.txtPosto = New CalnoVex.ELTextVS8()
        Me.cmdPosto = New System.Windows.Forms.Button()
        Me.ElTextVS81 = New CalnoVex.ELTextVS8()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ElTextVS82 = New CalnoVex.ELTextVS8()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblKorisnik = New System.Windows.Forms.Label()
        Me.cboKorisnik = New CalnoVex.ELComboVS8()
        Me.lblFond = New System.Windows.Forms.Label()
        Me.txtFond = New CalnoVex.ELTextVS8()
        Me.txtArchivedPlan = New CalnoVex.ELTextVS8()
        Me.txtSignedPlan = New CalnoVex.ELTextVS8()
        Me.txtNODatePlan = New CalnoVex.ELTextVS8()
        Me.txtReceivedPlan = New CalnoVex.ELTextVS8()
        Me.lblCanceled = New System.Windows.Forms.Label()
        Me.txtCanceled = New CalnoVex.ELTextVS8()
        Me.lblPlan = New System.Windows.Forms.Label()
        Me.lblActual = New System.Windows.Forms.Label()
        Me.lblPosto = New System.Windows.Forms.LinkLabel()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.cboOstalo = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.lblUpozorenje = New System.Windows.Forms.Label()
        Me.txtUpozorenje = New CalnoVex.ELTextVS8()
        Me.LVPrilivi = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.txtCompletedPlan = New CalnoVex.ELTextVS8()
        Me.txtCompleted = New CalnoVex.ELTextVS8()
        Me.lblCompleted = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LVMonitoring = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.lblPlanFond = New System.Windows.Forms.Label()
        Me.txtPlanFond = New CalnoVex.ELTextVS8()
        Me.cboStatusNew = New System.Windows.Forms.ComboBox()
        Me.lblStatusNew = New System.Windows.Forms.Label()
        Me.cmdStatusNew = New System.Windows.Forms.Button()
        Me.txtStatusNewDate = New CalnoVex.ELTextVS8()
        Me.lblOpisLoc = New System.Windows.Forms.Label()
        Me.txtOpisEng = New System.Windows.Forms.TextBox()
        Me.txtOpisLoc = New System.Windows.Forms.TextBox()
        Me.lblOpisEng = New System.Windows.Forms.Label()
        Me.cmdSlika = New System.Windows.Forms.Button()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.lnkPrikaziSliku = New System.Windows.Forms.LinkLabel()
        Me.lnkPrikaziSliku2 = New System.Windows.Forms.LinkLabel()
        Me.cmdSlika2 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblEurBor = New System.Windows.Forms.Label()
        Me.txtEurBor = New CalnoVex.ELTextVS8()
        Me.lblKamata = New System.Windows.Forms.Label()
        Me.txtKamata = New CalnoVex.ELTextVS8()
        Me.lblVrstaObracuna = New System.Windows.Forms.Label()
        Me.cboGlavnica = New CalnoVex.ELComboVS8()
        Me.lblNoPaymants = New System.Windows.Forms.Label()
        Me.txtNoPayments = New CalnoVex.ELTextVS8()
        Me.lblUkupnoKamata = New System.Windows.Forms.Label()
        Me.txtUkupnoKamata = New CalnoVex.ELTextVS8()
        Me.LVKrediti = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.cmdModifyKredit = New System.Windows.Forms.Button()
        Me.cmdNewKredit = New System.Windows.Forms.Button()
        Me.cmdRefreshKredit = New System.Windows.Forms.Button()
        Me.PNLKrediti = New System.Windows.Forms.Panel()
        Me.lblCodeKredit = New System.Windows.Forms.Label()
        Me.lblKR_Datum = New System.Windows.Forms.Label()
        Me.txtKR_Datum = New CalnoVex.ELTextVS8()
        Me.lblKR_RBR = New System.Windows.Forms.Label()
        Me.txtKR_RBR = New CalnoVex.ELTextVS8()
        Me.lblKR_Rata = New System.Windows.Forms.Label()
        Me.txtKR_Rata = New CalnoVex.ELTextVS8()
        Me.lblKR_Kamata = New System.Windows.Forms.Label()
        Me.txtKR_Kamata = New CalnoVex.ELTextVS8()
        Me.lblKR_Glavnica = New System.Windows.Forms.Label()
        Me.txtKR_Glavnica = New CalnoVex.ELTextVS8()
        Me.lblKR_Isplata = New System.Windows.Forms.Label()
        Me.txtKR_Isplata = New CalnoVex.ELTextVS8()
        Me.txtKR_Nalog = New CalnoVex.ELTextVS8()
        Me.lblKR_Balance = New System.Windows.Forms.Label()
        Me.txtKR_Balance = New CalnoVex.ELTextVS8()
        Me.lblKR_Zatvoreno = New System.Windows.Forms.Label()
        Me.txtKR_Zatvoreno = New CalnoVex.ELTextVS8()
        Me.lblKR_Nalog = New System.Windows.Forms.Label()
        Me.GBKreditiZag = New System.Windows.Forms.GroupBox()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.lblMetodObracuna = New System.Windows.Forms.Label()
        Me.cboMetod = New CalnoVex.ELComboVS8()
        Me.lblDatumPrveGlavnice = New System.Windows.Forms.Label()
        Me.lblDatumPrveKamate = New System.Windows.Forms.Label()
        Me.txtPrvaGlavnica = New CalnoVex.ELTextVS8()
        Me.txtPrvaKamata = New CalnoVex.ELTextVS8()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.cmdRefreshZatvoreno = New System.Windows.Forms.Button()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.lblStyle2 = New System.Windows.Forms.Label()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.kns = New System.Windows.Forms.ColumnHeader()
        Me.txt_KRKNS = New CalnoVex.ELTextVS8()
        Me.lblKNS = New System.Windows.Forms.Label()
        Me.cbPrivremeni = New System.Windows.Forms.CheckBox()
        Me.txtTrajanje = New CalnoVex.ELTextVS8()
        Me.lblSignedPlan = New System.Windows.Forms.Label()
        Me.lblNODatePlan = New System.Windows.Forms.Label()
        Me.cmdKamata = New System.Windows.Forms.Button()
        Me.lblDatumEuriBor = New System.Windows.Forms.Label()
        Me.txtDatumEuriBor = New CalnoVex.ELTextVS8()
        Me.txtEurBorOld = New CalnoVex.ELTextVS8()
        Me.txtNapKrediti = New CalnoVex.ELTextVS8()
        Me.lblCompletedPlan = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblIznosKofinansiranja = New System.Windows.Forms.Label()
        Me.txtKofinansiranje = New CalnoVex.ELTextVS8()
        Me.lblUgovoreno2 = New System.Windows.Forms.Label()
        Me.txtUgovoreno2 = New CalnoVex.ELTextVS8()
        Me.lblUkupno2 = New System.Windows.Forms.Label()
        Me.txtUkupno2 = New CalnoVex.ELTextVS8()
        Me.LVKofinansiranje = New System.Windows.Forms.ListView()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.cmdModifyKofin = New System.Windows.Forms.Button()
        Me.cmdNoviKofin = New System.Windows.Forms.Button()
        Me.PNLKOEF = New System.Windows.Forms.Panel()
        Me.lblOpisKofin = New System.Windows.Forms.Label()
        Me.txtOpisKofin = New CalnoVex.ELTextVS8()
        Me.lblDatumKofin = New System.Windows.Forms.Label()
        Me.txtDatumKofin = New CalnoVex.ELTextVS8()
        Me.txtOpcinaAvans = New CalnoVex.ELTextVS8()
        Me.lblPCUIznos = New System.Windows.Forms.Label()
        Me.txtPCUIznos = New CalnoVex.ELTextVS8()
        Me.lblOpcinaIznos = New System.Windows.Forms.Label()
        Me.txtOpcinaIznos = New CalnoVex.ELTextVS8()
        Me.lblPCUAvans = New System.Windows.Forms.Label()
        Me.txtPCUAvans = New CalnoVex.ELTextVS8()
        Me.lblOpcinaAvans = New System.Windows.Forms.Label()
        Me.lblCodeKofin = New System.Windows.Forms.Label()
        Me.lblUgovorenoPosto = New System.Windows.Forms.Label()
        Me.lblKofinPosto = New System.Windows.Forms.Label()
        Me.cmdRefreshKofin = New System.Windows.Forms.Button()
        Me.LVDokumenti = New System.Windows.Forms.ListView()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.lnkNewDocument = New System.Windows.Forms.LinkLabel()
        Me.pnlDokumenti = New System.Windows.Forms.Panel()
        Me.txtDatum1 = New CalnoVex.ELTextVS8()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOpis = New CalnoVex.ELTextVS8()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkZavrseno = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDatum2 = New CalnoVex.ELTextVS8()
        Me.cmdSaveDok = New System.Windows.Forms.Button()
        Me.lblCodeDok = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.cmdBudgetModify = New System.Windows.Forms.Button()
        Me.cmdBudgetRefresh = New System.Windows.Forms.Button()
        Me.PNLBudget = New System.Windows.Forms.Panel()
        Me.LVBudget = New System.Windows.Forms.ListView()
        Me.cob_ID = New System.Windows.Forms.ColumnHeader()
        Me.cob_Izvor = New System.Windows.Forms.ColumnHeader()
        Me.cob_Godina = New System.Windows.Forms.ColumnHeader()
        Me.cob_IznosKM = New System.Windows.Forms.ColumnHeader()
        Me.cob_valuta = New System.Windows.Forms.ColumnHeader()
        Me.cob_IznosVAL = New System.Windows.Forms.ColumnHeader()
        Me.lblBudgetValuta = New System.Windows.Forms.Label()
        Me.txtBudgetValuta = New System.Windows.Forms.TextBox()
        Me.lblBudgetIznosKM = New System.Windows.Forms.Label()
        Me.txtBudgetIznosKM = New CalnoVex.ELTextVS8()
        Me.lblBudgetGodina = New System.Windows.Forms.Label()
        Me.txtBudgetGodina = New System.Windows.Forms.TextBox()
        Me.lblBudgetIzvor = New System.Windows.Forms.Label()
        Me.txtBudgetIzvor = New System.Windows.Forms.TextBox()
        Me.lblBudgetIznosVal = New System.Windows.Forms.Label()
        Me.txtBudgetIznosVAL = New CalnoVex.ELTextVS8()
        Me.cmdZoom = New System.Windows.Forms.Button()
        Me.cmdZoom2 = New System.Windows.Forms.Button()
        Me.txtZabiljeske2 = New CalnoVex.ELTextVS8()
        Me.LVKvartal = New System.Windows.Forms.ListView()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.cmdModifyKvartal = New System.Windows.Forms.LinkLabel()
        Me.lblNewKvartal = New System.Windows.Forms.LinkLabel()
        Me.pnlKvartal = New System.Windows.Forms.Panel()
        Me.cboKvartalKvartal = New CalnoVex.ELComboVS8()
        Me.cboKvartalIzvor = New CalnoVex.ELComboVS8()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtKvartalIznos = New CalnoVex.ELTextVS8()
        Me.cmdKvartalSave = New System.Windows.Forms.Button()
        Me.cboKvartalGodina = New CalnoVex.ELComboVS8()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBudgetKvartal = New System.Windows.Forms.TextBox()
        Me.cob_Kvartal = New System.Windows.Forms.ColumnHeader()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.txtPRA_DOKUZAPLIKACIJU = New CalnoVex.ELTextVS8()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboPRA_DOKUZAPLIKACIJU_STATUS = New CalnoVex.ELComboVS8()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboPRA_FOTO_MEDIJ = New CalnoVex.ELComboVS8()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboPRA_FOTO_ARHIVA = New CalnoVex.ELComboVS8()
        Me.cboPRA_FOTO_STATUS = New CalnoVex.ELComboVS8()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPRA_FOTO_NAPOMENA = New CalnoVex.ELTextVS8()
        Me.cboPRA_FOTO_KOMPLETNOST = New CalnoVex.ELComboVS8()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LVFinansiraneAktivnosti = New System.Windows.Forms.ListView()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.lnkNovaFinansiranaAktivnost = New System.Windows.Forms.LinkLabel()
        Me.LVGodIzvjestaji = New System.Windows.Forms.ListView()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.lnkNoviGodIzvjestaj = New System.Windows.Forms.LinkLabel()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.B20 = New System.Windows.Forms.CheckBox()
        Me.B19 = New System.Windows.Forms.CheckBox()
        Me.B18 = New System.Windows.Forms.CheckBox()
        Me.B17 = New System.Windows.Forms.CheckBox()
        Me.B16 = New System.Windows.Forms.CheckBox()
        Me.B15 = New System.Windows.Forms.CheckBox()
        Me.B14 = New System.Windows.Forms.CheckBox()
        Me.B13 = New System.Windows.Forms.CheckBox()
        Me.B12 = New System.Windows.Forms.CheckBox()
        Me.B11 = New System.Windows.Forms.CheckBox()
        Me.B10 = New System.Windows.Forms.CheckBox()
        Me.B09 = New System.Windows.Forms.CheckBox()
        Me.B08 = New System.Windows.Forms.CheckBox()
        Me.B07 = New System.Windows.Forms.CheckBox()
        Me.B06 = New System.Windows.Forms.CheckBox()
        Me.B05 = New System.Windows.Forms.CheckBox()
        Me.B04 = New System.Windows.Forms.CheckBox()
        Me.B03 = New System.Windows.Forms.CheckBox()
        Me.B02 = New System.Windows.Forms.CheckBox()
        Me.B01 = New System.Windows.Forms.CheckBox()
        Me.B30 = New System.Windows.Forms.CheckBox()
        Me.B29 = New System.Windows.Forms.CheckBox()
        Me.B28 = New System.Windows.Forms.CheckBox()
        Me.B27 = New System.Windows.Forms.CheckBox()
        Me.B26 = New System.Windows.Forms.CheckBox()
        Me.B25 = New System.Windows.Forms.CheckBox()
        Me.B24 = New System.Windows.Forms.CheckBox()
        Me.B23 = New System.Windows.Forms.CheckBox()
        Me.B22 = New System.Windows.Forms.CheckBox()
        Me.B21 = New System.Windows.Forms.CheckBox()
        Me.B30Opis = New CalnoVex.ELTextVS8()
        Me.cm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cm_excel = New System.Windows.Forms.ToolStripMenuItem()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.cm_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.v.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.pnlOstalo.SuspendLayout()
        Me.pnlDokumenti.SuspendLayout()
        Me.pnlPosto.SuspendLayout()
        Me.GBKreditiZag.SuspendLayout()
        Me.PNLKrediti.SuspendLayout()
        Me.PNLKOEF.SuspendLayout()
        Me.PNLBudget.SuspendLayout()
        Me.pnlKvartal.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTenderID
        '
        Me.lblTenderID.Location = New System.Drawing.Point(8, 8)
        Me.lblTenderID.Name = "lblTenderID"
        Me.lblTenderID.Size = New System.Drawing.Size(120, 21)
        Me.lblTenderID.TabIndex = 0
        Me.lblTenderID.Text = "lblTenderID"
        '
        'lblProject
        '
        Me.lblProject.Location = New System.Drawing.Point(440, 11)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(150, 13)
        Me.lblProject.TabIndex = 1
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(595, 8)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(269, 21)
        Me.cboProject.TabIndex = 2
        '
        'lblWBCode
        '
        Me.lblWBCode.Location = New System.Drawing.Point(8, 36)
        Me.lblWBCode.Name = "lblWBCode"
        Me.lblWBCode.Size = New System.Drawing.Size(150, 13)
        Me.lblWBCode.TabIndex = 3
        Me.lblWBCode.Text = "lblWBCode"
        '
        'txtWBCode
        '
        Me.txtWBCode.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtWBCode.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtWBCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txtWBCode.Location = New System.Drawing.Point(163, 33)
        Me.txtWBCode.Name = "txtWBCode"
        Me.txtWBCode.Size = New System.Drawing.Size(269, 21)
        Me.txtWBCode.TabIndex = 4
        '
        'lblNazivEng
        '
        Me.lblNazivEng.Location = New System.Drawing.Point(440, 36)
        Me.lblNazivEng.Name = "lblNazivEng"
        Me.lblNazivEng.Size = New System.Drawing.Size(150, 13)
        Me.lblNazivEng.TabIndex = 5
        Me.lblNazivEng.Text = "lblNazivEng"
        '
        'txtNazivEng
        '
        Me.txtNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivEng.Location = New System.Drawing.Point(595, 33)
        Me.txtNazivEng.Name = "txtNazivEng"
        Me.txtNazivEng.Size = New System.Drawing.Size(269, 21)
        Me.txtNazivEng.TabIndex = 6
        '
        'lblNazivLoc
        '
        Me.lblNazivLoc.Location = New System.Drawing.Point(8, 61)
        Me.lblNazivLoc.Name = "lblNazivLoc"
        Me.lblNazivLoc.Size = New System.Drawing.Size(150, 13)
        Me.lblNazivLoc.TabIndex = 7
        Me.lblNazivLoc.Text = "lblNazivLoc"
        '
        'txtNazivLoc
        '
        Me.txtNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivLoc.Location = New System.Drawing.Point(163, 58)
        Me.txtNazivLoc.Name = "txtNazivLoc"
        Me.txtNazivLoc.Size = New System.Drawing.Size(269, 21)
        Me.txtNazivLoc.TabIndex = 8
        '
        'lblPartner
        '
        Me.lblPartner.Location = New System.Drawing.Point(440, 61)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(150, 13)
        Me.lblPartner.TabIndex = 9
        Me.lblPartner.Text = "lblPartner"
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(595, 58)
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(269, 21)
        Me.cboPartner.TabIndex = 10
        '
        'lblGrad
        '
        Me.lblGrad.Location = New System.Drawing.Point(8, 86)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(150, 13)
        Me.lblGrad.TabIndex = 11
        Me.lblGrad.Text = "lblGrad"
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(163, 83)
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(269, 21)
        Me.cboGrad.TabIndex = 12
        '
        'lblTrosak
        '
        Me.lblTrosak.Location = New System.Drawing.Point(440, 86)
        Me.lblTrosak.Name = "lblTrosak"
        Me.lblTrosak.Size = New System.Drawing.Size(150, 13)
        Me.lblTrosak.TabIndex = 13
        Me.lblTrosak.Text = "lblTrosak"
        '
        'cboTrosak
        '
        Me.cboTrosak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTrosak.Location = New System.Drawing.Point(595, 83)
        Me.cboTrosak.Name = "cboTrosak"
        Me.cboTrosak.Size = New System.Drawing.Size(269, 21)
        Me.cboTrosak.TabIndex = 14
        '
        'lblAktivnost
        '
        Me.lblAktivnost.Location = New System.Drawing.Point(8, 111)
        Me.lblAktivnost.Name = "lblAktivnost"
        Me.lblAktivnost.Size = New System.Drawing.Size(150, 13)
        Me.lblAktivnost.TabIndex = 15
        Me.lblAktivnost.Text = "lblAktivnost"
        '
        'cboAktivnost
        '
        Me.cboAktivnost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.cboAktivnost.Location = New System.Drawing.Point(163, 108)
        Me.cboAktivnost.Name = "cboAktivnost"
        Me.cboAktivnost.Size = New System.Drawing.Size(269, 21)
        Me.cboAktivnost.TabIndex = 16
        '
        'lblTipUgovora
        '
        Me.lblTipUgovora.Location = New System.Drawing.Point(440, 111)
        Me.lblTipUgovora.Name = "lblTipUgovora"
        Me.lblTipUgovora.Size = New System.Drawing.Size(150, 13)
        Me.lblTipUgovora.TabIndex = 17
        Me.lblTipUgovora.Text = "lblTipUgovora"
        '
        'cboTipUgovora
        '
        Me.cboTipUgovora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipUgovora.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTipUgovora.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTipUgovora.Location = New System.Drawing.Point(595, 108)
        Me.cboTipUgovora.Name = "cboTipUgovora"
        Me.cboTipUgovora.Size = New System.Drawing.Size(269, 21)
        Me.cboTipUgovora.TabIndex = 18
        '
        'lblJM
        '
        Me.lblJM.Location = New System.Drawing.Point(8, 136)
        Me.lblJM.Name = "lblJM"
        Me.lblJM.Size = New System.Drawing.Size(150, 13)
        Me.lblJM.TabIndex = 19
        Me.lblJM.Text = "lblJM"
        '
        'txtJM
        '
        Me.txtJM.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtJM.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJM.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJM.Location = New System.Drawing.Point(163, 133)
        Me.txtJM.Name = "txtJM"
        Me.txtJM.Size = New System.Drawing.Size(269, 21)
        Me.txtJM.TabIndex = 20
        '
        'lblKol
        '
        Me.lblKol.Location = New System.Drawing.Point(440, 136)
        Me.lblKol.Name = "lblKol"
        Me.lblKol.Size = New System.Drawing.Size(150, 13)
        Me.lblKol.TabIndex = 21
        Me.lblKol.Text = "lblKol"
        '
        'txtKol
        '
        Me.txtKol.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKol.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKol.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKol.Location = New System.Drawing.Point(595, 133)
        Me.txtKol.Name = "txtKol"
        Me.txtKol.Size = New System.Drawing.Size(269, 21)
        Me.txtKol.TabIndex = 22
        '
        'lblObrJed
        '
        Me.lblObrJed.Location = New System.Drawing.Point(8, 161)
        Me.lblObrJed.Name = "lblObrJed"
        Me.lblObrJed.Size = New System.Drawing.Size(150, 13)
        Me.lblObrJed.TabIndex = 23
        Me.lblObrJed.Text = "lblObrJed"
        '
        'cboObrJed
        '
        Me.cboObrJed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboObrJed.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboObrJed.LeaveFocusColor = System.Drawing.Color.White
        Me.cboObrJed.Location = New System.Drawing.Point(163, 158)
        Me.cboObrJed.Name = "cboObrJed"
        Me.cboObrJed.Size = New System.Drawing.Size(269, 21)
        Me.cboObrJed.TabIndex = 24
        '
        'lblDefaultSOE
        '
        Me.lblDefaultSOE.Location = New System.Drawing.Point(440, 161)
        Me.lblDefaultSOE.Name = "lblDefaultSOE"
        Me.lblDefaultSOE.Size = New System.Drawing.Size(150, 13)
        Me.lblDefaultSOE.TabIndex = 25
        Me.lblDefaultSOE.Text = "lblDefaultSOE"
        '
        'cboSOE
        '
        Me.cboSOE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSOE.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboSOE.LeaveFocusColor = System.Drawing.Color.White
        Me.cboSOE.Location = New System.Drawing.Point(595, 158)
        Me.cboSOE.Name = "cboSOE"
        Me.cboSOE.Size = New System.Drawing.Size(269, 21)
        Me.cboSOE.TabIndex = 26
        '
        'lblKorisnik
        '
        Me.lblKorisnik.Location = New System.Drawing.Point(8, 186)
        Me.lblKorisnik.Name = "lblKorisnik"
        Me.lblKorisnik.Size = New System.Drawing.Size(150, 13)
        Me.lblKorisnik.TabIndex = 27
        Me.lblKorisnik.Text = "lblKorisnik"
        '
        'cboKorisnik
        '
        Me.cboKorisnik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKorisnik.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKorisnik.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKorisnik.Location = New System.Drawing.Point(163, 183)
        Me.cboKorisnik.Name = "cboKorisnik"
        Me.cboKorisnik.Size = New System.Drawing.Size(269, 21)
        Me.cboKorisnik.TabIndex = 28
        '
        'lblFond
        '
        Me.lblFond.Location = New System.Drawing.Point(440, 186)
        Me.lblFond.Name = "lblFond"
        Me.lblFond.Size = New System.Drawing.Size(150, 13)
        Me.lblFond.TabIndex = 29
        Me.lblFond.Text = "lblFond"
        '
        'txtFond
        '
        Me.txtFond.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtFond.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFond.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFond.Location = New System.Drawing.Point(595, 183)
        Me.txtFond.Name = "txtFond"
        Me.txtFond.Size = New System.Drawing.Size(269, 21)
        Me.txtFond.TabIndex = 30
        '
        'lblUpozorenje
        '
        Me.lblUpozorenje.Location = New System.Drawing.Point(8, 211)
        Me.lblUpozorenje.Name = "lblUpozorenje"
        Me.lblUpozorenje.Size = New System.Drawing.Size(150, 13)
        Me.lblUpozorenje.TabIndex = 31
        Me.lblUpozorenje.Text = "lblUpozorenje"
        '
        'txtUpozorenje
        '
        Me.txtUpozorenje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtUpozorenje.Multiline = True
        Me.txtUpozorenje.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUpozorenje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUpozorenje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUpozorenje.Location = New System.Drawing.Point(163, 208)
        Me.txtUpozorenje.Name = "txtUpozorenje"
        Me.txtUpozorenje.Size = New System.Drawing.Size(269, 60)
        Me.txtUpozorenje.TabIndex = 32
        '
        'cbPrivremeni
        '
        Me.cbPrivremeni.Location = New System.Drawing.Point(440, 208)
        Me.cbPrivremeni.Name = "cbPrivremeni"
        Me.cbPrivremeni.Size = New System.Drawing.Size(120, 21)
        Me.cbPrivremeni.TabIndex = 33
        Me.cbPrivremeni.Text = "cbPrivremeni"
        '
        'txtTrajanje
        '
        Me.txtTrajanje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtTrajanje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTrajanje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTrajanje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTrajanje.Location = New System.Drawing.Point(163, 272)
        Me.txtTrajanje.Name = "txtTrajanje"
        Me.txtTrajanje.Size = New System.Drawing.Size(269, 21)
        Me.txtTrajanje.TabIndex = 34
        '
        'lblPlan
        '
        Me.lblPlan.Location = New System.Drawing.Point(440, 272)
        Me.lblPlan.Name = "lblPlan"
        Me.lblPlan.Size = New System.Drawing.Size(120, 21)
        Me.lblPlan.TabIndex = 35
        Me.lblPlan.Text = "lblPlan"
        '
        'lblActual
        '
        Me.lblActual.Location = New System.Drawing.Point(8, 297)
        Me.lblActual.Name = "lblActual"
        Me.lblActual.Size = New System.Drawing.Size(120, 21)
        Me.lblActual.TabIndex = 36
        Me.lblActual.Text = "lblActual"
        '
        'lblReceived
        '
        Me.lblReceived.Location = New System.Drawing.Point(440, 300)
        Me.lblReceived.Name = "lblReceived"
        Me.lblReceived.Size = New System.Drawing.Size(150, 13)
        Me.lblReceived.TabIndex = 37
        Me.lblReceived.Text = "lblReceived"
        '
        'txtReceivedPlan
        '
        Me.txtReceivedPlan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtReceivedPlan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtReceivedPlan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtReceivedPlan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtReceivedPlan.Location = New System.Drawing.Point(595, 297)
        Me.txtReceivedPlan.Name = "txtReceivedPlan"
        Me.txtReceivedPlan.Size = New System.Drawing.Size(132, 21)
        Me.txtReceivedPlan.TabIndex = 38
        '
        'txtReceived
        '
        Me.txtReceived.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtReceived.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtReceived.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtReceived.LeaveFocusColor = System.Drawing.Color.White
        Me.txtReceived.Location = New System.Drawing.Point(731, 297)
        Me.txtReceived.Name = "txtReceived"
        Me.txtReceived.Size = New System.Drawing.Size(132, 21)
        Me.txtReceived.TabIndex = 39
        '
        'lblNODate
        '
        Me.lblNODate.Location = New System.Drawing.Point(8, 325)
        Me.lblNODate.Name = "lblNODate"
        Me.lblNODate.Size = New System.Drawing.Size(150, 13)
        Me.lblNODate.TabIndex = 40
        Me.lblNODate.Text = "lblNODate"
        '
        'txtNODatePlan
        '
        Me.txtNODatePlan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtNODatePlan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNODatePlan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNODatePlan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNODatePlan.Location = New System.Drawing.Point(163, 322)
        Me.txtNODatePlan.Name = "txtNODatePlan"
        Me.txtNODatePlan.Size = New System.Drawing.Size(132, 21)
        Me.txtNODatePlan.TabIndex = 41
        '
        'txtNODate
        '
        Me.txtNODate.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtNODate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNODate.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNODate.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNODate.Location = New System.Drawing.Point(299, 322)
        Me.txtNODate.Name = "txtNODate"
        Me.txtNODate.Size = New System.Drawing.Size(132, 21)
        Me.txtNODate.TabIndex = 42
        '
        'lblNODatePlan
        '
        Me.lblNODatePlan.Location = New System.Drawing.Point(440, 322)
        Me.lblNODatePlan.Name = "lblNODatePlan"
        Me.lblNODatePlan.Visible = False
        Me.lblNODatePlan.Size = New System.Drawing.Size(120, 21)
        Me.lblNODatePlan.TabIndex = 43
        Me.lblNODatePlan.Text = "lblNODatePlan"
        '
        'lblSigned
        '
        Me.lblSigned.Location = New System.Drawing.Point(8, 350)
        Me.lblSigned.Name = "lblSigned"
        Me.lblSigned.Size = New System.Drawing.Size(150, 13)
        Me.lblSigned.TabIndex = 44
        Me.lblSigned.Text = "lblSigned"
        '
        'txtSignedPlan
        '
        Me.txtSignedPlan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtSignedPlan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSignedPlan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSignedPlan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSignedPlan.Location = New System.Drawing.Point(163, 347)
        Me.txtSignedPlan.Name = "txtSignedPlan"
        Me.txtSignedPlan.Size = New System.Drawing.Size(132, 21)
        Me.txtSignedPlan.TabIndex = 45
        '
        'txtSigned
        '
        Me.txtSigned.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtSigned.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSigned.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSigned.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSigned.Location = New System.Drawing.Point(299, 347)
        Me.txtSigned.Name = "txtSigned"
        Me.txtSigned.Size = New System.Drawing.Size(132, 21)
        Me.txtSigned.TabIndex = 46
        '
        'lblSignedPlan
        '
        Me.lblSignedPlan.Location = New System.Drawing.Point(440, 347)
        Me.lblSignedPlan.Name = "lblSignedPlan"
        Me.lblSignedPlan.Visible = False
        Me.lblSignedPlan.Size = New System.Drawing.Size(120, 21)
        Me.lblSignedPlan.TabIndex = 47
        Me.lblSignedPlan.Text = "lblSignedPlan"
        '
        'lblArchived
        '
        Me.lblArchived.Location = New System.Drawing.Point(8, 375)
        Me.lblArchived.Name = "lblArchived"
        Me.lblArchived.Size = New System.Drawing.Size(150, 13)
        Me.lblArchived.TabIndex = 48
        Me.lblArchived.Text = "lblArchived"
        '
        'txtArchivedPlan
        '
        Me.txtArchivedPlan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtArchivedPlan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtArchivedPlan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtArchivedPlan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtArchivedPlan.Location = New System.Drawing.Point(163, 372)
        Me.txtArchivedPlan.Name = "txtArchivedPlan"
        Me.txtArchivedPlan.Size = New System.Drawing.Size(132, 21)
        Me.txtArchivedPlan.TabIndex = 49
        '
        'txtArchived
        '
        Me.txtArchived.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtArchived.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtArchived.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtArchived.LeaveFocusColor = System.Drawing.Color.White
        Me.txtArchived.Location = New System.Drawing.Point(299, 372)
        Me.txtArchived.Name = "txtArchived"
        Me.txtArchived.Size = New System.Drawing.Size(132, 21)
        Me.txtArchived.TabIndex = 50
        '
        'lblCanceled
        '
        Me.lblCanceled.Location = New System.Drawing.Point(440, 375)
        Me.lblCanceled.Name = "lblCanceled"
        Me.lblCanceled.Size = New System.Drawing.Size(150, 13)
        Me.lblCanceled.TabIndex = 51
        Me.lblCanceled.Text = "lblCanceled"
        '
        'txtCanceled
        '
        Me.txtCanceled.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtCanceled.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCanceled.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCanceled.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCanceled.Location = New System.Drawing.Point(595, 372)
        Me.txtCanceled.Name = "txtCanceled"
        Me.txtCanceled.Size = New System.Drawing.Size(269, 21)
        Me.txtCanceled.TabIndex = 52
        '
        'lblCompleted
        '
        Me.lblCompleted.Location = New System.Drawing.Point(8, 400)
        Me.lblCompleted.Name = "lblCompleted"
        Me.lblCompleted.Size = New System.Drawing.Size(150, 13)
        Me.lblCompleted.TabIndex = 53
        Me.lblCompleted.Text = "lblCompleted"
        '
        'txtCompletedPlan
        '
        Me.txtCompletedPlan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtCompletedPlan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCompletedPlan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCompletedPlan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCompletedPlan.Location = New System.Drawing.Point(163, 397)
        Me.txtCompletedPlan.Name = "txtCompletedPlan"
        Me.txtCompletedPlan.Size = New System.Drawing.Size(132, 21)
        Me.txtCompletedPlan.TabIndex = 54
        '
        'txtCompleted
        '
        Me.txtCompleted.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtCompleted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCompleted.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCompleted.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCompleted.Location = New System.Drawing.Point(299, 397)
        Me.txtCompleted.Name = "txtCompleted"
        Me.txtCompleted.Size = New System.Drawing.Size(132, 21)
        Me.txtCompleted.TabIndex = 55
        '
        'lblCompletedPlan
        '
        Me.lblCompletedPlan.Location = New System.Drawing.Point(440, 397)
        Me.lblCompletedPlan.Name = "lblCompletedPlan"
        Me.lblCompletedPlan.Visible = False
        Me.lblCompletedPlan.Size = New System.Drawing.Size(120, 21)
        Me.lblCompletedPlan.TabIndex = 56
        Me.lblCompletedPlan.Text = "lblCompletedPlan"
        '
        'lblNapomena
        '
        Me.lblNapomena.Location = New System.Drawing.Point(420, 26)
        Me.lblNapomena.Name = "lblNapomena"
        Me.lblNapomena.Size = New System.Drawing.Size(90, 13)
        Me.lblNapomena.TabIndex = 3
        Me.lblNapomena.Text = "lblNapomena"
        '
        'txtNapomena
        '
        Me.txtNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomena.Location = New System.Drawing.Point(515, 23)
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.Size = New System.Drawing.Size(330, 21)
        Me.txtNapomena.TabIndex = 4
        '
        'lblOpisLoc
        '
        Me.lblOpisLoc.Location = New System.Drawing.Point(440, 425)
        Me.lblOpisLoc.Name = "lblOpisLoc"
        Me.lblOpisLoc.Size = New System.Drawing.Size(150, 13)
        Me.lblOpisLoc.TabIndex = 59
        Me.lblOpisLoc.Text = "lblOpisLoc"
        '
        'txtOpisLoc
        '
        Me.txtOpisLoc.Multiline = True
        Me.txtOpisLoc.Location = New System.Drawing.Point(595, 422)
        Me.txtOpisLoc.Name = "txtOpisLoc"
        Me.txtOpisLoc.Size = New System.Drawing.Size(269, 60)
        Me.txtOpisLoc.TabIndex = 60
        '
        'lblOpisEng
        '
        Me.lblOpisEng.Location = New System.Drawing.Point(8, 489)
        Me.lblOpisEng.Name = "lblOpisEng"
        Me.lblOpisEng.Size = New System.Drawing.Size(150, 13)
        Me.lblOpisEng.TabIndex = 61
        Me.lblOpisEng.Text = "lblOpisEng"
        '
        'txtOpisEng
        '
        Me.txtOpisEng.Multiline = True
        Me.txtOpisEng.Location = New System.Drawing.Point(163, 486)
        Me.txtOpisEng.Name = "txtOpisEng"
        Me.txtOpisEng.Size = New System.Drawing.Size(269, 60)
        Me.txtOpisEng.TabIndex = 62
        '
        'cmdSlika
        '
        Me.cmdSlika.Location = New System.Drawing.Point(440, 486)
        Me.cmdSlika.Name = "cmdSlika"
        Me.cmdSlika.Size = New System.Drawing.Size(120, 24)
        Me.cmdSlika.TabIndex = 63
        Me.cmdSlika.Text = "cmdSlika"
        '
        'lnkPrikaziSliku
        '
        Me.lnkPrikaziSliku.Location = New System.Drawing.Point(8, 550)
        Me.lnkPrikaziSliku.Name = "lnkPrikaziSliku"
        Me.lnkPrikaziSliku.Size = New System.Drawing.Size(120, 21)
        Me.lnkPrikaziSliku.TabIndex = 64
        Me.lnkPrikaziSliku.Text = "lnkPrikaziSliku"
        '
        'cmdSlika2
        '
        Me.cmdSlika2.Location = New System.Drawing.Point(440, 550)
        Me.cmdSlika2.Name = "cmdSlika2"
        Me.cmdSlika2.Size = New System.Drawing.Size(120, 24)
        Me.cmdSlika2.TabIndex = 65
        Me.cmdSlika2.Text = "cmdSlika2"
        '
        'lnkPrikaziSliku2
        '
        Me.lnkPrikaziSliku2.Location = New System.Drawing.Point(8, 578)
        Me.lnkPrikaziSliku2.Name = "lnkPrikaziSliku2"
        Me.lnkPrikaziSliku2.Size = New System.Drawing.Size(120, 21)
        Me.lnkPrikaziSliku2.TabIndex = 66
        Me.lnkPrikaziSliku2.Text = "lnkPrikaziSliku2"
        '
        'PictureBox1
        '
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(440, 578)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(269, 60)
        Me.PictureBox1.TabIndex = 67
        '
        'lblUgovoreno
        '
        Me.lblUgovoreno.Location = New System.Drawing.Point(8, 11)
        Me.lblUgovoreno.Name = "lblUgovoreno"
        Me.lblUgovoreno.Size = New System.Drawing.Size(150, 13)
        Me.lblUgovoreno.TabIndex = 0
        Me.lblUgovoreno.Text = "lblUgovoreno"
        '
        'txtUgovoreno
        '
        Me.txtUgovoreno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUgovoreno.Decimals = 2
        Me.txtUgovoreno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUgovoreno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUgovoreno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovoreno.Location = New System.Drawing.Point(163, 8)
        Me.txtUgovoreno.Name = "txtUgovoreno"
        Me.txtUgovoreno.Size = New System.Drawing.Size(269, 21)
        Me.txtUgovoreno.TabIndex = 1
        '
        'lblAneks
        '
        Me.lblAneks.Location = New System.Drawing.Point(440, 11)
        Me.lblAneks.Name = "lblAneks"
        Me.lblAneks.Size = New System.Drawing.Size(150, 13)
        Me.lblAneks.TabIndex = 2
        Me.lblAneks.Text = "lblAneks"
        '
        'txtAneks
        '
        Me.txtAneks.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtAneks.Decimals = 2
        Me.txtAneks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAneks.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAneks.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAneks.Location = New System.Drawing.Point(595, 8)
        Me.txtAneks.Name = "txtAneks"
        Me.txtAneks.Size = New System.Drawing.Size(269, 21)
        Me.txtAneks.TabIndex = 3
        '
        'lblUkupno
        '
        Me.lblUkupno.Location = New System.Drawing.Point(8, 36)
        Me.lblUkupno.Name = "lblUkupno"
        Me.lblUkupno.Size = New System.Drawing.Size(150, 13)
        Me.lblUkupno.TabIndex = 4
        Me.lblUkupno.Text = "lblUkupno"
        '
        'txtUkupno
        '
        Me.txtUkupno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUkupno.Decimals = 2
        Me.txtUkupno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUkupno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUkupno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUkupno.Location = New System.Drawing.Point(163, 33)
        Me.txtUkupno.Name = "txtUkupno"
        Me.txtUkupno.Size = New System.Drawing.Size(269, 21)
        Me.txtUkupno.TabIndex = 5
        '
        'lblNeFakturirano
        '
        Me.lblNeFakturirano.Location = New System.Drawing.Point(440, 36)
        Me.lblNeFakturirano.Name = "lblNeFakturirano"
        Me.lblNeFakturirano.Size = New System.Drawing.Size(150, 13)
        Me.lblNeFakturirano.TabIndex = 6
        Me.lblNeFakturirano.Text = "lblNeFakturirano"
        '
        'txtNeFakturirano
        '
        Me.txtNeFakturirano.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNeFakturirano.Decimals = 2
        Me.txtNeFakturirano.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNeFakturirano.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNeFakturirano.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNeFakturirano.Location = New System.Drawing.Point(595, 33)
        Me.txtNeFakturirano.Name = "txtNeFakturirano"
        Me.txtNeFakturirano.Size = New System.Drawing.Size(269, 21)
        Me.txtNeFakturirano.TabIndex = 7
        '
        'lblNeplaceno
        '
        Me.lblNeplaceno.Location = New System.Drawing.Point(8, 61)
        Me.lblNeplaceno.Name = "lblNeplaceno"
        Me.lblNeplaceno.Size = New System.Drawing.Size(150, 13)
        Me.lblNeplaceno.TabIndex = 8
        Me.lblNeplaceno.Text = "lblNeplaceno"
        '
        'txtNeplaceno
        '
        Me.txtNeplaceno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNeplaceno.Decimals = 2
        Me.txtNeplaceno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNeplaceno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNeplaceno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNeplaceno.Location = New System.Drawing.Point(163, 58)
        Me.txtNeplaceno.Name = "txtNeplaceno"
        Me.txtNeplaceno.Size = New System.Drawing.Size(269, 21)
        Me.txtNeplaceno.TabIndex = 9
        '
        'lblObaveze
        '
        Me.lblObaveze.Location = New System.Drawing.Point(440, 61)
        Me.lblObaveze.Name = "lblObaveze"
        Me.lblObaveze.Size = New System.Drawing.Size(150, 13)
        Me.lblObaveze.TabIndex = 10
        Me.lblObaveze.Text = "lblObaveze"
        '
        'txtObaveze
        '
        Me.txtObaveze.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtObaveze.Decimals = 2
        Me.txtObaveze.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtObaveze.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtObaveze.LeaveFocusColor = System.Drawing.Color.White
        Me.txtObaveze.Location = New System.Drawing.Point(595, 58)
        Me.txtObaveze.Name = "txtObaveze"
        Me.txtObaveze.Size = New System.Drawing.Size(269, 21)
        Me.txtObaveze.TabIndex = 11
        '
        'LVFinansije
        '
        Me.LVFinansije.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader12, Me.ColumnHeader16})
        Me.LVFinansije.FullRowSelect = True
        Me.LVFinansije.HideSelection = False
        Me.LVFinansije.MultiSelect = False
        Me.LVFinansije.View = System.Windows.Forms.View.Details
        Me.LVFinansije.Location = New System.Drawing.Point(8, 83)
        Me.LVFinansije.Name = "LVFinansije"
        Me.LVFinansije.Size = New System.Drawing.Size(856, 170)
        Me.LVFinansije.TabIndex = 12
        '
        'LVPrilivi
        '
        Me.LVPrilivi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader22})
        Me.LVPrilivi.FullRowSelect = True
        Me.LVPrilivi.HideSelection = False
        Me.LVPrilivi.MultiSelect = False
        Me.LVPrilivi.View = System.Windows.Forms.View.Details
        Me.LVPrilivi.Location = New System.Drawing.Point(8, 259)
        Me.LVPrilivi.Name = "LVPrilivi"
        Me.LVPrilivi.Size = New System.Drawing.Size(856, 170)
        Me.LVPrilivi.TabIndex = 13
        '
        'lblStyle2
        '
        Me.lblStyle2.Location = New System.Drawing.Point(8, 435)
        Me.lblStyle2.Name = "lblStyle2"
        Me.lblStyle2.Size = New System.Drawing.Size(120, 21)
        Me.lblStyle2.TabIndex = 14
        Me.lblStyle2.Text = "lblStyle2"
        '
        'lblOstalo
        '
        Me.lblOstalo.Location = New System.Drawing.Point(8, 26)
        Me.lblOstalo.Name = "lblOstalo"
        Me.lblOstalo.Size = New System.Drawing.Size(190, 13)
        Me.lblOstalo.TabIndex = 0
        Me.lblOstalo.Text = "lblOstalo"
        '
        'txtOstalo
        '
        Me.txtOstalo.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOstalo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOstalo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOstalo.Location = New System.Drawing.Point(202, 23)
        Me.txtOstalo.Name = "txtOstalo"
        Me.txtOstalo.Size = New System.Drawing.Size(200, 21)
        Me.txtOstalo.TabIndex = 1
        '
        'cboOstalo
        '
        Me.cboOstalo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOstalo.Location = New System.Drawing.Point(202, 23)
        Me.cboOstalo.Name = "cboOstalo"
        Me.cboOstalo.Size = New System.Drawing.Size(200, 21)
        Me.cboOstalo.TabIndex = 2
        '
        'lblCodeDok
        '
        Me.lblCodeDok.Location = New System.Drawing.Point(8, 8)
        Me.lblCodeDok.Name = "lblCodeDok"
        Me.lblCodeDok.Size = New System.Drawing.Size(120, 21)
        Me.lblCodeDok.TabIndex = 0
        Me.lblCodeDok.Text = "lblCodeDok"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(432, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Label3"
        '
        'txtOpis
        '
        Me.txtOpis.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpis.Location = New System.Drawing.Point(587, 8)
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.Size = New System.Drawing.Size(261, 21)
        Me.txtOpis.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Label4"
        '
        'txtDatum1
        '
        Me.txtDatum1.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDatum1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum1.Location = New System.Drawing.Point(163, 33)
        Me.txtDatum1.Name = "txtDatum1"
        Me.txtDatum1.Size = New System.Drawing.Size(261, 21)
        Me.txtDatum1.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(432, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Label5"
        '
        'txtDatum2
        '
        Me.txtDatum2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDatum2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum2.Location = New System.Drawing.Point(587, 33)
        Me.txtDatum2.Name = "txtDatum2"
        Me.txtDatum2.Size = New System.Drawing.Size(261, 21)
        Me.txtDatum2.TabIndex = 6
        '
        'chkZavrseno
        '
        Me.chkZavrseno.Location = New System.Drawing.Point(8, 58)
        Me.chkZavrseno.Name = "chkZavrseno"
        Me.chkZavrseno.Size = New System.Drawing.Size(120, 21)
        Me.chkZavrseno.TabIndex = 7
        Me.chkZavrseno.Text = "chkZavrseno"
        '
        'cmdSaveDok
        '
        Me.cmdSaveDok.Location = New System.Drawing.Point(432, 58)
        Me.cmdSaveDok.Name = "cmdSaveDok"
        Me.cmdSaveDok.Size = New System.Drawing.Size(120, 24)
        Me.cmdSaveDok.TabIndex = 8
        Me.cmdSaveDok.Text = "Spremi"
        '
        'LVOstalo
        '
        Me.LVOstalo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader15})
        Me.LVOstalo.FullRowSelect = True
        Me.LVOstalo.HideSelection = False
        Me.LVOstalo.MultiSelect = False
        Me.LVOstalo.View = System.Windows.Forms.View.Details
        Me.LVOstalo.Location = New System.Drawing.Point(8, 8)
        Me.LVOstalo.Name = "LVOstalo"
        Me.LVOstalo.Size = New System.Drawing.Size(856, 170)
        Me.LVOstalo.TabIndex = 0
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(8, 184)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(120, 24)
        Me.cmdModify.TabIndex = 1
        Me.cmdModify.Text = "cmdModify"
        '
        'pnlOstalo
        '
        Me.pnlOstalo.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblOstalo, Me.txtOstalo, Me.cboOstalo, Me.lblNapomena, Me.txtNapomena})
        Me.pnlOstalo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOstalo.Location = New System.Drawing.Point(8, 210)
        Me.pnlOstalo.Name = "pnlOstalo"
        Me.pnlOstalo.Size = New System.Drawing.Size(856, 46)
        Me.pnlOstalo.TabIndex = 2
        Me.pnlOstalo.Visible = False
        '
        'txtZabiljeske
        '
        Me.txtZabiljeske.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtZabiljeske.Multiline = True
        Me.txtZabiljeske.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtZabiljeske.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZabiljeske.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZabiljeske.Location = New System.Drawing.Point(8, 255)
        Me.txtZabiljeske.Name = "txtZabiljeske"
        Me.txtZabiljeske.Size = New System.Drawing.Size(752, 90)
        Me.txtZabiljeske.TabIndex = 3
        '
        'cmdZoom
        '
        Me.cmdZoom.Location = New System.Drawing.Point(8, 351)
        Me.cmdZoom.Name = "cmdZoom"
        Me.cmdZoom.Size = New System.Drawing.Size(120, 24)
        Me.cmdZoom.TabIndex = 4
        Me.cmdZoom.Text = "cmdZoom"
        '
        'txtZabiljeske2
        '
        Me.txtZabiljeske2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtZabiljeske2.Multiline = True
        Me.txtZabiljeske2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtZabiljeske2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZabiljeske2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZabiljeske2.Location = New System.Drawing.Point(8, 379)
        Me.txtZabiljeske2.Name = "txtZabiljeske2"
        Me.txtZabiljeske2.Size = New System.Drawing.Size(752, 90)
        Me.txtZabiljeske2.TabIndex = 5
        '
        'cmdZoom2
        '
        Me.cmdZoom2.Location = New System.Drawing.Point(8, 475)
        Me.cmdZoom2.Name = "cmdZoom2"
        Me.cmdZoom2.Size = New System.Drawing.Size(120, 24)
        Me.cmdZoom2.TabIndex = 6
        Me.cmdZoom2.Text = "cmdZoom2"
        '
        'LVDokumenti
        '
        Me.LVDokumenti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50})
        Me.LVDokumenti.FullRowSelect = True
        Me.LVDokumenti.HideSelection = False
        Me.LVDokumenti.MultiSelect = False
        Me.LVDokumenti.View = System.Windows.Forms.View.Details
        Me.LVDokumenti.Location = New System.Drawing.Point(8, 503)
        Me.LVDokumenti.Name = "LVDokumenti"
        Me.LVDokumenti.Size = New System.Drawing.Size(856, 170)
        Me.LVDokumenti.TabIndex = 7
        '
        'lnkNewDocument
        '
        Me.lnkNewDocument.Location = New System.Drawing.Point(8, 679)
        Me.lnkNewDocument.Name = "lnkNewDocument"
        Me.lnkNewDocument.Size = New System.Drawing.Size(120, 21)
        Me.lnkNewDocument.TabIndex = 8
        Me.lnkNewDocument.Text = "Novi dokument"
        '
        'pnlDokumenti
        '
        Me.pnlDokumenti.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCodeDok, Me.Label3, Me.txtOpis, Me.Label4, Me.txtDatum1, Me.Label5, Me.txtDatum2, Me.chkZavrseno, Me.cmdSaveDok})
        Me.pnlDokumenti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDokumenti.Location = New System.Drawing.Point(8, 704)
        Me.pnlDokumenti.Name = "pnlDokumenti"
        Me.pnlDokumenti.Visible = False
        Me.pnlDokumenti.Size = New System.Drawing.Size(856, 90)
        Me.pnlDokumenti.TabIndex = 9
        '
        'txtPosto
        '
        Me.txtPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPosto.Decimals = 2
        Me.txtPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPosto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPosto.Location = New System.Drawing.Point(163, 8)
        Me.txtPosto.Name = "txtPosto"
        Me.txtPosto.Size = New System.Drawing.Size(261, 21)
        Me.txtPosto.TabIndex = 0
        '
        'lblPlanFond
        '
        Me.lblPlanFond.Location = New System.Drawing.Point(432, 11)
        Me.lblPlanFond.Name = "lblPlanFond"
        Me.lblPlanFond.Size = New System.Drawing.Size(150, 13)
        Me.lblPlanFond.TabIndex = 1
        Me.lblPlanFond.Text = "lblPlanFond"
        '
        'txtPlanFond
        '
        Me.txtPlanFond.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPlanFond.Decimals = 2
        Me.txtPlanFond.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPlanFond.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPlanFond.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPlanFond.Location = New System.Drawing.Point(587, 8)
        Me.txtPlanFond.Name = "txtPlanFond"
        Me.txtPlanFond.Size = New System.Drawing.Size(261, 21)
        Me.txtPlanFond.TabIndex = 2
        '
        'cmdPosto
        '
        Me.cmdPosto.Location = New System.Drawing.Point(8, 33)
        Me.cmdPosto.Name = "cmdPosto"
        Me.cmdPosto.Size = New System.Drawing.Size(120, 24)
        Me.cmdPosto.TabIndex = 3
        Me.cmdPosto.Text = "cmdPosto"
        '
        'LVPosto
        '
        Me.LVPosto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader27})
        Me.LVPosto.FullRowSelect = True
        Me.LVPosto.HideSelection = False
        Me.LVPosto.MultiSelect = False
        Me.LVPosto.View = System.Windows.Forms.View.Details
        Me.LVPosto.Location = New System.Drawing.Point(8, 8)
        Me.LVPosto.Name = "LVPosto"
        Me.LVPosto.Size = New System.Drawing.Size(856, 170)
        Me.LVPosto.TabIndex = 0
        '
        'lblPosto
        '
        Me.lblPosto.Location = New System.Drawing.Point(8, 184)
        Me.lblPosto.Name = "lblPosto"
        Me.lblPosto.Size = New System.Drawing.Size(120, 21)
        Me.lblPosto.TabIndex = 1
        Me.lblPosto.Text = "lblPosto"
        '
        'pnlPosto
        '
        Me.pnlPosto.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtPosto, Me.lblPlanFond, Me.txtPlanFond, Me.cmdPosto})
        Me.pnlPosto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPosto.Location = New System.Drawing.Point(8, 209)
        Me.pnlPosto.Name = "pnlPosto"
        Me.pnlPosto.Size = New System.Drawing.Size(856, 65)
        Me.pnlPosto.TabIndex = 2
        Me.pnlPosto.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 283)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Label1"
        '
        'ElTextVS81
        '
        Me.ElTextVS81.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.ElTextVS81.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.ElTextVS81.LeaveFocusColor = System.Drawing.Color.White
        Me.ElTextVS81.Location = New System.Drawing.Point(163, 280)
        Me.ElTextVS81.Name = "ElTextVS81"
        Me.ElTextVS81.Size = New System.Drawing.Size(269, 21)
        Me.ElTextVS81.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(440, 283)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Label2"
        '
        'ElTextVS82
        '
        Me.ElTextVS82.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.ElTextVS82.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.ElTextVS82.LeaveFocusColor = System.Drawing.Color.White
        Me.ElTextVS82.Location = New System.Drawing.Point(595, 280)
        Me.ElTextVS82.Name = "ElTextVS82"
        Me.ElTextVS82.Size = New System.Drawing.Size(269, 21)
        Me.ElTextVS82.TabIndex = 6
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 305)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 24)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Button1"
        '
        'LVMonitoring
        '
        Me.LVMonitoring.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.LVMonitoring.CheckBoxes = True
        Me.LVMonitoring.FullRowSelect = True
        Me.LVMonitoring.HideSelection = False
        Me.LVMonitoring.MultiSelect = False
        Me.LVMonitoring.View = System.Windows.Forms.View.Details
        Me.LVMonitoring.Location = New System.Drawing.Point(8, 8)
        Me.LVMonitoring.Name = "LVMonitoring"
        Me.LVMonitoring.Size = New System.Drawing.Size(856, 170)
        Me.LVMonitoring.TabIndex = 0
        '
        'lblStatusNew
        '
        Me.lblStatusNew.Location = New System.Drawing.Point(8, 187)
        Me.lblStatusNew.Name = "lblStatusNew"
        Me.lblStatusNew.Size = New System.Drawing.Size(150, 13)
        Me.lblStatusNew.TabIndex = 1
        Me.lblStatusNew.Text = "lblStatusNew"
        '
        'cboStatusNew
        '
        Me.cboStatusNew.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatusNew.Location = New System.Drawing.Point(163, 184)
        Me.cboStatusNew.Name = "cboStatusNew"
        Me.cboStatusNew.Size = New System.Drawing.Size(132, 21)
        Me.cboStatusNew.TabIndex = 2
        '
        'txtStatusNewDate
        '
        Me.txtStatusNewDate.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtStatusNewDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStatusNewDate.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtStatusNewDate.LeaveFocusColor = System.Drawing.Color.White
        Me.txtStatusNewDate.Location = New System.Drawing.Point(299, 184)
        Me.txtStatusNewDate.Name = "txtStatusNewDate"
        Me.txtStatusNewDate.Size = New System.Drawing.Size(132, 21)
        Me.txtStatusNewDate.TabIndex = 3
        '
        'cmdStatusNew
        '
        Me.cmdStatusNew.Location = New System.Drawing.Point(440, 184)
        Me.cmdStatusNew.Name = "cmdStatusNew"
        Me.cmdStatusNew.Size = New System.Drawing.Size(120, 24)
        Me.cmdStatusNew.TabIndex = 4
        Me.cmdStatusNew.Text = "Dodaj"
        '
        'lblVrstaObracuna
        '
        Me.lblVrstaObracuna.Location = New System.Drawing.Point(8, 11)
        Me.lblVrstaObracuna.Name = "lblVrstaObracuna"
        Me.lblVrstaObracuna.Size = New System.Drawing.Size(150, 13)
        Me.lblVrstaObracuna.TabIndex = 0
        Me.lblVrstaObracuna.Text = "lblVrstaObracuna"
        '
        'cboGlavnica
        '
        Me.cboGlavnica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGlavnica.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGlavnica.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGlavnica.Location = New System.Drawing.Point(163, 8)
        Me.cboGlavnica.Name = "cboGlavnica"
        Me.cboGlavnica.Size = New System.Drawing.Size(261, 21)
        Me.cboGlavnica.TabIndex = 1
        '
        'lblMetodObracuna
        '
        Me.lblMetodObracuna.Location = New System.Drawing.Point(432, 11)
        Me.lblMetodObracuna.Name = "lblMetodObracuna"
        Me.lblMetodObracuna.Size = New System.Drawing.Size(150, 13)
        Me.lblMetodObracuna.TabIndex = 2
        Me.lblMetodObracuna.Text = "lblMetodObracuna"
        '
        'cboMetod
        '
        Me.cboMetod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMetod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboMetod.LeaveFocusColor = System.Drawing.Color.White
        Me.cboMetod.Location = New System.Drawing.Point(587, 8)
        Me.cboMetod.Name = "cboMetod"
        Me.cboMetod.Size = New System.Drawing.Size(261, 21)
        Me.cboMetod.TabIndex = 3
        '
        'lblNoPaymants
        '
        Me.lblNoPaymants.Location = New System.Drawing.Point(8, 36)
        Me.lblNoPaymants.Name = "lblNoPaymants"
        Me.lblNoPaymants.Size = New System.Drawing.Size(150, 13)
        Me.lblNoPaymants.TabIndex = 4
        Me.lblNoPaymants.Text = "lblNoPaymants"
        '
        'txtNoPayments
        '
        Me.txtNoPayments.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNoPayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNoPayments.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNoPayments.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNoPayments.Location = New System.Drawing.Point(163, 33)
        Me.txtNoPayments.Name = "txtNoPayments"
        Me.txtNoPayments.Size = New System.Drawing.Size(261, 21)
        Me.txtNoPayments.TabIndex = 5
        '
        'lblKamata
        '
        Me.lblKamata.Location = New System.Drawing.Point(432, 36)
        Me.lblKamata.Name = "lblKamata"
        Me.lblKamata.Size = New System.Drawing.Size(150, 13)
        Me.lblKamata.TabIndex = 6
        Me.lblKamata.Text = "lblKamata"
        '
        'txtKamata
        '
        Me.txtKamata.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKamata.Decimals = 2
        Me.txtKamata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKamata.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKamata.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKamata.Location = New System.Drawing.Point(587, 33)
        Me.txtKamata.Name = "txtKamata"
        Me.txtKamata.Size = New System.Drawing.Size(261, 21)
        Me.txtKamata.TabIndex = 7
        '
        'lblEurBor
        '
        Me.lblEurBor.Location = New System.Drawing.Point(8, 61)
        Me.lblEurBor.Name = "lblEurBor"
        Me.lblEurBor.Size = New System.Drawing.Size(150, 13)
        Me.lblEurBor.TabIndex = 8
        Me.lblEurBor.Text = "lblEurBor"
        '
        'txtEurBor
        '
        Me.txtEurBor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtEurBor.Decimals = 2
        Me.txtEurBor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEurBor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEurBor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEurBor.Location = New System.Drawing.Point(163, 58)
        Me.txtEurBor.Name = "txtEurBor"
        Me.txtEurBor.Size = New System.Drawing.Size(128, 21)
        Me.txtEurBor.TabIndex = 9
        '
        'txtEurBorOld
        '
        Me.txtEurBorOld.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtEurBorOld.Decimals = 2
        Me.txtEurBorOld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEurBorOld.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEurBorOld.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEurBorOld.Location = New System.Drawing.Point(295, 58)
        Me.txtEurBorOld.Name = "txtEurBorOld"
        Me.txtEurBorOld.Size = New System.Drawing.Size(128, 21)
        Me.txtEurBorOld.TabIndex = 10
        '
        'lblDatumEuriBor
        '
        Me.lblDatumEuriBor.Location = New System.Drawing.Point(432, 61)
        Me.lblDatumEuriBor.Name = "lblDatumEuriBor"
        Me.lblDatumEuriBor.Size = New System.Drawing.Size(150, 13)
        Me.lblDatumEuriBor.TabIndex = 11
        Me.lblDatumEuriBor.Text = "lblDatumEuriBor"
        '
        'txtDatumEuriBor
        '
        Me.txtDatumEuriBor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatumEuriBor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDatumEuriBor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatumEuriBor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatumEuriBor.Location = New System.Drawing.Point(587, 58)
        Me.txtDatumEuriBor.Name = "txtDatumEuriBor"
        Me.txtDatumEuriBor.Size = New System.Drawing.Size(261, 21)
        Me.txtDatumEuriBor.TabIndex = 12
        '
        'lblUkupnoKamata
        '
        Me.lblUkupnoKamata.Location = New System.Drawing.Point(8, 86)
        Me.lblUkupnoKamata.Name = "lblUkupnoKamata"
        Me.lblUkupnoKamata.Size = New System.Drawing.Size(150, 13)
        Me.lblUkupnoKamata.TabIndex = 13
        Me.lblUkupnoKamata.Text = "lblUkupnoKamata"
        '
        'txtUkupnoKamata
        '
        Me.txtUkupnoKamata.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUkupnoKamata.Decimals = 2
        Me.txtUkupnoKamata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUkupnoKamata.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUkupnoKamata.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUkupnoKamata.Location = New System.Drawing.Point(163, 83)
        Me.txtUkupnoKamata.Name = "txtUkupnoKamata"
        Me.txtUkupnoKamata.Size = New System.Drawing.Size(261, 21)
        Me.txtUkupnoKamata.TabIndex = 14
        '
        'cmdKamata
        '
        Me.cmdKamata.Location = New System.Drawing.Point(432, 83)
        Me.cmdKamata.Name = "cmdKamata"
        Me.cmdKamata.Size = New System.Drawing.Size(120, 24)
        Me.cmdKamata.TabIndex = 15
        Me.cmdKamata.Text = "Izračunaj"
        '
        'lblDatumPrveGlavnice
        '
        Me.lblDatumPrveGlavnice.Location = New System.Drawing.Point(8, 114)
        Me.lblDatumPrveGlavnice.Name = "lblDatumPrveGlavnice"
        Me.lblDatumPrveGlavnice.Size = New System.Drawing.Size(150, 13)
        Me.lblDatumPrveGlavnice.TabIndex = 16
        Me.lblDatumPrveGlavnice.Text = "lblDatumPrveGlavnice"
        '
        'txtPrvaGlavnica
        '
        Me.txtPrvaGlavnica.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtPrvaGlavnica.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrvaGlavnica.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrvaGlavnica.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrvaGlavnica.Location = New System.Drawing.Point(163, 111)
        Me.txtPrvaGlavnica.Name = "txtPrvaGlavnica"
        Me.txtPrvaGlavnica.Size = New System.Drawing.Size(261, 21)
        Me.txtPrvaGlavnica.TabIndex = 17
        '
        'lblDatumPrveKamate
        '
        Me.lblDatumPrveKamate.Location = New System.Drawing.Point(432, 114)
        Me.lblDatumPrveKamate.Name = "lblDatumPrveKamate"
        Me.lblDatumPrveKamate.Size = New System.Drawing.Size(150, 13)
        Me.lblDatumPrveKamate.TabIndex = 18
        Me.lblDatumPrveKamate.Text = "lblDatumPrveKamate"
        '
        'txtPrvaKamata
        '
        Me.txtPrvaKamata.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtPrvaKamata.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrvaKamata.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrvaKamata.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrvaKamata.Location = New System.Drawing.Point(587, 111)
        Me.txtPrvaKamata.Name = "txtPrvaKamata"
        Me.txtPrvaKamata.Size = New System.Drawing.Size(128, 21)
        Me.txtPrvaKamata.TabIndex = 19
        '
        'txtNapKrediti
        '
        Me.txtNapKrediti.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapKrediti.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNapKrediti.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapKrediti.Location = New System.Drawing.Point(719, 111)
        Me.txtNapKrediti.Name = "txtNapKrediti"
        Me.txtNapKrediti.Size = New System.Drawing.Size(128, 21)
        Me.txtNapKrediti.TabIndex = 20
        '
        'lblCodeKredit
        '
        Me.lblCodeKredit.Location = New System.Drawing.Point(8, 8)
        Me.lblCodeKredit.Name = "lblCodeKredit"
        Me.lblCodeKredit.Size = New System.Drawing.Size(120, 21)
        Me.lblCodeKredit.TabIndex = 0
        Me.lblCodeKredit.Text = "lblCodeKredit"
        '
        'lblKR_RBR
        '
        Me.lblKR_RBR.Location = New System.Drawing.Point(432, 11)
        Me.lblKR_RBR.Name = "lblKR_RBR"
        Me.lblKR_RBR.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_RBR.TabIndex = 1
        Me.lblKR_RBR.Text = "lblKR_RBR"
        '
        'txtKR_RBR
        '
        Me.txtKR_RBR.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKR_RBR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKR_RBR.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_RBR.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_RBR.Location = New System.Drawing.Point(587, 8)
        Me.txtKR_RBR.Name = "txtKR_RBR"
        Me.txtKR_RBR.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_RBR.TabIndex = 2
        '
        'lblKR_Datum
        '
        Me.lblKR_Datum.Location = New System.Drawing.Point(8, 36)
        Me.lblKR_Datum.Name = "lblKR_Datum"
        Me.lblKR_Datum.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_Datum.TabIndex = 3
        Me.lblKR_Datum.Text = "lblKR_Datum"
        '
        'txtKR_Datum
        '
        Me.txtKR_Datum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtKR_Datum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtKR_Datum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_Datum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_Datum.Location = New System.Drawing.Point(163, 33)
        Me.txtKR_Datum.Name = "txtKR_Datum"
        Me.txtKR_Datum.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_Datum.TabIndex = 4
        '
        'lblKR_Isplata
        '
        Me.lblKR_Isplata.Location = New System.Drawing.Point(432, 36)
        Me.lblKR_Isplata.Name = "lblKR_Isplata"
        Me.lblKR_Isplata.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_Isplata.TabIndex = 5
        Me.lblKR_Isplata.Text = "lblKR_Isplata"
        '
        'txtKR_Isplata
        '
        Me.txtKR_Isplata.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKR_Isplata.Decimals = 2
        Me.txtKR_Isplata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKR_Isplata.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_Isplata.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_Isplata.Location = New System.Drawing.Point(587, 33)
        Me.txtKR_Isplata.Name = "txtKR_Isplata"
        Me.txtKR_Isplata.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_Isplata.TabIndex = 6
        '
        'lblKR_Glavnica
        '
        Me.lblKR_Glavnica.Location = New System.Drawing.Point(8, 61)
        Me.lblKR_Glavnica.Name = "lblKR_Glavnica"
        Me.lblKR_Glavnica.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_Glavnica.TabIndex = 7
        Me.lblKR_Glavnica.Text = "lblKR_Glavnica"
        '
        'txtKR_Glavnica
        '
        Me.txtKR_Glavnica.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKR_Glavnica.Decimals = 2
        Me.txtKR_Glavnica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKR_Glavnica.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_Glavnica.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_Glavnica.Location = New System.Drawing.Point(163, 58)
        Me.txtKR_Glavnica.Name = "txtKR_Glavnica"
        Me.txtKR_Glavnica.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_Glavnica.TabIndex = 8
        '
        'lblKR_Kamata
        '
        Me.lblKR_Kamata.Location = New System.Drawing.Point(432, 61)
        Me.lblKR_Kamata.Name = "lblKR_Kamata"
        Me.lblKR_Kamata.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_Kamata.TabIndex = 9
        Me.lblKR_Kamata.Text = "lblKR_Kamata"
        '
        'txtKR_Kamata
        '
        Me.txtKR_Kamata.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKR_Kamata.Decimals = 2
        Me.txtKR_Kamata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKR_Kamata.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_Kamata.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_Kamata.Location = New System.Drawing.Point(587, 58)
        Me.txtKR_Kamata.Name = "txtKR_Kamata"
        Me.txtKR_Kamata.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_Kamata.TabIndex = 10
        '
        'lblKR_Rata
        '
        Me.lblKR_Rata.Location = New System.Drawing.Point(8, 86)
        Me.lblKR_Rata.Name = "lblKR_Rata"
        Me.lblKR_Rata.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_Rata.TabIndex = 11
        Me.lblKR_Rata.Text = "lblKR_Rata"
        '
        'txtKR_Rata
        '
        Me.txtKR_Rata.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKR_Rata.Decimals = 2
        Me.txtKR_Rata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKR_Rata.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_Rata.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_Rata.Location = New System.Drawing.Point(163, 83)
        Me.txtKR_Rata.Name = "txtKR_Rata"
        Me.txtKR_Rata.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_Rata.TabIndex = 12
        '
        'lblKR_Nalog
        '
        Me.lblKR_Nalog.Location = New System.Drawing.Point(432, 86)
        Me.lblKR_Nalog.Name = "lblKR_Nalog"
        Me.lblKR_Nalog.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_Nalog.TabIndex = 13
        Me.lblKR_Nalog.Text = "lblKR_Nalog"
        '
        'txtKR_Nalog
        '
        Me.txtKR_Nalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKR_Nalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_Nalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_Nalog.Location = New System.Drawing.Point(587, 83)
        Me.txtKR_Nalog.Name = "txtKR_Nalog"
        Me.txtKR_Nalog.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_Nalog.TabIndex = 14
        '
        'lblKR_Zatvoreno
        '
        Me.lblKR_Zatvoreno.Location = New System.Drawing.Point(8, 111)
        Me.lblKR_Zatvoreno.Name = "lblKR_Zatvoreno"
        Me.lblKR_Zatvoreno.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_Zatvoreno.TabIndex = 15
        Me.lblKR_Zatvoreno.Text = "lblKR_Zatvoreno"
        '
        'txtKR_Zatvoreno
        '
        Me.txtKR_Zatvoreno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKR_Zatvoreno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_Zatvoreno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_Zatvoreno.Location = New System.Drawing.Point(163, 108)
        Me.txtKR_Zatvoreno.Name = "txtKR_Zatvoreno"
        Me.txtKR_Zatvoreno.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_Zatvoreno.TabIndex = 16
        '
        'lblKR_Balance
        '
        Me.lblKR_Balance.Location = New System.Drawing.Point(432, 111)
        Me.lblKR_Balance.Name = "lblKR_Balance"
        Me.lblKR_Balance.Size = New System.Drawing.Size(150, 13)
        Me.lblKR_Balance.TabIndex = 17
        Me.lblKR_Balance.Text = "lblKR_Balance"
        '
        'txtKR_Balance
        '
        Me.txtKR_Balance.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKR_Balance.Decimals = 2
        Me.txtKR_Balance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKR_Balance.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKR_Balance.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKR_Balance.Location = New System.Drawing.Point(587, 108)
        Me.txtKR_Balance.Name = "txtKR_Balance"
        Me.txtKR_Balance.Size = New System.Drawing.Size(261, 21)
        Me.txtKR_Balance.TabIndex = 18
        '
        'lblKNS
        '
        Me.lblKNS.Location = New System.Drawing.Point(8, 136)
        Me.lblKNS.Name = "lblKNS"
        Me.lblKNS.Size = New System.Drawing.Size(150, 13)
        Me.lblKNS.TabIndex = 19
        Me.lblKNS.Text = "lblKNS"
        '
        'txt_KRKNS
        '
        Me.txt_KRKNS.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txt_KRKNS.Decimals = 2
        Me.txt_KRKNS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_KRKNS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txt_KRKNS.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_KRKNS.Location = New System.Drawing.Point(163, 133)
        Me.txt_KRKNS.Name = "txt_KRKNS"
        Me.txt_KRKNS.Size = New System.Drawing.Size(261, 21)
        Me.txt_KRKNS.TabIndex = 20
        '
        'GBKreditiZag
        '
        Me.GBKreditiZag.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblVrstaObracuna, Me.cboGlavnica, Me.lblMetodObracuna, Me.cboMetod, Me.lblNoPaymants, Me.txtNoPayments, Me.lblKamata, Me.txtKamata, Me.lblEurBor, Me.txtEurBor, Me.txtEurBorOld, Me.lblDatumEuriBor, Me.txtDatumEuriBor, Me.lblUkupnoKamata, Me.txtUkupnoKamata, Me.cmdKamata, Me.lblDatumPrveGlavnice, Me.txtPrvaGlavnica, Me.lblDatumPrveKamate, Me.txtPrvaKamata, Me.txtNapKrediti})
        Me.GBKreditiZag.Location = New System.Drawing.Point(8, 8)
        Me.GBKreditiZag.Name = "GBKreditiZag"
        Me.GBKreditiZag.Size = New System.Drawing.Size(856, 140)
        Me.GBKreditiZag.TabIndex = 0
        Me.GBKreditiZag.Text = "GBKreditiZag"
        '
        'LVKrediti
        '
        Me.LVKrediti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.kns, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36})
        Me.LVKrediti.FullRowSelect = True
        Me.LVKrediti.HideSelection = False
        Me.LVKrediti.MultiSelect = False
        Me.LVKrediti.View = System.Windows.Forms.View.Details
        Me.LVKrediti.Location = New System.Drawing.Point(8, 154)
        Me.LVKrediti.Name = "LVKrediti"
        Me.LVKrediti.Size = New System.Drawing.Size(856, 170)
        Me.LVKrediti.TabIndex = 1
        '
        'cmdNewKredit
        '
        Me.cmdNewKredit.Location = New System.Drawing.Point(8, 330)
        Me.cmdNewKredit.Name = "cmdNewKredit"
        Me.cmdNewKredit.Size = New System.Drawing.Size(120, 24)
        Me.cmdNewKredit.TabIndex = 2
        Me.cmdNewKredit.Text = "cmdNewKredit"
        '
        'cmdModifyKredit
        '
        Me.cmdModifyKredit.Location = New System.Drawing.Point(440, 330)
        Me.cmdModifyKredit.Name = "cmdModifyKredit"
        Me.cmdModifyKredit.Size = New System.Drawing.Size(120, 24)
        Me.cmdModifyKredit.TabIndex = 3
        Me.cmdModifyKredit.Text = "cmdModifyKredit"
        '
        'cmdRefreshKredit
        '
        Me.cmdRefreshKredit.Location = New System.Drawing.Point(8, 358)
        Me.cmdRefreshKredit.Name = "cmdRefreshKredit"
        Me.cmdRefreshKredit.Size = New System.Drawing.Size(120, 24)
        Me.cmdRefreshKredit.TabIndex = 4
        Me.cmdRefreshKredit.Text = "cmdRefreshKredit"
        '
        'cmdRefreshZatvoreno
        '
        Me.cmdRefreshZatvoreno.Location = New System.Drawing.Point(440, 358)
        Me.cmdRefreshZatvoreno.Name = "cmdRefreshZatvoreno"
        Me.cmdRefreshZatvoreno.Size = New System.Drawing.Size(120, 24)
        Me.cmdRefreshZatvoreno.TabIndex = 5
        Me.cmdRefreshZatvoreno.Text = "cmdRefreshZatvoreno"
        '
        'PNLKrediti
        '
        Me.PNLKrediti.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCodeKredit, Me.lblKR_RBR, Me.txtKR_RBR, Me.lblKR_Datum, Me.txtKR_Datum, Me.lblKR_Isplata, Me.txtKR_Isplata, Me.lblKR_Glavnica, Me.txtKR_Glavnica, Me.lblKR_Kamata, Me.txtKR_Kamata, Me.lblKR_Rata, Me.txtKR_Rata, Me.lblKR_Nalog, Me.txtKR_Nalog, Me.lblKR_Zatvoreno, Me.txtKR_Zatvoreno, Me.lblKR_Balance, Me.txtKR_Balance, Me.lblKNS, Me.txt_KRKNS})
        Me.PNLKrediti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNLKrediti.Location = New System.Drawing.Point(8, 386)
        Me.PNLKrediti.Name = "PNLKrediti"
        Me.PNLKrediti.Visible = False
        Me.PNLKrediti.Size = New System.Drawing.Size(856, 162)
        Me.PNLKrediti.TabIndex = 6
        '
        'lblCodeKofin
        '
        Me.lblCodeKofin.Location = New System.Drawing.Point(8, 8)
        Me.lblCodeKofin.Name = "lblCodeKofin"
        Me.lblCodeKofin.Size = New System.Drawing.Size(120, 21)
        Me.lblCodeKofin.TabIndex = 0
        Me.lblCodeKofin.Text = "lblCodeKofin"
        '
        'lblDatumKofin
        '
        Me.lblDatumKofin.Location = New System.Drawing.Point(432, 11)
        Me.lblDatumKofin.Name = "lblDatumKofin"
        Me.lblDatumKofin.Size = New System.Drawing.Size(150, 13)
        Me.lblDatumKofin.TabIndex = 1
        Me.lblDatumKofin.Text = "lblDatumKofin"
        '
        'txtDatumKofin
        '
        Me.txtDatumKofin.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatumKofin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDatumKofin.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatumKofin.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatumKofin.Location = New System.Drawing.Point(587, 8)
        Me.txtDatumKofin.Name = "txtDatumKofin"
        Me.txtDatumKofin.Size = New System.Drawing.Size(261, 21)
        Me.txtDatumKofin.TabIndex = 2
        '
        'lblOpisKofin
        '
        Me.lblOpisKofin.Location = New System.Drawing.Point(8, 36)
        Me.lblOpisKofin.Name = "lblOpisKofin"
        Me.lblOpisKofin.Size = New System.Drawing.Size(150, 13)
        Me.lblOpisKofin.TabIndex = 3
        Me.lblOpisKofin.Text = "lblOpisKofin"
        '
        'txtOpisKofin
        '
        Me.txtOpisKofin.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisKofin.Multiline = True
        Me.txtOpisKofin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOpisKofin.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisKofin.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisKofin.Location = New System.Drawing.Point(163, 33)
        Me.txtOpisKofin.Name = "txtOpisKofin"
        Me.txtOpisKofin.Size = New System.Drawing.Size(261, 60)
        Me.txtOpisKofin.TabIndex = 4
        '
        'lblOpcinaIznos
        '
        Me.lblOpcinaIznos.Location = New System.Drawing.Point(432, 36)
        Me.lblOpcinaIznos.Name = "lblOpcinaIznos"
        Me.lblOpcinaIznos.Size = New System.Drawing.Size(150, 13)
        Me.lblOpcinaIznos.TabIndex = 5
        Me.lblOpcinaIznos.Text = "lblOpcinaIznos"
        '
        'txtOpcinaIznos
        '
        Me.txtOpcinaIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOpcinaIznos.Decimals = 2
        Me.txtOpcinaIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOpcinaIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpcinaIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpcinaIznos.Location = New System.Drawing.Point(587, 33)
        Me.txtOpcinaIznos.Name = "txtOpcinaIznos"
        Me.txtOpcinaIznos.Size = New System.Drawing.Size(261, 21)
        Me.txtOpcinaIznos.TabIndex = 6
        '
        'lblPCUIznos
        '
        Me.lblPCUIznos.Location = New System.Drawing.Point(8, 100)
        Me.lblPCUIznos.Name = "lblPCUIznos"
        Me.lblPCUIznos.Size = New System.Drawing.Size(150, 13)
        Me.lblPCUIznos.TabIndex = 7
        Me.lblPCUIznos.Text = "lblPCUIznos"
        '
        'txtPCUIznos
        '
        Me.txtPCUIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPCUIznos.Decimals = 2
        Me.txtPCUIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPCUIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPCUIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPCUIznos.Location = New System.Drawing.Point(163, 97)
        Me.txtPCUIznos.Name = "txtPCUIznos"
        Me.txtPCUIznos.Size = New System.Drawing.Size(261, 21)
        Me.txtPCUIznos.TabIndex = 8
        '
        'lblOpcinaAvans
        '
        Me.lblOpcinaAvans.Location = New System.Drawing.Point(432, 100)
        Me.lblOpcinaAvans.Name = "lblOpcinaAvans"
        Me.lblOpcinaAvans.Size = New System.Drawing.Size(150, 13)
        Me.lblOpcinaAvans.TabIndex = 9
        Me.lblOpcinaAvans.Text = "lblOpcinaAvans"
        '
        'txtOpcinaAvans
        '
        Me.txtOpcinaAvans.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOpcinaAvans.Decimals = 2
        Me.txtOpcinaAvans.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtOpcinaAvans.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpcinaAvans.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpcinaAvans.Location = New System.Drawing.Point(587, 97)
        Me.txtOpcinaAvans.Name = "txtOpcinaAvans"
        Me.txtOpcinaAvans.Size = New System.Drawing.Size(261, 21)
        Me.txtOpcinaAvans.TabIndex = 10
        '
        'lblPCUAvans
        '
        Me.lblPCUAvans.Location = New System.Drawing.Point(8, 125)
        Me.lblPCUAvans.Name = "lblPCUAvans"
        Me.lblPCUAvans.Size = New System.Drawing.Size(150, 13)
        Me.lblPCUAvans.TabIndex = 11
        Me.lblPCUAvans.Text = "lblPCUAvans"
        '
        'txtPCUAvans
        '
        Me.txtPCUAvans.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPCUAvans.Decimals = 2
        Me.txtPCUAvans.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPCUAvans.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPCUAvans.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPCUAvans.Location = New System.Drawing.Point(163, 122)
        Me.txtPCUAvans.Name = "txtPCUAvans"
        Me.txtPCUAvans.Size = New System.Drawing.Size(261, 21)
        Me.txtPCUAvans.TabIndex = 12
        '
        'lblIznosKofinansiranja
        '
        Me.lblIznosKofinansiranja.Location = New System.Drawing.Point(8, 11)
        Me.lblIznosKofinansiranja.Name = "lblIznosKofinansiranja"
        Me.lblIznosKofinansiranja.Size = New System.Drawing.Size(150, 13)
        Me.lblIznosKofinansiranja.TabIndex = 0
        Me.lblIznosKofinansiranja.Text = "lblIznosKofinansiranja"
        '
        'txtKofinansiranje
        '
        Me.txtKofinansiranje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKofinansiranje.Decimals = 2
        Me.txtKofinansiranje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKofinansiranje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKofinansiranje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKofinansiranje.Location = New System.Drawing.Point(163, 8)
        Me.txtKofinansiranje.Name = "txtKofinansiranje"
        Me.txtKofinansiranje.Size = New System.Drawing.Size(269, 21)
        Me.txtKofinansiranje.TabIndex = 1
        '
        'lblKofinPosto
        '
        Me.lblKofinPosto.Location = New System.Drawing.Point(440, 8)
        Me.lblKofinPosto.Name = "lblKofinPosto"
        Me.lblKofinPosto.Size = New System.Drawing.Size(120, 21)
        Me.lblKofinPosto.TabIndex = 2
        Me.lblKofinPosto.Text = "lblKofinPosto"
        '
        'lblUgovoreno2
        '
        Me.lblUgovoreno2.Location = New System.Drawing.Point(8, 36)
        Me.lblUgovoreno2.Name = "lblUgovoreno2"
        Me.lblUgovoreno2.Size = New System.Drawing.Size(150, 13)
        Me.lblUgovoreno2.TabIndex = 3
        Me.lblUgovoreno2.Text = "lblUgovoreno2"
        '
        'txtUgovoreno2
        '
        Me.txtUgovoreno2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUgovoreno2.Decimals = 2
        Me.txtUgovoreno2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUgovoreno2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUgovoreno2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovoreno2.Location = New System.Drawing.Point(163, 33)
        Me.txtUgovoreno2.Name = "txtUgovoreno2"
        Me.txtUgovoreno2.Size = New System.Drawing.Size(269, 21)
        Me.txtUgovoreno2.TabIndex = 4
        '
        'lblUgovorenoPosto
        '
        Me.lblUgovorenoPosto.Location = New System.Drawing.Point(440, 33)
        Me.lblUgovorenoPosto.Name = "lblUgovorenoPosto"
        Me.lblUgovorenoPosto.Size = New System.Drawing.Size(120, 21)
        Me.lblUgovorenoPosto.TabIndex = 5
        Me.lblUgovorenoPosto.Text = "lblUgovorenoPosto"
        '
        'lblUkupno2
        '
        Me.lblUkupno2.Location = New System.Drawing.Point(8, 61)
        Me.lblUkupno2.Name = "lblUkupno2"
        Me.lblUkupno2.Size = New System.Drawing.Size(150, 13)
        Me.lblUkupno2.TabIndex = 6
        Me.lblUkupno2.Text = "lblUkupno2"
        '
        'txtUkupno2
        '
        Me.txtUkupno2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUkupno2.Decimals = 2
        Me.txtUkupno2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtUkupno2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUkupno2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUkupno2.Location = New System.Drawing.Point(163, 58)
        Me.txtUkupno2.Name = "txtUkupno2"
        Me.txtUkupno2.Size = New System.Drawing.Size(269, 21)
        Me.txtUkupno2.TabIndex = 7
        '
        'LVKofinansiranje
        '
        Me.LVKofinansiranje.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45})
        Me.LVKofinansiranje.FullRowSelect = True
        Me.LVKofinansiranje.HideSelection = False
        Me.LVKofinansiranje.MultiSelect = False
        Me.LVKofinansiranje.View = System.Windows.Forms.View.Details
        Me.LVKofinansiranje.Location = New System.Drawing.Point(8, 83)
        Me.LVKofinansiranje.Name = "LVKofinansiranje"
        Me.LVKofinansiranje.Size = New System.Drawing.Size(856, 170)
        Me.LVKofinansiranje.TabIndex = 8
        '
        'cmdNoviKofin
        '
        Me.cmdNoviKofin.Location = New System.Drawing.Point(8, 259)
        Me.cmdNoviKofin.Name = "cmdNoviKofin"
        Me.cmdNoviKofin.Size = New System.Drawing.Size(120, 24)
        Me.cmdNoviKofin.TabIndex = 9
        Me.cmdNoviKofin.Text = "cmdNoviKofin"
        '
        'cmdModifyKofin
        '
        Me.cmdModifyKofin.Location = New System.Drawing.Point(440, 259)
        Me.cmdModifyKofin.Name = "cmdModifyKofin"
        Me.cmdModifyKofin.Size = New System.Drawing.Size(120, 24)
        Me.cmdModifyKofin.TabIndex = 10
        Me.cmdModifyKofin.Text = "cmdModifyKofin"
        '
        'cmdRefreshKofin
        '
        Me.cmdRefreshKofin.Location = New System.Drawing.Point(8, 287)
        Me.cmdRefreshKofin.Name = "cmdRefreshKofin"
        Me.cmdRefreshKofin.Size = New System.Drawing.Size(120, 24)
        Me.cmdRefreshKofin.TabIndex = 11
        Me.cmdRefreshKofin.Text = "cmdRefreshKofin"
        '
        'PNLKOEF
        '
        Me.PNLKOEF.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCodeKofin, Me.lblDatumKofin, Me.txtDatumKofin, Me.lblOpisKofin, Me.txtOpisKofin, Me.lblOpcinaIznos, Me.txtOpcinaIznos, Me.lblPCUIznos, Me.txtPCUIznos, Me.lblOpcinaAvans, Me.txtOpcinaAvans, Me.lblPCUAvans, Me.txtPCUAvans})
        Me.PNLKOEF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNLKOEF.Location = New System.Drawing.Point(8, 315)
        Me.PNLKOEF.Name = "PNLKOEF"
        Me.PNLKOEF.Visible = False
        Me.PNLKOEF.Size = New System.Drawing.Size(856, 151)
        Me.PNLKOEF.TabIndex = 12
        '
        'lblBudgetIzvor
        '
        Me.lblBudgetIzvor.Location = New System.Drawing.Point(8, 11)
        Me.lblBudgetIzvor.Name = "lblBudgetIzvor"
        Me.lblBudgetIzvor.Size = New System.Drawing.Size(150, 13)
        Me.lblBudgetIzvor.TabIndex = 0
        Me.lblBudgetIzvor.Text = "lblBudgetIzvor"
        '
        'txtBudgetIzvor
        '
        Me.txtBudgetIzvor.Location = New System.Drawing.Point(163, 8)
        Me.txtBudgetIzvor.Name = "txtBudgetIzvor"
        Me.txtBudgetIzvor.Size = New System.Drawing.Size(261, 21)
        Me.txtBudgetIzvor.TabIndex = 1
        '
        'lblBudgetGodina
        '
        Me.lblBudgetGodina.Location = New System.Drawing.Point(432, 11)
        Me.lblBudgetGodina.Name = "lblBudgetGodina"
        Me.lblBudgetGodina.Size = New System.Drawing.Size(150, 13)
        Me.lblBudgetGodina.TabIndex = 2
        Me.lblBudgetGodina.Text = "lblBudgetGodina"
        '
        'txtBudgetGodina
        '
        Me.txtBudgetGodina.Location = New System.Drawing.Point(587, 8)
        Me.txtBudgetGodina.Name = "txtBudgetGodina"
        Me.txtBudgetGodina.Size = New System.Drawing.Size(128, 21)
        Me.txtBudgetGodina.TabIndex = 3
        '
        'txtBudgetKvartal
        '
        Me.txtBudgetKvartal.Location = New System.Drawing.Point(719, 8)
        Me.txtBudgetKvartal.Name = "txtBudgetKvartal"
        Me.txtBudgetKvartal.Size = New System.Drawing.Size(128, 21)
        Me.txtBudgetKvartal.TabIndex = 4
        '
        'lblBudgetValuta
        '
        Me.lblBudgetValuta.Location = New System.Drawing.Point(8, 36)
        Me.lblBudgetValuta.Name = "lblBudgetValuta"
        Me.lblBudgetValuta.Size = New System.Drawing.Size(150, 13)
        Me.lblBudgetValuta.TabIndex = 5
        Me.lblBudgetValuta.Text = "lblBudgetValuta"
        '
        'txtBudgetValuta
        '
        Me.txtBudgetValuta.Location = New System.Drawing.Point(163, 33)
        Me.txtBudgetValuta.Name = "txtBudgetValuta"
        Me.txtBudgetValuta.Size = New System.Drawing.Size(261, 21)
        Me.txtBudgetValuta.TabIndex = 6
        '
        'lblBudgetIznosKM
        '
        Me.lblBudgetIznosKM.Location = New System.Drawing.Point(432, 36)
        Me.lblBudgetIznosKM.Name = "lblBudgetIznosKM"
        Me.lblBudgetIznosKM.Size = New System.Drawing.Size(150, 13)
        Me.lblBudgetIznosKM.TabIndex = 7
        Me.lblBudgetIznosKM.Text = "lblBudgetIznosKM"
        '
        'txtBudgetIznosKM
        '
        Me.txtBudgetIznosKM.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBudgetIznosKM.Decimals = 2
        Me.txtBudgetIznosKM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBudgetIznosKM.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBudgetIznosKM.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBudgetIznosKM.Location = New System.Drawing.Point(587, 33)
        Me.txtBudgetIznosKM.Name = "txtBudgetIznosKM"
        Me.txtBudgetIznosKM.Size = New System.Drawing.Size(261, 21)
        Me.txtBudgetIznosKM.TabIndex = 8
        '
        'lblBudgetIznosVal
        '
        Me.lblBudgetIznosVal.Location = New System.Drawing.Point(8, 61)
        Me.lblBudgetIznosVal.Name = "lblBudgetIznosVal"
        Me.lblBudgetIznosVal.Size = New System.Drawing.Size(150, 13)
        Me.lblBudgetIznosVal.TabIndex = 9
        Me.lblBudgetIznosVal.Text = "lblBudgetIznosVal"
        '
        'txtBudgetIznosVAL
        '
        Me.txtBudgetIznosVAL.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBudgetIznosVAL.Decimals = 2
        Me.txtBudgetIznosVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBudgetIznosVAL.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBudgetIznosVAL.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBudgetIznosVAL.Location = New System.Drawing.Point(163, 58)
        Me.txtBudgetIznosVAL.Name = "txtBudgetIznosVAL"
        Me.txtBudgetIznosVAL.Size = New System.Drawing.Size(261, 21)
        Me.txtBudgetIznosVAL.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Label6"
        '
        'cboKvartalIzvor
        '
        Me.cboKvartalIzvor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKvartalIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKvartalIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKvartalIzvor.Location = New System.Drawing.Point(163, 8)
        Me.cboKvartalIzvor.Name = "cboKvartalIzvor"
        Me.cboKvartalIzvor.Size = New System.Drawing.Size(261, 21)
        Me.cboKvartalIzvor.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(432, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Label7"
        '
        'cboKvartalGodina
        '
        Me.cboKvartalGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKvartalGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKvartalGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKvartalGodina.Location = New System.Drawing.Point(587, 8)
        Me.cboKvartalGodina.Name = "cboKvartalGodina"
        Me.cboKvartalGodina.Size = New System.Drawing.Size(261, 21)
        Me.cboKvartalGodina.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Label8"
        '
        'cboKvartalKvartal
        '
        Me.cboKvartalKvartal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKvartalKvartal.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKvartalKvartal.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKvartalKvartal.Location = New System.Drawing.Point(163, 33)
        Me.cboKvartalKvartal.Name = "cboKvartalKvartal"
        Me.cboKvartalKvartal.Size = New System.Drawing.Size(128, 21)
        Me.cboKvartalKvartal.TabIndex = 5
        '
        'txtKvartalIznos
        '
        Me.txtKvartalIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKvartalIznos.Decimals = 2
        Me.txtKvartalIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKvartalIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKvartalIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKvartalIznos.Location = New System.Drawing.Point(295, 33)
        Me.txtKvartalIznos.Name = "txtKvartalIznos"
        Me.txtKvartalIznos.Size = New System.Drawing.Size(128, 21)
        Me.txtKvartalIznos.TabIndex = 6
        '
        'cmdKvartalSave
        '
        Me.cmdKvartalSave.Location = New System.Drawing.Point(432, 33)
        Me.cmdKvartalSave.Name = "cmdKvartalSave"
        Me.cmdKvartalSave.Size = New System.Drawing.Size(120, 24)
        Me.cmdKvartalSave.TabIndex = 7
        Me.cmdKvartalSave.Text = "cmdKvartalSave"
        '
        'LVBudget
        '
        Me.LVBudget.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cob_ID, Me.cob_Izvor, Me.cob_Godina, Me.cob_Kvartal, Me.cob_IznosKM, Me.cob_valuta, Me.cob_IznosVAL})
        Me.LVBudget.FullRowSelect = True
        Me.LVBudget.HideSelection = False
        Me.LVBudget.MultiSelect = False
        Me.LVBudget.View = System.Windows.Forms.View.Details
        Me.LVBudget.Location = New System.Drawing.Point(8, 8)
        Me.LVBudget.Name = "LVBudget"
        Me.LVBudget.Size = New System.Drawing.Size(856, 170)
        Me.LVBudget.TabIndex = 0
        '
        'cmdBudgetModify
        '
        Me.cmdBudgetModify.Location = New System.Drawing.Point(8, 184)
        Me.cmdBudgetModify.Name = "cmdBudgetModify"
        Me.cmdBudgetModify.Size = New System.Drawing.Size(120, 24)
        Me.cmdBudgetModify.TabIndex = 1
        Me.cmdBudgetModify.Text = "cmdBudgetModify"
        '
        'cmdBudgetRefresh
        '
        Me.cmdBudgetRefresh.Location = New System.Drawing.Point(440, 184)
        Me.cmdBudgetRefresh.Name = "cmdBudgetRefresh"
        Me.cmdBudgetRefresh.Size = New System.Drawing.Size(120, 24)
        Me.cmdBudgetRefresh.TabIndex = 2
        Me.cmdBudgetRefresh.Text = "cmdBudgetRefresh"
        '
        'PNLBudget
        '
        Me.PNLBudget.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblBudgetIzvor, Me.txtBudgetIzvor, Me.lblBudgetGodina, Me.txtBudgetGodina, Me.txtBudgetKvartal, Me.lblBudgetValuta, Me.txtBudgetValuta, Me.lblBudgetIznosKM, Me.txtBudgetIznosKM, Me.lblBudgetIznosVal, Me.txtBudgetIznosVAL})
        Me.PNLBudget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNLBudget.Location = New System.Drawing.Point(8, 212)
        Me.PNLBudget.Name = "PNLBudget"
        Me.PNLBudget.Visible = False
        Me.PNLBudget.Size = New System.Drawing.Size(856, 87)
        Me.PNLBudget.TabIndex = 3
        '
        'LVKvartal
        '
        Me.LVKvartal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55})
        Me.LVKvartal.FullRowSelect = True
        Me.LVKvartal.HideSelection = False
        Me.LVKvartal.MultiSelect = False
        Me.LVKvartal.View = System.Windows.Forms.View.Details
        Me.LVKvartal.Location = New System.Drawing.Point(8, 305)
        Me.LVKvartal.Name = "LVKvartal"
        Me.LVKvartal.Size = New System.Drawing.Size(856, 170)
        Me.LVKvartal.TabIndex = 4
        '
        'lblNewKvartal
        '
        Me.lblNewKvartal.Location = New System.Drawing.Point(8, 481)
        Me.lblNewKvartal.Name = "lblNewKvartal"
        Me.lblNewKvartal.Size = New System.Drawing.Size(120, 21)
        Me.lblNewKvartal.TabIndex = 5
        Me.lblNewKvartal.Text = "lblNewKvartal"
        '
        'cmdModifyKvartal
        '
        Me.cmdModifyKvartal.Location = New System.Drawing.Point(440, 481)
        Me.cmdModifyKvartal.Name = "cmdModifyKvartal"
        Me.cmdModifyKvartal.Size = New System.Drawing.Size(120, 21)
        Me.cmdModifyKvartal.TabIndex = 6
        Me.cmdModifyKvartal.Text = "cmdModifyKvartal"
        '
        'pnlKvartal
        '
        Me.pnlKvartal.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.cboKvartalIzvor, Me.Label7, Me.cboKvartalGodina, Me.Label8, Me.cboKvartalKvartal, Me.txtKvartalIznos, Me.cmdKvartalSave})
        Me.pnlKvartal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlKvartal.Location = New System.Drawing.Point(8, 506)
        Me.pnlKvartal.Name = "pnlKvartal"
        Me.pnlKvartal.Visible = False
        Me.pnlKvartal.Size = New System.Drawing.Size(856, 65)
        Me.pnlKvartal.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Label9"
        '
        'txtPRA_DOKUZAPLIKACIJU
        '
        Me.txtPRA_DOKUZAPLIKACIJU.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPRA_DOKUZAPLIKACIJU.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPRA_DOKUZAPLIKACIJU.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPRA_DOKUZAPLIKACIJU.Location = New System.Drawing.Point(163, 8)
        Me.txtPRA_DOKUZAPLIKACIJU.Name = "txtPRA_DOKUZAPLIKACIJU"
        Me.txtPRA_DOKUZAPLIKACIJU.Size = New System.Drawing.Size(269, 21)
        Me.txtPRA_DOKUZAPLIKACIJU.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(440, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Label10"
        '
        'cboPRA_DOKUZAPLIKACIJU_STATUS
        '
        Me.cboPRA_DOKUZAPLIKACIJU_STATUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRA_DOKUZAPLIKACIJU_STATUS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPRA_DOKUZAPLIKACIJU_STATUS.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPRA_DOKUZAPLIKACIJU_STATUS.Location = New System.Drawing.Point(595, 8)
        Me.cboPRA_DOKUZAPLIKACIJU_STATUS.Name = "cboPRA_DOKUZAPLIKACIJU_STATUS"
        Me.cboPRA_DOKUZAPLIKACIJU_STATUS.Size = New System.Drawing.Size(269, 21)
        Me.cboPRA_DOKUZAPLIKACIJU_STATUS.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Label11"
        '
        'cboPRA_FOTO_MEDIJ
        '
        Me.cboPRA_FOTO_MEDIJ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRA_FOTO_MEDIJ.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPRA_FOTO_MEDIJ.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPRA_FOTO_MEDIJ.Location = New System.Drawing.Point(163, 33)
        Me.cboPRA_FOTO_MEDIJ.Name = "cboPRA_FOTO_MEDIJ"
        Me.cboPRA_FOTO_MEDIJ.Size = New System.Drawing.Size(269, 21)
        Me.cboPRA_FOTO_MEDIJ.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(440, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Label12"
        '
        'cboPRA_FOTO_ARHIVA
        '
        Me.cboPRA_FOTO_ARHIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRA_FOTO_ARHIVA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPRA_FOTO_ARHIVA.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPRA_FOTO_ARHIVA.Location = New System.Drawing.Point(595, 33)
        Me.cboPRA_FOTO_ARHIVA.Name = "cboPRA_FOTO_ARHIVA"
        Me.cboPRA_FOTO_ARHIVA.Size = New System.Drawing.Size(269, 21)
        Me.cboPRA_FOTO_ARHIVA.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Label13"
        '
        'cboPRA_FOTO_STATUS
        '
        Me.cboPRA_FOTO_STATUS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRA_FOTO_STATUS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPRA_FOTO_STATUS.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPRA_FOTO_STATUS.Location = New System.Drawing.Point(163, 58)
        Me.cboPRA_FOTO_STATUS.Name = "cboPRA_FOTO_STATUS"
        Me.cboPRA_FOTO_STATUS.Size = New System.Drawing.Size(269, 21)
        Me.cboPRA_FOTO_STATUS.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(440, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 13)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Label14"
        '
        'cboPRA_FOTO_KOMPLETNOST
        '
        Me.cboPRA_FOTO_KOMPLETNOST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRA_FOTO_KOMPLETNOST.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPRA_FOTO_KOMPLETNOST.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPRA_FOTO_KOMPLETNOST.Location = New System.Drawing.Point(595, 58)
        Me.cboPRA_FOTO_KOMPLETNOST.Name = "cboPRA_FOTO_KOMPLETNOST"
        Me.cboPRA_FOTO_KOMPLETNOST.Size = New System.Drawing.Size(269, 21)
        Me.cboPRA_FOTO_KOMPLETNOST.TabIndex = 11
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 86)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Label15"
        '
        'txtPRA_FOTO_NAPOMENA
        '
        Me.txtPRA_FOTO_NAPOMENA.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPRA_FOTO_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPRA_FOTO_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPRA_FOTO_NAPOMENA.Location = New System.Drawing.Point(163, 83)
        Me.txtPRA_FOTO_NAPOMENA.Name = "txtPRA_FOTO_NAPOMENA"
        Me.txtPRA_FOTO_NAPOMENA.Size = New System.Drawing.Size(269, 21)
        Me.txtPRA_FOTO_NAPOMENA.TabIndex = 13
        '
        'LVFinansiraneAktivnosti
        '
        Me.LVFinansiraneAktivnosti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader58, Me.ColumnHeader59, Me.ColumnHeader60, Me.ColumnHeader61, Me.ColumnHeader62})
        Me.LVFinansiraneAktivnosti.FullRowSelect = True
        Me.LVFinansiraneAktivnosti.HideSelection = False
        Me.LVFinansiraneAktivnosti.MultiSelect = False
        Me.LVFinansiraneAktivnosti.View = System.Windows.Forms.View.Details
        Me.LVFinansiraneAktivnosti.Location = New System.Drawing.Point(8, 108)
        Me.LVFinansiraneAktivnosti.Name = "LVFinansiraneAktivnosti"
        Me.LVFinansiraneAktivnosti.Size = New System.Drawing.Size(856, 170)
        Me.LVFinansiraneAktivnosti.TabIndex = 14
        '
        'lnkNovaFinansiranaAktivnost
        '
        Me.lnkNovaFinansiranaAktivnost.Location = New System.Drawing.Point(8, 284)
        Me.lnkNovaFinansiranaAktivnost.Name = "lnkNovaFinansiranaAktivnost"
        Me.lnkNovaFinansiranaAktivnost.Size = New System.Drawing.Size(120, 21)
        Me.lnkNovaFinansiranaAktivnost.TabIndex = 15
        Me.lnkNovaFinansiranaAktivnost.Text = "lnkNovaFinansiranaAktivnost"
        '
        'LVGodIzvjestaji
        '
        Me.LVGodIzvjestaji.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader63, Me.ColumnHeader64, Me.ColumnHeader65, Me.ColumnHeader66})
        Me.LVGodIzvjestaji.FullRowSelect = True
        Me.LVGodIzvjestaji.HideSelection = False
        Me.LVGodIzvjestaji.MultiSelect = False
        Me.LVGodIzvjestaji.View = System.Windows.Forms.View.Details
        Me.LVGodIzvjestaji.Location = New System.Drawing.Point(8, 309)
        Me.LVGodIzvjestaji.Name = "LVGodIzvjestaji"
        Me.LVGodIzvjestaji.Size = New System.Drawing.Size(856, 170)
        Me.LVGodIzvjestaji.TabIndex = 16
        '
        'lnkNoviGodIzvjestaj
        '
        Me.lnkNoviGodIzvjestaj.Location = New System.Drawing.Point(8, 485)
        Me.lnkNoviGodIzvjestaj.Name = "lnkNoviGodIzvjestaj"
        Me.lnkNoviGodIzvjestaj.Size = New System.Drawing.Size(120, 21)
        Me.lnkNoviGodIzvjestaj.TabIndex = 17
        Me.lnkNoviGodIzvjestaj.Text = "lnkNoviGodIzvjestaj"
        '
        'B01
        '
        Me.B01.Location = New System.Drawing.Point(8, 8)
        Me.B01.Name = "B01"
        Me.B01.Size = New System.Drawing.Size(424, 21)
        Me.B01.TabIndex = 0
        Me.B01.Text = "B01"
        '
        'B02
        '
        Me.B02.Location = New System.Drawing.Point(440, 8)
        Me.B02.Name = "B02"
        Me.B02.Size = New System.Drawing.Size(424, 21)
        Me.B02.TabIndex = 1
        Me.B02.Text = "B02"
        '
        'B03
        '
        Me.B03.Location = New System.Drawing.Point(8, 33)
        Me.B03.Name = "B03"
        Me.B03.Size = New System.Drawing.Size(424, 21)
        Me.B03.TabIndex = 2
        Me.B03.Text = "B03"
        '
        'B04
        '
        Me.B04.Location = New System.Drawing.Point(440, 33)
        Me.B04.Name = "B04"
        Me.B04.Size = New System.Drawing.Size(424, 21)
        Me.B04.TabIndex = 3
        Me.B04.Text = "B04"
        '
        'B05
        '
        Me.B05.Location = New System.Drawing.Point(8, 58)
        Me.B05.Name = "B05"
        Me.B05.Size = New System.Drawing.Size(424, 21)
        Me.B05.TabIndex = 4
        Me.B05.Text = "B05"
        '
        'B06
        '
        Me.B06.Location = New System.Drawing.Point(440, 58)
        Me.B06.Name = "B06"
        Me.B06.Size = New System.Drawing.Size(424, 21)
        Me.B06.TabIndex = 5
        Me.B06.Text = "B06"
        '
        'B07
        '
        Me.B07.Location = New System.Drawing.Point(8, 83)
        Me.B07.Name = "B07"
        Me.B07.Size = New System.Drawing.Size(424, 21)
        Me.B07.TabIndex = 6
        Me.B07.Text = "B07"
        '
        'B08
        '
        Me.B08.Location = New System.Drawing.Point(440, 83)
        Me.B08.Name = "B08"
        Me.B08.Size = New System.Drawing.Size(424, 21)
        Me.B08.TabIndex = 7
        Me.B08.Text = "B08"
        '
        'B09
        '
        Me.B09.Location = New System.Drawing.Point(8, 108)
        Me.B09.Name = "B09"
        Me.B09.Size = New System.Drawing.Size(424, 21)
        Me.B09.TabIndex = 8
        Me.B09.Text = "B09"
        '
        'B10
        '
        Me.B10.Location = New System.Drawing.Point(440, 108)
        Me.B10.Name = "B10"
        Me.B10.Size = New System.Drawing.Size(424, 21)
        Me.B10.TabIndex = 9
        Me.B10.Text = "B10"
        '
        'B11
        '
        Me.B11.Location = New System.Drawing.Point(8, 133)
        Me.B11.Name = "B11"
        Me.B11.Size = New System.Drawing.Size(424, 21)
        Me.B11.TabIndex = 10
        Me.B11.Text = "B11"
        '
        'B12
        '
        Me.B12.Location = New System.Drawing.Point(440, 133)
        Me.B12.Name = "B12"
        Me.B12.Size = New System.Drawing.Size(424, 21)
        Me.B12.TabIndex = 11
        Me.B12.Text = "B12"
        '
        'B13
        '
        Me.B13.Location = New System.Drawing.Point(8, 158)
        Me.B13.Name = "B13"
        Me.B13.Size = New System.Drawing.Size(424, 21)
        Me.B13.TabIndex = 12
        Me.B13.Text = "B13"
        '
        'B14
        '
        Me.B14.Location = New System.Drawing.Point(440, 158)
        Me.B14.Name = "B14"
        Me.B14.Size = New System.Drawing.Size(424, 21)
        Me.B14.TabIndex = 13
        Me.B14.Text = "B14"
        '
        'B15
        '
        Me.B15.Location = New System.Drawing.Point(8, 183)
        Me.B15.Name = "B15"
        Me.B15.Size = New System.Drawing.Size(424, 21)
        Me.B15.TabIndex = 14
        Me.B15.Text = "B15"
        '
        'B16
        '
        Me.B16.Location = New System.Drawing.Point(440, 183)
        Me.B16.Name = "B16"
        Me.B16.Size = New System.Drawing.Size(424, 21)
        Me.B16.TabIndex = 15
        Me.B16.Text = "B16"
        '
        'B17
        '
        Me.B17.Location = New System.Drawing.Point(8, 208)
        Me.B17.Name = "B17"
        Me.B17.Size = New System.Drawing.Size(424, 21)
        Me.B17.TabIndex = 16
        Me.B17.Text = "B17"
        '
        'B18
        '
        Me.B18.Location = New System.Drawing.Point(440, 208)
        Me.B18.Name = "B18"
        Me.B18.Size = New System.Drawing.Size(424, 21)
        Me.B18.TabIndex = 17
        Me.B18.Text = "B18"
        '
        'B19
        '
        Me.B19.Location = New System.Drawing.Point(8, 233)
        Me.B19.Name = "B19"
        Me.B19.Size = New System.Drawing.Size(424, 21)
        Me.B19.TabIndex = 18
        Me.B19.Text = "B19"
        '
        'B20
        '
        Me.B20.Location = New System.Drawing.Point(440, 233)
        Me.B20.Name = "B20"
        Me.B20.Size = New System.Drawing.Size(424, 21)
        Me.B20.TabIndex = 19
        Me.B20.Text = "B20"
        '
        'B21
        '
        Me.B21.Location = New System.Drawing.Point(8, 258)
        Me.B21.Name = "B21"
        Me.B21.Size = New System.Drawing.Size(424, 21)
        Me.B21.TabIndex = 20
        Me.B21.Text = "B21"
        '
        'B22
        '
        Me.B22.Location = New System.Drawing.Point(440, 258)
        Me.B22.Name = "B22"
        Me.B22.Size = New System.Drawing.Size(424, 21)
        Me.B22.TabIndex = 21
        Me.B22.Text = "B22"
        '
        'B23
        '
        Me.B23.Location = New System.Drawing.Point(8, 283)
        Me.B23.Name = "B23"
        Me.B23.Size = New System.Drawing.Size(424, 21)
        Me.B23.TabIndex = 22
        Me.B23.Text = "B23"
        '
        'B24
        '
        Me.B24.Location = New System.Drawing.Point(440, 283)
        Me.B24.Name = "B24"
        Me.B24.Size = New System.Drawing.Size(424, 21)
        Me.B24.TabIndex = 23
        Me.B24.Text = "B24"
        '
        'B25
        '
        Me.B25.Location = New System.Drawing.Point(8, 308)
        Me.B25.Name = "B25"
        Me.B25.Size = New System.Drawing.Size(424, 21)
        Me.B25.TabIndex = 24
        Me.B25.Text = "B25"
        '
        'B26
        '
        Me.B26.Location = New System.Drawing.Point(440, 308)
        Me.B26.Name = "B26"
        Me.B26.Size = New System.Drawing.Size(424, 21)
        Me.B26.TabIndex = 25
        Me.B26.Text = "B26"
        '
        'B27
        '
        Me.B27.Location = New System.Drawing.Point(8, 333)
        Me.B27.Name = "B27"
        Me.B27.Size = New System.Drawing.Size(424, 21)
        Me.B27.TabIndex = 26
        Me.B27.Text = "B27"
        '
        'B28
        '
        Me.B28.Location = New System.Drawing.Point(440, 333)
        Me.B28.Name = "B28"
        Me.B28.Size = New System.Drawing.Size(424, 21)
        Me.B28.TabIndex = 27
        Me.B28.Text = "B28"
        '
        'B29
        '
        Me.B29.Location = New System.Drawing.Point(8, 358)
        Me.B29.Name = "B29"
        Me.B29.Size = New System.Drawing.Size(424, 21)
        Me.B29.TabIndex = 28
        Me.B29.Text = "B29"
        '
        'B30
        '
        Me.B30.Location = New System.Drawing.Point(440, 358)
        Me.B30.Name = "B30"
        Me.B30.Size = New System.Drawing.Size(424, 21)
        Me.B30.TabIndex = 29
        Me.B30.Text = "B30"
        '
        'B30Opis
        '
        Me.B30Opis.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.B30Opis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.B30Opis.LeaveFocusColor = System.Drawing.Color.White
        Me.B30Opis.Location = New System.Drawing.Point(163, 383)
        Me.B30Opis.Name = "B30Opis"
        Me.B30Opis.Size = New System.Drawing.Size(269, 21)
        Me.B30Opis.TabIndex = 30
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ColumnHeader3"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ColumnHeader4"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ColumnHeader5"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ColumnHeader1"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ColumnHeader2"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "ColumnHeader15"
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ColumnHeader6"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ColumnHeader7"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ColumnHeader8"
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ColumnHeader9"
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ColumnHeader10"
        Me.ColumnHeader10.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "ColumnHeader12"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "ColumnHeader16"
        Me.ColumnHeader16.Width = 100
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "ColumnHeader17"
        Me.ColumnHeader17.Width = 100
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "ColumnHeader18"
        Me.ColumnHeader18.Width = 100
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "ColumnHeader19"
        Me.ColumnHeader19.Width = 100
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "ColumnHeader20"
        Me.ColumnHeader20.Width = 100
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "ColumnHeader22"
        Me.ColumnHeader22.Width = 100
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ColumnHeader11"
        Me.ColumnHeader11.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ColumnHeader13"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "ColumnHeader14"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "ColumnHeader27"
        Me.ColumnHeader27.Width = 100
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "ColumnHeader21"
        Me.ColumnHeader21.Width = 100
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "ColumnHeader23"
        Me.ColumnHeader23.Width = 100
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "ColumnHeader24"
        Me.ColumnHeader24.Width = 100
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "ColumnHeader25"
        Me.ColumnHeader25.Width = 100
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "ColumnHeader26"
        Me.ColumnHeader26.Width = 100
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "ColumnHeader28"
        Me.ColumnHeader28.Width = 100
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "ColumnHeader29"
        Me.ColumnHeader29.Width = 100
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "ColumnHeader30"
        Me.ColumnHeader30.Width = 100
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "ColumnHeader31"
        Me.ColumnHeader31.Width = 100
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "ColumnHeader32"
        Me.ColumnHeader32.Width = 100
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "ColumnHeader33"
        Me.ColumnHeader33.Width = 100
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "ColumnHeader34"
        Me.ColumnHeader34.Width = 100
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "ColumnHeader35"
        Me.ColumnHeader35.Width = 100
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "ColumnHeader36"
        Me.ColumnHeader36.Width = 100
        '
        'kns
        '
        Me.kns.Text = "kns"
        Me.kns.Width = 100
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "ColumnHeader37"
        Me.ColumnHeader37.Width = 100
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "ColumnHeader38"
        Me.ColumnHeader38.Width = 100
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "ColumnHeader39"
        Me.ColumnHeader39.Width = 100
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "ColumnHeader40"
        Me.ColumnHeader40.Width = 100
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "ColumnHeader41"
        Me.ColumnHeader41.Width = 100
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "ColumnHeader42"
        Me.ColumnHeader42.Width = 100
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "ColumnHeader43"
        Me.ColumnHeader43.Width = 100
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "ColumnHeader44"
        Me.ColumnHeader44.Width = 100
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "ColumnHeader45"
        Me.ColumnHeader45.Width = 100
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "ColumnHeader46"
        Me.ColumnHeader46.Width = 100
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "ColumnHeader47"
        Me.ColumnHeader47.Width = 100
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "ColumnHeader48"
        Me.ColumnHeader48.Width = 100
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "ColumnHeader49"
        Me.ColumnHeader49.Width = 100
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "ColumnHeader50"
        Me.ColumnHeader50.Width = 100
        '
        'cob_ID
        '
        Me.cob_ID.Text = "cob_ID"
        Me.cob_ID.Width = 100
        '
        'cob_Izvor
        '
        Me.cob_Izvor.Text = "cob_Izvor"
        Me.cob_Izvor.Width = 100
        '
        'cob_Godina
        '
        Me.cob_Godina.Text = "cob_Godina"
        Me.cob_Godina.Width = 100
        '
        'cob_Kvartal
        '
        Me.cob_Kvartal.Text = "cob_Kvartal"
        Me.cob_Kvartal.Width = 100
        '
        'cob_IznosKM
        '
        Me.cob_IznosKM.Text = "cob_IznosKM"
        Me.cob_IznosKM.Width = 100
        '
        'cob_valuta
        '
        Me.cob_valuta.Text = "cob_valuta"
        Me.cob_valuta.Width = 100
        '
        'cob_IznosVAL
        '
        Me.cob_IznosVAL.Text = "cob_IznosVAL"
        Me.cob_IznosVAL.Width = 100
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "ColumnHeader51"
        Me.ColumnHeader51.Width = 100
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "ColumnHeader52"
        Me.ColumnHeader52.Width = 100
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "ColumnHeader53"
        Me.ColumnHeader53.Width = 100
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "ColumnHeader54"
        Me.ColumnHeader54.Width = 100
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "ColumnHeader55"
        Me.ColumnHeader55.Width = 100
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "ColumnHeader56"
        Me.ColumnHeader56.Width = 100
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "ColumnHeader57"
        Me.ColumnHeader57.Width = 100
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "ColumnHeader58"
        Me.ColumnHeader58.Width = 100
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "ColumnHeader59"
        Me.ColumnHeader59.Width = 100
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "ColumnHeader60"
        Me.ColumnHeader60.Width = 100
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "ColumnHeader61"
        Me.ColumnHeader61.Width = 100
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "ColumnHeader62"
        Me.ColumnHeader62.Width = 100
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "ColumnHeader63"
        Me.ColumnHeader63.Width = 100
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "ColumnHeader64"
        Me.ColumnHeader64.Width = 100
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "ColumnHeader65"
        Me.ColumnHeader65.Width = 100
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "ColumnHeader66"
        Me.ColumnHeader66.Width = 100
        '
        'v
        '
        Me.v.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTenderID, Me.lblProject, Me.cboProject, Me.lblWBCode, Me.txtWBCode, Me.lblNazivEng, Me.txtNazivEng, Me.lblNazivLoc, Me.txtNazivLoc, Me.lblPartner, Me.cboPartner, Me.lblGrad, Me.cboGrad, Me.lblTrosak, Me.cboTrosak, Me.lblAktivnost, Me.cboAktivnost, Me.lblTipUgovora, Me.cboTipUgovora, Me.lblJM, Me.txtJM, Me.lblKol, Me.txtKol, Me.lblObrJed, Me.cboObrJed, Me.lblDefaultSOE, Me.cboSOE, Me.lblKorisnik, Me.cboKorisnik, Me.lblFond, Me.txtFond, Me.lblUpozorenje, Me.txtUpozorenje, Me.cbPrivremeni, Me.txtTrajanje, Me.lblPlan, Me.lblActual, Me.lblReceived, Me.txtReceivedPlan, Me.txtReceived, Me.lblNODate, Me.txtNODatePlan, Me.txtNODate, Me.lblNODatePlan, Me.lblSigned, Me.txtSignedPlan, Me.txtSigned, Me.lblSignedPlan, Me.lblArchived, Me.txtArchivedPlan, Me.txtArchived, Me.lblCanceled, Me.txtCanceled, Me.lblCompleted, Me.txtCompletedPlan, Me.txtCompleted, Me.lblCompletedPlan, Me.lblOpisLoc, Me.txtOpisLoc, Me.lblOpisEng, Me.txtOpisEng, Me.cmdSlika, Me.lnkPrikaziSliku, Me.cmdSlika2, Me.lnkPrikaziSliku2, Me.PictureBox1})
        Me.v.Name = "v"
        Me.v.Padding = New System.Windows.Forms.Padding(3)
        Me.v.AutoScroll = True
        Me.v.Text = "v"
        Me.v.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblUgovoreno, Me.txtUgovoreno, Me.lblAneks, Me.txtAneks, Me.lblUkupno, Me.txtUkupno, Me.lblNeFakturirano, Me.txtNeFakturirano, Me.lblNeplaceno, Me.txtNeplaceno, Me.lblObaveze, Me.txtObaveze, Me.LVFinansije, Me.LVPrilivi, Me.lblStyle2})
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.LVOstalo, Me.cmdModify, Me.pnlOstalo, Me.txtZabiljeske, Me.cmdZoom, Me.txtZabiljeske2, Me.cmdZoom2, Me.LVDokumenti, Me.lnkNewDocument, Me.pnlDokumenti})
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.LVPosto, Me.lblPosto, Me.pnlPosto, Me.Label1, Me.ElTextVS81, Me.Label2, Me.ElTextVS82, Me.Button1})
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LVMonitoring, Me.lblStatusNew, Me.cboStatusNew, Me.txtStatusNewDate, Me.cmdStatusNew})
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.GBKreditiZag, Me.LVKrediti, Me.cmdNewKredit, Me.cmdModifyKredit, Me.cmdRefreshKredit, Me.cmdRefreshZatvoreno, Me.PNLKrediti})
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblIznosKofinansiranja, Me.txtKofinansiranje, Me.lblKofinPosto, Me.lblUgovoreno2, Me.txtUgovoreno2, Me.lblUgovorenoPosto, Me.lblUkupno2, Me.txtUkupno2, Me.LVKofinansiranje, Me.cmdNoviKofin, Me.cmdModifyKofin, Me.cmdRefreshKofin, Me.PNLKOEF})
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.AddRange(New System.Windows.Forms.Control() {Me.LVBudget, Me.cmdBudgetModify, Me.cmdBudgetRefresh, Me.PNLBudget, Me.LVKvartal, Me.lblNewKvartal, Me.cmdModifyKvartal, Me.pnlKvartal})
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.txtPRA_DOKUZAPLIKACIJU, Me.Label10, Me.cboPRA_DOKUZAPLIKACIJU_STATUS, Me.Label11, Me.cboPRA_FOTO_MEDIJ, Me.Label12, Me.cboPRA_FOTO_ARHIVA, Me.Label13, Me.cboPRA_FOTO_STATUS, Me.Label14, Me.cboPRA_FOTO_KOMPLETNOST, Me.Label15, Me.txtPRA_FOTO_NAPOMENA, Me.LVFinansiraneAktivnosti, Me.lnkNovaFinansiranaAktivnost, Me.LVGodIzvjestaji, Me.lnkNoviGodIzvjestaj})
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Text = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.AddRange(New System.Windows.Forms.Control() {Me.B01, Me.B02, Me.B03, Me.B04, Me.B05, Me.B06, Me.B07, Me.B08, Me.B09, Me.B10, Me.B11, Me.B12, Me.B13, Me.B14, Me.B15, Me.B16, Me.B17, Me.B18, Me.B19, Me.B20, Me.B21, Me.B22, Me.B23, Me.B24, Me.B25, Me.B26, Me.B27, Me.B28, Me.B29, Me.B30, Me.B30Opis})
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.Text = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.v, Me.TabPage2, Me.TabPage3, Me.TabPage4, Me.TabPage1, Me.TabPage5, Me.TabPage6, Me.TabPage7, Me.TabPage8, Me.TabPage9})
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(884, 560)
        Me.TabControl1.TabIndex = 0
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(700, 574)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(90, 26)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "cmdSave"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(796, 574)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(90, 26)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "cmdExit"
        '
        'cm
        '
        Me.cm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cm_excel, Me.cm_CSV})
        Me.cm.Name = "cm"
        Me.cm_excel.Name = "cm_excel"
        Me.cm_excel.Text = "Excel"
        Me.cm_CSV.Name = "cm_CSV"
        Me.cm_CSV.Text = "CSV"
        '
        'TenderSingleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 608)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.cmdSave, Me.cmdExit})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.Name = "TenderSingleForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TenderSingleForm"
        Me.TabControl1.ResumeLayout(False)
        Me.v.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.pnlOstalo.ResumeLayout(False)
        Me.pnlDokumenti.ResumeLayout(False)
        Me.pnlPosto.ResumeLayout(False)
        Me.GBKreditiZag.ResumeLayout(False)
        Me.PNLKrediti.ResumeLayout(False)
        Me.PNLKOEF.ResumeLayout(False)
        Me.PNLBudget.ResumeLayout(False)
        Me.pnlKvartal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
