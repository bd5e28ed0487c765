Partial Class MojaFirmaForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblShortName = New System.Windows.Forms.Label()
        Me.chkImportExcel = New System.Windows.Forms.CheckBox()
        Me.cboSistem = New CalnoVex.ELComboVS8()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.txtAccount = New CalnoVex.ELTextVS8()
        Me.txtBank = New CalnoVex.ELTextVS8()
        Me.cboLokalizacija = New CalnoVex.ELComboVS8()
        Me.lblJIB = New System.Windows.Forms.Label()
        Me.txtJIB = New CalnoVex.ELTextVS8()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.txtCurrency = New CalnoVex.ELTextVS8()
        Me.lblSistem = New System.Windows.Forms.Label()
        Me.lblLokalizacija = New System.Windows.Forms.Label()
        Me.lblDirector = New System.Windows.Forms.Label()
        Me.lblWWW = New System.Windows.Forms.Label()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtDirector = New CalnoVex.ELTextVS8()
        Me.txtWWW = New CalnoVex.ELTextVS8()
        Me.txtEMail = New CalnoVex.ELTextVS8()
        Me.txtFax = New CalnoVex.ELTextVS8()
        Me.txtPhone = New CalnoVex.ELTextVS8()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtCountry = New CalnoVex.ELTextVS8()
        Me.txtCity = New CalnoVex.ELTextVS8()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtAddress = New CalnoVex.ELTextVS8()
        Me.txtShortName = New CalnoVex.ELTextVS8()
        Me.txtName = New CalnoVex.ELTextVS8()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblOnLineFirma = New System.Windows.Forms.Label()
        Me.txtOnLineFirma = New CalnoVex.ELTextVS8()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chkDodOpis = New System.Windows.Forms.CheckBox()
        Me.chkOstaviKonto = New System.Windows.Forms.CheckBox()
        Me.chkVrstaUnosa = New System.Windows.Forms.CheckBox()
        Me.cboCurrencyAutoConvert = New CalnoVex.ELComboVS8()
        Me.chkUseAutoConvert = New System.Windows.Forms.CheckBox()
        Me.chkAbsIznos = New System.Windows.Forms.CheckBox()
        Me.chkObaveznoProtukonto = New System.Windows.Forms.CheckBox()
        Me.chkFMRFakture = New System.Windows.Forms.CheckBox()
        Me.chkTestKey = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cbAutoLogIn = New System.Windows.Forms.CheckBox()
        Me.cbServerManager = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GBOD = New System.Windows.Forms.GroupBox()
        Me.lblKontoPORV = New System.Windows.Forms.Label()
        Me.lblODKontoPORN = New System.Windows.Forms.Label()
        Me.txtODKontoPORVT = New CalnoVex.ELTextVS8()
        Me.txtODKontoPORNT = New CalnoVex.ELTextVS8()
        Me.txtODKontoPORVO = New CalnoVex.ELTextVS8()
        Me.txtODKontoPORNO = New CalnoVex.ELTextVS8()
        Me.lblTRTrosak = New System.Windows.Forms.Label()
        Me.lblODObaveze = New System.Windows.Forms.Label()
        Me.lblODKontoPorez = New System.Windows.Forms.Label()
        Me.lblODKontoPIO = New System.Windows.Forms.Label()
        Me.lblODKontoZDR = New System.Windows.Forms.Label()
        Me.lblODKontoTroska = New System.Windows.Forms.Label()
        Me.lblUDKonto = New System.Windows.Forms.Label()
        Me.txtODKontoPorezT = New CalnoVex.ELTextVS8()
        Me.txtODKontoPorezO = New CalnoVex.ELTextVS8()
        Me.txtODKontoPIOT = New CalnoVex.ELTextVS8()
        Me.txtODKontoPIOO = New CalnoVex.ELTextVS8()
        Me.txtODKontoZDRT = New CalnoVex.ELTextVS8()
        Me.txtODKontoZDRO = New CalnoVex.ELTextVS8()
        Me.txtODKontoTrosak = New CalnoVex.ELTextVS8()
        Me.txtODKonto = New CalnoVex.ELTextVS8()
        Me.lblFunkcionalniKod = New System.Windows.Forms.Label()
        Me.lblOrganizacijskiKod = New System.Windows.Forms.Label()
        Me.lblSjedistePotrosackeJedinice = New System.Windows.Forms.Label()
        Me.lblPotrosackaJedinica = New System.Windows.Forms.Label()
        Me.lblNadleznoMinistarstvo = New System.Windows.Forms.Label()
        Me.txtFunkcionalniKod = New CalnoVex.ELTextVS8()
        Me.txtOrganizacijskiKod = New CalnoVex.ELTextVS8()
        Me.txtSjedistePotrosackeJedinice = New CalnoVex.ELTextVS8()
        Me.txtPotrosackaJedinica = New CalnoVex.ELTextVS8()
        Me.txtNadleznoMinistarstvo = New CalnoVex.ELTextVS8()
        Me.lblSifraDjelatnosti = New System.Windows.Forms.Label()
        Me.txtSifraDjelatnosti = New CalnoVex.ELTextVS8()
        Me.lblVirmanPF = New System.Windows.Forms.Label()
        Me.lblVirmanVisina = New System.Windows.Forms.Label()
        Me.txtVirmanPF = New CalnoVex.ELTextVS8()
        Me.txtVirmanVisina = New CalnoVex.ELTextVS8()
        Me.lblPLACE_FIRMA_STARIBROJ = New System.Windows.Forms.Label()
        Me.txtPLACE_FIRMA_STARIBROJ = New CalnoVex.ELTextVS8()
        Me.lblPLACE_FIRMA_SIFOPCINE = New System.Windows.Forms.Label()
        Me.txtPLACE_FIRMA_SIFOPCINE = New CalnoVex.ELTextVS8()
        Me.txtPLACE_FIRMA = New CalnoVex.ELTextVS8()
        Me.lblPLACE_FIRMA = New System.Windows.Forms.Label()
        Me.lblOsnovica = New System.Windows.Forms.Label()
        Me.txtOsnovica = New CalnoVex.ELTextVS8()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblKontoNeto = New System.Windows.Forms.Label()
        Me.txtPL_MN_TR_NETO = New CalnoVex.ELTextVS8()
        Me.txtPL_MN_OB_NETO = New CalnoVex.ELTextVS8()
        Me.lblKontoPrirez = New System.Windows.Forms.Label()
        Me.txtPL_MN_TR_PRIREZ = New CalnoVex.ELTextVS8()
        Me.txtPL_MN_OB_PRIREZ = New CalnoVex.ELTextVS8()
        Me.lblTroskovi = New System.Windows.Forms.Label()
        Me.lblObaveze = New System.Windows.Forms.Label()
        Me.lblKontoPorez = New System.Windows.Forms.Label()
        Me.txtPL_MN_TR_POREZ = New CalnoVex.ELTextVS8()
        Me.txtPL_MN_OB_POREZ = New CalnoVex.ELTextVS8()
        Me.lblKontoPIO = New System.Windows.Forms.Label()
        Me.txtPL_MN_TR_PIO = New CalnoVex.ELTextVS8()
        Me.txtPL_MN_OB_PIO = New CalnoVex.ELTextVS8()
        Me.lblPL_MN_PRIREZ = New System.Windows.Forms.Label()
        Me.lblPL_MN_POREZ = New System.Windows.Forms.Label()
        Me.txtPL_MN_PRIREZ = New CalnoVex.ELTextVS8()
        Me.txtPL_MN_POREZ = New CalnoVex.ELTextVS8()
        Me.lblPL_MN_PIO = New System.Windows.Forms.Label()
        Me.txtPL_MN_PIO = New CalnoVex.ELTextVS8()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblKNSDani = New System.Windows.Forms.Label()
        Me.txtKNSDani = New CalnoVex.ELTextVS8()
        Me.lblKNS = New System.Windows.Forms.Label()
        Me.txtKNS = New CalnoVex.ELTextVS8()
        Me.lblKontoKNSPrih = New System.Windows.Forms.Label()
        Me.cboKontoKNSPrih = New CalnoVex.ELComboVS8()
        Me.lblKontoKNSPot = New System.Windows.Forms.Label()
        Me.cboKontoKNSPot = New CalnoVex.ELComboVS8()
        Me.lblVrstaNalogaPotrazivanja = New System.Windows.Forms.Label()
        Me.lblVrstaNalogaObaveze = New System.Windows.Forms.Label()
        Me.cboVrstaNalogaPotrazivanja = New CalnoVex.ELComboVS8()
        Me.cboVrstaNalogaObaveze = New CalnoVex.ELComboVS8()
        Me.lblKontoDugKred = New System.Windows.Forms.Label()
        Me.lblKontoPrihKam = New System.Windows.Forms.Label()
        Me.cboKontoDugKred = New CalnoVex.ELComboVS8()
        Me.cboKontoPrihKam = New CalnoVex.ELComboVS8()
        Me.lblKontoPotKam = New System.Windows.Forms.Label()
        Me.lblKontoPotGla = New System.Windows.Forms.Label()
        Me.lblKontoObav = New System.Windows.Forms.Label()
        Me.cboKontoPotKam = New CalnoVex.ELComboVS8()
        Me.cboKontoPotGla = New CalnoVex.ELComboVS8()
        Me.cboKontoObav = New CalnoVex.ELComboVS8()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GBOD.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(8, 17)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(44, 13)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "lblName"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(6, 464)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(442, 464)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblShortName
        '
        Me.lblShortName.AutoSize = True
        Me.lblShortName.Location = New System.Drawing.Point(8, 110)
        Me.lblShortName.Name = "lblShortName"
        Me.lblShortName.Size = New System.Drawing.Size(70, 13)
        Me.lblShortName.TabIndex = 11
        Me.lblShortName.Text = "lblShortName"
        '
        'chkImportExcel
        '
        Me.chkImportExcel.AutoSize = True
        Me.chkImportExcel.Location = New System.Drawing.Point(144, 76)
        Me.chkImportExcel.Name = "chkImportExcel"
        Me.chkImportExcel.Size = New System.Drawing.Size(99, 17)
        Me.chkImportExcel.TabIndex = 40
        Me.chkImportExcel.Text = "chkImportExcel"
        Me.chkImportExcel.UseVisualStyleBackColor = True
        '
        'cboSistem
        '
        Me.cboSistem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSistem.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboSistem.FormattingEnabled = True
        Me.cboSistem.LeaveFocusColor = System.Drawing.Color.White
        Me.cboSistem.Location = New System.Drawing.Point(144, 49)
        Me.cboSistem.Name = "cboSistem"
        Me.cboSistem.Size = New System.Drawing.Size(219, 21)
        Me.cboSistem.TabIndex = 33
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = True
        Me.lblAccount.Location = New System.Drawing.Point(306, 380)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(56, 13)
        Me.lblAccount.TabIndex = 39
        Me.lblAccount.Text = "lblAccount"
        '
        'lblBank
        '
        Me.lblBank.AutoSize = True
        Me.lblBank.Location = New System.Drawing.Point(8, 380)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(40, 13)
        Me.lblBank.TabIndex = 38
        Me.lblBank.Text = "lblBank"
        '
        'txtAccount
        '
        Me.txtAccount.DefaultNumber = 0.0R
        Me.txtAccount.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAccount.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtAccount.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAccount.Location = New System.Drawing.Point(370, 377)
        Me.txtAccount.MandatoryErrorText = Nothing
        Me.txtAccount.MaxLength = 32
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(138, 21)
        Me.txtAccount.TabIndex = 14
        '
        'txtBank
        '
        Me.txtBank.DefaultNumber = 0.0R
        Me.txtBank.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBank.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBank.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBank.Location = New System.Drawing.Point(146, 377)
        Me.txtBank.MandatoryErrorText = Nothing
        Me.txtBank.MaxLength = 32
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(138, 21)
        Me.txtBank.TabIndex = 13
        '
        'cboLokalizacija
        '
        Me.cboLokalizacija.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLokalizacija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboLokalizacija.FormattingEnabled = True
        Me.cboLokalizacija.LeaveFocusColor = System.Drawing.Color.White
        Me.cboLokalizacija.Location = New System.Drawing.Point(144, 22)
        Me.cboLokalizacija.Name = "cboLokalizacija"
        Me.cboLokalizacija.Size = New System.Drawing.Size(219, 21)
        Me.cboLokalizacija.TabIndex = 10
        '
        'lblJIB
        '
        Me.lblJIB.AutoSize = True
        Me.lblJIB.Location = New System.Drawing.Point(306, 353)
        Me.lblJIB.Name = "lblJIB"
        Me.lblJIB.Size = New System.Drawing.Size(32, 13)
        Me.lblJIB.TabIndex = 35
        Me.lblJIB.Text = "lblJIB"
        '
        'txtJIB
        '
        Me.txtJIB.DefaultNumber = 0.0R
        Me.txtJIB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJIB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtJIB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJIB.Location = New System.Drawing.Point(370, 350)
        Me.txtJIB.MandatoryErrorText = Nothing
        Me.txtJIB.MaxLength = 16
        Me.txtJIB.Name = "txtJIB"
        Me.txtJIB.Size = New System.Drawing.Size(138, 21)
        Me.txtJIB.TabIndex = 12
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Location = New System.Drawing.Point(8, 353)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(61, 13)
        Me.lblCurrency.TabIndex = 33
        Me.lblCurrency.Text = "lblCurrency"
        '
        'txtCurrency
        '
        Me.txtCurrency.DefaultNumber = 0.0R
        Me.txtCurrency.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCurrency.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtCurrency.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCurrency.Location = New System.Drawing.Point(146, 350)
        Me.txtCurrency.MandatoryErrorText = Nothing
        Me.txtCurrency.MaxLength = 4
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Size = New System.Drawing.Size(138, 21)
        Me.txtCurrency.TabIndex = 11
        '
        'lblSistem
        '
        Me.lblSistem.AutoSize = True
        Me.lblSistem.Location = New System.Drawing.Point(6, 52)
        Me.lblSistem.Name = "lblSistem"
        Me.lblSistem.Size = New System.Drawing.Size(48, 13)
        Me.lblSistem.TabIndex = 30
        Me.lblSistem.Text = "lblSistem"
        '
        'lblLokalizacija
        '
        Me.lblLokalizacija.AutoSize = True
        Me.lblLokalizacija.Location = New System.Drawing.Point(6, 25)
        Me.lblLokalizacija.Name = "lblLokalizacija"
        Me.lblLokalizacija.Size = New System.Drawing.Size(70, 13)
        Me.lblLokalizacija.TabIndex = 29
        Me.lblLokalizacija.Text = "lblLokalizacija"
        '
        'lblDirector
        '
        Me.lblDirector.AutoSize = True
        Me.lblDirector.Location = New System.Drawing.Point(8, 323)
        Me.lblDirector.Name = "lblDirector"
        Me.lblDirector.Size = New System.Drawing.Size(55, 13)
        Me.lblDirector.TabIndex = 27
        Me.lblDirector.Text = "lblDirector"
        '
        'lblWWW
        '
        Me.lblWWW.AutoSize = True
        Me.lblWWW.Location = New System.Drawing.Point(8, 299)
        Me.lblWWW.Name = "lblWWW"
        Me.lblWWW.Size = New System.Drawing.Size(47, 13)
        Me.lblWWW.TabIndex = 26
        Me.lblWWW.Text = "lblWWW"
        '
        'lblEMail
        '
        Me.lblEMail.AutoSize = True
        Me.lblEMail.Location = New System.Drawing.Point(8, 272)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(41, 13)
        Me.lblEMail.TabIndex = 25
        Me.lblEMail.Text = "lblEMail"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(8, 245)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(35, 13)
        Me.lblFax.TabIndex = 24
        Me.lblFax.Text = "lblFax"
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Location = New System.Drawing.Point(8, 218)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(47, 13)
        Me.lblPhone.TabIndex = 23
        Me.lblPhone.Text = "lblPhone"
        '
        'txtDirector
        '
        Me.txtDirector.DefaultNumber = 0.0R
        Me.txtDirector.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDirector.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDirector.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDirector.Location = New System.Drawing.Point(146, 323)
        Me.txtDirector.MandatoryErrorText = Nothing
        Me.txtDirector.MaxLength = 64
        Me.txtDirector.Name = "txtDirector"
        Me.txtDirector.Size = New System.Drawing.Size(362, 21)
        Me.txtDirector.TabIndex = 10
        '
        'txtWWW
        '
        Me.txtWWW.DefaultNumber = 0.0R
        Me.txtWWW.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtWWW.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtWWW.LeaveFocusColor = System.Drawing.Color.White
        Me.txtWWW.Location = New System.Drawing.Point(146, 296)
        Me.txtWWW.MandatoryErrorText = Nothing
        Me.txtWWW.MaxLength = 32
        Me.txtWWW.Name = "txtWWW"
        Me.txtWWW.Size = New System.Drawing.Size(362, 21)
        Me.txtWWW.TabIndex = 9
        '
        'txtEMail
        '
        Me.txtEMail.DefaultNumber = 0.0R
        Me.txtEMail.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEMail.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtEMail.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEMail.Location = New System.Drawing.Point(146, 269)
        Me.txtEMail.MandatoryErrorText = Nothing
        Me.txtEMail.MaxLength = 32
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(362, 21)
        Me.txtEMail.TabIndex = 8
        '
        'txtFax
        '
        Me.txtFax.DefaultNumber = 0.0R
        Me.txtFax.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFax.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtFax.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFax.Location = New System.Drawing.Point(146, 242)
        Me.txtFax.MandatoryErrorText = Nothing
        Me.txtFax.MaxLength = 32
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(362, 21)
        Me.txtFax.TabIndex = 7
        '
        'txtPhone
        '
        Me.txtPhone.DefaultNumber = 0.0R
        Me.txtPhone.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPhone.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPhone.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPhone.Location = New System.Drawing.Point(146, 215)
        Me.txtPhone.MandatoryErrorText = Nothing
        Me.txtPhone.MaxLength = 32
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(362, 21)
        Me.txtPhone.TabIndex = 6
        '
        'lblCountry
        '
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Location = New System.Drawing.Point(8, 191)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(56, 13)
        Me.lblCountry.TabIndex = 17
        Me.lblCountry.Text = "lblCountry"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(8, 164)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(36, 13)
        Me.lblCity.TabIndex = 16
        Me.lblCity.Text = "lblCity"
        '
        'txtCountry
        '
        Me.txtCountry.DefaultNumber = 0.0R
        Me.txtCountry.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCountry.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtCountry.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCountry.Location = New System.Drawing.Point(146, 188)
        Me.txtCountry.MandatoryErrorText = Nothing
        Me.txtCountry.MaxLength = 32
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(362, 21)
        Me.txtCountry.TabIndex = 5
        '
        'txtCity
        '
        Me.txtCity.DefaultNumber = 0.0R
        Me.txtCity.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCity.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtCity.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCity.Location = New System.Drawing.Point(146, 161)
        Me.txtCity.MandatoryErrorText = Nothing
        Me.txtCity.MaxLength = 64
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(362, 21)
        Me.txtCity.TabIndex = 4
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(8, 137)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(56, 13)
        Me.lblAddress.TabIndex = 13
        Me.lblAddress.Text = "lblAddress"
        '
        'txtAddress
        '
        Me.txtAddress.DefaultNumber = 0.0R
        Me.txtAddress.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAddress.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtAddress.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAddress.Location = New System.Drawing.Point(146, 134)
        Me.txtAddress.MandatoryErrorText = Nothing
        Me.txtAddress.MaxLength = 64
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(362, 21)
        Me.txtAddress.TabIndex = 3
        '
        'txtShortName
        '
        Me.txtShortName.DefaultNumber = 0.0R
        Me.txtShortName.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtShortName.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtShortName.LeaveFocusColor = System.Drawing.Color.White
        Me.txtShortName.Location = New System.Drawing.Point(146, 107)
        Me.txtShortName.MandatoryErrorText = Nothing
        Me.txtShortName.MaxLength = 32
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(112, 21)
        Me.txtShortName.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.DefaultNumber = 0.0R
        Me.txtName.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtName.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtName.LeaveFocusColor = System.Drawing.Color.White
        Me.txtName.Location = New System.Drawing.Point(146, 17)
        Me.txtName.MandatoryErrorText = Nothing
        Me.txtName.MaxLength = 1024
        Me.txtName.Multiline = True
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(362, 84)
        Me.txtName.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(522, 439)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.lblOnLineFirma)
        Me.TabPage1.Controls.Add(Me.txtOnLineFirma)
        Me.TabPage1.Controls.Add(Me.lblAccount)
        Me.TabPage1.Controls.Add(Me.txtName)
        Me.TabPage1.Controls.Add(Me.lblBank)
        Me.TabPage1.Controls.Add(Me.lblShortName)
        Me.TabPage1.Controls.Add(Me.txtAccount)
        Me.TabPage1.Controls.Add(Me.txtShortName)
        Me.TabPage1.Controls.Add(Me.txtBank)
        Me.TabPage1.Controls.Add(Me.lblName)
        Me.TabPage1.Controls.Add(Me.lblJIB)
        Me.TabPage1.Controls.Add(Me.txtAddress)
        Me.TabPage1.Controls.Add(Me.txtJIB)
        Me.TabPage1.Controls.Add(Me.lblAddress)
        Me.TabPage1.Controls.Add(Me.lblCurrency)
        Me.TabPage1.Controls.Add(Me.txtCity)
        Me.TabPage1.Controls.Add(Me.txtCurrency)
        Me.TabPage1.Controls.Add(Me.txtCountry)
        Me.TabPage1.Controls.Add(Me.lblDirector)
        Me.TabPage1.Controls.Add(Me.lblCity)
        Me.TabPage1.Controls.Add(Me.lblWWW)
        Me.TabPage1.Controls.Add(Me.lblCountry)
        Me.TabPage1.Controls.Add(Me.lblEMail)
        Me.TabPage1.Controls.Add(Me.txtPhone)
        Me.TabPage1.Controls.Add(Me.lblFax)
        Me.TabPage1.Controls.Add(Me.txtFax)
        Me.TabPage1.Controls.Add(Me.lblPhone)
        Me.TabPage1.Controls.Add(Me.txtEMail)
        Me.TabPage1.Controls.Add(Me.txtDirector)
        Me.TabPage1.Controls.Add(Me.txtWWW)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(514, 413)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'lblOnLineFirma
        '
        Me.lblOnLineFirma.AutoSize = True
        Me.lblOnLineFirma.Location = New System.Drawing.Point(278, 110)
        Me.lblOnLineFirma.Name = "lblOnLineFirma"
        Me.lblOnLineFirma.Size = New System.Drawing.Size(76, 13)
        Me.lblOnLineFirma.TabIndex = 40
        Me.lblOnLineFirma.Text = "lblOnLineFirma"
        '
        'txtOnLineFirma
        '
        Me.txtOnLineFirma.DefaultNumber = 0.0R
        Me.txtOnLineFirma.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOnLineFirma.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOnLineFirma.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOnLineFirma.Location = New System.Drawing.Point(370, 107)
        Me.txtOnLineFirma.MandatoryErrorText = Nothing
        Me.txtOnLineFirma.MaxLength = 100
        Me.txtOnLineFirma.Name = "txtOnLineFirma"
        Me.txtOnLineFirma.Size = New System.Drawing.Size(138, 21)
        Me.txtOnLineFirma.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.chkDodOpis)
        Me.TabPage2.Controls.Add(Me.chkOstaviKonto)
        Me.TabPage2.Controls.Add(Me.chkVrstaUnosa)
        Me.TabPage2.Controls.Add(Me.cboCurrencyAutoConvert)
        Me.TabPage2.Controls.Add(Me.chkUseAutoConvert)
        Me.TabPage2.Controls.Add(Me.chkAbsIznos)
        Me.TabPage2.Controls.Add(Me.chkObaveznoProtukonto)
        Me.TabPage2.Controls.Add(Me.chkFMRFakture)
        Me.TabPage2.Controls.Add(Me.chkTestKey)
        Me.TabPage2.Controls.Add(Me.chkImportExcel)
        Me.TabPage2.Controls.Add(Me.cboLokalizacija)
        Me.TabPage2.Controls.Add(Me.cboSistem)
        Me.TabPage2.Controls.Add(Me.lblLokalizacija)
        Me.TabPage2.Controls.Add(Me.lblSistem)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(514, 413)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'chkDodOpis
        '
        Me.chkDodOpis.AutoSize = True
        Me.chkDodOpis.Location = New System.Drawing.Point(144, 260)
        Me.chkDodOpis.Name = "chkDodOpis"
        Me.chkDodOpis.Size = New System.Drawing.Size(82, 17)
        Me.chkDodOpis.TabIndex = 49
        Me.chkDodOpis.Text = "chkDodOpis"
        Me.chkDodOpis.UseVisualStyleBackColor = True
        '
        'chkOstaviKonto
        '
        Me.chkOstaviKonto.AutoSize = True
        Me.chkOstaviKonto.Location = New System.Drawing.Point(144, 237)
        Me.chkOstaviKonto.Name = "chkOstaviKonto"
        Me.chkOstaviKonto.Size = New System.Drawing.Size(101, 17)
        Me.chkOstaviKonto.TabIndex = 48
        Me.chkOstaviKonto.Text = "chkOstaviKonto"
        Me.chkOstaviKonto.UseVisualStyleBackColor = True
        '
        'chkVrstaUnosa
        '
        Me.chkVrstaUnosa.AutoSize = True
        Me.chkVrstaUnosa.Location = New System.Drawing.Point(144, 214)
        Me.chkVrstaUnosa.Name = "chkVrstaUnosa"
        Me.chkVrstaUnosa.Size = New System.Drawing.Size(97, 17)
        Me.chkVrstaUnosa.TabIndex = 47
        Me.chkVrstaUnosa.Text = "chkVrstaUnosa"
        Me.chkVrstaUnosa.UseVisualStyleBackColor = True
        '
        'cboCurrencyAutoConvert
        '
        Me.cboCurrencyAutoConvert.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrencyAutoConvert.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboCurrencyAutoConvert.FormattingEnabled = True
        Me.cboCurrencyAutoConvert.LeaveFocusColor = System.Drawing.Color.White
        Me.cboCurrencyAutoConvert.Location = New System.Drawing.Point(299, 187)
        Me.cboCurrencyAutoConvert.Name = "cboCurrencyAutoConvert"
        Me.cboCurrencyAutoConvert.Size = New System.Drawing.Size(64, 21)
        Me.cboCurrencyAutoConvert.TabIndex = 46
        '
        'chkUseAutoConvert
        '
        Me.chkUseAutoConvert.AutoSize = True
        Me.chkUseAutoConvert.Location = New System.Drawing.Point(144, 191)
        Me.chkUseAutoConvert.Name = "chkUseAutoConvert"
        Me.chkUseAutoConvert.Size = New System.Drawing.Size(122, 17)
        Me.chkUseAutoConvert.TabIndex = 45
        Me.chkUseAutoConvert.Text = "chkUseAutoConvert"
        Me.chkUseAutoConvert.UseVisualStyleBackColor = True
        '
        'chkAbsIznos
        '
        Me.chkAbsIznos.AutoSize = True
        Me.chkAbsIznos.Location = New System.Drawing.Point(144, 168)
        Me.chkAbsIznos.Name = "chkAbsIznos"
        Me.chkAbsIznos.Size = New System.Drawing.Size(86, 17)
        Me.chkAbsIznos.TabIndex = 44
        Me.chkAbsIznos.Text = "chkAbsIznos"
        Me.chkAbsIznos.UseVisualStyleBackColor = True
        '
        'chkObaveznoProtukonto
        '
        Me.chkObaveznoProtukonto.AutoSize = True
        Me.chkObaveznoProtukonto.Location = New System.Drawing.Point(144, 145)
        Me.chkObaveznoProtukonto.Name = "chkObaveznoProtukonto"
        Me.chkObaveznoProtukonto.Size = New System.Drawing.Size(144, 17)
        Me.chkObaveznoProtukonto.TabIndex = 43
        Me.chkObaveznoProtukonto.Text = "chkObaveznoProtukonto"
        Me.chkObaveznoProtukonto.UseVisualStyleBackColor = True
        '
        'chkFMRFakture
        '
        Me.chkFMRFakture.AutoSize = True
        Me.chkFMRFakture.Location = New System.Drawing.Point(144, 122)
        Me.chkFMRFakture.Name = "chkFMRFakture"
        Me.chkFMRFakture.Size = New System.Drawing.Size(100, 17)
        Me.chkFMRFakture.TabIndex = 42
        Me.chkFMRFakture.Text = "chkFMRFakture"
        Me.chkFMRFakture.UseVisualStyleBackColor = True
        '
        'chkTestKey
        '
        Me.chkTestKey.AutoSize = True
        Me.chkTestKey.Location = New System.Drawing.Point(144, 99)
        Me.chkTestKey.Name = "chkTestKey"
        Me.chkTestKey.Size = New System.Drawing.Size(81, 17)
        Me.chkTestKey.TabIndex = 41
        Me.chkTestKey.Text = "chkTestKey"
        Me.chkTestKey.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.cbAutoLogIn)
        Me.TabPage3.Controls.Add(Me.cbServerManager)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(514, 413)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        '
        'cbAutoLogIn
        '
        Me.cbAutoLogIn.AutoSize = True
        Me.cbAutoLogIn.Location = New System.Drawing.Point(25, 50)
        Me.cbAutoLogIn.Name = "cbAutoLogIn"
        Me.cbAutoLogIn.Size = New System.Drawing.Size(87, 17)
        Me.cbAutoLogIn.TabIndex = 14
        Me.cbAutoLogIn.Text = "cbAutoLogIn"
        Me.cbAutoLogIn.UseVisualStyleBackColor = True
        '
        'cbServerManager
        '
        Me.cbServerManager.AutoSize = True
        Me.cbServerManager.Location = New System.Drawing.Point(25, 27)
        Me.cbServerManager.Name = "cbServerManager"
        Me.cbServerManager.Size = New System.Drawing.Size(201, 17)
        Me.cbServerManager.TabIndex = 13
        Me.cbServerManager.Text = "Use Server Manager on this machine"
        Me.cbServerManager.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GBOD)
        Me.TabPage4.Controls.Add(Me.lblFunkcionalniKod)
        Me.TabPage4.Controls.Add(Me.lblOrganizacijskiKod)
        Me.TabPage4.Controls.Add(Me.lblSjedistePotrosackeJedinice)
        Me.TabPage4.Controls.Add(Me.lblPotrosackaJedinica)
        Me.TabPage4.Controls.Add(Me.lblNadleznoMinistarstvo)
        Me.TabPage4.Controls.Add(Me.txtFunkcionalniKod)
        Me.TabPage4.Controls.Add(Me.txtOrganizacijskiKod)
        Me.TabPage4.Controls.Add(Me.txtSjedistePotrosackeJedinice)
        Me.TabPage4.Controls.Add(Me.txtPotrosackaJedinica)
        Me.TabPage4.Controls.Add(Me.txtNadleznoMinistarstvo)
        Me.TabPage4.Controls.Add(Me.lblSifraDjelatnosti)
        Me.TabPage4.Controls.Add(Me.txtSifraDjelatnosti)
        Me.TabPage4.Controls.Add(Me.lblVirmanPF)
        Me.TabPage4.Controls.Add(Me.lblVirmanVisina)
        Me.TabPage4.Controls.Add(Me.txtVirmanPF)
        Me.TabPage4.Controls.Add(Me.txtVirmanVisina)
        Me.TabPage4.Controls.Add(Me.lblPLACE_FIRMA_STARIBROJ)
        Me.TabPage4.Controls.Add(Me.txtPLACE_FIRMA_STARIBROJ)
        Me.TabPage4.Controls.Add(Me.lblPLACE_FIRMA_SIFOPCINE)
        Me.TabPage4.Controls.Add(Me.txtPLACE_FIRMA_SIFOPCINE)
        Me.TabPage4.Controls.Add(Me.txtPLACE_FIRMA)
        Me.TabPage4.Controls.Add(Me.lblPLACE_FIRMA)
        Me.TabPage4.Controls.Add(Me.lblOsnovica)
        Me.TabPage4.Controls.Add(Me.txtOsnovica)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(514, 413)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        '
        'GBOD
        '
        Me.GBOD.Controls.Add(Me.lblKontoPORV)
        Me.GBOD.Controls.Add(Me.lblODKontoPORN)
        Me.GBOD.Controls.Add(Me.txtODKontoPORVT)
        Me.GBOD.Controls.Add(Me.txtODKontoPORNT)
        Me.GBOD.Controls.Add(Me.txtODKontoPORVO)
        Me.GBOD.Controls.Add(Me.txtODKontoPORNO)
        Me.GBOD.Controls.Add(Me.lblTRTrosak)
        Me.GBOD.Controls.Add(Me.lblODObaveze)
        Me.GBOD.Controls.Add(Me.lblODKontoPorez)
        Me.GBOD.Controls.Add(Me.lblODKontoPIO)
        Me.GBOD.Controls.Add(Me.lblODKontoZDR)
        Me.GBOD.Controls.Add(Me.lblODKontoTroska)
        Me.GBOD.Controls.Add(Me.lblUDKonto)
        Me.GBOD.Controls.Add(Me.txtODKontoPorezT)
        Me.GBOD.Controls.Add(Me.txtODKontoPorezO)
        Me.GBOD.Controls.Add(Me.txtODKontoPIOT)
        Me.GBOD.Controls.Add(Me.txtODKontoPIOO)
        Me.GBOD.Controls.Add(Me.txtODKontoZDRT)
        Me.GBOD.Controls.Add(Me.txtODKontoZDRO)
        Me.GBOD.Controls.Add(Me.txtODKontoTrosak)
        Me.GBOD.Controls.Add(Me.txtODKonto)
        Me.GBOD.Location = New System.Drawing.Point(3, 222)
        Me.GBOD.Name = "GBOD"
        Me.GBOD.Size = New System.Drawing.Size(505, 185)
        Me.GBOD.TabIndex = 66
        Me.GBOD.TabStop = False
        Me.GBOD.Text = "Ugovori o Djelu"
        '
        'lblKontoPORV
        '
        Me.lblKontoPORV.AutoSize = True
        Me.lblKontoPORV.Location = New System.Drawing.Point(3, 166)
        Me.lblKontoPORV.Name = "lblKontoPORV"
        Me.lblKontoPORV.Size = New System.Drawing.Size(66, 13)
        Me.lblKontoPORV.TabIndex = 80
        Me.lblKontoPORV.Text = "Konto Voda:"
        '
        'lblODKontoPORN
        '
        Me.lblODKontoPORN.AutoSize = True
        Me.lblODKontoPORN.Location = New System.Drawing.Point(3, 139)
        Me.lblODKontoPORN.Name = "lblODKontoPORN"
        Me.lblODKontoPORN.Size = New System.Drawing.Size(91, 13)
        Me.lblODKontoPORN.TabIndex = 79
        Me.lblODKontoPORN.Text = "Konto Nepogode:"
        '
        'txtODKontoPORVT
        '
        Me.txtODKontoPORVT.DefaultNumber = 0.0R
        Me.txtODKontoPORVT.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoPORVT.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoPORVT.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoPORVT.Location = New System.Drawing.Point(250, 163)
        Me.txtODKontoPORVT.MandatoryErrorText = Nothing
        Me.txtODKontoPORVT.MaxLength = 16
        Me.txtODKontoPORVT.Name = "txtODKontoPORVT"
        Me.txtODKontoPORVT.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoPORVT.TabIndex = 78
        '
        'txtODKontoPORNT
        '
        Me.txtODKontoPORNT.DefaultNumber = 0.0R
        Me.txtODKontoPORNT.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoPORNT.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoPORNT.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoPORNT.Location = New System.Drawing.Point(250, 136)
        Me.txtODKontoPORNT.MandatoryErrorText = Nothing
        Me.txtODKontoPORNT.MaxLength = 16
        Me.txtODKontoPORNT.Name = "txtODKontoPORNT"
        Me.txtODKontoPORNT.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoPORNT.TabIndex = 77
        '
        'txtODKontoPORVO
        '
        Me.txtODKontoPORVO.DefaultNumber = 0.0R
        Me.txtODKontoPORVO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoPORVO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoPORVO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoPORVO.Location = New System.Drawing.Point(134, 163)
        Me.txtODKontoPORVO.MandatoryErrorText = Nothing
        Me.txtODKontoPORVO.MaxLength = 16
        Me.txtODKontoPORVO.Name = "txtODKontoPORVO"
        Me.txtODKontoPORVO.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoPORVO.TabIndex = 76
        '
        'txtODKontoPORNO
        '
        Me.txtODKontoPORNO.DefaultNumber = 0.0R
        Me.txtODKontoPORNO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoPORNO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoPORNO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoPORNO.Location = New System.Drawing.Point(134, 136)
        Me.txtODKontoPORNO.MandatoryErrorText = Nothing
        Me.txtODKontoPORNO.MaxLength = 16
        Me.txtODKontoPORNO.Name = "txtODKontoPORNO"
        Me.txtODKontoPORNO.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoPORNO.TabIndex = 75
        '
        'lblTRTrosak
        '
        Me.lblTRTrosak.Location = New System.Drawing.Point(247, 39)
        Me.lblTRTrosak.Name = "lblTRTrosak"
        Me.lblTRTrosak.Size = New System.Drawing.Size(111, 13)
        Me.lblTRTrosak.TabIndex = 74
        Me.lblTRTrosak.Text = "- TROŠAK -"
        Me.lblTRTrosak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblODObaveze
        '
        Me.lblODObaveze.Location = New System.Drawing.Point(134, 39)
        Me.lblODObaveze.Name = "lblODObaveze"
        Me.lblODObaveze.Size = New System.Drawing.Size(111, 13)
        Me.lblODObaveze.TabIndex = 73
        Me.lblODObaveze.Text = "- OBAVEZE -"
        Me.lblODObaveze.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblODKontoPorez
        '
        Me.lblODKontoPorez.AutoSize = True
        Me.lblODKontoPorez.Location = New System.Drawing.Point(3, 112)
        Me.lblODKontoPorez.Name = "lblODKontoPorez"
        Me.lblODKontoPorez.Size = New System.Drawing.Size(69, 13)
        Me.lblODKontoPorez.TabIndex = 72
        Me.lblODKontoPorez.Text = "Konto Porez:"
        '
        'lblODKontoPIO
        '
        Me.lblODKontoPIO.AutoSize = True
        Me.lblODKontoPIO.Location = New System.Drawing.Point(3, 85)
        Me.lblODKontoPIO.Name = "lblODKontoPIO"
        Me.lblODKontoPIO.Size = New System.Drawing.Size(60, 13)
        Me.lblODKontoPIO.TabIndex = 71
        Me.lblODKontoPIO.Text = "Konto PIO:"
        '
        'lblODKontoZDR
        '
        Me.lblODKontoZDR.AutoSize = True
        Me.lblODKontoZDR.Location = New System.Drawing.Point(3, 58)
        Me.lblODKontoZDR.Name = "lblODKontoZDR"
        Me.lblODKontoZDR.Size = New System.Drawing.Size(91, 13)
        Me.lblODKontoZDR.TabIndex = 70
        Me.lblODKontoZDR.Text = "Konto Zdravstvo:"
        '
        'lblODKontoTroska
        '
        Me.lblODKontoTroska.AutoSize = True
        Me.lblODKontoTroska.Location = New System.Drawing.Point(251, 18)
        Me.lblODKontoTroska.Name = "lblODKontoTroska"
        Me.lblODKontoTroska.Size = New System.Drawing.Size(74, 13)
        Me.lblODKontoTroska.TabIndex = 69
        Me.lblODKontoTroska.Text = "Konto Troška:"
        '
        'lblUDKonto
        '
        Me.lblUDKonto.AutoSize = True
        Me.lblUDKonto.Location = New System.Drawing.Point(3, 18)
        Me.lblUDKonto.Name = "lblUDKonto"
        Me.lblUDKonto.Size = New System.Drawing.Size(39, 13)
        Me.lblUDKonto.TabIndex = 68
        Me.lblUDKonto.Text = "Konto:"
        '
        'txtODKontoPorezT
        '
        Me.txtODKontoPorezT.DefaultNumber = 0.0R
        Me.txtODKontoPorezT.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoPorezT.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoPorezT.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoPorezT.Location = New System.Drawing.Point(250, 109)
        Me.txtODKontoPorezT.MandatoryErrorText = Nothing
        Me.txtODKontoPorezT.MaxLength = 16
        Me.txtODKontoPorezT.Name = "txtODKontoPorezT"
        Me.txtODKontoPorezT.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoPorezT.TabIndex = 67
        '
        'txtODKontoPorezO
        '
        Me.txtODKontoPorezO.DefaultNumber = 0.0R
        Me.txtODKontoPorezO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoPorezO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoPorezO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoPorezO.Location = New System.Drawing.Point(134, 109)
        Me.txtODKontoPorezO.MandatoryErrorText = Nothing
        Me.txtODKontoPorezO.MaxLength = 16
        Me.txtODKontoPorezO.Name = "txtODKontoPorezO"
        Me.txtODKontoPorezO.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoPorezO.TabIndex = 66
        '
        'txtODKontoPIOT
        '
        Me.txtODKontoPIOT.DefaultNumber = 0.0R
        Me.txtODKontoPIOT.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoPIOT.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoPIOT.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoPIOT.Location = New System.Drawing.Point(250, 82)
        Me.txtODKontoPIOT.MandatoryErrorText = Nothing
        Me.txtODKontoPIOT.MaxLength = 16
        Me.txtODKontoPIOT.Name = "txtODKontoPIOT"
        Me.txtODKontoPIOT.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoPIOT.TabIndex = 65
        '
        'txtODKontoPIOO
        '
        Me.txtODKontoPIOO.DefaultNumber = 0.0R
        Me.txtODKontoPIOO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoPIOO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoPIOO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoPIOO.Location = New System.Drawing.Point(134, 82)
        Me.txtODKontoPIOO.MandatoryErrorText = Nothing
        Me.txtODKontoPIOO.MaxLength = 16
        Me.txtODKontoPIOO.Name = "txtODKontoPIOO"
        Me.txtODKontoPIOO.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoPIOO.TabIndex = 64
        '
        'txtODKontoZDRT
        '
        Me.txtODKontoZDRT.DefaultNumber = 0.0R
        Me.txtODKontoZDRT.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoZDRT.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoZDRT.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoZDRT.Location = New System.Drawing.Point(250, 55)
        Me.txtODKontoZDRT.MandatoryErrorText = Nothing
        Me.txtODKontoZDRT.MaxLength = 16
        Me.txtODKontoZDRT.Name = "txtODKontoZDRT"
        Me.txtODKontoZDRT.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoZDRT.TabIndex = 63
        '
        'txtODKontoZDRO
        '
        Me.txtODKontoZDRO.DefaultNumber = 0.0R
        Me.txtODKontoZDRO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoZDRO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoZDRO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoZDRO.Location = New System.Drawing.Point(134, 55)
        Me.txtODKontoZDRO.MandatoryErrorText = Nothing
        Me.txtODKontoZDRO.MaxLength = 16
        Me.txtODKontoZDRO.Name = "txtODKontoZDRO"
        Me.txtODKontoZDRO.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoZDRO.TabIndex = 62
        '
        'txtODKontoTrosak
        '
        Me.txtODKontoTrosak.DefaultNumber = 0.0R
        Me.txtODKontoTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKontoTrosak.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKontoTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKontoTrosak.Location = New System.Drawing.Point(388, 15)
        Me.txtODKontoTrosak.MandatoryErrorText = Nothing
        Me.txtODKontoTrosak.MaxLength = 16
        Me.txtODKontoTrosak.Name = "txtODKontoTrosak"
        Me.txtODKontoTrosak.Size = New System.Drawing.Size(111, 21)
        Me.txtODKontoTrosak.TabIndex = 61
        '
        'txtODKonto
        '
        Me.txtODKonto.DefaultNumber = 0.0R
        Me.txtODKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtODKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtODKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtODKonto.Location = New System.Drawing.Point(134, 15)
        Me.txtODKonto.MandatoryErrorText = Nothing
        Me.txtODKonto.MaxLength = 16
        Me.txtODKonto.Name = "txtODKonto"
        Me.txtODKonto.Size = New System.Drawing.Size(111, 21)
        Me.txtODKonto.TabIndex = 60
        '
        'lblFunkcionalniKod
        '
        Me.lblFunkcionalniKod.AutoSize = True
        Me.lblFunkcionalniKod.Location = New System.Drawing.Point(254, 198)
        Me.lblFunkcionalniKod.Name = "lblFunkcionalniKod"
        Me.lblFunkcionalniKod.Size = New System.Drawing.Size(89, 13)
        Me.lblFunkcionalniKod.TabIndex = 65
        Me.lblFunkcionalniKod.Text = "Funkcionalni kod:"
        '
        'lblOrganizacijskiKod
        '
        Me.lblOrganizacijskiKod.AutoSize = True
        Me.lblOrganizacijskiKod.Location = New System.Drawing.Point(6, 198)
        Me.lblOrganizacijskiKod.Name = "lblOrganizacijskiKod"
        Me.lblOrganizacijskiKod.Size = New System.Drawing.Size(96, 13)
        Me.lblOrganizacijskiKod.TabIndex = 64
        Me.lblOrganizacijskiKod.Text = "Organizacijski kod:"
        '
        'lblSjedistePotrosackeJedinice
        '
        Me.lblSjedistePotrosackeJedinice.AutoSize = True
        Me.lblSjedistePotrosackeJedinice.Location = New System.Drawing.Point(6, 171)
        Me.lblSjedistePotrosackeJedinice.Name = "lblSjedistePotrosackeJedinice"
        Me.lblSjedistePotrosackeJedinice.Size = New System.Drawing.Size(84, 13)
        Me.lblSjedistePotrosackeJedinice.TabIndex = 63
        Me.lblSjedistePotrosackeJedinice.Text = "Sjediše jedinice:"
        '
        'lblPotrosackaJedinica
        '
        Me.lblPotrosackaJedinica.AutoSize = True
        Me.lblPotrosackaJedinica.Location = New System.Drawing.Point(254, 120)
        Me.lblPotrosackaJedinica.Name = "lblPotrosackaJedinica"
        Me.lblPotrosackaJedinica.Size = New System.Drawing.Size(103, 13)
        Me.lblPotrosackaJedinica.TabIndex = 62
        Me.lblPotrosackaJedinica.Text = "Potrošačka jedinica:"
        '
        'lblNadleznoMinistarstvo
        '
        Me.lblNadleznoMinistarstvo.AutoSize = True
        Me.lblNadleznoMinistarstvo.Location = New System.Drawing.Point(6, 144)
        Me.lblNadleznoMinistarstvo.Name = "lblNadleznoMinistarstvo"
        Me.lblNadleznoMinistarstvo.Size = New System.Drawing.Size(116, 13)
        Me.lblNadleznoMinistarstvo.TabIndex = 61
        Me.lblNadleznoMinistarstvo.Text = "Nadležno ministarstvo:"
        '
        'txtFunkcionalniKod
        '
        Me.txtFunkcionalniKod.DefaultNumber = 0.0R
        Me.txtFunkcionalniKod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFunkcionalniKod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtFunkcionalniKod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFunkcionalniKod.Location = New System.Drawing.Point(365, 195)
        Me.txtFunkcionalniKod.MandatoryErrorText = Nothing
        Me.txtFunkcionalniKod.MaxLength = 16
        Me.txtFunkcionalniKod.Name = "txtFunkcionalniKod"
        Me.txtFunkcionalniKod.Size = New System.Drawing.Size(143, 21)
        Me.txtFunkcionalniKod.TabIndex = 60
        '
        'txtOrganizacijskiKod
        '
        Me.txtOrganizacijskiKod.DefaultNumber = 0.0R
        Me.txtOrganizacijskiKod.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOrganizacijskiKod.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOrganizacijskiKod.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOrganizacijskiKod.Location = New System.Drawing.Point(137, 195)
        Me.txtOrganizacijskiKod.MandatoryErrorText = Nothing
        Me.txtOrganizacijskiKod.MaxLength = 16
        Me.txtOrganizacijskiKod.Name = "txtOrganizacijskiKod"
        Me.txtOrganizacijskiKod.Size = New System.Drawing.Size(111, 21)
        Me.txtOrganizacijskiKod.TabIndex = 59
        '
        'txtSjedistePotrosackeJedinice
        '
        Me.txtSjedistePotrosackeJedinice.DefaultNumber = 0.0R
        Me.txtSjedistePotrosackeJedinice.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSjedistePotrosackeJedinice.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSjedistePotrosackeJedinice.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSjedistePotrosackeJedinice.Location = New System.Drawing.Point(137, 168)
        Me.txtSjedistePotrosackeJedinice.MandatoryErrorText = Nothing
        Me.txtSjedistePotrosackeJedinice.MaxLength = 64
        Me.txtSjedistePotrosackeJedinice.Name = "txtSjedistePotrosackeJedinice"
        Me.txtSjedistePotrosackeJedinice.Size = New System.Drawing.Size(371, 21)
        Me.txtSjedistePotrosackeJedinice.TabIndex = 58
        '
        'txtPotrosackaJedinica
        '
        Me.txtPotrosackaJedinica.DefaultNumber = 0.0R
        Me.txtPotrosackaJedinica.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPotrosackaJedinica.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPotrosackaJedinica.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPotrosackaJedinica.Location = New System.Drawing.Point(365, 117)
        Me.txtPotrosackaJedinica.MandatoryErrorText = Nothing
        Me.txtPotrosackaJedinica.MaxLength = 64
        Me.txtPotrosackaJedinica.Name = "txtPotrosackaJedinica"
        Me.txtPotrosackaJedinica.Size = New System.Drawing.Size(143, 21)
        Me.txtPotrosackaJedinica.TabIndex = 57
        '
        'txtNadleznoMinistarstvo
        '
        Me.txtNadleznoMinistarstvo.DefaultNumber = 0.0R
        Me.txtNadleznoMinistarstvo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNadleznoMinistarstvo.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNadleznoMinistarstvo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNadleznoMinistarstvo.Location = New System.Drawing.Point(137, 141)
        Me.txtNadleznoMinistarstvo.MandatoryErrorText = Nothing
        Me.txtNadleznoMinistarstvo.MaxLength = 64
        Me.txtNadleznoMinistarstvo.Name = "txtNadleznoMinistarstvo"
        Me.txtNadleznoMinistarstvo.Size = New System.Drawing.Size(371, 21)
        Me.txtNadleznoMinistarstvo.TabIndex = 56
        '
        'lblSifraDjelatnosti
        '
        Me.lblSifraDjelatnosti.AutoSize = True
        Me.lblSifraDjelatnosti.Location = New System.Drawing.Point(6, 117)
        Me.lblSifraDjelatnosti.Name = "lblSifraDjelatnosti"
        Me.lblSifraDjelatnosti.Size = New System.Drawing.Size(90, 13)
        Me.lblSifraDjelatnosti.TabIndex = 55
        Me.lblSifraDjelatnosti.Text = "lblSifraDjelatnosti"
        '
        'txtSifraDjelatnosti
        '
        Me.txtSifraDjelatnosti.DefaultNumber = 0.0R
        Me.txtSifraDjelatnosti.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSifraDjelatnosti.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSifraDjelatnosti.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSifraDjelatnosti.Location = New System.Drawing.Point(137, 114)
        Me.txtSifraDjelatnosti.MandatoryErrorText = Nothing
        Me.txtSifraDjelatnosti.MaxLength = 20
        Me.txtSifraDjelatnosti.Name = "txtSifraDjelatnosti"
        Me.txtSifraDjelatnosti.Size = New System.Drawing.Size(111, 21)
        Me.txtSifraDjelatnosti.TabIndex = 54
        '
        'lblVirmanPF
        '
        Me.lblVirmanPF.AutoSize = True
        Me.lblVirmanPF.Location = New System.Drawing.Point(254, 93)
        Me.lblVirmanPF.Name = "lblVirmanPF"
        Me.lblVirmanPF.Size = New System.Drawing.Size(61, 13)
        Me.lblVirmanPF.TabIndex = 53
        Me.lblVirmanPF.Text = "lblVirmanPF"
        '
        'lblVirmanVisina
        '
        Me.lblVirmanVisina.AutoSize = True
        Me.lblVirmanVisina.Location = New System.Drawing.Point(6, 90)
        Me.lblVirmanVisina.Name = "lblVirmanVisina"
        Me.lblVirmanVisina.Size = New System.Drawing.Size(76, 13)
        Me.lblVirmanVisina.TabIndex = 52
        Me.lblVirmanVisina.Text = "lblVirmanVisina"
        '
        'txtVirmanPF
        '
        Me.txtVirmanPF.DefaultNumber = 0.0R
        Me.txtVirmanPF.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVirmanPF.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVirmanPF.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVirmanPF.Location = New System.Drawing.Point(365, 90)
        Me.txtVirmanPF.MandatoryErrorText = Nothing
        Me.txtVirmanPF.MaxLength = 128
        Me.txtVirmanPF.Name = "txtVirmanPF"
        Me.txtVirmanPF.Size = New System.Drawing.Size(143, 21)
        Me.txtVirmanPF.TabIndex = 51
        Me.txtVirmanPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVirmanVisina
        '
        Me.txtVirmanVisina.DefaultNumber = 0.0R
        Me.txtVirmanVisina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVirmanVisina.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVirmanVisina.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVirmanVisina.Location = New System.Drawing.Point(137, 87)
        Me.txtVirmanVisina.MandatoryErrorText = Nothing
        Me.txtVirmanVisina.MaxLength = 128
        Me.txtVirmanVisina.Name = "txtVirmanVisina"
        Me.txtVirmanVisina.Size = New System.Drawing.Size(111, 21)
        Me.txtVirmanVisina.TabIndex = 50
        Me.txtVirmanVisina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPLACE_FIRMA_STARIBROJ
        '
        Me.lblPLACE_FIRMA_STARIBROJ.Location = New System.Drawing.Point(254, 63)
        Me.lblPLACE_FIRMA_STARIBROJ.Name = "lblPLACE_FIRMA_STARIBROJ"
        Me.lblPLACE_FIRMA_STARIBROJ.Size = New System.Drawing.Size(110, 18)
        Me.lblPLACE_FIRMA_STARIBROJ.TabIndex = 49
        Me.lblPLACE_FIRMA_STARIBROJ.Text = "lblPLACE_FIRMA_STARIBROJ"
        '
        'txtPLACE_FIRMA_STARIBROJ
        '
        Me.txtPLACE_FIRMA_STARIBROJ.DefaultNumber = 0.0R
        Me.txtPLACE_FIRMA_STARIBROJ.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPLACE_FIRMA_STARIBROJ.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPLACE_FIRMA_STARIBROJ.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPLACE_FIRMA_STARIBROJ.Location = New System.Drawing.Point(365, 60)
        Me.txtPLACE_FIRMA_STARIBROJ.MandatoryErrorText = Nothing
        Me.txtPLACE_FIRMA_STARIBROJ.MaxLength = 32
        Me.txtPLACE_FIRMA_STARIBROJ.Name = "txtPLACE_FIRMA_STARIBROJ"
        Me.txtPLACE_FIRMA_STARIBROJ.Size = New System.Drawing.Size(143, 21)
        Me.txtPLACE_FIRMA_STARIBROJ.TabIndex = 48
        '
        'lblPLACE_FIRMA_SIFOPCINE
        '
        Me.lblPLACE_FIRMA_SIFOPCINE.Location = New System.Drawing.Point(6, 63)
        Me.lblPLACE_FIRMA_SIFOPCINE.Name = "lblPLACE_FIRMA_SIFOPCINE"
        Me.lblPLACE_FIRMA_SIFOPCINE.Size = New System.Drawing.Size(105, 18)
        Me.lblPLACE_FIRMA_SIFOPCINE.TabIndex = 47
        Me.lblPLACE_FIRMA_SIFOPCINE.Text = "lblPLACE_FIRMA_SIFOPCINE"
        '
        'txtPLACE_FIRMA_SIFOPCINE
        '
        Me.txtPLACE_FIRMA_SIFOPCINE.DefaultNumber = 0.0R
        Me.txtPLACE_FIRMA_SIFOPCINE.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPLACE_FIRMA_SIFOPCINE.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPLACE_FIRMA_SIFOPCINE.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPLACE_FIRMA_SIFOPCINE.Location = New System.Drawing.Point(137, 60)
        Me.txtPLACE_FIRMA_SIFOPCINE.MandatoryErrorText = Nothing
        Me.txtPLACE_FIRMA_SIFOPCINE.MaxLength = 8
        Me.txtPLACE_FIRMA_SIFOPCINE.Name = "txtPLACE_FIRMA_SIFOPCINE"
        Me.txtPLACE_FIRMA_SIFOPCINE.Size = New System.Drawing.Size(111, 21)
        Me.txtPLACE_FIRMA_SIFOPCINE.TabIndex = 46
        '
        'txtPLACE_FIRMA
        '
        Me.txtPLACE_FIRMA.DefaultNumber = 0.0R
        Me.txtPLACE_FIRMA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPLACE_FIRMA.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPLACE_FIRMA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPLACE_FIRMA.Location = New System.Drawing.Point(137, 33)
        Me.txtPLACE_FIRMA.MandatoryErrorText = Nothing
        Me.txtPLACE_FIRMA.MaxLength = 128
        Me.txtPLACE_FIRMA.Name = "txtPLACE_FIRMA"
        Me.txtPLACE_FIRMA.Size = New System.Drawing.Size(371, 21)
        Me.txtPLACE_FIRMA.TabIndex = 44
        '
        'lblPLACE_FIRMA
        '
        Me.lblPLACE_FIRMA.AutoSize = True
        Me.lblPLACE_FIRMA.Location = New System.Drawing.Point(6, 36)
        Me.lblPLACE_FIRMA.Name = "lblPLACE_FIRMA"
        Me.lblPLACE_FIRMA.Size = New System.Drawing.Size(86, 13)
        Me.lblPLACE_FIRMA.TabIndex = 45
        Me.lblPLACE_FIRMA.Text = "lblPLACE_FIRMA"
        '
        'lblOsnovica
        '
        Me.lblOsnovica.AutoSize = True
        Me.lblOsnovica.Location = New System.Drawing.Point(6, 9)
        Me.lblOsnovica.Name = "lblOsnovica"
        Me.lblOsnovica.Size = New System.Drawing.Size(61, 13)
        Me.lblOsnovica.TabIndex = 43
        Me.lblOsnovica.Text = "lblOsnovica"
        '
        'txtOsnovica
        '
        Me.txtOsnovica.BackColor = System.Drawing.Color.White
        Me.txtOsnovica.Decimals = 2
        Me.txtOsnovica.DefaultNumber = 0.0R
        Me.txtOsnovica.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOsnovica.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOsnovica.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOsnovica.Location = New System.Drawing.Point(137, 6)
        Me.txtOsnovica.MandatoryErrorText = Nothing
        Me.txtOsnovica.MaxLength = 16
        Me.txtOsnovica.Name = "txtOsnovica"
        Me.txtOsnovica.Size = New System.Drawing.Size(111, 21)
        Me.txtOsnovica.TabIndex = 42
        Me.txtOsnovica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.lblKontoNeto)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_TR_NETO)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_OB_NETO)
        Me.TabPage5.Controls.Add(Me.lblKontoPrirez)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_TR_PRIREZ)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_OB_PRIREZ)
        Me.TabPage5.Controls.Add(Me.lblTroskovi)
        Me.TabPage5.Controls.Add(Me.lblObaveze)
        Me.TabPage5.Controls.Add(Me.lblKontoPorez)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_TR_POREZ)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_OB_POREZ)
        Me.TabPage5.Controls.Add(Me.lblKontoPIO)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_TR_PIO)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_OB_PIO)
        Me.TabPage5.Controls.Add(Me.lblPL_MN_PRIREZ)
        Me.TabPage5.Controls.Add(Me.lblPL_MN_POREZ)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_PRIREZ)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_POREZ)
        Me.TabPage5.Controls.Add(Me.lblPL_MN_PIO)
        Me.TabPage5.Controls.Add(Me.txtPL_MN_PIO)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(514, 413)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        '
        'lblKontoNeto
        '
        Me.lblKontoNeto.AutoSize = True
        Me.lblKontoNeto.Location = New System.Drawing.Point(74, 255)
        Me.lblKontoNeto.Name = "lblKontoNeto"
        Me.lblKontoNeto.Size = New System.Drawing.Size(68, 13)
        Me.lblKontoNeto.TabIndex = 69
        Me.lblKontoNeto.Text = "lblKontoNeto"
        '
        'txtPL_MN_TR_NETO
        '
        Me.txtPL_MN_TR_NETO.DefaultNumber = 0.0R
        Me.txtPL_MN_TR_NETO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_TR_NETO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_TR_NETO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_TR_NETO.Location = New System.Drawing.Point(329, 252)
        Me.txtPL_MN_TR_NETO.MandatoryErrorText = Nothing
        Me.txtPL_MN_TR_NETO.MaxLength = 16
        Me.txtPL_MN_TR_NETO.Name = "txtPL_MN_TR_NETO"
        Me.txtPL_MN_TR_NETO.Size = New System.Drawing.Size(102, 21)
        Me.txtPL_MN_TR_NETO.TabIndex = 68
        '
        'txtPL_MN_OB_NETO
        '
        Me.txtPL_MN_OB_NETO.DefaultNumber = 0.0R
        Me.txtPL_MN_OB_NETO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_OB_NETO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_OB_NETO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_OB_NETO.Location = New System.Drawing.Point(212, 252)
        Me.txtPL_MN_OB_NETO.MandatoryErrorText = Nothing
        Me.txtPL_MN_OB_NETO.MaxLength = 16
        Me.txtPL_MN_OB_NETO.Name = "txtPL_MN_OB_NETO"
        Me.txtPL_MN_OB_NETO.Size = New System.Drawing.Size(102, 21)
        Me.txtPL_MN_OB_NETO.TabIndex = 67
        '
        'lblKontoPrirez
        '
        Me.lblKontoPrirez.AutoSize = True
        Me.lblKontoPrirez.Location = New System.Drawing.Point(74, 228)
        Me.lblKontoPrirez.Name = "lblKontoPrirez"
        Me.lblKontoPrirez.Size = New System.Drawing.Size(72, 13)
        Me.lblKontoPrirez.TabIndex = 66
        Me.lblKontoPrirez.Text = "lblKontoPrirez"
        '
        'txtPL_MN_TR_PRIREZ
        '
        Me.txtPL_MN_TR_PRIREZ.DefaultNumber = 0.0R
        Me.txtPL_MN_TR_PRIREZ.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_TR_PRIREZ.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_TR_PRIREZ.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_TR_PRIREZ.Location = New System.Drawing.Point(329, 225)
        Me.txtPL_MN_TR_PRIREZ.MandatoryErrorText = Nothing
        Me.txtPL_MN_TR_PRIREZ.MaxLength = 16
        Me.txtPL_MN_TR_PRIREZ.Name = "txtPL_MN_TR_PRIREZ"
        Me.txtPL_MN_TR_PRIREZ.Size = New System.Drawing.Size(102, 21)
        Me.txtPL_MN_TR_PRIREZ.TabIndex = 65
        '
        'txtPL_MN_OB_PRIREZ
        '
        Me.txtPL_MN_OB_PRIREZ.DefaultNumber = 0.0R
        Me.txtPL_MN_OB_PRIREZ.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_OB_PRIREZ.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_OB_PRIREZ.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_OB_PRIREZ.Location = New System.Drawing.Point(212, 225)
        Me.txtPL_MN_OB_PRIREZ.MandatoryErrorText = Nothing
        Me.txtPL_MN_OB_PRIREZ.MaxLength = 16
        Me.txtPL_MN_OB_PRIREZ.Name = "txtPL_MN_OB_PRIREZ"
        Me.txtPL_MN_OB_PRIREZ.Size = New System.Drawing.Size(102, 21)
        Me.txtPL_MN_OB_PRIREZ.TabIndex = 64
        '
        'lblTroskovi
        '
        Me.lblTroskovi.Location = New System.Drawing.Point(326, 155)
        Me.lblTroskovi.Name = "lblTroskovi"
        Me.lblTroskovi.Size = New System.Drawing.Size(105, 13)
        Me.lblTroskovi.TabIndex = 63
        Me.lblTroskovi.Text = "lblTroskovi"
        Me.lblTroskovi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblObaveze
        '
        Me.lblObaveze.Location = New System.Drawing.Point(209, 155)
        Me.lblObaveze.Name = "lblObaveze"
        Me.lblObaveze.Size = New System.Drawing.Size(105, 13)
        Me.lblObaveze.TabIndex = 62
        Me.lblObaveze.Text = "lblObaveze"
        Me.lblObaveze.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKontoPorez
        '
        Me.lblKontoPorez.AutoSize = True
        Me.lblKontoPorez.Location = New System.Drawing.Point(74, 201)
        Me.lblKontoPorez.Name = "lblKontoPorez"
        Me.lblKontoPorez.Size = New System.Drawing.Size(72, 13)
        Me.lblKontoPorez.TabIndex = 61
        Me.lblKontoPorez.Text = "lblKontoPorez"
        '
        'txtPL_MN_TR_POREZ
        '
        Me.txtPL_MN_TR_POREZ.DefaultNumber = 0.0R
        Me.txtPL_MN_TR_POREZ.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_TR_POREZ.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_TR_POREZ.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_TR_POREZ.Location = New System.Drawing.Point(329, 198)
        Me.txtPL_MN_TR_POREZ.MandatoryErrorText = Nothing
        Me.txtPL_MN_TR_POREZ.MaxLength = 16
        Me.txtPL_MN_TR_POREZ.Name = "txtPL_MN_TR_POREZ"
        Me.txtPL_MN_TR_POREZ.Size = New System.Drawing.Size(102, 21)
        Me.txtPL_MN_TR_POREZ.TabIndex = 60
        '
        'txtPL_MN_OB_POREZ
        '
        Me.txtPL_MN_OB_POREZ.DefaultNumber = 0.0R
        Me.txtPL_MN_OB_POREZ.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_OB_POREZ.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_OB_POREZ.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_OB_POREZ.Location = New System.Drawing.Point(212, 198)
        Me.txtPL_MN_OB_POREZ.MandatoryErrorText = Nothing
        Me.txtPL_MN_OB_POREZ.MaxLength = 16
        Me.txtPL_MN_OB_POREZ.Name = "txtPL_MN_OB_POREZ"
        Me.txtPL_MN_OB_POREZ.Size = New System.Drawing.Size(102, 21)
        Me.txtPL_MN_OB_POREZ.TabIndex = 59
        '
        'lblKontoPIO
        '
        Me.lblKontoPIO.AutoSize = True
        Me.lblKontoPIO.Location = New System.Drawing.Point(74, 174)
        Me.lblKontoPIO.Name = "lblKontoPIO"
        Me.lblKontoPIO.Size = New System.Drawing.Size(63, 13)
        Me.lblKontoPIO.TabIndex = 58
        Me.lblKontoPIO.Text = "lblKontoPIO"
        '
        'txtPL_MN_TR_PIO
        '
        Me.txtPL_MN_TR_PIO.DefaultNumber = 0.0R
        Me.txtPL_MN_TR_PIO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_TR_PIO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_TR_PIO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_TR_PIO.Location = New System.Drawing.Point(329, 171)
        Me.txtPL_MN_TR_PIO.MandatoryErrorText = Nothing
        Me.txtPL_MN_TR_PIO.MaxLength = 16
        Me.txtPL_MN_TR_PIO.Name = "txtPL_MN_TR_PIO"
        Me.txtPL_MN_TR_PIO.Size = New System.Drawing.Size(102, 21)
        Me.txtPL_MN_TR_PIO.TabIndex = 57
        '
        'txtPL_MN_OB_PIO
        '
        Me.txtPL_MN_OB_PIO.DefaultNumber = 0.0R
        Me.txtPL_MN_OB_PIO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_OB_PIO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_OB_PIO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_OB_PIO.Location = New System.Drawing.Point(212, 171)
        Me.txtPL_MN_OB_PIO.MandatoryErrorText = Nothing
        Me.txtPL_MN_OB_PIO.MaxLength = 16
        Me.txtPL_MN_OB_PIO.Name = "txtPL_MN_OB_PIO"
        Me.txtPL_MN_OB_PIO.Size = New System.Drawing.Size(102, 21)
        Me.txtPL_MN_OB_PIO.TabIndex = 56
        '
        'lblPL_MN_PRIREZ
        '
        Me.lblPL_MN_PRIREZ.AutoSize = True
        Me.lblPL_MN_PRIREZ.Location = New System.Drawing.Point(74, 95)
        Me.lblPL_MN_PRIREZ.Name = "lblPL_MN_PRIREZ"
        Me.lblPL_MN_PRIREZ.Size = New System.Drawing.Size(91, 13)
        Me.lblPL_MN_PRIREZ.TabIndex = 55
        Me.lblPL_MN_PRIREZ.Text = "lblPL_MN_PRIREZ"
        '
        'lblPL_MN_POREZ
        '
        Me.lblPL_MN_POREZ.AutoSize = True
        Me.lblPL_MN_POREZ.Location = New System.Drawing.Point(74, 68)
        Me.lblPL_MN_POREZ.Name = "lblPL_MN_POREZ"
        Me.lblPL_MN_POREZ.Size = New System.Drawing.Size(88, 13)
        Me.lblPL_MN_POREZ.TabIndex = 54
        Me.lblPL_MN_POREZ.Text = "lblPL_MN_POREZ"
        '
        'txtPL_MN_PRIREZ
        '
        Me.txtPL_MN_PRIREZ.DefaultNumber = 0.0R
        Me.txtPL_MN_PRIREZ.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_PRIREZ.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_PRIREZ.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_PRIREZ.Location = New System.Drawing.Point(212, 92)
        Me.txtPL_MN_PRIREZ.MandatoryErrorText = Nothing
        Me.txtPL_MN_PRIREZ.MaxLength = 32
        Me.txtPL_MN_PRIREZ.Name = "txtPL_MN_PRIREZ"
        Me.txtPL_MN_PRIREZ.Size = New System.Drawing.Size(219, 21)
        Me.txtPL_MN_PRIREZ.TabIndex = 53
        '
        'txtPL_MN_POREZ
        '
        Me.txtPL_MN_POREZ.DefaultNumber = 0.0R
        Me.txtPL_MN_POREZ.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_POREZ.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_POREZ.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_POREZ.Location = New System.Drawing.Point(212, 65)
        Me.txtPL_MN_POREZ.MandatoryErrorText = Nothing
        Me.txtPL_MN_POREZ.MaxLength = 32
        Me.txtPL_MN_POREZ.Name = "txtPL_MN_POREZ"
        Me.txtPL_MN_POREZ.Size = New System.Drawing.Size(219, 21)
        Me.txtPL_MN_POREZ.TabIndex = 52
        '
        'lblPL_MN_PIO
        '
        Me.lblPL_MN_PIO.AutoSize = True
        Me.lblPL_MN_PIO.Location = New System.Drawing.Point(74, 41)
        Me.lblPL_MN_PIO.Name = "lblPL_MN_PIO"
        Me.lblPL_MN_PIO.Size = New System.Drawing.Size(73, 13)
        Me.lblPL_MN_PIO.TabIndex = 51
        Me.lblPL_MN_PIO.Text = "lblPL_MN_PIO"
        '
        'txtPL_MN_PIO
        '
        Me.txtPL_MN_PIO.BackColor = System.Drawing.Color.White
        Me.txtPL_MN_PIO.DefaultNumber = 0.0R
        Me.txtPL_MN_PIO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPL_MN_PIO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPL_MN_PIO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPL_MN_PIO.Location = New System.Drawing.Point(212, 38)
        Me.txtPL_MN_PIO.MandatoryErrorText = Nothing
        Me.txtPL_MN_PIO.MaxLength = 32
        Me.txtPL_MN_PIO.Name = "txtPL_MN_PIO"
        Me.txtPL_MN_PIO.Size = New System.Drawing.Size(219, 21)
        Me.txtPL_MN_PIO.TabIndex = 50
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.lblKNSDani)
        Me.TabPage6.Controls.Add(Me.txtKNSDani)
        Me.TabPage6.Controls.Add(Me.lblKNS)
        Me.TabPage6.Controls.Add(Me.txtKNS)
        Me.TabPage6.Controls.Add(Me.lblKontoKNSPrih)
        Me.TabPage6.Controls.Add(Me.cboKontoKNSPrih)
        Me.TabPage6.Controls.Add(Me.lblKontoKNSPot)
        Me.TabPage6.Controls.Add(Me.cboKontoKNSPot)
        Me.TabPage6.Controls.Add(Me.lblVrstaNalogaPotrazivanja)
        Me.TabPage6.Controls.Add(Me.lblVrstaNalogaObaveze)
        Me.TabPage6.Controls.Add(Me.cboVrstaNalogaPotrazivanja)
        Me.TabPage6.Controls.Add(Me.cboVrstaNalogaObaveze)
        Me.TabPage6.Controls.Add(Me.lblKontoDugKred)
        Me.TabPage6.Controls.Add(Me.lblKontoPrihKam)
        Me.TabPage6.Controls.Add(Me.cboKontoDugKred)
        Me.TabPage6.Controls.Add(Me.cboKontoPrihKam)
        Me.TabPage6.Controls.Add(Me.lblKontoPotKam)
        Me.TabPage6.Controls.Add(Me.lblKontoPotGla)
        Me.TabPage6.Controls.Add(Me.lblKontoObav)
        Me.TabPage6.Controls.Add(Me.cboKontoPotKam)
        Me.TabPage6.Controls.Add(Me.cboKontoPotGla)
        Me.TabPage6.Controls.Add(Me.cboKontoObav)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(514, 413)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        '
        'lblKNSDani
        '
        Me.lblKNSDani.AutoSize = True
        Me.lblKNSDani.Location = New System.Drawing.Point(15, 332)
        Me.lblKNSDani.Name = "lblKNSDani"
        Me.lblKNSDani.Size = New System.Drawing.Size(57, 13)
        Me.lblKNSDani.TabIndex = 70
        Me.lblKNSDani.Text = "lblKNSDani"
        '
        'txtKNSDani
        '
        Me.txtKNSDani.BackColor = System.Drawing.Color.White
        Me.txtKNSDani.DefaultNumber = 0.0R
        Me.txtKNSDani.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKNSDani.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKNSDani.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKNSDani.Location = New System.Drawing.Point(172, 329)
        Me.txtKNSDani.MandatoryErrorText = Nothing
        Me.txtKNSDani.MaxLength = 16
        Me.txtKNSDani.Name = "txtKNSDani"
        Me.txtKNSDani.Size = New System.Drawing.Size(322, 21)
        Me.txtKNSDani.TabIndex = 69
        Me.txtKNSDani.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKNS
        '
        Me.lblKNS.AutoSize = True
        Me.lblKNS.Location = New System.Drawing.Point(15, 305)
        Me.lblKNS.Name = "lblKNS"
        Me.lblKNS.Size = New System.Drawing.Size(36, 13)
        Me.lblKNS.TabIndex = 68
        Me.lblKNS.Text = "lblKNS"
        '
        'txtKNS
        '
        Me.txtKNS.BackColor = System.Drawing.Color.White
        Me.txtKNS.Decimals = 2
        Me.txtKNS.DefaultNumber = 0.0R
        Me.txtKNS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKNS.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKNS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKNS.Location = New System.Drawing.Point(172, 302)
        Me.txtKNS.MandatoryErrorText = Nothing
        Me.txtKNS.MaxLength = 16
        Me.txtKNS.Name = "txtKNS"
        Me.txtKNS.Size = New System.Drawing.Size(322, 21)
        Me.txtKNS.TabIndex = 67
        Me.txtKNS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKontoKNSPrih
        '
        Me.lblKontoKNSPrih.AutoSize = True
        Me.lblKontoKNSPrih.Location = New System.Drawing.Point(15, 278)
        Me.lblKontoKNSPrih.Name = "lblKontoKNSPrih"
        Me.lblKontoKNSPrih.Size = New System.Drawing.Size(82, 13)
        Me.lblKontoKNSPrih.TabIndex = 66
        Me.lblKontoKNSPrih.Text = "lblKontoKNSPrih"
        '
        'cboKontoKNSPrih
        '
        Me.cboKontoKNSPrih.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKontoKNSPrih.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKontoKNSPrih.FormattingEnabled = True
        Me.cboKontoKNSPrih.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKontoKNSPrih.Location = New System.Drawing.Point(172, 275)
        Me.cboKontoKNSPrih.Name = "cboKontoKNSPrih"
        Me.cboKontoKNSPrih.Size = New System.Drawing.Size(322, 21)
        Me.cboKontoKNSPrih.TabIndex = 65
        '
        'lblKontoKNSPot
        '
        Me.lblKontoKNSPot.AutoSize = True
        Me.lblKontoKNSPot.Location = New System.Drawing.Point(15, 251)
        Me.lblKontoKNSPot.Name = "lblKontoKNSPot"
        Me.lblKontoKNSPot.Size = New System.Drawing.Size(80, 13)
        Me.lblKontoKNSPot.TabIndex = 64
        Me.lblKontoKNSPot.Text = "lblKontoKNSPot"
        '
        'cboKontoKNSPot
        '
        Me.cboKontoKNSPot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKontoKNSPot.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKontoKNSPot.FormattingEnabled = True
        Me.cboKontoKNSPot.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKontoKNSPot.Location = New System.Drawing.Point(172, 248)
        Me.cboKontoKNSPot.Name = "cboKontoKNSPot"
        Me.cboKontoKNSPot.Size = New System.Drawing.Size(322, 21)
        Me.cboKontoKNSPot.TabIndex = 63
        '
        'lblVrstaNalogaPotrazivanja
        '
        Me.lblVrstaNalogaPotrazivanja.AutoSize = True
        Me.lblVrstaNalogaPotrazivanja.Location = New System.Drawing.Point(15, 209)
        Me.lblVrstaNalogaPotrazivanja.Name = "lblVrstaNalogaPotrazivanja"
        Me.lblVrstaNalogaPotrazivanja.Size = New System.Drawing.Size(135, 13)
        Me.lblVrstaNalogaPotrazivanja.TabIndex = 62
        Me.lblVrstaNalogaPotrazivanja.Text = "lblVrstaNalogaPotrazivanja"
        '
        'lblVrstaNalogaObaveze
        '
        Me.lblVrstaNalogaObaveze.AutoSize = True
        Me.lblVrstaNalogaObaveze.Location = New System.Drawing.Point(15, 182)
        Me.lblVrstaNalogaObaveze.Name = "lblVrstaNalogaObaveze"
        Me.lblVrstaNalogaObaveze.Size = New System.Drawing.Size(118, 13)
        Me.lblVrstaNalogaObaveze.TabIndex = 61
        Me.lblVrstaNalogaObaveze.Text = "lblVrstaNalogaObaveze"
        '
        'cboVrstaNalogaPotrazivanja
        '
        Me.cboVrstaNalogaPotrazivanja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaNalogaPotrazivanja.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrstaNalogaPotrazivanja.FormattingEnabled = True
        Me.cboVrstaNalogaPotrazivanja.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrstaNalogaPotrazivanja.Location = New System.Drawing.Point(172, 206)
        Me.cboVrstaNalogaPotrazivanja.Name = "cboVrstaNalogaPotrazivanja"
        Me.cboVrstaNalogaPotrazivanja.Size = New System.Drawing.Size(322, 21)
        Me.cboVrstaNalogaPotrazivanja.TabIndex = 60
        '
        'cboVrstaNalogaObaveze
        '
        Me.cboVrstaNalogaObaveze.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaNalogaObaveze.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrstaNalogaObaveze.FormattingEnabled = True
        Me.cboVrstaNalogaObaveze.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrstaNalogaObaveze.Location = New System.Drawing.Point(172, 179)
        Me.cboVrstaNalogaObaveze.Name = "cboVrstaNalogaObaveze"
        Me.cboVrstaNalogaObaveze.Size = New System.Drawing.Size(322, 21)
        Me.cboVrstaNalogaObaveze.TabIndex = 59
        '
        'lblKontoDugKred
        '
        Me.lblKontoDugKred.AutoSize = True
        Me.lblKontoDugKred.Location = New System.Drawing.Point(15, 155)
        Me.lblKontoDugKred.Name = "lblKontoDugKred"
        Me.lblKontoDugKred.Size = New System.Drawing.Size(86, 13)
        Me.lblKontoDugKred.TabIndex = 58
        Me.lblKontoDugKred.Text = "lblKontoDugKred"
        '
        'lblKontoPrihKam
        '
        Me.lblKontoPrihKam.AutoSize = True
        Me.lblKontoPrihKam.Location = New System.Drawing.Point(15, 128)
        Me.lblKontoPrihKam.Name = "lblKontoPrihKam"
        Me.lblKontoPrihKam.Size = New System.Drawing.Size(83, 13)
        Me.lblKontoPrihKam.TabIndex = 57
        Me.lblKontoPrihKam.Text = "lblKontoPrihKam"
        '
        'cboKontoDugKred
        '
        Me.cboKontoDugKred.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKontoDugKred.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKontoDugKred.FormattingEnabled = True
        Me.cboKontoDugKred.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKontoDugKred.Location = New System.Drawing.Point(172, 152)
        Me.cboKontoDugKred.Name = "cboKontoDugKred"
        Me.cboKontoDugKred.Size = New System.Drawing.Size(322, 21)
        Me.cboKontoDugKred.TabIndex = 56
        '
        'cboKontoPrihKam
        '
        Me.cboKontoPrihKam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKontoPrihKam.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKontoPrihKam.FormattingEnabled = True
        Me.cboKontoPrihKam.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKontoPrihKam.Location = New System.Drawing.Point(172, 125)
        Me.cboKontoPrihKam.Name = "cboKontoPrihKam"
        Me.cboKontoPrihKam.Size = New System.Drawing.Size(322, 21)
        Me.cboKontoPrihKam.TabIndex = 55
        '
        'lblKontoPotKam
        '
        Me.lblKontoPotKam.AutoSize = True
        Me.lblKontoPotKam.Location = New System.Drawing.Point(15, 101)
        Me.lblKontoPotKam.Name = "lblKontoPotKam"
        Me.lblKontoPotKam.Size = New System.Drawing.Size(81, 13)
        Me.lblKontoPotKam.TabIndex = 54
        Me.lblKontoPotKam.Text = "lblKontoPotKam"
        '
        'lblKontoPotGla
        '
        Me.lblKontoPotGla.AutoSize = True
        Me.lblKontoPotGla.Location = New System.Drawing.Point(15, 74)
        Me.lblKontoPotGla.Name = "lblKontoPotGla"
        Me.lblKontoPotGla.Size = New System.Drawing.Size(76, 13)
        Me.lblKontoPotGla.TabIndex = 53
        Me.lblKontoPotGla.Text = "lblKontoPotGla"
        '
        'lblKontoObav
        '
        Me.lblKontoObav.AutoSize = True
        Me.lblKontoObav.Location = New System.Drawing.Point(15, 47)
        Me.lblKontoObav.Name = "lblKontoObav"
        Me.lblKontoObav.Size = New System.Drawing.Size(71, 13)
        Me.lblKontoObav.TabIndex = 52
        Me.lblKontoObav.Text = "lblKontoObav"
        '
        'cboKontoPotKam
        '
        Me.cboKontoPotKam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKontoPotKam.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKontoPotKam.FormattingEnabled = True
        Me.cboKontoPotKam.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKontoPotKam.Location = New System.Drawing.Point(172, 98)
        Me.cboKontoPotKam.Name = "cboKontoPotKam"
        Me.cboKontoPotKam.Size = New System.Drawing.Size(322, 21)
        Me.cboKontoPotKam.TabIndex = 13
        '
        'cboKontoPotGla
        '
        Me.cboKontoPotGla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKontoPotGla.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKontoPotGla.FormattingEnabled = True
        Me.cboKontoPotGla.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKontoPotGla.Location = New System.Drawing.Point(172, 71)
        Me.cboKontoPotGla.Name = "cboKontoPotGla"
        Me.cboKontoPotGla.Size = New System.Drawing.Size(322, 21)
        Me.cboKontoPotGla.TabIndex = 12
        '
        'cboKontoObav
        '
        Me.cboKontoObav.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKontoObav.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKontoObav.FormattingEnabled = True
        Me.cboKontoObav.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKontoObav.Location = New System.Drawing.Point(172, 44)
        Me.cboKontoObav.Name = "cboKontoObav"
        Me.cboKontoObav.Size = New System.Drawing.Size(322, 21)
        Me.cboKontoObav.TabIndex = 11
        '
        'MojaFirmaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 500)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MojaFirmaForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MojaFirmaForm"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GBOD.ResumeLayout(False)
        Me.GBOD.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
