Partial Class EvaluacijaEnergetskaSingle
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvaluacijaEnergetskaSingle))
        Me.PN = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmdLinkDeleteObrazac2 = New System.Windows.Forms.Button()
        Me.cmdLink2 = New System.Windows.Forms.Button()
        Me.lblEmisijaCO2 = New System.Windows.Forms.Label()
        Me.lblPotrosnjaElEnergije = New System.Windows.Forms.Label()
        Me.lblTroskoviElEnergije = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblGodinaPoslje = New System.Windows.Forms.Label()
        Me.lblGodinaIzgradnje = New System.Windows.Forms.Label()
        Me.lblTipVlasnistva = New System.Windows.Forms.Label()
        Me.lblSpratnost = New System.Windows.Forms.Label()
        Me.lblPovrsina = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdLinkDelete2 = New System.Windows.Forms.Button()
        Me.cmdLinkDozvole2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblProtokol = New System.Windows.Forms.Label()
        Me.lblRBR = New System.Windows.Forms.Label()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtNapomena = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.chkEF28_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF28_06 = New System.Windows.Forms.CheckBox()
        Me.chkEF28_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF28_08 = New System.Windows.Forms.CheckBox()
        Me.chkEF28_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF28_10 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkEF27_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF27_06 = New System.Windows.Forms.CheckBox()
        Me.chkEF27_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF27_08 = New System.Windows.Forms.CheckBox()
        Me.chkEF27_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF27_10 = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.chkEF26_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF26_06 = New System.Windows.Forms.CheckBox()
        Me.chkEF26_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF26_08 = New System.Windows.Forms.CheckBox()
        Me.chkEF26_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF26_10 = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.chkEF24_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_06 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_08 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_10 = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chkEF23_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_06 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkEF23_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_08 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_10 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.chkEF22_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_06 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_08 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.chkEF22_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_10 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNapomenaJR = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.chkJP_21_06 = New System.Windows.Forms.CheckBox()
        Me.chkJP_21_07 = New System.Windows.Forms.CheckBox()
        Me.chkJP_21_08 = New System.Windows.Forms.CheckBox()
        Me.chkJP_21_09 = New System.Windows.Forms.CheckBox()
        Me.chkJP_21_10 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkJP_12_06 = New System.Windows.Forms.CheckBox()
        Me.chkJP_12_07 = New System.Windows.Forms.CheckBox()
        Me.chkJP_12_08 = New System.Windows.Forms.CheckBox()
        Me.chkJP_12_09 = New System.Windows.Forms.CheckBox()
        Me.chkJP_12_10 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.txtLink2 = New ELTextVS8()
        Me.txtPrijedlogDirektora = New ELTextVS8()
        Me.txtUcesceKorisnika = New ELTextVS8()
        Me.txtPeriodPovrata = New ELTextVS8()
        Me.txtPredvidjenaUsteda = New ELTextVS8()
        Me.txtVrijednostProjekta = New ELTextVS8()
        Me.txtEmisijaCO2 = New ELTextVS8()
        Me.txtPotrosnjaElEnergije = New ELTextVS8()
        Me.txtTroskoviElEnergije = New ELTextVS8()
        Me.cboTipVlasnistvaJR = New ELComboVS8()
        Me.cboOpskrbljivac = New ELComboVS8()
        Me.cboEvaluacijaID = New ELComboVS8()
        Me.txtKratakOpis = New ELTextVS8()
        Me.txtGodinaPoslje = New ELTextVS8()
        Me.txtGodinaIzgradnje = New ELTextVS8()
        Me.cboTipVlasnistva = New ELComboVS8()
        Me.txtSpratnost = New ELTextVS8()
        Me.txtPovrsina = New ELTextVS8()
        Me.txtEMail = New ELTextVS8()
        Me.txtFax = New ELTextVS8()
        Me.txtTel = New ELTextVS8()
        Me.txtKontakt = New ELTextVS8()
        Me.cboGrad = New ELComboVS8()
        Me.cboPartner = New ELComboVS8()
        Me.txtNaziv = New ELTextVS8()
        Me.txtLink = New ELTextVS8()
        Me.txtDatumMaila = New ELTextVS8()
        Me.txtProtokol = New ELTextVS8()
        Me.txtRBR = New ELTextVS8()
        Me.cboTip = New ELComboVS8()
        Me.cboProject = New ELComboVS8()
        Me.txtEFU_PO = New ELTextVS8()
        Me.txtEFU_BB = New ELTextVS8()
        Me.txtEF3_PO = New ELTextVS8()
        Me.txtEF3_BB = New ELTextVS8()
        Me.cboEF31_Sufinansiranje = New ELComboVS8()
        Me.txtEF31_PO = New ELTextVS8()
        Me.txtEF31_BB = New ELTextVS8()
        Me.txtEF28_BB = New ELTextVS8()
        Me.txtEF28_PO = New ELTextVS8()
        Me.txtEF27_BB = New ELTextVS8()
        Me.txtEF27_PO = New ELTextVS8()
        Me.txtEF26_BB = New ELTextVS8()
        Me.txtEF26_PO = New ELTextVS8()
        Me.cboEF25_Stepen = New ELComboVS8()
        Me.txtEF25_PO = New ELTextVS8()
        Me.txtEF25_BB = New ELTextVS8()
        Me.txtEF24_BB = New ELTextVS8()
        Me.txtEF24_PO = New ELTextVS8()
        Me.txtEF11_PO = New ELTextVS8()
        Me.cboEF11_Adekvatnost = New ELComboVS8()
        Me.txtEF11_BB = New ELTextVS8()
        Me.txtEF1_PO = New ELTextVS8()
        Me.txtEF1_BB = New ELTextVS8()
        Me.cboEF12_Namjena = New ELComboVS8()
        Me.txtEF12_PO = New ELTextVS8()
        Me.txtEF12_BB = New ELTextVS8()
        Me.cboEF1A_PovrsinaDaNe = New ELComboVS8()
        Me.txtEF23_BB = New ELTextVS8()
        Me.cboEF1B_VlasnistvoDaNe = New ELComboVS8()
        Me.txtEF23_PO = New ELTextVS8()
        Me.txtEF1A_PO = New ELTextVS8()
        Me.txtEF1A_BB = New ELTextVS8()
        Me.txtEF1B_PO = New ELTextVS8()
        Me.txtEF1B_BB = New ELTextVS8()
        Me.txtEF2_PO = New ELTextVS8()
        Me.txtEF22_BB = New ELTextVS8()
        Me.txtEF2_BB = New ELTextVS8()
        Me.txtEF22_PO = New ELTextVS8()
        Me.cboEF21_Primjenjenost = New ELComboVS8()
        Me.txtEF21_PO = New ELTextVS8()
        Me.txtEF21_BB = New ELTextVS8()
        Me.txtJR5_PO = New ELTextVS8()
        Me.txtJR5_BB = New ELTextVS8()
        Me.txtJR51_PO = New ELTextVS8()
        Me.cboJR51_Spremnost = New ELComboVS8()
        Me.txtJR51_BB = New ELTextVS8()
        Me.txtJR4_PO = New ELTextVS8()
        Me.txtJR4_BB = New ELTextVS8()
        Me.txtJR41_PO = New ELTextVS8()
        Me.cboJR41_PrimjenjenaRasvjeta = New ELComboVS8()
        Me.txtJR41_BB = New ELTextVS8()
        Me.txtJRU_PO = New ELTextVS8()
        Me.txtJRU_BB = New ELTextVS8()
        Me.txtJR3_PO = New ELTextVS8()
        Me.txtJR3_BB = New ELTextVS8()
        Me.txtJR31_PO = New ELTextVS8()
        Me.cboJR31_OcekivaniVijek = New ELComboVS8()
        Me.txtJR31_BB = New ELTextVS8()
        Me.txtJR21_BB = New ELTextVS8()
        Me.txtJR21_PO = New ELTextVS8()
        Me.txtJR2_PO = New ELTextVS8()
        Me.txtJR2_BB = New ELTextVS8()
        Me.txtJR12_BB = New ELTextVS8()
        Me.txtJR12_PO = New ELTextVS8()
        Me.txtJR11_PO = New ELTextVS8()
        Me.cboJR11_Adekvatnost = New ELComboVS8()
        Me.txtJR11_BB = New ELTextVS8()
        Me.txtJR1_PO = New ELTextVS8()
        Me.txtJR1_BB = New ELTextVS8()
        Me.PN.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PN
        '
        Me.PN.Controls.Add(Me.TabPage1)
        Me.PN.Controls.Add(Me.TabPage2)
        Me.PN.Controls.Add(Me.TabPage3)
        Me.PN.Location = New System.Drawing.Point(12, 12)
        Me.PN.Name = "PN"
        Me.PN.SelectedIndex = 0
        Me.PN.Size = New System.Drawing.Size(978, 624)
        Me.PN.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.cmdLinkDeleteObrazac2)
        Me.TabPage1.Controls.Add(Me.cmdLink2)
        Me.TabPage1.Controls.Add(Me.txtLink2)
        Me.TabPage1.Controls.Add(Me.txtPrijedlogDirektora)
        Me.TabPage1.Controls.Add(Me.txtUcesceKorisnika)
        Me.TabPage1.Controls.Add(Me.txtPeriodPovrata)
        Me.TabPage1.Controls.Add(Me.txtPredvidjenaUsteda)
        Me.TabPage1.Controls.Add(Me.txtVrijednostProjekta)
        Me.TabPage1.Controls.Add(Me.lblEmisijaCO2)
        Me.TabPage1.Controls.Add(Me.lblPotrosnjaElEnergije)
        Me.TabPage1.Controls.Add(Me.lblTroskoviElEnergije)
        Me.TabPage1.Controls.Add(Me.txtEmisijaCO2)
        Me.TabPage1.Controls.Add(Me.txtPotrosnjaElEnergije)
        Me.TabPage1.Controls.Add(Me.txtTroskoviElEnergije)
        Me.TabPage1.Controls.Add(Me.cboTipVlasnistvaJR)
        Me.TabPage1.Controls.Add(Me.cboOpskrbljivac)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.cboEvaluacijaID)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtKratakOpis)
        Me.TabPage1.Controls.Add(Me.lblGodinaPoslje)
        Me.TabPage1.Controls.Add(Me.txtGodinaPoslje)
        Me.TabPage1.Controls.Add(Me.lblGodinaIzgradnje)
        Me.TabPage1.Controls.Add(Me.txtGodinaIzgradnje)
        Me.TabPage1.Controls.Add(Me.lblTipVlasnistva)
        Me.TabPage1.Controls.Add(Me.cboTipVlasnistva)
        Me.TabPage1.Controls.Add(Me.lblSpratnost)
        Me.TabPage1.Controls.Add(Me.lblPovrsina)
        Me.TabPage1.Controls.Add(Me.txtSpratnost)
        Me.TabPage1.Controls.Add(Me.txtPovrsina)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtEMail)
        Me.TabPage1.Controls.Add(Me.txtFax)
        Me.TabPage1.Controls.Add(Me.txtTel)
        Me.TabPage1.Controls.Add(Me.txtKontakt)
        Me.TabPage1.Controls.Add(Me.lblGrad)
        Me.TabPage1.Controls.Add(Me.cboGrad)
        Me.TabPage1.Controls.Add(Me.lblPartner)
        Me.TabPage1.Controls.Add(Me.cboPartner)
        Me.TabPage1.Controls.Add(Me.txtNaziv)
        Me.TabPage1.Controls.Add(Me.lblNaziv)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.cmdLinkDelete2)
        Me.TabPage1.Controls.Add(Me.cmdLinkDozvole2)
        Me.TabPage1.Controls.Add(Me.txtLink)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtDatumMaila)
        Me.TabPage1.Controls.Add(Me.lblProtokol)
        Me.TabPage1.Controls.Add(Me.txtProtokol)
        Me.TabPage1.Controls.Add(Me.lblRBR)
        Me.TabPage1.Controls.Add(Me.txtRBR)
        Me.TabPage1.Controls.Add(Me.lblTip)
        Me.TabPage1.Controls.Add(Me.cboTip)
        Me.TabPage1.Controls.Add(Me.lblID)
        Me.TabPage1.Controls.Add(Me.lblProject)
        Me.TabPage1.Controls.Add(Me.cboProject)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(970, 598)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Osnovni Podaci"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(573, 248)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(99, 13)
        Me.Label47.TabIndex = 162
        Me.Label47.Text = "Prijedlog Direktora:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(573, 221)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 13)
        Me.Label46.TabIndex = 161
        Me.Label46.Text = "Učešće Korisnika:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(573, 194)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(82, 13)
        Me.Label45.TabIndex = 160
        Me.Label45.Text = "Period Povrata:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(573, 166)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(102, 13)
        Me.Label44.TabIndex = 159
        Me.Label44.Text = "Predviđena Ušteda:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(573, 139)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(102, 13)
        Me.Label43.TabIndex = 158
        Me.Label43.Text = "Vrijednost Projekta:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(573, 275)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(88, 13)
        Me.Label42.TabIndex = 157
        Me.Label42.Text = "Obrazac Uštede:"
        '
        'cmdLinkDeleteObrazac2
        '
        Me.cmdLinkDeleteObrazac2.Location = New System.Drawing.Point(939, 270)
        Me.cmdLinkDeleteObrazac2.Name = "cmdLinkDeleteObrazac2"
        Me.cmdLinkDeleteObrazac2.Size = New System.Drawing.Size(25, 23)
        Me.cmdLinkDeleteObrazac2.TabIndex = 156
        Me.cmdLinkDeleteObrazac2.Text = "X"
        Me.cmdLinkDeleteObrazac2.UseVisualStyleBackColor = True
        '
        'cmdLink2
        '
        Me.cmdLink2.Location = New System.Drawing.Point(909, 270)
        Me.cmdLink2.Name = "cmdLink2"
        Me.cmdLink2.Size = New System.Drawing.Size(25, 23)
        Me.cmdLink2.TabIndex = 155
        Me.cmdLink2.Text = ">"
        Me.cmdLink2.UseVisualStyleBackColor = True
        '
        'lblEmisijaCO2
        '
        Me.lblEmisijaCO2.AutoSize = True
        Me.lblEmisijaCO2.Location = New System.Drawing.Point(573, 90)
        Me.lblEmisijaCO2.Name = "lblEmisijaCO2"
        Me.lblEmisijaCO2.Size = New System.Drawing.Size(104, 13)
        Me.lblEmisijaCO2.TabIndex = 148
        Me.lblEmisijaCO2.Text = "Emisija CO2 (t/god):"
        '
        'lblPotrosnjaElEnergije
        '
        Me.lblPotrosnjaElEnergije.AutoSize = True
        Me.lblPotrosnjaElEnergije.Location = New System.Drawing.Point(573, 63)
        Me.lblPotrosnjaElEnergije.Name = "lblPotrosnjaElEnergije"
        Me.lblPotrosnjaElEnergije.Size = New System.Drawing.Size(146, 13)
        Me.lblPotrosnjaElEnergije.TabIndex = 147
        Me.lblPotrosnjaElEnergije.Text = "Potrošnja el. energije (kWh):"
        '
        'lblTroskoviElEnergije
        '
        Me.lblTroskoviElEnergije.AutoSize = True
        Me.lblTroskoviElEnergije.Location = New System.Drawing.Point(573, 36)
        Me.lblTroskoviElEnergije.Name = "lblTroskoviElEnergije"
        Me.lblTroskoviElEnergije.Size = New System.Drawing.Size(155, 13)
        Me.lblTroskoviElEnergije.TabIndex = 146
        Me.lblTroskoviElEnergije.Text = "Troškovi el. energije (KM/god):"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(573, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 13)
        Me.Label19.TabIndex = 143
        Me.Label19.Text = "Evaluacija:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(69, 519)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 13)
        Me.Label12.TabIndex = 139
        Me.Label12.Text = "Kratak Opis Radova:"
        '
        'lblGodinaPoslje
        '
        Me.lblGodinaPoslje.AutoSize = True
        Me.lblGodinaPoslje.Location = New System.Drawing.Point(69, 495)
        Me.lblGodinaPoslje.Name = "lblGodinaPoslje"
        Me.lblGodinaPoslje.Size = New System.Drawing.Size(148, 13)
        Me.lblGodinaPoslje.TabIndex = 137
        Me.lblGodinaPoslje.Text = "Godina Poslje Rekonstrukcije:"
        '
        'lblGodinaIzgradnje
        '
        Me.lblGodinaIzgradnje.AutoSize = True
        Me.lblGodinaIzgradnje.Location = New System.Drawing.Point(69, 468)
        Me.lblGodinaIzgradnje.Name = "lblGodinaIzgradnje"
        Me.lblGodinaIzgradnje.Size = New System.Drawing.Size(93, 13)
        Me.lblGodinaIzgradnje.TabIndex = 135
        Me.lblGodinaIzgradnje.Text = "Godina Izgradnje:"
        '
        'lblTipVlasnistva
        '
        Me.lblTipVlasnistva.AutoSize = True
        Me.lblTipVlasnistva.Location = New System.Drawing.Point(69, 441)
        Me.lblTipVlasnistva.Name = "lblTipVlasnistva"
        Me.lblTipVlasnistva.Size = New System.Drawing.Size(76, 13)
        Me.lblTipVlasnistva.TabIndex = 133
        Me.lblTipVlasnistva.Text = "Tip Vlasništva:"
        '
        'lblSpratnost
        '
        Me.lblSpratnost.AutoSize = True
        Me.lblSpratnost.Location = New System.Drawing.Point(69, 414)
        Me.lblSpratnost.Name = "lblSpratnost"
        Me.lblSpratnost.Size = New System.Drawing.Size(58, 13)
        Me.lblSpratnost.TabIndex = 131
        Me.lblSpratnost.Text = "Spratnost:"
        '
        'lblPovrsina
        '
        Me.lblPovrsina.AutoSize = True
        Me.lblPovrsina.Location = New System.Drawing.Point(69, 387)
        Me.lblPovrsina.Name = "lblPovrsina"
        Me.lblPovrsina.Size = New System.Drawing.Size(77, 13)
        Me.lblPovrsina.TabIndex = 130
        Me.lblPovrsina.Text = "Površina (m2):"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(69, 348)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "eMail:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(69, 321)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "Fax:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(69, 294)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 125
        Me.Label4.Text = "Tel:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(69, 267)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "Kontakt:"
        '
        'lblGrad
        '
        Me.lblGrad.AutoSize = True
        Me.lblGrad.Location = New System.Drawing.Point(69, 226)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(34, 13)
        Me.lblGrad.TabIndex = 119
        Me.lblGrad.Text = "Grad:"
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(69, 199)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(47, 13)
        Me.lblPartner.TabIndex = 117
        Me.lblPartner.Text = "Partner:"
        '
        'lblNaziv
        '
        Me.lblNaziv.AutoSize = True
        Me.lblNaziv.Location = New System.Drawing.Point(69, 172)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(37, 13)
        Me.lblNaziv.TabIndex = 115
        Me.lblNaziv.Text = "Naziv:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(69, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "Link:"
        '
        'cmdLinkDelete2
        '
        Me.cmdLinkDelete2.Location = New System.Drawing.Point(426, 139)
        Me.cmdLinkDelete2.Name = "cmdLinkDelete2"
        Me.cmdLinkDelete2.Size = New System.Drawing.Size(25, 23)
        Me.cmdLinkDelete2.TabIndex = 112
        Me.cmdLinkDelete2.Text = "X"
        Me.cmdLinkDelete2.UseVisualStyleBackColor = True
        '
        'cmdLinkDozvole2
        '
        Me.cmdLinkDozvole2.Location = New System.Drawing.Point(396, 139)
        Me.cmdLinkDozvole2.Name = "cmdLinkDozvole2"
        Me.cmdLinkDozvole2.Size = New System.Drawing.Size(25, 23)
        Me.cmdLinkDozvole2.TabIndex = 111
        Me.cmdLinkDozvole2.Text = ">"
        Me.cmdLinkDozvole2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(69, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Datum eMail:"
        '
        'lblProtokol
        '
        Me.lblProtokol.AutoSize = True
        Me.lblProtokol.Location = New System.Drawing.Point(69, 90)
        Me.lblProtokol.Name = "lblProtokol"
        Me.lblProtokol.Size = New System.Drawing.Size(78, 13)
        Me.lblProtokol.TabIndex = 17
        Me.lblProtokol.Text = "Broj Protokola:"
        '
        'lblRBR
        '
        Me.lblRBR.AutoSize = True
        Me.lblRBR.Location = New System.Drawing.Point(69, 63)
        Me.lblRBR.Name = "lblRBR"
        Me.lblRBR.Size = New System.Drawing.Size(72, 13)
        Me.lblRBR.TabIndex = 15
        Me.lblRBR.Text = "Program-Rbr:"
        '
        'lblTip
        '
        Me.lblTip.AutoSize = True
        Me.lblTip.Location = New System.Drawing.Point(69, 36)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(25, 13)
        Me.lblTip.TabIndex = 13
        Me.lblTip.Text = "Tip:"
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(457, 6)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(86, 19)
        Me.lblID.TabIndex = 11
        Me.lblID.Text = "lblID"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(69, 9)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 4
        Me.lblProject.Text = "Projekat:"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.txtNapomena)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.chkEF28_05)
        Me.TabPage2.Controls.Add(Me.chkEF28_06)
        Me.TabPage2.Controls.Add(Me.chkEF28_07)
        Me.TabPage2.Controls.Add(Me.chkEF28_08)
        Me.TabPage2.Controls.Add(Me.chkEF28_09)
        Me.TabPage2.Controls.Add(Me.chkEF28_10)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.chkEF27_05)
        Me.TabPage2.Controls.Add(Me.chkEF27_06)
        Me.TabPage2.Controls.Add(Me.chkEF27_07)
        Me.TabPage2.Controls.Add(Me.chkEF27_08)
        Me.TabPage2.Controls.Add(Me.chkEF27_09)
        Me.TabPage2.Controls.Add(Me.chkEF27_10)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.chkEF26_05)
        Me.TabPage2.Controls.Add(Me.chkEF26_06)
        Me.TabPage2.Controls.Add(Me.chkEF26_07)
        Me.TabPage2.Controls.Add(Me.chkEF26_08)
        Me.TabPage2.Controls.Add(Me.chkEF26_09)
        Me.TabPage2.Controls.Add(Me.chkEF26_10)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.chkEF24_05)
        Me.TabPage2.Controls.Add(Me.chkEF24_06)
        Me.TabPage2.Controls.Add(Me.chkEF24_07)
        Me.TabPage2.Controls.Add(Me.chkEF24_08)
        Me.TabPage2.Controls.Add(Me.chkEF24_09)
        Me.TabPage2.Controls.Add(Me.chkEF24_10)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.chkEF23_05)
        Me.TabPage2.Controls.Add(Me.chkEF23_06)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.chkEF23_07)
        Me.TabPage2.Controls.Add(Me.chkEF23_08)
        Me.TabPage2.Controls.Add(Me.chkEF23_09)
        Me.TabPage2.Controls.Add(Me.chkEF23_10)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.chkEF22_05)
        Me.TabPage2.Controls.Add(Me.chkEF22_06)
        Me.TabPage2.Controls.Add(Me.chkEF22_07)
        Me.TabPage2.Controls.Add(Me.chkEF22_08)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.chkEF22_09)
        Me.TabPage2.Controls.Add(Me.chkEF22_10)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txtEFU_PO)
        Me.TabPage2.Controls.Add(Me.txtEFU_BB)
        Me.TabPage2.Controls.Add(Me.txtEF3_PO)
        Me.TabPage2.Controls.Add(Me.txtEF3_BB)
        Me.TabPage2.Controls.Add(Me.cboEF31_Sufinansiranje)
        Me.TabPage2.Controls.Add(Me.txtEF31_PO)
        Me.TabPage2.Controls.Add(Me.txtEF31_BB)
        Me.TabPage2.Controls.Add(Me.txtEF28_BB)
        Me.TabPage2.Controls.Add(Me.txtEF28_PO)
        Me.TabPage2.Controls.Add(Me.txtEF27_BB)
        Me.TabPage2.Controls.Add(Me.txtEF27_PO)
        Me.TabPage2.Controls.Add(Me.txtEF26_BB)
        Me.TabPage2.Controls.Add(Me.txtEF26_PO)
        Me.TabPage2.Controls.Add(Me.cboEF25_Stepen)
        Me.TabPage2.Controls.Add(Me.txtEF25_PO)
        Me.TabPage2.Controls.Add(Me.txtEF25_BB)
        Me.TabPage2.Controls.Add(Me.txtEF24_BB)
        Me.TabPage2.Controls.Add(Me.txtEF24_PO)
        Me.TabPage2.Controls.Add(Me.txtEF11_PO)
        Me.TabPage2.Controls.Add(Me.cboEF11_Adekvatnost)
        Me.TabPage2.Controls.Add(Me.txtEF11_BB)
        Me.TabPage2.Controls.Add(Me.txtEF1_PO)
        Me.TabPage2.Controls.Add(Me.txtEF1_BB)
        Me.TabPage2.Controls.Add(Me.cboEF12_Namjena)
        Me.TabPage2.Controls.Add(Me.txtEF12_PO)
        Me.TabPage2.Controls.Add(Me.txtEF12_BB)
        Me.TabPage2.Controls.Add(Me.cboEF1A_PovrsinaDaNe)
        Me.TabPage2.Controls.Add(Me.txtEF23_BB)
        Me.TabPage2.Controls.Add(Me.cboEF1B_VlasnistvoDaNe)
        Me.TabPage2.Controls.Add(Me.txtEF23_PO)
        Me.TabPage2.Controls.Add(Me.txtEF1A_PO)
        Me.TabPage2.Controls.Add(Me.txtEF1A_BB)
        Me.TabPage2.Controls.Add(Me.txtEF1B_PO)
        Me.TabPage2.Controls.Add(Me.txtEF1B_BB)
        Me.TabPage2.Controls.Add(Me.txtEF2_PO)
        Me.TabPage2.Controls.Add(Me.txtEF22_BB)
        Me.TabPage2.Controls.Add(Me.txtEF2_BB)
        Me.TabPage2.Controls.Add(Me.txtEF22_PO)
        Me.TabPage2.Controls.Add(Me.cboEF21_Primjenjenost)
        Me.TabPage2.Controls.Add(Me.txtEF21_PO)
        Me.TabPage2.Controls.Add(Me.txtEF21_BB)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(970, 598)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Nestambeni Objekti"
        '
        'txtNapomena
        '
        Me.txtNapomena.Location = New System.Drawing.Point(20, 1482)
        Me.txtNapomena.MaxLength = 4000
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNapomena.Size = New System.Drawing.Size(921, 206)
        Me.txtNapomena.TabIndex = 121
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.Location = New System.Drawing.Point(17, 1434)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 13)
        Me.Label33.TabIndex = 118
        Me.Label33.Text = "UKUPNO"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.Location = New System.Drawing.Point(17, 1358)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(91, 13)
        Me.Label32.TabIndex = 115
        Me.Label32.Text = "3. OSTALO (20)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(30, 1386)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(237, 13)
        Me.Label31.TabIndex = 114
        Me.Label31.Text = "3.1. Spremnost za učešće u sufinansiranju (20):"
        '
        'chkEF28_05
        '
        Me.chkEF28_05.Location = New System.Drawing.Point(73, 1306)
        Me.chkEF28_05.Name = "chkEF28_05"
        Me.chkEF28_05.Size = New System.Drawing.Size(698, 17)
        Me.chkEF28_05.TabIndex = 110
        Me.chkEF28_05.Tag = "0,5"
        Me.chkEF28_05.Text = "0,5 - LED rasvjeta ili kombinacija različitih vrsta sa učešćem LED najmanje 70%"
        Me.chkEF28_05.UseVisualStyleBackColor = True
        '
        'chkEF28_06
        '
        Me.chkEF28_06.Location = New System.Drawing.Point(73, 1283)
        Me.chkEF28_06.Name = "chkEF28_06"
        Me.chkEF28_06.Size = New System.Drawing.Size(698, 17)
        Me.chkEF28_06.TabIndex = 109
        Me.chkEF28_06.Tag = "0,6"
        Me.chkEF28_06.Text = "0,6 - Fluoroscentne cijevi ili kombinacija različitih vrsta sa učešćem dluoroscen" & _
    "tne cijevi najmanje 70%"
        Me.chkEF28_06.UseVisualStyleBackColor = True
        '
        'chkEF28_07
        '
        Me.chkEF28_07.Location = New System.Drawing.Point(73, 1260)
        Me.chkEF28_07.Name = "chkEF28_07"
        Me.chkEF28_07.Size = New System.Drawing.Size(698, 17)
        Me.chkEF28_07.TabIndex = 108
        Me.chkEF28_07.Tag = "0,7"
        Me.chkEF28_07.Text = "0,7 - CFL sijalice ili kombinacija različitih vrsta sa učešćem CFL sijalica najma" & _
    "nje 70%"
        Me.chkEF28_07.UseVisualStyleBackColor = True
        '
        'chkEF28_08
        '
        Me.chkEF28_08.Location = New System.Drawing.Point(73, 1237)
        Me.chkEF28_08.Name = "chkEF28_08"
        Me.chkEF28_08.Size = New System.Drawing.Size(698, 17)
        Me.chkEF28_08.TabIndex = 107
        Me.chkEF28_08.Tag = "0,8"
        Me.chkEF28_08.Text = "0,8 - Halogone sijalise ili kombinacija različitih vrsta sa učešćem halogenih naj" & _
    "manje 70%"
        Me.chkEF28_08.UseVisualStyleBackColor = True
        '
        'chkEF28_09
        '
        Me.chkEF28_09.Location = New System.Drawing.Point(73, 1214)
        Me.chkEF28_09.Name = "chkEF28_09"
        Me.chkEF28_09.Size = New System.Drawing.Size(698, 17)
        Me.chkEF28_09.TabIndex = 106
        Me.chkEF28_09.Tag = "0,9"
        Me.chkEF28_09.Text = "0,9 - Kombinacija više vrta rasvjetnih tijela sa učešćem sijalica sa žarnom niti " & _
    "najmanje 70%"
        Me.chkEF28_09.UseVisualStyleBackColor = True
        '
        'chkEF28_10
        '
        Me.chkEF28_10.Location = New System.Drawing.Point(73, 1191)
        Me.chkEF28_10.Name = "chkEF28_10"
        Me.chkEF28_10.Size = New System.Drawing.Size(698, 17)
        Me.chkEF28_10.TabIndex = 105
        Me.chkEF28_10.Tag = "1,0"
        Me.chkEF28_10.Text = "1,0 - Sijalice sa žarnom niti"
        Me.chkEF28_10.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(36, 1169)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 13)
        Me.Label30.TabIndex = 102
        Me.Label30.Text = "2.8. Primjenjena rasvjeta (5):"
        '
        'chkEF27_05
        '
        Me.chkEF27_05.Location = New System.Drawing.Point(73, 1131)
        Me.chkEF27_05.Name = "chkEF27_05"
        Me.chkEF27_05.Size = New System.Drawing.Size(698, 17)
        Me.chkEF27_05.TabIndex = 101
        Me.chkEF27_05.Tag = "0,5"
        Me.chkEF27_05.Text = "0,5 - Ventilacija sa rekuperacijom toplote"
        Me.chkEF27_05.UseVisualStyleBackColor = True
        '
        'chkEF27_06
        '
        Me.chkEF27_06.Location = New System.Drawing.Point(73, 1108)
        Me.chkEF27_06.Name = "chkEF27_06"
        Me.chkEF27_06.Size = New System.Drawing.Size(698, 17)
        Me.chkEF27_06.TabIndex = 100
        Me.chkEF27_06.Tag = "0,6"
        Me.chkEF27_06.Text = "0,6 - Puno kondicioniranje zraka"
        Me.chkEF27_06.UseVisualStyleBackColor = True
        '
        'chkEF27_07
        '
        Me.chkEF27_07.Location = New System.Drawing.Point(73, 1085)
        Me.chkEF27_07.Name = "chkEF27_07"
        Me.chkEF27_07.Size = New System.Drawing.Size(698, 17)
        Me.chkEF27_07.TabIndex = 99
        Me.chkEF27_07.Tag = "0,7"
        Me.chkEF27_07.Text = "0,7 - Djelimično kondicioniranje zraka"
        Me.chkEF27_07.UseVisualStyleBackColor = True
        '
        'chkEF27_08
        '
        Me.chkEF27_08.Location = New System.Drawing.Point(73, 1062)
        Me.chkEF27_08.Name = "chkEF27_08"
        Me.chkEF27_08.Size = New System.Drawing.Size(698, 17)
        Me.chkEF27_08.TabIndex = 98
        Me.chkEF27_08.Tag = "0,8"
        Me.chkEF27_08.Text = "0,8 - Split sistemi"
        Me.chkEF27_08.UseVisualStyleBackColor = True
        '
        'chkEF27_09
        '
        Me.chkEF27_09.Location = New System.Drawing.Point(73, 1039)
        Me.chkEF27_09.Name = "chkEF27_09"
        Me.chkEF27_09.Size = New System.Drawing.Size(698, 17)
        Me.chkEF27_09.TabIndex = 97
        Me.chkEF27_09.Tag = "0,9"
        Me.chkEF27_09.Text = "0,9 - Prirodno provjetravanje"
        Me.chkEF27_09.UseVisualStyleBackColor = True
        '
        'chkEF27_10
        '
        Me.chkEF27_10.Location = New System.Drawing.Point(73, 1016)
        Me.chkEF27_10.Name = "chkEF27_10"
        Me.chkEF27_10.Size = New System.Drawing.Size(698, 17)
        Me.chkEF27_10.TabIndex = 96
        Me.chkEF27_10.Tag = "1,0"
        Me.chkEF27_10.Text = "1,0 - Odsisna ventilacija"
        Me.chkEF27_10.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(36, 994)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(245, 13)
        Me.Label29.TabIndex = 93
        Me.Label29.Text = "2.7. Sistem hlađenja, ventilacije i klimatizacije (5):"
        '
        'chkEF26_05
        '
        Me.chkEF26_05.Location = New System.Drawing.Point(79, 958)
        Me.chkEF26_05.Name = "chkEF26_05"
        Me.chkEF26_05.Size = New System.Drawing.Size(698, 17)
        Me.chkEF26_05.TabIndex = 92
        Me.chkEF26_05.Tag = "0,5"
        Me.chkEF26_05.Text = "0,5 - Drugo"
        Me.chkEF26_05.UseVisualStyleBackColor = True
        '
        'chkEF26_06
        '
        Me.chkEF26_06.Location = New System.Drawing.Point(79, 935)
        Me.chkEF26_06.Name = "chkEF26_06"
        Me.chkEF26_06.Size = New System.Drawing.Size(698, 17)
        Me.chkEF26_06.TabIndex = 91
        Me.chkEF26_06.Tag = "0,6"
        Me.chkEF26_06.Text = "0,6 - Solarni i toplovodni sistemi"
        Me.chkEF26_06.UseVisualStyleBackColor = True
        '
        'chkEF26_07
        '
        Me.chkEF26_07.Location = New System.Drawing.Point(79, 912)
        Me.chkEF26_07.Name = "chkEF26_07"
        Me.chkEF26_07.Size = New System.Drawing.Size(698, 17)
        Me.chkEF26_07.TabIndex = 90
        Me.chkEF26_07.Tag = "0,7"
        Me.chkEF26_07.Text = "0,7 - Kotlovnica"
        Me.chkEF26_07.UseVisualStyleBackColor = True
        '
        'chkEF26_08
        '
        Me.chkEF26_08.Location = New System.Drawing.Point(79, 889)
        Me.chkEF26_08.Name = "chkEF26_08"
        Me.chkEF26_08.Size = New System.Drawing.Size(698, 17)
        Me.chkEF26_08.TabIndex = 89
        Me.chkEF26_08.Tag = "0,8"
        Me.chkEF26_08.Text = "0,8 - Daljinsko grijanje"
        Me.chkEF26_08.UseVisualStyleBackColor = True
        '
        'chkEF26_09
        '
        Me.chkEF26_09.Location = New System.Drawing.Point(79, 866)
        Me.chkEF26_09.Name = "chkEF26_09"
        Me.chkEF26_09.Size = New System.Drawing.Size(698, 17)
        Me.chkEF26_09.TabIndex = 88
        Me.chkEF26_09.Tag = "0,9"
        Me.chkEF26_09.Text = "0,9 - Pojedinačni bojleri"
        Me.chkEF26_09.UseVisualStyleBackColor = True
        '
        'chkEF26_10
        '
        Me.chkEF26_10.Location = New System.Drawing.Point(79, 843)
        Me.chkEF26_10.Name = "chkEF26_10"
        Me.chkEF26_10.Size = New System.Drawing.Size(698, 17)
        Me.chkEF26_10.TabIndex = 87
        Me.chkEF26_10.Tag = "1,0"
        Me.chkEF26_10.Text = "1,0 - protočni bojleri"
        Me.chkEF26_10.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(36, 821)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(231, 13)
        Me.Label28.TabIndex = 84
        Me.Label28.Text = "2.6. Način pripreme potrošnje tople vode (10):"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(36, 784)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(248, 13)
        Me.Label27.TabIndex = 83
        Me.Label27.Text = "2.5. Stepen efikasnosti kotlova u korelaciji... (10):"
        '
        'chkEF24_05
        '
        Me.chkEF24_05.Location = New System.Drawing.Point(79, 741)
        Me.chkEF24_05.Name = "chkEF24_05"
        Me.chkEF24_05.Size = New System.Drawing.Size(698, 17)
        Me.chkEF24_05.TabIndex = 78
        Me.chkEF24_05.Tag = "0,5"
        Me.chkEF24_05.Text = "0,5 - Drugo"
        Me.chkEF24_05.UseVisualStyleBackColor = True
        '
        'chkEF24_06
        '
        Me.chkEF24_06.Location = New System.Drawing.Point(79, 718)
        Me.chkEF24_06.Name = "chkEF24_06"
        Me.chkEF24_06.Size = New System.Drawing.Size(698, 17)
        Me.chkEF24_06.TabIndex = 77
        Me.chkEF24_06.Tag = "0,6"
        Me.chkEF24_06.Text = "0,6 - Pojedinačni peći"
        Me.chkEF24_06.UseVisualStyleBackColor = True
        '
        'chkEF24_07
        '
        Me.chkEF24_07.Location = New System.Drawing.Point(79, 695)
        Me.chkEF24_07.Name = "chkEF24_07"
        Me.chkEF24_07.Size = New System.Drawing.Size(698, 17)
        Me.chkEF24_07.TabIndex = 76
        Me.chkEF24_07.Tag = "0,7"
        Me.chkEF24_07.Text = "0,7 - Centralno etažno grijanje"
        Me.chkEF24_07.UseVisualStyleBackColor = True
        '
        'chkEF24_08
        '
        Me.chkEF24_08.Location = New System.Drawing.Point(79, 672)
        Me.chkEF24_08.Name = "chkEF24_08"
        Me.chkEF24_08.Size = New System.Drawing.Size(698, 17)
        Me.chkEF24_08.TabIndex = 75
        Me.chkEF24_08.Tag = "0,8"
        Me.chkEF24_08.Text = "0,8 - Daljinsko grijanje/toplana"
        Me.chkEF24_08.UseVisualStyleBackColor = True
        '
        'chkEF24_09
        '
        Me.chkEF24_09.Location = New System.Drawing.Point(79, 649)
        Me.chkEF24_09.Name = "chkEF24_09"
        Me.chkEF24_09.Size = New System.Drawing.Size(698, 17)
        Me.chkEF24_09.TabIndex = 74
        Me.chkEF24_09.Tag = "0,9"
        Me.chkEF24_09.Text = "0,9 - Centralno grijanje/vlastita kotlovnica kojom se zagrijava i neki drugi obj" & _
    "ekat"
        Me.chkEF24_09.UseVisualStyleBackColor = True
        '
        'chkEF24_10
        '
        Me.chkEF24_10.Location = New System.Drawing.Point(79, 626)
        Me.chkEF24_10.Name = "chkEF24_10"
        Me.chkEF24_10.Size = New System.Drawing.Size(698, 17)
        Me.chkEF24_10.TabIndex = 73
        Me.chkEF24_10.Tag = "1,0"
        Me.chkEF24_10.Text = "1,0 - Centralno grijanje/vlastita kotlovnica samo za predmetni objekat"
        Me.chkEF24_10.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(36, 604)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(166, 13)
        Me.Label25.TabIndex = 70
        Me.Label25.Text = "2.4. Način grijanja prostora (10):"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(776, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 32)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Prosječna Ocjena"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(36, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(241, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "1.1. Nivo/adekvatnost popunjenosti upitnika (5):"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(880, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 32)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Broj Bodova"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(24, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "1. OPĆE (10)"
        '
        'chkEF23_05
        '
        Me.chkEF23_05.Location = New System.Drawing.Point(79, 564)
        Me.chkEF23_05.Name = "chkEF23_05"
        Me.chkEF23_05.Size = New System.Drawing.Size(698, 17)
        Me.chkEF23_05.TabIndex = 59
        Me.chkEF23_05.Tag = "0,5"
        Me.chkEF23_05.Text = "0,5 - Prirodni gas i biomasa"
        Me.chkEF23_05.UseVisualStyleBackColor = True
        '
        'chkEF23_06
        '
        Me.chkEF23_06.Location = New System.Drawing.Point(79, 541)
        Me.chkEF23_06.Name = "chkEF23_06"
        Me.chkEF23_06.Size = New System.Drawing.Size(698, 17)
        Me.chkEF23_06.TabIndex = 58
        Me.chkEF23_06.Tag = "0,6"
        Me.chkEF23_06.Text = "0,6 - Drvo"
        Me.chkEF23_06.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(36, 110)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 13)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "1.2. Namjena objekta (5):"
        '
        'chkEF23_07
        '
        Me.chkEF23_07.Location = New System.Drawing.Point(79, 518)
        Me.chkEF23_07.Name = "chkEF23_07"
        Me.chkEF23_07.Size = New System.Drawing.Size(698, 17)
        Me.chkEF23_07.TabIndex = 57
        Me.chkEF23_07.Tag = "0,7"
        Me.chkEF23_07.Text = "0,7 - Ugalj"
        Me.chkEF23_07.UseVisualStyleBackColor = True
        '
        'chkEF23_08
        '
        Me.chkEF23_08.Location = New System.Drawing.Point(79, 495)
        Me.chkEF23_08.Name = "chkEF23_08"
        Me.chkEF23_08.Size = New System.Drawing.Size(698, 17)
        Me.chkEF23_08.TabIndex = 56
        Me.chkEF23_08.Tag = "0,8"
        Me.chkEF23_08.Text = "0,8 - Električna energija"
        Me.chkEF23_08.UseVisualStyleBackColor = True
        '
        'chkEF23_09
        '
        Me.chkEF23_09.Location = New System.Drawing.Point(79, 472)
        Me.chkEF23_09.Name = "chkEF23_09"
        Me.chkEF23_09.Size = New System.Drawing.Size(698, 17)
        Me.chkEF23_09.TabIndex = 55
        Me.chkEF23_09.Tag = "0,9"
        Me.chkEF23_09.Text = "0,9 - Ekstra lako lož ulje"
        Me.chkEF23_09.UseVisualStyleBackColor = True
        '
        'chkEF23_10
        '
        Me.chkEF23_10.Location = New System.Drawing.Point(79, 449)
        Me.chkEF23_10.Name = "chkEF23_10"
        Me.chkEF23_10.Size = New System.Drawing.Size(698, 17)
        Me.chkEF23_10.TabIndex = 54
        Me.chkEF23_10.Tag = "1,0"
        Me.chkEF23_10.Text = "1,0 - Teško lož ulje/mazut"
        Me.chkEF23_10.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(36, 137)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(177, 13)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "1.a. Korisna površina >50 (Da/Ne):"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(36, 164)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(191, 13)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "1.b. Vlasništvo nad objektom (Da/Ne):"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(40, 428)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(177, 13)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = "2.3. Izvor energije za grijanje (10):"
        '
        'chkEF22_05
        '
        Me.chkEF22_05.Location = New System.Drawing.Point(79, 395)
        Me.chkEF22_05.Name = "chkEF22_05"
        Me.chkEF22_05.Size = New System.Drawing.Size(685, 17)
        Me.chkEF22_05.TabIndex = 50
        Me.chkEF22_05.Tag = "0,5"
        Me.chkEF22_05.Text = "0,5 - Stolarija novijeg satuma sa trostrukim low-e ostakljenjem, gasivitom ispunom" & _
    ", visoko kvalitetni drveni, PVC ili Al profili"
        Me.chkEF22_05.UseVisualStyleBackColor = True
        '
        'chkEF22_06
        '
        Me.chkEF22_06.Location = New System.Drawing.Point(79, 372)
        Me.chkEF22_06.Name = "chkEF22_06"
        Me.chkEF22_06.Size = New System.Drawing.Size(685, 17)
        Me.chkEF22_06.TabIndex = 49
        Me.chkEF22_06.Tag = "0,6"
        Me.chkEF22_06.Text = "0,6 - Stolarija novijeg datuma sa dvostrukim low-e ostakljenjem, drveni, PDV ili A" & _
    "l profili"
        Me.chkEF22_06.UseVisualStyleBackColor = True
        '
        'chkEF22_07
        '
        Me.chkEF22_07.Location = New System.Drawing.Point(79, 349)
        Me.chkEF22_07.Name = "chkEF22_07"
        Me.chkEF22_07.Size = New System.Drawing.Size(685, 17)
        Me.chkEF22_07.TabIndex = 48
        Me.chkEF22_07.Tag = "0,7"
        Me.chkEF22_07.Text = "0,7 - Stolarija izvedena uz obično dvostruko ostakljenje sa brtvljenjem, drveni, P" & _
    "VC il Al profili"
        Me.chkEF22_07.UseVisualStyleBackColor = True
        '
        'chkEF22_08
        '
        Me.chkEF22_08.Location = New System.Drawing.Point(79, 326)
        Me.chkEF22_08.Name = "chkEF22_08"
        Me.chkEF22_08.Size = New System.Drawing.Size(685, 17)
        Me.chkEF22_08.TabIndex = 47
        Me.chkEF22_08.Tag = "0,8"
        Me.chkEF22_08.Text = "0,8 - Zastarjela stolarija, dvostruko ostakljenje putem duplog krila, bez brtvlje" & _
    "nja, dotrajali profili sa značajnim ventilacionim gubicima"
        Me.chkEF22_08.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(24, 202)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(231, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "2. ENERGETSKA OBILJEŽJA OBJEKTA (70)"
        '
        'chkEF22_09
        '
        Me.chkEF22_09.Location = New System.Drawing.Point(79, 303)
        Me.chkEF22_09.Name = "chkEF22_09"
        Me.chkEF22_09.Size = New System.Drawing.Size(685, 17)
        Me.chkEF22_09.TabIndex = 46
        Me.chkEF22_09.Tag = "0,9"
        Me.chkEF22_09.Text = "0,9 - Zastarjela stolarija, dvostruko ostakljenje bez brtvljenja, dotrajali profil" & _
    "i sa značanim ventilacionim gubicima"
        Me.chkEF22_09.UseVisualStyleBackColor = True
        '
        'chkEF22_10
        '
        Me.chkEF22_10.Location = New System.Drawing.Point(79, 280)
        Me.chkEF22_10.Name = "chkEF22_10"
        Me.chkEF22_10.Size = New System.Drawing.Size(685, 17)
        Me.chkEF22_10.TabIndex = 43
        Me.chkEF22_10.Tag = "1,0"
        Me.chkEF22_10.Text = "1,0 - Izrazito zastarjeli postojeći otvori, sa jednostrukim ostakljenjem, dostarje" & _
    "lim profilima bez ikakavog brtvljenja, izrazito viskovi ventilacioni gubici"
        Me.chkEF22_10.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(36, 255)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(189, 13)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "2.2. Svojstva ugrađene stolarije (10):"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(36, 229)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(252, 13)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "2.1. Primjenjenost toplotne izolacije na fasadi (10):"
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.txtNapomenaJR)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.chkJP_21_06)
        Me.TabPage3.Controls.Add(Me.chkJP_21_07)
        Me.TabPage3.Controls.Add(Me.chkJP_21_08)
        Me.TabPage3.Controls.Add(Me.chkJP_21_09)
        Me.TabPage3.Controls.Add(Me.chkJP_21_10)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.chkJP_12_06)
        Me.TabPage3.Controls.Add(Me.chkJP_12_07)
        Me.TabPage3.Controls.Add(Me.chkJP_12_08)
        Me.TabPage3.Controls.Add(Me.chkJP_12_09)
        Me.TabPage3.Controls.Add(Me.chkJP_12_10)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.txtJR5_PO)
        Me.TabPage3.Controls.Add(Me.txtJR5_BB)
        Me.TabPage3.Controls.Add(Me.txtJR51_PO)
        Me.TabPage3.Controls.Add(Me.cboJR51_Spremnost)
        Me.TabPage3.Controls.Add(Me.txtJR51_BB)
        Me.TabPage3.Controls.Add(Me.txtJR4_PO)
        Me.TabPage3.Controls.Add(Me.txtJR4_BB)
        Me.TabPage3.Controls.Add(Me.txtJR41_PO)
        Me.TabPage3.Controls.Add(Me.cboJR41_PrimjenjenaRasvjeta)
        Me.TabPage3.Controls.Add(Me.txtJR41_BB)
        Me.TabPage3.Controls.Add(Me.txtJRU_PO)
        Me.TabPage3.Controls.Add(Me.txtJRU_BB)
        Me.TabPage3.Controls.Add(Me.txtJR3_PO)
        Me.TabPage3.Controls.Add(Me.txtJR3_BB)
        Me.TabPage3.Controls.Add(Me.txtJR31_PO)
        Me.TabPage3.Controls.Add(Me.cboJR31_OcekivaniVijek)
        Me.TabPage3.Controls.Add(Me.txtJR31_BB)
        Me.TabPage3.Controls.Add(Me.txtJR21_BB)
        Me.TabPage3.Controls.Add(Me.txtJR21_PO)
        Me.TabPage3.Controls.Add(Me.txtJR2_PO)
        Me.TabPage3.Controls.Add(Me.txtJR2_BB)
        Me.TabPage3.Controls.Add(Me.txtJR12_BB)
        Me.TabPage3.Controls.Add(Me.txtJR12_PO)
        Me.TabPage3.Controls.Add(Me.txtJR11_PO)
        Me.TabPage3.Controls.Add(Me.cboJR11_Adekvatnost)
        Me.TabPage3.Controls.Add(Me.txtJR11_BB)
        Me.TabPage3.Controls.Add(Me.txtJR1_PO)
        Me.TabPage3.Controls.Add(Me.txtJR1_BB)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(970, 598)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Javna Rasvjeta"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.Location = New System.Drawing.Point(6, 583)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(261, 13)
        Me.Label37.TabIndex = 117
        Me.Label37.Text = "5. FINANSIJSKA SPOSOBNOST KORISNIKA (10)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(18, 610)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(233, 13)
        Me.Label40.TabIndex = 113
        Me.Label40.Text = "5.1. Spremnost za učešće u sufinansiranju (10)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 508)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(221, 13)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "4. STEPEN UGROŽENOSTI OKOLIŠA (10)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 535)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 13)
        Me.Label11.TabIndex = 106
        Me.Label11.Text = "4.1. Primjenjena rasvjeta (10)"
        '
        'txtNapomenaJR
        '
        Me.txtNapomenaJR.Location = New System.Drawing.Point(9, 683)
        Me.txtNapomenaJR.MaxLength = 4000
        Me.txtNapomenaJR.Multiline = True
        Me.txtNapomenaJR.Name = "txtNapomenaJR"
        Me.txtNapomenaJR.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNapomenaJR.Size = New System.Drawing.Size(920, 190)
        Me.txtNapomenaJR.TabIndex = 120
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 652)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(52, 13)
        Me.Label41.TabIndex = 102
        Me.Label41.Text = "UKUPNO"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 431)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(329, 13)
        Me.Label39.TabIndex = 90
        Me.Label39.Text = "3. KVALITET PRIPREMLJENIH TEHNOLOŠKIH RJEŠENJA (20)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(18, 458)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(230, 13)
        Me.Label38.TabIndex = 86
        Me.Label38.Text = "3.1. Očekivani vijek trajanja postojeće JR (20)"
        '
        'chkJP_21_06
        '
        Me.chkJP_21_06.Location = New System.Drawing.Point(66, 398)
        Me.chkJP_21_06.Name = "chkJP_21_06"
        Me.chkJP_21_06.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_21_06.TabIndex = 70
        Me.chkJP_21_06.Tag = "0,6"
        Me.chkJP_21_06.Text = "0,6 - LED rasvjeta ili kombinacija različitih vrsta sa učešćem LED najmanje 70%"
        Me.chkJP_21_06.UseVisualStyleBackColor = True
        '
        'chkJP_21_07
        '
        Me.chkJP_21_07.Location = New System.Drawing.Point(66, 375)
        Me.chkJP_21_07.Name = "chkJP_21_07"
        Me.chkJP_21_07.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_21_07.TabIndex = 69
        Me.chkJP_21_07.Tag = "0,7"
        Me.chkJP_21_07.Text = "0,7 - Visokotlačne natrijeve sijalice ili kombinacija različitih vrsta rasvjetnih" & _
    " tijela sa učešćem visokotlačnih natrijevih sijalica najmanje 70%"
        Me.chkJP_21_07.UseVisualStyleBackColor = True
        '
        'chkJP_21_08
        '
        Me.chkJP_21_08.Location = New System.Drawing.Point(66, 352)
        Me.chkJP_21_08.Name = "chkJP_21_08"
        Me.chkJP_21_08.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_21_08.TabIndex = 68
        Me.chkJP_21_08.Tag = "0,8"
        Me.chkJP_21_08.Text = "0,8 - Metalhalogene sijalice ili kombinacija različitih vrsta rasvjetnih tijela s" & _
    "a učešćem metalhalogenih najmanje 70%"
        Me.chkJP_21_08.UseVisualStyleBackColor = True
        '
        'chkJP_21_09
        '
        Me.chkJP_21_09.Location = New System.Drawing.Point(66, 329)
        Me.chkJP_21_09.Name = "chkJP_21_09"
        Me.chkJP_21_09.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_21_09.TabIndex = 67
        Me.chkJP_21_09.Tag = "0,9"
        Me.chkJP_21_09.Text = "0,9 - CFL/štedne sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa u" & _
    "češćem CFL sijalica najmanje 70%"
        Me.chkJP_21_09.UseVisualStyleBackColor = True
        '
        'chkJP_21_10
        '
        Me.chkJP_21_10.Location = New System.Drawing.Point(66, 306)
        Me.chkJP_21_10.Name = "chkJP_21_10"
        Me.chkJP_21_10.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_21_10.TabIndex = 64
        Me.chkJP_21_10.Tag = "1,0"
        Me.chkJP_21_10.Text = "1,0 - Visokotlačne živine sijalice ili kombinacija više vrsta rasvjetnih tijela sa" & _
    " učešćem visokotlačnih živinih sijalica najmanje 70%"
        Me.chkJP_21_10.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 281)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(145, 13)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "2.1. Tip izvora svjetlosti (50)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 255)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(282, 13)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "2. STEPEN NEPOVOLJNOG UTICAJA NA OKOLIŠ (50)"
        '
        'chkJP_12_06
        '
        Me.chkJP_12_06.Location = New System.Drawing.Point(66, 226)
        Me.chkJP_12_06.Name = "chkJP_12_06"
        Me.chkJP_12_06.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_12_06.TabIndex = 58
        Me.chkJP_12_06.Tag = "0,6"
        Me.chkJP_12_06.Text = "0,6 - Ostalo"
        Me.chkJP_12_06.UseVisualStyleBackColor = True
        '
        'chkJP_12_07
        '
        Me.chkJP_12_07.Location = New System.Drawing.Point(66, 203)
        Me.chkJP_12_07.Name = "chkJP_12_07"
        Me.chkJP_12_07.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_12_07.TabIndex = 57
        Me.chkJP_12_07.Tag = "0,7"
        Me.chkJP_12_07.Text = "0,7 - Rasvjeta prestižnih objekata/iluminacija fasada"
        Me.chkJP_12_07.UseVisualStyleBackColor = True
        '
        'chkJP_12_08
        '
        Me.chkJP_12_08.Location = New System.Drawing.Point(66, 180)
        Me.chkJP_12_08.Name = "chkJP_12_08"
        Me.chkJP_12_08.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_12_08.TabIndex = 56
        Me.chkJP_12_08.Tag = "0,8"
        Me.chkJP_12_08.Text = "0,8 - Cestovna rasvjeta (sve kategorije osim lokalnih cesta)"
        Me.chkJP_12_08.UseVisualStyleBackColor = True
        '
        'chkJP_12_09
        '
        Me.chkJP_12_09.Location = New System.Drawing.Point(66, 157)
        Me.chkJP_12_09.Name = "chkJP_12_09"
        Me.chkJP_12_09.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_12_09.TabIndex = 55
        Me.chkJP_12_09.Tag = "0,9"
        Me.chkJP_12_09.Text = "0,9 - Urbana rasvjeta pješačkih zona/trgova/parkova"
        Me.chkJP_12_09.UseVisualStyleBackColor = True
        '
        'chkJP_12_10
        '
        Me.chkJP_12_10.Location = New System.Drawing.Point(66, 134)
        Me.chkJP_12_10.Name = "chkJP_12_10"
        Me.chkJP_12_10.Size = New System.Drawing.Size(685, 17)
        Me.chkJP_12_10.TabIndex = 52
        Me.chkJP_12_10.Tag = "1,0"
        Me.chkJP_12_10.Text = "1,0 - Cestovna rasvjeta za ceste lokalnog karaktera"
        Me.chkJP_12_10.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(191, 13)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "1.2. Namjena (Tip) javne rasvjete (5):"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.Location = New System.Drawing.Point(763, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(86, 32)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "Prosječna Ocjena"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(23, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(241, 13)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "1.1. Nivo/adekvatnost popunjenosti upitnika (5):"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.Location = New System.Drawing.Point(867, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 32)
        Me.Label35.TabIndex = 29
        Me.Label35.Text = "Broj Bodova"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.Location = New System.Drawing.Point(11, 57)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(205, 13)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "1. PRIPREMLJENOST PROJEKTA (10)"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(996, 609)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 504
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(996, 577)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 503
        Me.cmdSave.Text = "smini"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(1010, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 216
        Me.PictureBox1.TabStop = False
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        '
        'txtLink2
        '
        Me.txtLink2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtLink2.DefaultNumber = 0R
        Me.txtLink2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLink2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLink2.ForeColor = System.Drawing.Color.Blue
        Me.txtLink2.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtLink2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLink2.Location = New System.Drawing.Point(736, 272)
        Me.txtLink2.MandatoryErrorText = Nothing
        Me.txtLink2.MaxLength = 200
        Me.txtLink2.Multiline = True
        Me.txtLink2.Name = "txtLink2"
        Me.txtLink2.ReadOnly = True
        Me.txtLink2.Size = New System.Drawing.Size(167, 22)
        Me.txtLink2.TabIndex = 154
        Me.txtLink2.Tag = ""
        '
        'txtPrijedlogDirektora
        '
        Me.txtPrijedlogDirektora.BackColor = System.Drawing.Color.White
        Me.txtPrijedlogDirektora.Decimals = 2
        Me.txtPrijedlogDirektora.DefaultNumber = 0R
        Me.txtPrijedlogDirektora.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrijedlogDirektora.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtPrijedlogDirektora.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrijedlogDirektora.Location = New System.Drawing.Point(736, 245)
        Me.txtPrijedlogDirektora.MandatoryErrorText = Nothing
        Me.txtPrijedlogDirektora.MaxLength = 100
        Me.txtPrijedlogDirektora.Name = "txtPrijedlogDirektora"
        Me.txtPrijedlogDirektora.Size = New System.Drawing.Size(228, 21)
        Me.txtPrijedlogDirektora.TabIndex = 153
        Me.txtPrijedlogDirektora.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUcesceKorisnika
        '
        Me.txtUcesceKorisnika.BackColor = System.Drawing.Color.White
        Me.txtUcesceKorisnika.Decimals = 2
        Me.txtUcesceKorisnika.DefaultNumber = 0R
        Me.txtUcesceKorisnika.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUcesceKorisnika.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtUcesceKorisnika.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUcesceKorisnika.Location = New System.Drawing.Point(736, 218)
        Me.txtUcesceKorisnika.MandatoryErrorText = Nothing
        Me.txtUcesceKorisnika.MaxLength = 100
        Me.txtUcesceKorisnika.Name = "txtUcesceKorisnika"
        Me.txtUcesceKorisnika.Size = New System.Drawing.Size(228, 21)
        Me.txtUcesceKorisnika.TabIndex = 152
        Me.txtUcesceKorisnika.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPeriodPovrata
        '
        Me.txtPeriodPovrata.BackColor = System.Drawing.Color.White
        Me.txtPeriodPovrata.Decimals = 2
        Me.txtPeriodPovrata.DefaultNumber = 0R
        Me.txtPeriodPovrata.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPeriodPovrata.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtPeriodPovrata.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPeriodPovrata.Location = New System.Drawing.Point(736, 191)
        Me.txtPeriodPovrata.MandatoryErrorText = Nothing
        Me.txtPeriodPovrata.MaxLength = 100
        Me.txtPeriodPovrata.Name = "txtPeriodPovrata"
        Me.txtPeriodPovrata.Size = New System.Drawing.Size(228, 21)
        Me.txtPeriodPovrata.TabIndex = 151
        Me.txtPeriodPovrata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPredvidjenaUsteda
        '
        Me.txtPredvidjenaUsteda.BackColor = System.Drawing.Color.White
        Me.txtPredvidjenaUsteda.Decimals = 2
        Me.txtPredvidjenaUsteda.DefaultNumber = 0R
        Me.txtPredvidjenaUsteda.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPredvidjenaUsteda.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtPredvidjenaUsteda.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPredvidjenaUsteda.Location = New System.Drawing.Point(736, 163)
        Me.txtPredvidjenaUsteda.MandatoryErrorText = Nothing
        Me.txtPredvidjenaUsteda.MaxLength = 100
        Me.txtPredvidjenaUsteda.Name = "txtPredvidjenaUsteda"
        Me.txtPredvidjenaUsteda.Size = New System.Drawing.Size(228, 21)
        Me.txtPredvidjenaUsteda.TabIndex = 150
        Me.txtPredvidjenaUsteda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVrijednostProjekta
        '
        Me.txtVrijednostProjekta.BackColor = System.Drawing.Color.White
        Me.txtVrijednostProjekta.Decimals = 2
        Me.txtVrijednostProjekta.DefaultNumber = 0R
        Me.txtVrijednostProjekta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVrijednostProjekta.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtVrijednostProjekta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVrijednostProjekta.Location = New System.Drawing.Point(736, 136)
        Me.txtVrijednostProjekta.MandatoryErrorText = Nothing
        Me.txtVrijednostProjekta.MaxLength = 100
        Me.txtVrijednostProjekta.Name = "txtVrijednostProjekta"
        Me.txtVrijednostProjekta.Size = New System.Drawing.Size(228, 21)
        Me.txtVrijednostProjekta.TabIndex = 149
        Me.txtVrijednostProjekta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEmisijaCO2
        '
        Me.txtEmisijaCO2.BackColor = System.Drawing.SystemColors.Control
        Me.txtEmisijaCO2.Decimals = 2
        Me.txtEmisijaCO2.DefaultNumber = 0R
        Me.txtEmisijaCO2.Enabled = False
        Me.txtEmisijaCO2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEmisijaCO2.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEmisijaCO2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEmisijaCO2.Location = New System.Drawing.Point(736, 87)
        Me.txtEmisijaCO2.MandatoryErrorText = Nothing
        Me.txtEmisijaCO2.MaxLength = 100
        Me.txtEmisijaCO2.Name = "txtEmisijaCO2"
        Me.txtEmisijaCO2.Size = New System.Drawing.Size(228, 21)
        Me.txtEmisijaCO2.TabIndex = 145
        Me.txtEmisijaCO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPotrosnjaElEnergije
        '
        Me.txtPotrosnjaElEnergije.BackColor = System.Drawing.Color.White
        Me.txtPotrosnjaElEnergije.Decimals = 2
        Me.txtPotrosnjaElEnergije.DefaultNumber = 0R
        Me.txtPotrosnjaElEnergije.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPotrosnjaElEnergije.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtPotrosnjaElEnergije.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPotrosnjaElEnergije.Location = New System.Drawing.Point(736, 60)
        Me.txtPotrosnjaElEnergije.MandatoryErrorText = Nothing
        Me.txtPotrosnjaElEnergije.MaxLength = 100
        Me.txtPotrosnjaElEnergije.Name = "txtPotrosnjaElEnergije"
        Me.txtPotrosnjaElEnergije.Size = New System.Drawing.Size(228, 21)
        Me.txtPotrosnjaElEnergije.TabIndex = 144
        Me.txtPotrosnjaElEnergije.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTroskoviElEnergije
        '
        Me.txtTroskoviElEnergije.BackColor = System.Drawing.Color.White
        Me.txtTroskoviElEnergije.Decimals = 2
        Me.txtTroskoviElEnergije.DefaultNumber = 0R
        Me.txtTroskoviElEnergije.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTroskoviElEnergije.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtTroskoviElEnergije.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTroskoviElEnergije.Location = New System.Drawing.Point(736, 33)
        Me.txtTroskoviElEnergije.MandatoryErrorText = Nothing
        Me.txtTroskoviElEnergije.MaxLength = 100
        Me.txtTroskoviElEnergije.Name = "txtTroskoviElEnergije"
        Me.txtTroskoviElEnergije.Size = New System.Drawing.Size(228, 21)
        Me.txtTroskoviElEnergije.TabIndex = 143
        Me.txtTroskoviElEnergije.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboTipVlasnistvaJR
        '
        Me.cboTipVlasnistvaJR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipVlasnistvaJR.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTipVlasnistvaJR.FormattingEnabled = True
        Me.cboTipVlasnistvaJR.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTipVlasnistvaJR.Location = New System.Drawing.Point(460, 411)
        Me.cboTipVlasnistvaJR.MaxDropDownItems = 16
        Me.cboTipVlasnistvaJR.Name = "cboTipVlasnistvaJR"
        Me.cboTipVlasnistvaJR.Size = New System.Drawing.Size(228, 21)
        Me.cboTipVlasnistvaJR.TabIndex = 15
        Me.cboTipVlasnistvaJR.Visible = False
        '
        'cboOpskrbljivac
        '
        Me.cboOpskrbljivac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOpskrbljivac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboOpskrbljivac.FormattingEnabled = True
        Me.cboOpskrbljivac.LeaveFocusColor = System.Drawing.Color.White
        Me.cboOpskrbljivac.Location = New System.Drawing.Point(460, 384)
        Me.cboOpskrbljivac.MaxDropDownItems = 16
        Me.cboOpskrbljivac.Name = "cboOpskrbljivac"
        Me.cboOpskrbljivac.Size = New System.Drawing.Size(228, 21)
        Me.cboOpskrbljivac.TabIndex = 14
        Me.cboOpskrbljivac.Visible = False
        '
        'cboEvaluacijaID
        '
        Me.cboEvaluacijaID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvaluacijaID.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEvaluacijaID.FormattingEnabled = True
        Me.cboEvaluacijaID.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEvaluacijaID.Location = New System.Drawing.Point(736, 6)
        Me.cboEvaluacijaID.MaxDropDownItems = 16
        Me.cboEvaluacijaID.Name = "cboEvaluacijaID"
        Me.cboEvaluacijaID.Size = New System.Drawing.Size(228, 21)
        Me.cboEvaluacijaID.TabIndex = 142
        '
        'txtKratakOpis
        '
        Me.txtKratakOpis.DefaultNumber = 0R
        Me.txtKratakOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKratakOpis.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKratakOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKratakOpis.Location = New System.Drawing.Point(223, 519)
        Me.txtKratakOpis.MandatoryErrorText = Nothing
        Me.txtKratakOpis.MaxLength = 1000
        Me.txtKratakOpis.Multiline = True
        Me.txtKratakOpis.Name = "txtKratakOpis"
        Me.txtKratakOpis.Size = New System.Drawing.Size(418, 73)
        Me.txtKratakOpis.TabIndex = 19
        '
        'txtGodinaPoslje
        '
        Me.txtGodinaPoslje.BackColor = System.Drawing.Color.White
        Me.txtGodinaPoslje.DefaultNumber = 0R
        Me.txtGodinaPoslje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGodinaPoslje.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtGodinaPoslje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGodinaPoslje.Location = New System.Drawing.Point(223, 492)
        Me.txtGodinaPoslje.MandatoryErrorText = Nothing
        Me.txtGodinaPoslje.MaxLength = 4
        Me.txtGodinaPoslje.Name = "txtGodinaPoslje"
        Me.txtGodinaPoslje.Size = New System.Drawing.Size(228, 21)
        Me.txtGodinaPoslje.TabIndex = 18
        '
        'txtGodinaIzgradnje
        '
        Me.txtGodinaIzgradnje.BackColor = System.Drawing.Color.White
        Me.txtGodinaIzgradnje.DefaultNumber = 0R
        Me.txtGodinaIzgradnje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGodinaIzgradnje.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtGodinaIzgradnje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGodinaIzgradnje.Location = New System.Drawing.Point(223, 465)
        Me.txtGodinaIzgradnje.MandatoryErrorText = Nothing
        Me.txtGodinaIzgradnje.MaxLength = 4
        Me.txtGodinaIzgradnje.Name = "txtGodinaIzgradnje"
        Me.txtGodinaIzgradnje.Size = New System.Drawing.Size(228, 21)
        Me.txtGodinaIzgradnje.TabIndex = 17
        '
        'cboTipVlasnistva
        '
        Me.cboTipVlasnistva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipVlasnistva.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTipVlasnistva.FormattingEnabled = True
        Me.cboTipVlasnistva.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTipVlasnistva.Location = New System.Drawing.Point(223, 438)
        Me.cboTipVlasnistva.MaxDropDownItems = 16
        Me.cboTipVlasnistva.Name = "cboTipVlasnistva"
        Me.cboTipVlasnistva.Size = New System.Drawing.Size(228, 21)
        Me.cboTipVlasnistva.TabIndex = 16
        '
        'txtSpratnost
        '
        Me.txtSpratnost.BackColor = System.Drawing.Color.White
        Me.txtSpratnost.Decimals = 2
        Me.txtSpratnost.DefaultNumber = 0R
        Me.txtSpratnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSpratnost.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtSpratnost.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSpratnost.Location = New System.Drawing.Point(223, 411)
        Me.txtSpratnost.MandatoryErrorText = Nothing
        Me.txtSpratnost.MaxLength = 50
        Me.txtSpratnost.Name = "txtSpratnost"
        Me.txtSpratnost.Size = New System.Drawing.Size(228, 21)
        Me.txtSpratnost.TabIndex = 15
        '
        'txtPovrsina
        '
        Me.txtPovrsina.BackColor = System.Drawing.Color.White
        Me.txtPovrsina.Decimals = 2
        Me.txtPovrsina.DefaultNumber = 0R
        Me.txtPovrsina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPovrsina.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtPovrsina.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPovrsina.Location = New System.Drawing.Point(223, 384)
        Me.txtPovrsina.MandatoryErrorText = Nothing
        Me.txtPovrsina.MaxLength = 50
        Me.txtPovrsina.Name = "txtPovrsina"
        Me.txtPovrsina.Size = New System.Drawing.Size(228, 21)
        Me.txtPovrsina.TabIndex = 14
        '
        'txtEMail
        '
        Me.txtEMail.BackColor = System.Drawing.Color.White
        Me.txtEMail.DefaultNumber = 0R
        Me.txtEMail.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEMail.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtEMail.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEMail.Location = New System.Drawing.Point(223, 345)
        Me.txtEMail.MandatoryErrorText = Nothing
        Me.txtEMail.MaxLength = 50
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(228, 21)
        Me.txtEMail.TabIndex = 13
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.White
        Me.txtFax.DefaultNumber = 0R
        Me.txtFax.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFax.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtFax.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFax.Location = New System.Drawing.Point(223, 318)
        Me.txtFax.MandatoryErrorText = Nothing
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(228, 21)
        Me.txtFax.TabIndex = 12
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        Me.txtTel.DefaultNumber = 0R
        Me.txtTel.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTel.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtTel.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTel.Location = New System.Drawing.Point(223, 291)
        Me.txtTel.MandatoryErrorText = Nothing
        Me.txtTel.MaxLength = 50
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(228, 21)
        Me.txtTel.TabIndex = 11
        '
        'txtKontakt
        '
        Me.txtKontakt.BackColor = System.Drawing.Color.White
        Me.txtKontakt.DefaultNumber = 0R
        Me.txtKontakt.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontakt.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKontakt.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontakt.Location = New System.Drawing.Point(223, 264)
        Me.txtKontakt.MandatoryErrorText = Nothing
        Me.txtKontakt.MaxLength = 50
        Me.txtKontakt.Name = "txtKontakt"
        Me.txtKontakt.Size = New System.Drawing.Size(228, 21)
        Me.txtKontakt.TabIndex = 10
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGrad.FormattingEnabled = True
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(223, 223)
        Me.cboGrad.MaxDropDownItems = 16
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(228, 21)
        Me.cboGrad.TabIndex = 9
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.DropDownWidth = 400
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartner.FormattingEnabled = True
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(223, 196)
        Me.cboPartner.MaxDropDownItems = 24
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(228, 21)
        Me.cboPartner.TabIndex = 8
        '
        'txtNaziv
        '
        Me.txtNaziv.DefaultNumber = 0R
        Me.txtNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaziv.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(223, 169)
        Me.txtNaziv.MandatoryErrorText = Nothing
        Me.txtNaziv.MaxLength = 100
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(336, 21)
        Me.txtNaziv.TabIndex = 7
        Me.txtNaziv.Tag = ""
        '
        'txtLink
        '
        Me.txtLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtLink.DefaultNumber = 0R
        Me.txtLink.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLink.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLink.ForeColor = System.Drawing.Color.Blue
        Me.txtLink.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtLink.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLink.Location = New System.Drawing.Point(223, 141)
        Me.txtLink.MandatoryErrorText = Nothing
        Me.txtLink.MaxLength = 200
        Me.txtLink.Multiline = True
        Me.txtLink.Name = "txtLink"
        Me.txtLink.ReadOnly = True
        Me.txtLink.Size = New System.Drawing.Size(167, 22)
        Me.txtLink.TabIndex = 6
        Me.txtLink.Tag = ""
        '
        'txtDatumMaila
        '
        Me.txtDatumMaila.BackColor = System.Drawing.Color.White
        Me.txtDatumMaila.DefaultNumber = 0R
        Me.txtDatumMaila.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatumMaila.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtDatumMaila.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatumMaila.Location = New System.Drawing.Point(223, 114)
        Me.txtDatumMaila.MandatoryErrorText = Nothing
        Me.txtDatumMaila.MaxLength = 16
        Me.txtDatumMaila.Name = "txtDatumMaila"
        Me.txtDatumMaila.Size = New System.Drawing.Size(228, 21)
        Me.txtDatumMaila.TabIndex = 5
        Me.txtDatumMaila.Tag = ""
        '
        'txtProtokol
        '
        Me.txtProtokol.BackColor = System.Drawing.Color.White
        Me.txtProtokol.DefaultNumber = 0R
        Me.txtProtokol.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProtokol.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtProtokol.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProtokol.Location = New System.Drawing.Point(223, 87)
        Me.txtProtokol.MandatoryErrorText = Nothing
        Me.txtProtokol.MaxLength = 20
        Me.txtProtokol.Name = "txtProtokol"
        Me.txtProtokol.Size = New System.Drawing.Size(228, 21)
        Me.txtProtokol.TabIndex = 4
        Me.txtProtokol.Tag = ""
        '
        'txtRBR
        '
        Me.txtRBR.BackColor = System.Drawing.Color.White
        Me.txtRBR.DefaultNumber = 0R
        Me.txtRBR.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRBR.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtRBR.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRBR.Location = New System.Drawing.Point(223, 60)
        Me.txtRBR.MandatoryErrorText = Nothing
        Me.txtRBR.MaxLength = 20
        Me.txtRBR.Name = "txtRBR"
        Me.txtRBR.Size = New System.Drawing.Size(228, 21)
        Me.txtRBR.TabIndex = 3
        Me.txtRBR.Tag = ""
        '
        'cboTip
        '
        Me.cboTip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTip.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTip.FormattingEnabled = True
        Me.cboTip.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTip.Location = New System.Drawing.Point(223, 33)
        Me.cboTip.MaxDropDownItems = 16
        Me.cboTip.Name = "cboTip"
        Me.cboTip.Size = New System.Drawing.Size(228, 21)
        Me.cboTip.TabIndex = 2
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(223, 6)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(228, 21)
        Me.cboProject.TabIndex = 1
        '
        'txtEFU_PO
        '
        Me.txtEFU_PO.BackColor = System.Drawing.Color.White
        Me.txtEFU_PO.Decimals = 2
        Me.txtEFU_PO.DefaultNumber = 0R
        Me.txtEFU_PO.Enabled = False
        Me.txtEFU_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEFU_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEFU_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEFU_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEFU_PO.Location = New System.Drawing.Point(777, 1431)
        Me.txtEFU_PO.MandatoryErrorText = Nothing
        Me.txtEFU_PO.MaxLength = 20
        Me.txtEFU_PO.Name = "txtEFU_PO"
        Me.txtEFU_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEFU_PO.TabIndex = 119
        Me.txtEFU_PO.Tag = "4"
        Me.txtEFU_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEFU_BB
        '
        Me.txtEFU_BB.BackColor = System.Drawing.Color.White
        Me.txtEFU_BB.Decimals = 2
        Me.txtEFU_BB.DefaultNumber = 0R
        Me.txtEFU_BB.Enabled = False
        Me.txtEFU_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEFU_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEFU_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEFU_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEFU_BB.Location = New System.Drawing.Point(862, 1431)
        Me.txtEFU_BB.MandatoryErrorText = Nothing
        Me.txtEFU_BB.MaxLength = 20
        Me.txtEFU_BB.Name = "txtEFU_BB"
        Me.txtEFU_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEFU_BB.TabIndex = 120
        Me.txtEFU_BB.Tag = "4"
        Me.txtEFU_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF3_PO
        '
        Me.txtEF3_PO.BackColor = System.Drawing.Color.White
        Me.txtEF3_PO.Decimals = 2
        Me.txtEF3_PO.DefaultNumber = 0R
        Me.txtEF3_PO.Enabled = False
        Me.txtEF3_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF3_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEF3_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF3_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF3_PO.Location = New System.Drawing.Point(777, 1356)
        Me.txtEF3_PO.MandatoryErrorText = Nothing
        Me.txtEF3_PO.MaxLength = 20
        Me.txtEF3_PO.Name = "txtEF3_PO"
        Me.txtEF3_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF3_PO.TabIndex = 116
        Me.txtEF3_PO.Tag = "4"
        Me.txtEF3_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF3_BB
        '
        Me.txtEF3_BB.BackColor = System.Drawing.Color.White
        Me.txtEF3_BB.Decimals = 2
        Me.txtEF3_BB.DefaultNumber = 0R
        Me.txtEF3_BB.Enabled = False
        Me.txtEF3_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF3_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEF3_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF3_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF3_BB.Location = New System.Drawing.Point(862, 1356)
        Me.txtEF3_BB.MandatoryErrorText = Nothing
        Me.txtEF3_BB.MaxLength = 20
        Me.txtEF3_BB.Name = "txtEF3_BB"
        Me.txtEF3_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF3_BB.TabIndex = 117
        Me.txtEF3_BB.Tag = "4"
        Me.txtEF3_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEF31_Sufinansiranje
        '
        Me.cboEF31_Sufinansiranje.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEF31_Sufinansiranje.DropDownWidth = 550
        Me.cboEF31_Sufinansiranje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEF31_Sufinansiranje.FormattingEnabled = True
        Me.cboEF31_Sufinansiranje.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEF31_Sufinansiranje.Location = New System.Drawing.Point(314, 1383)
        Me.cboEF31_Sufinansiranje.MaxDropDownItems = 16
        Me.cboEF31_Sufinansiranje.Name = "cboEF31_Sufinansiranje"
        Me.cboEF31_Sufinansiranje.Size = New System.Drawing.Size(457, 21)
        Me.cboEF31_Sufinansiranje.TabIndex = 111
        '
        'txtEF31_PO
        '
        Me.txtEF31_PO.BackColor = System.Drawing.Color.White
        Me.txtEF31_PO.Decimals = 2
        Me.txtEF31_PO.DefaultNumber = 0R
        Me.txtEF31_PO.Enabled = False
        Me.txtEF31_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF31_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF31_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF31_PO.Location = New System.Drawing.Point(777, 1383)
        Me.txtEF31_PO.MandatoryErrorText = Nothing
        Me.txtEF31_PO.MaxLength = 20
        Me.txtEF31_PO.Name = "txtEF31_PO"
        Me.txtEF31_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF31_PO.TabIndex = 112
        Me.txtEF31_PO.Tag = "4"
        Me.txtEF31_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF31_BB
        '
        Me.txtEF31_BB.BackColor = System.Drawing.Color.White
        Me.txtEF31_BB.Decimals = 2
        Me.txtEF31_BB.DefaultNumber = 0R
        Me.txtEF31_BB.Enabled = False
        Me.txtEF31_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF31_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF31_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF31_BB.Location = New System.Drawing.Point(862, 1383)
        Me.txtEF31_BB.MandatoryErrorText = Nothing
        Me.txtEF31_BB.MaxLength = 20
        Me.txtEF31_BB.Name = "txtEF31_BB"
        Me.txtEF31_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF31_BB.TabIndex = 113
        Me.txtEF31_BB.Tag = "4"
        Me.txtEF31_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF28_BB
        '
        Me.txtEF28_BB.BackColor = System.Drawing.Color.White
        Me.txtEF28_BB.Decimals = 2
        Me.txtEF28_BB.DefaultNumber = 0R
        Me.txtEF28_BB.Enabled = False
        Me.txtEF28_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF28_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF28_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF28_BB.Location = New System.Drawing.Point(868, 1166)
        Me.txtEF28_BB.MandatoryErrorText = Nothing
        Me.txtEF28_BB.MaxLength = 20
        Me.txtEF28_BB.Name = "txtEF28_BB"
        Me.txtEF28_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF28_BB.TabIndex = 104
        Me.txtEF28_BB.Tag = "4"
        Me.txtEF28_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF28_PO
        '
        Me.txtEF28_PO.BackColor = System.Drawing.Color.White
        Me.txtEF28_PO.Decimals = 2
        Me.txtEF28_PO.DefaultNumber = 0R
        Me.txtEF28_PO.Enabled = False
        Me.txtEF28_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF28_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF28_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF28_PO.Location = New System.Drawing.Point(783, 1166)
        Me.txtEF28_PO.MandatoryErrorText = Nothing
        Me.txtEF28_PO.MaxLength = 20
        Me.txtEF28_PO.Name = "txtEF28_PO"
        Me.txtEF28_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF28_PO.TabIndex = 103
        Me.txtEF28_PO.Tag = "4"
        Me.txtEF28_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF27_BB
        '
        Me.txtEF27_BB.BackColor = System.Drawing.Color.White
        Me.txtEF27_BB.Decimals = 2
        Me.txtEF27_BB.DefaultNumber = 0R
        Me.txtEF27_BB.Enabled = False
        Me.txtEF27_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF27_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF27_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF27_BB.Location = New System.Drawing.Point(868, 991)
        Me.txtEF27_BB.MandatoryErrorText = Nothing
        Me.txtEF27_BB.MaxLength = 20
        Me.txtEF27_BB.Name = "txtEF27_BB"
        Me.txtEF27_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF27_BB.TabIndex = 95
        Me.txtEF27_BB.Tag = "4"
        Me.txtEF27_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF27_PO
        '
        Me.txtEF27_PO.BackColor = System.Drawing.Color.White
        Me.txtEF27_PO.Decimals = 2
        Me.txtEF27_PO.DefaultNumber = 0R
        Me.txtEF27_PO.Enabled = False
        Me.txtEF27_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF27_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF27_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF27_PO.Location = New System.Drawing.Point(783, 991)
        Me.txtEF27_PO.MandatoryErrorText = Nothing
        Me.txtEF27_PO.MaxLength = 20
        Me.txtEF27_PO.Name = "txtEF27_PO"
        Me.txtEF27_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF27_PO.TabIndex = 94
        Me.txtEF27_PO.Tag = "4"
        Me.txtEF27_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF26_BB
        '
        Me.txtEF26_BB.BackColor = System.Drawing.Color.White
        Me.txtEF26_BB.Decimals = 2
        Me.txtEF26_BB.DefaultNumber = 0R
        Me.txtEF26_BB.Enabled = False
        Me.txtEF26_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF26_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF26_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF26_BB.Location = New System.Drawing.Point(868, 818)
        Me.txtEF26_BB.MandatoryErrorText = Nothing
        Me.txtEF26_BB.MaxLength = 20
        Me.txtEF26_BB.Name = "txtEF26_BB"
        Me.txtEF26_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF26_BB.TabIndex = 86
        Me.txtEF26_BB.Tag = "4"
        Me.txtEF26_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF26_PO
        '
        Me.txtEF26_PO.BackColor = System.Drawing.Color.White
        Me.txtEF26_PO.Decimals = 2
        Me.txtEF26_PO.DefaultNumber = 0R
        Me.txtEF26_PO.Enabled = False
        Me.txtEF26_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF26_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF26_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF26_PO.Location = New System.Drawing.Point(783, 818)
        Me.txtEF26_PO.MandatoryErrorText = Nothing
        Me.txtEF26_PO.MaxLength = 20
        Me.txtEF26_PO.Name = "txtEF26_PO"
        Me.txtEF26_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF26_PO.TabIndex = 85
        Me.txtEF26_PO.Tag = "4"
        Me.txtEF26_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEF25_Stepen
        '
        Me.cboEF25_Stepen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEF25_Stepen.DropDownWidth = 550
        Me.cboEF25_Stepen.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEF25_Stepen.FormattingEnabled = True
        Me.cboEF25_Stepen.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEF25_Stepen.Location = New System.Drawing.Point(320, 781)
        Me.cboEF25_Stepen.MaxDropDownItems = 16
        Me.cboEF25_Stepen.Name = "cboEF25_Stepen"
        Me.cboEF25_Stepen.Size = New System.Drawing.Size(457, 21)
        Me.cboEF25_Stepen.TabIndex = 80
        '
        'txtEF25_PO
        '
        Me.txtEF25_PO.BackColor = System.Drawing.Color.White
        Me.txtEF25_PO.Decimals = 2
        Me.txtEF25_PO.DefaultNumber = 0R
        Me.txtEF25_PO.Enabled = False
        Me.txtEF25_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF25_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF25_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF25_PO.Location = New System.Drawing.Point(783, 781)
        Me.txtEF25_PO.MandatoryErrorText = Nothing
        Me.txtEF25_PO.MaxLength = 20
        Me.txtEF25_PO.Name = "txtEF25_PO"
        Me.txtEF25_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF25_PO.TabIndex = 81
        Me.txtEF25_PO.Tag = "4"
        Me.txtEF25_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF25_BB
        '
        Me.txtEF25_BB.BackColor = System.Drawing.Color.White
        Me.txtEF25_BB.Decimals = 2
        Me.txtEF25_BB.DefaultNumber = 0R
        Me.txtEF25_BB.Enabled = False
        Me.txtEF25_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF25_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF25_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF25_BB.Location = New System.Drawing.Point(868, 781)
        Me.txtEF25_BB.MandatoryErrorText = Nothing
        Me.txtEF25_BB.MaxLength = 20
        Me.txtEF25_BB.Name = "txtEF25_BB"
        Me.txtEF25_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF25_BB.TabIndex = 82
        Me.txtEF25_BB.Tag = "4"
        Me.txtEF25_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF24_BB
        '
        Me.txtEF24_BB.BackColor = System.Drawing.Color.White
        Me.txtEF24_BB.Decimals = 2
        Me.txtEF24_BB.DefaultNumber = 0R
        Me.txtEF24_BB.Enabled = False
        Me.txtEF24_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF24_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF24_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF24_BB.Location = New System.Drawing.Point(868, 601)
        Me.txtEF24_BB.MandatoryErrorText = Nothing
        Me.txtEF24_BB.MaxLength = 20
        Me.txtEF24_BB.Name = "txtEF24_BB"
        Me.txtEF24_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF24_BB.TabIndex = 72
        Me.txtEF24_BB.Tag = "4"
        Me.txtEF24_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF24_PO
        '
        Me.txtEF24_PO.BackColor = System.Drawing.Color.White
        Me.txtEF24_PO.Decimals = 2
        Me.txtEF24_PO.DefaultNumber = 0R
        Me.txtEF24_PO.Enabled = False
        Me.txtEF24_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF24_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF24_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF24_PO.Location = New System.Drawing.Point(783, 601)
        Me.txtEF24_PO.MandatoryErrorText = Nothing
        Me.txtEF24_PO.MaxLength = 20
        Me.txtEF24_PO.Name = "txtEF24_PO"
        Me.txtEF24_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF24_PO.TabIndex = 71
        Me.txtEF24_PO.Tag = "4"
        Me.txtEF24_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF11_PO
        '
        Me.txtEF11_PO.BackColor = System.Drawing.Color.White
        Me.txtEF11_PO.Decimals = 2
        Me.txtEF11_PO.DefaultNumber = 0R
        Me.txtEF11_PO.Enabled = False
        Me.txtEF11_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF11_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF11_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF11_PO.Location = New System.Drawing.Point(783, 80)
        Me.txtEF11_PO.MandatoryErrorText = Nothing
        Me.txtEF11_PO.MaxLength = 20
        Me.txtEF11_PO.Name = "txtEF11_PO"
        Me.txtEF11_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF11_PO.TabIndex = 17
        Me.txtEF11_PO.Tag = "4"
        Me.txtEF11_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEF11_Adekvatnost
        '
        Me.cboEF11_Adekvatnost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEF11_Adekvatnost.DropDownWidth = 550
        Me.cboEF11_Adekvatnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEF11_Adekvatnost.FormattingEnabled = True
        Me.cboEF11_Adekvatnost.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEF11_Adekvatnost.Location = New System.Drawing.Point(320, 80)
        Me.cboEF11_Adekvatnost.MaxDropDownItems = 16
        Me.cboEF11_Adekvatnost.Name = "cboEF11_Adekvatnost"
        Me.cboEF11_Adekvatnost.Size = New System.Drawing.Size(457, 21)
        Me.cboEF11_Adekvatnost.TabIndex = 2
        '
        'txtEF11_BB
        '
        Me.txtEF11_BB.BackColor = System.Drawing.Color.White
        Me.txtEF11_BB.Decimals = 2
        Me.txtEF11_BB.DefaultNumber = 0R
        Me.txtEF11_BB.Enabled = False
        Me.txtEF11_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF11_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF11_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF11_BB.Location = New System.Drawing.Point(868, 80)
        Me.txtEF11_BB.MandatoryErrorText = Nothing
        Me.txtEF11_BB.MaxLength = 20
        Me.txtEF11_BB.Name = "txtEF11_BB"
        Me.txtEF11_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF11_BB.TabIndex = 19
        Me.txtEF11_BB.Tag = "4"
        Me.txtEF11_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF1_PO
        '
        Me.txtEF1_PO.BackColor = System.Drawing.Color.White
        Me.txtEF1_PO.Decimals = 2
        Me.txtEF1_PO.DefaultNumber = 0R
        Me.txtEF1_PO.Enabled = False
        Me.txtEF1_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF1_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEF1_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF1_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF1_PO.Location = New System.Drawing.Point(783, 54)
        Me.txtEF1_PO.MandatoryErrorText = Nothing
        Me.txtEF1_PO.MaxLength = 20
        Me.txtEF1_PO.Name = "txtEF1_PO"
        Me.txtEF1_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF1_PO.TabIndex = 21
        Me.txtEF1_PO.Tag = "4"
        Me.txtEF1_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF1_BB
        '
        Me.txtEF1_BB.BackColor = System.Drawing.Color.White
        Me.txtEF1_BB.Decimals = 2
        Me.txtEF1_BB.DefaultNumber = 0R
        Me.txtEF1_BB.Enabled = False
        Me.txtEF1_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF1_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEF1_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF1_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF1_BB.Location = New System.Drawing.Point(868, 54)
        Me.txtEF1_BB.MandatoryErrorText = Nothing
        Me.txtEF1_BB.MaxLength = 20
        Me.txtEF1_BB.Name = "txtEF1_BB"
        Me.txtEF1_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF1_BB.TabIndex = 22
        Me.txtEF1_BB.Tag = "4"
        Me.txtEF1_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEF12_Namjena
        '
        Me.cboEF12_Namjena.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEF12_Namjena.DropDownWidth = 550
        Me.cboEF12_Namjena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEF12_Namjena.FormattingEnabled = True
        Me.cboEF12_Namjena.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEF12_Namjena.Location = New System.Drawing.Point(320, 107)
        Me.cboEF12_Namjena.MaxDropDownItems = 16
        Me.cboEF12_Namjena.Name = "cboEF12_Namjena"
        Me.cboEF12_Namjena.Size = New System.Drawing.Size(457, 21)
        Me.cboEF12_Namjena.TabIndex = 23
        '
        'txtEF12_PO
        '
        Me.txtEF12_PO.BackColor = System.Drawing.Color.White
        Me.txtEF12_PO.Decimals = 2
        Me.txtEF12_PO.DefaultNumber = 0R
        Me.txtEF12_PO.Enabled = False
        Me.txtEF12_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF12_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF12_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF12_PO.Location = New System.Drawing.Point(783, 107)
        Me.txtEF12_PO.MandatoryErrorText = Nothing
        Me.txtEF12_PO.MaxLength = 20
        Me.txtEF12_PO.Name = "txtEF12_PO"
        Me.txtEF12_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF12_PO.TabIndex = 25
        Me.txtEF12_PO.Tag = "4"
        Me.txtEF12_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF12_BB
        '
        Me.txtEF12_BB.BackColor = System.Drawing.Color.White
        Me.txtEF12_BB.Decimals = 2
        Me.txtEF12_BB.DefaultNumber = 0R
        Me.txtEF12_BB.Enabled = False
        Me.txtEF12_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF12_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF12_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF12_BB.Location = New System.Drawing.Point(868, 107)
        Me.txtEF12_BB.MandatoryErrorText = Nothing
        Me.txtEF12_BB.MaxLength = 20
        Me.txtEF12_BB.Name = "txtEF12_BB"
        Me.txtEF12_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF12_BB.TabIndex = 26
        Me.txtEF12_BB.Tag = "4"
        Me.txtEF12_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEF1A_PovrsinaDaNe
        '
        Me.cboEF1A_PovrsinaDaNe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEF1A_PovrsinaDaNe.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEF1A_PovrsinaDaNe.FormattingEnabled = True
        Me.cboEF1A_PovrsinaDaNe.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEF1A_PovrsinaDaNe.Location = New System.Drawing.Point(320, 134)
        Me.cboEF1A_PovrsinaDaNe.MaxDropDownItems = 16
        Me.cboEF1A_PovrsinaDaNe.Name = "cboEF1A_PovrsinaDaNe"
        Me.cboEF1A_PovrsinaDaNe.Size = New System.Drawing.Size(457, 21)
        Me.cboEF1A_PovrsinaDaNe.TabIndex = 27
        '
        'txtEF23_BB
        '
        Me.txtEF23_BB.BackColor = System.Drawing.Color.White
        Me.txtEF23_BB.Decimals = 2
        Me.txtEF23_BB.DefaultNumber = 0R
        Me.txtEF23_BB.Enabled = False
        Me.txtEF23_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF23_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF23_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF23_BB.Location = New System.Drawing.Point(868, 425)
        Me.txtEF23_BB.MandatoryErrorText = Nothing
        Me.txtEF23_BB.MaxLength = 20
        Me.txtEF23_BB.Name = "txtEF23_BB"
        Me.txtEF23_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF23_BB.TabIndex = 53
        Me.txtEF23_BB.Tag = "4"
        Me.txtEF23_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEF1B_VlasnistvoDaNe
        '
        Me.cboEF1B_VlasnistvoDaNe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEF1B_VlasnistvoDaNe.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEF1B_VlasnistvoDaNe.FormattingEnabled = True
        Me.cboEF1B_VlasnistvoDaNe.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEF1B_VlasnistvoDaNe.Location = New System.Drawing.Point(320, 161)
        Me.cboEF1B_VlasnistvoDaNe.MaxDropDownItems = 16
        Me.cboEF1B_VlasnistvoDaNe.Name = "cboEF1B_VlasnistvoDaNe"
        Me.cboEF1B_VlasnistvoDaNe.Size = New System.Drawing.Size(457, 21)
        Me.cboEF1B_VlasnistvoDaNe.TabIndex = 29
        '
        'txtEF23_PO
        '
        Me.txtEF23_PO.BackColor = System.Drawing.Color.White
        Me.txtEF23_PO.Decimals = 2
        Me.txtEF23_PO.DefaultNumber = 0R
        Me.txtEF23_PO.Enabled = False
        Me.txtEF23_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF23_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF23_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF23_PO.Location = New System.Drawing.Point(783, 425)
        Me.txtEF23_PO.MandatoryErrorText = Nothing
        Me.txtEF23_PO.MaxLength = 20
        Me.txtEF23_PO.Name = "txtEF23_PO"
        Me.txtEF23_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF23_PO.TabIndex = 52
        Me.txtEF23_PO.Tag = "4"
        Me.txtEF23_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF1A_PO
        '
        Me.txtEF1A_PO.BackColor = System.Drawing.Color.White
        Me.txtEF1A_PO.Decimals = 2
        Me.txtEF1A_PO.DefaultNumber = 0R
        Me.txtEF1A_PO.Enabled = False
        Me.txtEF1A_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF1A_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF1A_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF1A_PO.Location = New System.Drawing.Point(783, 134)
        Me.txtEF1A_PO.MandatoryErrorText = Nothing
        Me.txtEF1A_PO.MaxLength = 20
        Me.txtEF1A_PO.Name = "txtEF1A_PO"
        Me.txtEF1A_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF1A_PO.TabIndex = 31
        Me.txtEF1A_PO.Tag = "4"
        Me.txtEF1A_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF1A_BB
        '
        Me.txtEF1A_BB.BackColor = System.Drawing.Color.White
        Me.txtEF1A_BB.Decimals = 2
        Me.txtEF1A_BB.DefaultNumber = 0R
        Me.txtEF1A_BB.Enabled = False
        Me.txtEF1A_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF1A_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF1A_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF1A_BB.Location = New System.Drawing.Point(868, 134)
        Me.txtEF1A_BB.MandatoryErrorText = Nothing
        Me.txtEF1A_BB.MaxLength = 20
        Me.txtEF1A_BB.Name = "txtEF1A_BB"
        Me.txtEF1A_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF1A_BB.TabIndex = 32
        Me.txtEF1A_BB.Tag = "4"
        Me.txtEF1A_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF1B_PO
        '
        Me.txtEF1B_PO.BackColor = System.Drawing.Color.White
        Me.txtEF1B_PO.Decimals = 2
        Me.txtEF1B_PO.DefaultNumber = 0R
        Me.txtEF1B_PO.Enabled = False
        Me.txtEF1B_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF1B_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF1B_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF1B_PO.Location = New System.Drawing.Point(783, 161)
        Me.txtEF1B_PO.MandatoryErrorText = Nothing
        Me.txtEF1B_PO.MaxLength = 20
        Me.txtEF1B_PO.Name = "txtEF1B_PO"
        Me.txtEF1B_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF1B_PO.TabIndex = 33
        Me.txtEF1B_PO.Tag = "4"
        Me.txtEF1B_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF1B_BB
        '
        Me.txtEF1B_BB.BackColor = System.Drawing.Color.White
        Me.txtEF1B_BB.Decimals = 2
        Me.txtEF1B_BB.DefaultNumber = 0R
        Me.txtEF1B_BB.Enabled = False
        Me.txtEF1B_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF1B_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF1B_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF1B_BB.Location = New System.Drawing.Point(868, 161)
        Me.txtEF1B_BB.MandatoryErrorText = Nothing
        Me.txtEF1B_BB.MaxLength = 20
        Me.txtEF1B_BB.Name = "txtEF1B_BB"
        Me.txtEF1B_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF1B_BB.TabIndex = 34
        Me.txtEF1B_BB.Tag = "4"
        Me.txtEF1B_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF2_PO
        '
        Me.txtEF2_PO.BackColor = System.Drawing.Color.White
        Me.txtEF2_PO.Decimals = 2
        Me.txtEF2_PO.DefaultNumber = 0R
        Me.txtEF2_PO.Enabled = False
        Me.txtEF2_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF2_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEF2_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF2_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF2_PO.Location = New System.Drawing.Point(783, 199)
        Me.txtEF2_PO.MandatoryErrorText = Nothing
        Me.txtEF2_PO.MaxLength = 20
        Me.txtEF2_PO.Name = "txtEF2_PO"
        Me.txtEF2_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF2_PO.TabIndex = 36
        Me.txtEF2_PO.Tag = "4"
        Me.txtEF2_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF22_BB
        '
        Me.txtEF22_BB.BackColor = System.Drawing.Color.White
        Me.txtEF22_BB.Decimals = 2
        Me.txtEF22_BB.DefaultNumber = 0R
        Me.txtEF22_BB.Enabled = False
        Me.txtEF22_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF22_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF22_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF22_BB.Location = New System.Drawing.Point(868, 253)
        Me.txtEF22_BB.MandatoryErrorText = Nothing
        Me.txtEF22_BB.MaxLength = 20
        Me.txtEF22_BB.Name = "txtEF22_BB"
        Me.txtEF22_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF22_BB.TabIndex = 45
        Me.txtEF22_BB.Tag = "4"
        Me.txtEF22_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF2_BB
        '
        Me.txtEF2_BB.BackColor = System.Drawing.Color.White
        Me.txtEF2_BB.Decimals = 2
        Me.txtEF2_BB.DefaultNumber = 0R
        Me.txtEF2_BB.Enabled = False
        Me.txtEF2_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF2_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEF2_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF2_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF2_BB.Location = New System.Drawing.Point(868, 199)
        Me.txtEF2_BB.MandatoryErrorText = Nothing
        Me.txtEF2_BB.MaxLength = 20
        Me.txtEF2_BB.Name = "txtEF2_BB"
        Me.txtEF2_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF2_BB.TabIndex = 37
        Me.txtEF2_BB.Tag = "4"
        Me.txtEF2_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF22_PO
        '
        Me.txtEF22_PO.BackColor = System.Drawing.Color.White
        Me.txtEF22_PO.Decimals = 2
        Me.txtEF22_PO.DefaultNumber = 0R
        Me.txtEF22_PO.Enabled = False
        Me.txtEF22_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF22_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF22_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF22_PO.Location = New System.Drawing.Point(783, 253)
        Me.txtEF22_PO.MandatoryErrorText = Nothing
        Me.txtEF22_PO.MaxLength = 20
        Me.txtEF22_PO.Name = "txtEF22_PO"
        Me.txtEF22_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF22_PO.TabIndex = 44
        Me.txtEF22_PO.Tag = "4"
        Me.txtEF22_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEF21_Primjenjenost
        '
        Me.cboEF21_Primjenjenost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEF21_Primjenjenost.DropDownWidth = 550
        Me.cboEF21_Primjenjenost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEF21_Primjenjenost.FormattingEnabled = True
        Me.cboEF21_Primjenjenost.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEF21_Primjenjenost.Location = New System.Drawing.Point(320, 226)
        Me.cboEF21_Primjenjenost.MaxDropDownItems = 16
        Me.cboEF21_Primjenjenost.Name = "cboEF21_Primjenjenost"
        Me.cboEF21_Primjenjenost.Size = New System.Drawing.Size(457, 21)
        Me.cboEF21_Primjenjenost.TabIndex = 38
        '
        'txtEF21_PO
        '
        Me.txtEF21_PO.BackColor = System.Drawing.Color.White
        Me.txtEF21_PO.Decimals = 2
        Me.txtEF21_PO.DefaultNumber = 0R
        Me.txtEF21_PO.Enabled = False
        Me.txtEF21_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF21_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF21_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF21_PO.Location = New System.Drawing.Point(783, 226)
        Me.txtEF21_PO.MandatoryErrorText = Nothing
        Me.txtEF21_PO.MaxLength = 20
        Me.txtEF21_PO.Name = "txtEF21_PO"
        Me.txtEF21_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtEF21_PO.TabIndex = 39
        Me.txtEF21_PO.Tag = "4"
        Me.txtEF21_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEF21_BB
        '
        Me.txtEF21_BB.BackColor = System.Drawing.Color.White
        Me.txtEF21_BB.Decimals = 2
        Me.txtEF21_BB.DefaultNumber = 0R
        Me.txtEF21_BB.Enabled = False
        Me.txtEF21_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEF21_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtEF21_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEF21_BB.Location = New System.Drawing.Point(868, 226)
        Me.txtEF21_BB.MandatoryErrorText = Nothing
        Me.txtEF21_BB.MaxLength = 20
        Me.txtEF21_BB.Name = "txtEF21_BB"
        Me.txtEF21_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtEF21_BB.TabIndex = 40
        Me.txtEF21_BB.Tag = "4"
        Me.txtEF21_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR5_PO
        '
        Me.txtJR5_PO.BackColor = System.Drawing.Color.White
        Me.txtJR5_PO.Decimals = 2
        Me.txtJR5_PO.DefaultNumber = 0R
        Me.txtJR5_PO.Enabled = False
        Me.txtJR5_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR5_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR5_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR5_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR5_PO.Location = New System.Drawing.Point(765, 580)
        Me.txtJR5_PO.MandatoryErrorText = Nothing
        Me.txtJR5_PO.MaxLength = 20
        Me.txtJR5_PO.Name = "txtJR5_PO"
        Me.txtJR5_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR5_PO.TabIndex = 118
        Me.txtJR5_PO.Tag = "4"
        Me.txtJR5_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR5_BB
        '
        Me.txtJR5_BB.BackColor = System.Drawing.Color.White
        Me.txtJR5_BB.Decimals = 2
        Me.txtJR5_BB.DefaultNumber = 0R
        Me.txtJR5_BB.Enabled = False
        Me.txtJR5_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR5_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR5_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR5_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR5_BB.Location = New System.Drawing.Point(850, 580)
        Me.txtJR5_BB.MandatoryErrorText = Nothing
        Me.txtJR5_BB.MaxLength = 20
        Me.txtJR5_BB.Name = "txtJR5_BB"
        Me.txtJR5_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR5_BB.TabIndex = 119
        Me.txtJR5_BB.Tag = "4"
        Me.txtJR5_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR51_PO
        '
        Me.txtJR51_PO.BackColor = System.Drawing.Color.White
        Me.txtJR51_PO.Decimals = 2
        Me.txtJR51_PO.DefaultNumber = 0R
        Me.txtJR51_PO.Enabled = False
        Me.txtJR51_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR51_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR51_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR51_PO.Location = New System.Drawing.Point(765, 607)
        Me.txtJR51_PO.MandatoryErrorText = Nothing
        Me.txtJR51_PO.MaxLength = 20
        Me.txtJR51_PO.Name = "txtJR51_PO"
        Me.txtJR51_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR51_PO.TabIndex = 115
        Me.txtJR51_PO.Tag = "4"
        Me.txtJR51_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJR51_Spremnost
        '
        Me.cboJR51_Spremnost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJR51_Spremnost.DropDownWidth = 550
        Me.cboJR51_Spremnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboJR51_Spremnost.FormattingEnabled = True
        Me.cboJR51_Spremnost.LeaveFocusColor = System.Drawing.Color.White
        Me.cboJR51_Spremnost.Location = New System.Drawing.Point(254, 607)
        Me.cboJR51_Spremnost.MaxDropDownItems = 16
        Me.cboJR51_Spremnost.Name = "cboJR51_Spremnost"
        Me.cboJR51_Spremnost.Size = New System.Drawing.Size(505, 21)
        Me.cboJR51_Spremnost.TabIndex = 114
        '
        'txtJR51_BB
        '
        Me.txtJR51_BB.BackColor = System.Drawing.Color.White
        Me.txtJR51_BB.Decimals = 2
        Me.txtJR51_BB.DefaultNumber = 0R
        Me.txtJR51_BB.Enabled = False
        Me.txtJR51_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR51_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR51_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR51_BB.Location = New System.Drawing.Point(850, 607)
        Me.txtJR51_BB.MandatoryErrorText = Nothing
        Me.txtJR51_BB.MaxLength = 20
        Me.txtJR51_BB.Name = "txtJR51_BB"
        Me.txtJR51_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR51_BB.TabIndex = 116
        Me.txtJR51_BB.Tag = "4"
        Me.txtJR51_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR4_PO
        '
        Me.txtJR4_PO.BackColor = System.Drawing.Color.White
        Me.txtJR4_PO.Decimals = 2
        Me.txtJR4_PO.DefaultNumber = 0R
        Me.txtJR4_PO.Enabled = False
        Me.txtJR4_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR4_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR4_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR4_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR4_PO.Location = New System.Drawing.Point(765, 505)
        Me.txtJR4_PO.MandatoryErrorText = Nothing
        Me.txtJR4_PO.MaxLength = 20
        Me.txtJR4_PO.Name = "txtJR4_PO"
        Me.txtJR4_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR4_PO.TabIndex = 111
        Me.txtJR4_PO.Tag = "4"
        Me.txtJR4_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR4_BB
        '
        Me.txtJR4_BB.BackColor = System.Drawing.Color.White
        Me.txtJR4_BB.Decimals = 2
        Me.txtJR4_BB.DefaultNumber = 0R
        Me.txtJR4_BB.Enabled = False
        Me.txtJR4_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR4_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR4_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR4_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR4_BB.Location = New System.Drawing.Point(850, 505)
        Me.txtJR4_BB.MandatoryErrorText = Nothing
        Me.txtJR4_BB.MaxLength = 20
        Me.txtJR4_BB.Name = "txtJR4_BB"
        Me.txtJR4_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR4_BB.TabIndex = 112
        Me.txtJR4_BB.Tag = "4"
        Me.txtJR4_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR41_PO
        '
        Me.txtJR41_PO.BackColor = System.Drawing.Color.White
        Me.txtJR41_PO.Decimals = 2
        Me.txtJR41_PO.DefaultNumber = 0R
        Me.txtJR41_PO.Enabled = False
        Me.txtJR41_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR41_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR41_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR41_PO.Location = New System.Drawing.Point(765, 532)
        Me.txtJR41_PO.MandatoryErrorText = Nothing
        Me.txtJR41_PO.MaxLength = 20
        Me.txtJR41_PO.Name = "txtJR41_PO"
        Me.txtJR41_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR41_PO.TabIndex = 108
        Me.txtJR41_PO.Tag = "4"
        Me.txtJR41_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJR41_PrimjenjenaRasvjeta
        '
        Me.cboJR41_PrimjenjenaRasvjeta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJR41_PrimjenjenaRasvjeta.DropDownWidth = 550
        Me.cboJR41_PrimjenjenaRasvjeta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboJR41_PrimjenjenaRasvjeta.FormattingEnabled = True
        Me.cboJR41_PrimjenjenaRasvjeta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboJR41_PrimjenjenaRasvjeta.Location = New System.Drawing.Point(254, 532)
        Me.cboJR41_PrimjenjenaRasvjeta.MaxDropDownItems = 16
        Me.cboJR41_PrimjenjenaRasvjeta.Name = "cboJR41_PrimjenjenaRasvjeta"
        Me.cboJR41_PrimjenjenaRasvjeta.Size = New System.Drawing.Size(505, 21)
        Me.cboJR41_PrimjenjenaRasvjeta.TabIndex = 107
        '
        'txtJR41_BB
        '
        Me.txtJR41_BB.BackColor = System.Drawing.Color.White
        Me.txtJR41_BB.Decimals = 2
        Me.txtJR41_BB.DefaultNumber = 0R
        Me.txtJR41_BB.Enabled = False
        Me.txtJR41_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR41_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR41_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR41_BB.Location = New System.Drawing.Point(850, 532)
        Me.txtJR41_BB.MandatoryErrorText = Nothing
        Me.txtJR41_BB.MaxLength = 20
        Me.txtJR41_BB.Name = "txtJR41_BB"
        Me.txtJR41_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR41_BB.TabIndex = 109
        Me.txtJR41_BB.Tag = "4"
        Me.txtJR41_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJRU_PO
        '
        Me.txtJRU_PO.BackColor = System.Drawing.Color.White
        Me.txtJRU_PO.Decimals = 2
        Me.txtJRU_PO.DefaultNumber = 0R
        Me.txtJRU_PO.Enabled = False
        Me.txtJRU_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJRU_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJRU_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJRU_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJRU_PO.Location = New System.Drawing.Point(765, 649)
        Me.txtJRU_PO.MandatoryErrorText = Nothing
        Me.txtJRU_PO.MaxLength = 20
        Me.txtJRU_PO.Name = "txtJRU_PO"
        Me.txtJRU_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJRU_PO.TabIndex = 103
        Me.txtJRU_PO.Tag = "4"
        Me.txtJRU_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJRU_BB
        '
        Me.txtJRU_BB.BackColor = System.Drawing.Color.White
        Me.txtJRU_BB.Decimals = 2
        Me.txtJRU_BB.DefaultNumber = 0R
        Me.txtJRU_BB.Enabled = False
        Me.txtJRU_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJRU_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJRU_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJRU_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJRU_BB.Location = New System.Drawing.Point(850, 649)
        Me.txtJRU_BB.MandatoryErrorText = Nothing
        Me.txtJRU_BB.MaxLength = 20
        Me.txtJRU_BB.Name = "txtJRU_BB"
        Me.txtJRU_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJRU_BB.TabIndex = 104
        Me.txtJRU_BB.Tag = "4"
        Me.txtJRU_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR3_PO
        '
        Me.txtJR3_PO.BackColor = System.Drawing.Color.White
        Me.txtJR3_PO.Decimals = 2
        Me.txtJR3_PO.DefaultNumber = 0R
        Me.txtJR3_PO.Enabled = False
        Me.txtJR3_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR3_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR3_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR3_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR3_PO.Location = New System.Drawing.Point(765, 428)
        Me.txtJR3_PO.MandatoryErrorText = Nothing
        Me.txtJR3_PO.MaxLength = 20
        Me.txtJR3_PO.Name = "txtJR3_PO"
        Me.txtJR3_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR3_PO.TabIndex = 91
        Me.txtJR3_PO.Tag = "4"
        Me.txtJR3_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR3_BB
        '
        Me.txtJR3_BB.BackColor = System.Drawing.Color.White
        Me.txtJR3_BB.Decimals = 2
        Me.txtJR3_BB.DefaultNumber = 0R
        Me.txtJR3_BB.Enabled = False
        Me.txtJR3_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR3_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR3_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR3_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR3_BB.Location = New System.Drawing.Point(850, 428)
        Me.txtJR3_BB.MandatoryErrorText = Nothing
        Me.txtJR3_BB.MaxLength = 20
        Me.txtJR3_BB.Name = "txtJR3_BB"
        Me.txtJR3_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR3_BB.TabIndex = 92
        Me.txtJR3_BB.Tag = "4"
        Me.txtJR3_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR31_PO
        '
        Me.txtJR31_PO.BackColor = System.Drawing.Color.White
        Me.txtJR31_PO.Decimals = 2
        Me.txtJR31_PO.DefaultNumber = 0R
        Me.txtJR31_PO.Enabled = False
        Me.txtJR31_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR31_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR31_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR31_PO.Location = New System.Drawing.Point(765, 455)
        Me.txtJR31_PO.MandatoryErrorText = Nothing
        Me.txtJR31_PO.MaxLength = 20
        Me.txtJR31_PO.Name = "txtJR31_PO"
        Me.txtJR31_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR31_PO.TabIndex = 88
        Me.txtJR31_PO.Tag = "4"
        Me.txtJR31_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJR31_OcekivaniVijek
        '
        Me.cboJR31_OcekivaniVijek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJR31_OcekivaniVijek.DropDownWidth = 550
        Me.cboJR31_OcekivaniVijek.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboJR31_OcekivaniVijek.FormattingEnabled = True
        Me.cboJR31_OcekivaniVijek.LeaveFocusColor = System.Drawing.Color.White
        Me.cboJR31_OcekivaniVijek.Location = New System.Drawing.Point(254, 455)
        Me.cboJR31_OcekivaniVijek.MaxDropDownItems = 16
        Me.cboJR31_OcekivaniVijek.Name = "cboJR31_OcekivaniVijek"
        Me.cboJR31_OcekivaniVijek.Size = New System.Drawing.Size(505, 21)
        Me.cboJR31_OcekivaniVijek.TabIndex = 87
        '
        'txtJR31_BB
        '
        Me.txtJR31_BB.BackColor = System.Drawing.Color.White
        Me.txtJR31_BB.Decimals = 2
        Me.txtJR31_BB.DefaultNumber = 0R
        Me.txtJR31_BB.Enabled = False
        Me.txtJR31_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR31_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR31_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR31_BB.Location = New System.Drawing.Point(850, 455)
        Me.txtJR31_BB.MandatoryErrorText = Nothing
        Me.txtJR31_BB.MaxLength = 20
        Me.txtJR31_BB.Name = "txtJR31_BB"
        Me.txtJR31_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR31_BB.TabIndex = 89
        Me.txtJR31_BB.Tag = "4"
        Me.txtJR31_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR21_BB
        '
        Me.txtJR21_BB.BackColor = System.Drawing.Color.White
        Me.txtJR21_BB.Decimals = 2
        Me.txtJR21_BB.DefaultNumber = 0R
        Me.txtJR21_BB.Enabled = False
        Me.txtJR21_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR21_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR21_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR21_BB.Location = New System.Drawing.Point(855, 279)
        Me.txtJR21_BB.MandatoryErrorText = Nothing
        Me.txtJR21_BB.MaxLength = 20
        Me.txtJR21_BB.Name = "txtJR21_BB"
        Me.txtJR21_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR21_BB.TabIndex = 66
        Me.txtJR21_BB.Tag = "4"
        Me.txtJR21_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR21_PO
        '
        Me.txtJR21_PO.BackColor = System.Drawing.Color.White
        Me.txtJR21_PO.Decimals = 2
        Me.txtJR21_PO.DefaultNumber = 0R
        Me.txtJR21_PO.Enabled = False
        Me.txtJR21_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR21_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR21_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR21_PO.Location = New System.Drawing.Point(770, 279)
        Me.txtJR21_PO.MandatoryErrorText = Nothing
        Me.txtJR21_PO.MaxLength = 20
        Me.txtJR21_PO.Name = "txtJR21_PO"
        Me.txtJR21_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR21_PO.TabIndex = 65
        Me.txtJR21_PO.Tag = "4"
        Me.txtJR21_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR2_PO
        '
        Me.txtJR2_PO.BackColor = System.Drawing.Color.White
        Me.txtJR2_PO.Decimals = 2
        Me.txtJR2_PO.DefaultNumber = 0R
        Me.txtJR2_PO.Enabled = False
        Me.txtJR2_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR2_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR2_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR2_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR2_PO.Location = New System.Drawing.Point(770, 252)
        Me.txtJR2_PO.MandatoryErrorText = Nothing
        Me.txtJR2_PO.MaxLength = 20
        Me.txtJR2_PO.Name = "txtJR2_PO"
        Me.txtJR2_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR2_PO.TabIndex = 61
        Me.txtJR2_PO.Tag = "4"
        Me.txtJR2_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR2_BB
        '
        Me.txtJR2_BB.BackColor = System.Drawing.Color.White
        Me.txtJR2_BB.Decimals = 2
        Me.txtJR2_BB.DefaultNumber = 0R
        Me.txtJR2_BB.Enabled = False
        Me.txtJR2_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR2_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR2_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR2_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR2_BB.Location = New System.Drawing.Point(855, 252)
        Me.txtJR2_BB.MandatoryErrorText = Nothing
        Me.txtJR2_BB.MaxLength = 20
        Me.txtJR2_BB.Name = "txtJR2_BB"
        Me.txtJR2_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR2_BB.TabIndex = 62
        Me.txtJR2_BB.Tag = "4"
        Me.txtJR2_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR12_BB
        '
        Me.txtJR12_BB.BackColor = System.Drawing.Color.White
        Me.txtJR12_BB.Decimals = 2
        Me.txtJR12_BB.DefaultNumber = 0R
        Me.txtJR12_BB.Enabled = False
        Me.txtJR12_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR12_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR12_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR12_BB.Location = New System.Drawing.Point(855, 107)
        Me.txtJR12_BB.MandatoryErrorText = Nothing
        Me.txtJR12_BB.MaxLength = 20
        Me.txtJR12_BB.Name = "txtJR12_BB"
        Me.txtJR12_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR12_BB.TabIndex = 54
        Me.txtJR12_BB.Tag = "4"
        Me.txtJR12_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR12_PO
        '
        Me.txtJR12_PO.BackColor = System.Drawing.Color.White
        Me.txtJR12_PO.Decimals = 2
        Me.txtJR12_PO.DefaultNumber = 0R
        Me.txtJR12_PO.Enabled = False
        Me.txtJR12_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR12_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR12_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR12_PO.Location = New System.Drawing.Point(770, 107)
        Me.txtJR12_PO.MandatoryErrorText = Nothing
        Me.txtJR12_PO.MaxLength = 20
        Me.txtJR12_PO.Name = "txtJR12_PO"
        Me.txtJR12_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR12_PO.TabIndex = 53
        Me.txtJR12_PO.Tag = "4"
        Me.txtJR12_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR11_PO
        '
        Me.txtJR11_PO.BackColor = System.Drawing.Color.White
        Me.txtJR11_PO.Decimals = 2
        Me.txtJR11_PO.DefaultNumber = 0R
        Me.txtJR11_PO.Enabled = False
        Me.txtJR11_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR11_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR11_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR11_PO.Location = New System.Drawing.Point(770, 80)
        Me.txtJR11_PO.MandatoryErrorText = Nothing
        Me.txtJR11_PO.MaxLength = 20
        Me.txtJR11_PO.Name = "txtJR11_PO"
        Me.txtJR11_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR11_PO.TabIndex = 26
        Me.txtJR11_PO.Tag = "4"
        Me.txtJR11_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJR11_Adekvatnost
        '
        Me.cboJR11_Adekvatnost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJR11_Adekvatnost.DropDownWidth = 550
        Me.cboJR11_Adekvatnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboJR11_Adekvatnost.FormattingEnabled = True
        Me.cboJR11_Adekvatnost.LeaveFocusColor = System.Drawing.Color.White
        Me.cboJR11_Adekvatnost.Location = New System.Drawing.Point(307, 80)
        Me.cboJR11_Adekvatnost.MaxDropDownItems = 16
        Me.cboJR11_Adekvatnost.Name = "cboJR11_Adekvatnost"
        Me.cboJR11_Adekvatnost.Size = New System.Drawing.Size(457, 21)
        Me.cboJR11_Adekvatnost.TabIndex = 25
        '
        'txtJR11_BB
        '
        Me.txtJR11_BB.BackColor = System.Drawing.Color.White
        Me.txtJR11_BB.Decimals = 2
        Me.txtJR11_BB.DefaultNumber = 0R
        Me.txtJR11_BB.Enabled = False
        Me.txtJR11_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR11_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR11_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR11_BB.Location = New System.Drawing.Point(855, 80)
        Me.txtJR11_BB.MandatoryErrorText = Nothing
        Me.txtJR11_BB.MaxLength = 20
        Me.txtJR11_BB.Name = "txtJR11_BB"
        Me.txtJR11_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR11_BB.TabIndex = 28
        Me.txtJR11_BB.Tag = "4"
        Me.txtJR11_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR1_PO
        '
        Me.txtJR1_PO.BackColor = System.Drawing.Color.White
        Me.txtJR1_PO.Decimals = 2
        Me.txtJR1_PO.DefaultNumber = 0R
        Me.txtJR1_PO.Enabled = False
        Me.txtJR1_PO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR1_PO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR1_PO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR1_PO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR1_PO.Location = New System.Drawing.Point(770, 54)
        Me.txtJR1_PO.MandatoryErrorText = Nothing
        Me.txtJR1_PO.MaxLength = 20
        Me.txtJR1_PO.Name = "txtJR1_PO"
        Me.txtJR1_PO.Size = New System.Drawing.Size(79, 21)
        Me.txtJR1_PO.TabIndex = 30
        Me.txtJR1_PO.Tag = "4"
        Me.txtJR1_PO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJR1_BB
        '
        Me.txtJR1_BB.BackColor = System.Drawing.Color.White
        Me.txtJR1_BB.Decimals = 2
        Me.txtJR1_BB.DefaultNumber = 0R
        Me.txtJR1_BB.Enabled = False
        Me.txtJR1_BB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJR1_BB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJR1_BB.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtJR1_BB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJR1_BB.Location = New System.Drawing.Point(855, 54)
        Me.txtJR1_BB.MandatoryErrorText = Nothing
        Me.txtJR1_BB.MaxLength = 20
        Me.txtJR1_BB.Name = "txtJR1_BB"
        Me.txtJR1_BB.Size = New System.Drawing.Size(79, 21)
        Me.txtJR1_BB.TabIndex = 31
        Me.txtJR1_BB.Tag = "4"
        Me.txtJR1_BB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EvaluacijaEnergetskaSingle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1094, 648)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.PN)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvaluacijaEnergetskaSingle"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Energetska Efikasnost"
        Me.PN.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
