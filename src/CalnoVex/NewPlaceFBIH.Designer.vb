Partial Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdModifyZag = New System.Windows.Forms.Button
        Me.cmdNewZag = New System.Windows.Forms.Button
        Me.cmdModifySta = New System.Windows.Forms.Button
        Me.cmdNewSta = New System.Windows.Forms.Button
        Me.LV = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.pnlZag = New System.Windows.Forms.Panel
        Me.lblLicniOdbitak = New System.Windows.Forms.Label
        Me.txtLicniOdbitak = New CalnoVex.ELTextVS8
        Me.lblPorezV = New System.Windows.Forms.Label
        Me.txtPorezV = New CalnoVex.ELTextVS8
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTeretFirma = New System.Windows.Forms.Label
        Me.lblTeretZaposleni = New System.Windows.Forms.Label
        Me.lblPorezN = New System.Windows.Forms.Label
        Me.lblPorez = New System.Windows.Forms.Label
        Me.lblNez = New System.Windows.Forms.Label
        Me.lblPIO = New System.Windows.Forms.Label
        Me.lblZdr = New System.Windows.Forms.Label
        Me.txtPorezN = New CalnoVex.ELTextVS8
        Me.txtPorez = New CalnoVex.ELTextVS8
        Me.txtNEZF = New CalnoVex.ELTextVS8
        Me.txtNEZR = New CalnoVex.ELTextVS8
        Me.txtPIOF = New CalnoVex.ELTextVS8
        Me.txtPIOR = New CalnoVex.ELTextVS8
        Me.txtZDRF = New CalnoVex.ELTextVS8
        Me.txtZDRR = New CalnoVex.ELTextVS8
        Me.lblOsnovica = New System.Windows.Forms.Label
        Me.lblFondSati = New System.Windows.Forms.Label
        Me.txtOsnovica = New CalnoVex.ELTextVS8
        Me.txtFondSati = New CalnoVex.ELTextVS8
        Me.lblDio = New System.Windows.Forms.Label
        Me.lblMjesec = New System.Windows.Forms.Label
        Me.lblGodina = New System.Windows.Forms.Label
        Me.cboDio = New CalnoVex.ELComboVS8
        Me.cboMjesec = New CalnoVex.ELComboVS8
        Me.cboGodina = New CalnoVex.ELComboVS8
        Me.lblCodeZag = New System.Windows.Forms.Label
        Me.pnlSta = New System.Windows.Forms.Panel
        Me.lblGodine = New System.Windows.Forms.Label
        Me.lblDodNaziv = New System.Windows.Forms.Label
        Me.txtMinuli = New CalnoVex.ELTextVS8
        Me.lblKoefPorez = New System.Windows.Forms.Label
        Me.txtPorezVSta = New CalnoVex.ELTextVS8
        Me.lblKoef = New System.Windows.Forms.Label
        Me.lblUserID = New System.Windows.Forms.Label
        Me.lblCash = New System.Windows.Forms.Label
        Me.txtCash = New CalnoVex.ELTextVS8
        Me.txtMasa = New CalnoVex.ELTextVS8
        Me.lblMasa = New System.Windows.Forms.Label
        Me.txtDOD2Iznos = New CalnoVex.ELTextVS8
        Me.txtDOD2Naziv = New CalnoVex.ELTextVS8
        Me.lblDodIznos = New System.Windows.Forms.Label
        Me.txtDOD1Iznos = New CalnoVex.ELTextVS8
        Me.txtDOD1Naziv = New CalnoVex.ELTextVS8
        Me.txtOB3PNB = New CalnoVex.ELTextVS8
        Me.txtOB3Racun = New CalnoVex.ELTextVS8
        Me.txtOB3Banka = New CalnoVex.ELTextVS8
        Me.txtOB3Iznos = New CalnoVex.ELTextVS8
        Me.txtOB3Naziv = New CalnoVex.ELTextVS8
        Me.txtOB2PNB = New CalnoVex.ELTextVS8
        Me.txtOB2Racun = New CalnoVex.ELTextVS8
        Me.txtOB2Banka = New CalnoVex.ELTextVS8
        Me.txtOB2Iznos = New CalnoVex.ELTextVS8
        Me.txtOB2Naziv = New CalnoVex.ELTextVS8
        Me.lblObPNB = New System.Windows.Forms.Label
        Me.lblObRacun = New System.Windows.Forms.Label
        Me.lblObBanka = New System.Windows.Forms.Label
        Me.lblObRata = New System.Windows.Forms.Label
        Me.lblObNaziv = New System.Windows.Forms.Label
        Me.txtOB1PNB = New CalnoVex.ELTextVS8
        Me.txtOB1Racun = New CalnoVex.ELTextVS8
        Me.txtOB1Banka = New CalnoVex.ELTextVS8
        Me.txtOB1Iznos = New CalnoVex.ELTextVS8
        Me.txtOB1Naziv = New CalnoVex.ELTextVS8
        Me.lblBruto = New System.Windows.Forms.Label
        Me.lblPorezSta = New System.Windows.Forms.Label
        Me.lblNezSta = New System.Windows.Forms.Label
        Me.lblZdrSta = New System.Windows.Forms.Label
        Me.txtBrutoII = New CalnoVex.ELTextVS8
        Me.txtBruto = New CalnoVex.ELTextVS8
        Me.txtPorezNSta = New CalnoVex.ELTextVS8
        Me.txtPorezSta = New CalnoVex.ELTextVS8
        Me.txtNEZFSta = New CalnoVex.ELTextVS8
        Me.txtNEZRSta = New CalnoVex.ELTextVS8
        Me.txtZDRFSta = New CalnoVex.ELTextVS8
        Me.txtZDRRSta = New CalnoVex.ELTextVS8
        Me.lblPIOSta = New System.Windows.Forms.Label
        Me.txtPIOFSta = New CalnoVex.ELTextVS8
        Me.txtPIORSta = New CalnoVex.ELTextVS8
        Me.txtNETO = New CalnoVex.ELTextVS8
        Me.txtSATI = New CalnoVex.ELTextVS8
        Me.lblUkupno = New System.Windows.Forms.Label
        Me.lblTitleIznos = New System.Windows.Forms.Label
        Me.lblTitleStopa = New System.Windows.Forms.Label
        Me.lblTitleSati = New System.Windows.Forms.Label
        Me.txtOstStopa = New CalnoVex.ELTextVS8
        Me.txtOstIznos = New CalnoVex.ELTextVS8
        Me.txtOstSati = New CalnoVex.ELTextVS8
        Me.txtOstNaziv = New CalnoVex.ELTextVS8
        Me.lblBol = New System.Windows.Forms.Label
        Me.txtBolIznos = New CalnoVex.ELTextVS8
        Me.txtBolStopa = New CalnoVex.ELTextVS8
        Me.txtBolSati = New CalnoVex.ELTextVS8
        Me.lblVan = New System.Windows.Forms.Label
        Me.txtVanIznos = New CalnoVex.ELTextVS8
        Me.txtVanStopa = New CalnoVex.ELTextVS8
        Me.txtVanSati = New CalnoVex.ELTextVS8
        Me.txtRedIznos = New CalnoVex.ELTextVS8
        Me.txtRedStopa = New CalnoVex.ELTextVS8
        Me.lblRed = New System.Windows.Forms.Label
        Me.txtRedSati = New CalnoVex.ELTextVS8
        Me.lblCodeSta = New System.Windows.Forms.Label
        Me.lblIme = New System.Windows.Forms.Label
        Me.pnlZag.SuspendLayout()
        Me.pnlSta.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB
        '
        Me.LB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader11})
        Me.LB.FullRowSelect = True
        Me.LB.GridLines = True
        Me.LB.HideSelection = False
        Me.LB.Location = New System.Drawing.Point(12, 12)
        Me.LB.MultiSelect = False
        Me.LB.Name = "LB"
        Me.LB.Size = New System.Drawing.Size(207, 452)
        Me.LB.TabIndex = 3
        Me.LB.UseCompatibleStateImageBehavior = False
        Me.LB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 40
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 65
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 40
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 80
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 470)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(133, 470)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdModifyZag
        '
        Me.cmdModifyZag.Location = New System.Drawing.Point(636, 121)
        Me.cmdModifyZag.Name = "cmdModifyZag"
        Me.cmdModifyZag.Size = New System.Drawing.Size(86, 26)
        Me.cmdModifyZag.TabIndex = 18
        Me.cmdModifyZag.Text = "modify"
        Me.cmdModifyZag.UseVisualStyleBackColor = True
        '
        'cmdNewZag
        '
        Me.cmdNewZag.Location = New System.Drawing.Point(544, 121)
        Me.cmdNewZag.Name = "cmdNewZag"
        Me.cmdNewZag.Size = New System.Drawing.Size(86, 26)
        Me.cmdNewZag.TabIndex = 17
        Me.cmdNewZag.Text = "new"
        Me.cmdNewZag.UseVisualStyleBackColor = True
        '
        'cmdModifySta
        '
        Me.cmdModifySta.Location = New System.Drawing.Point(636, 470)
        Me.cmdModifySta.Name = "cmdModifySta"
        Me.cmdModifySta.Size = New System.Drawing.Size(86, 26)
        Me.cmdModifySta.TabIndex = 23
        Me.cmdModifySta.Text = "modify"
        Me.cmdModifySta.UseVisualStyleBackColor = True
        '
        'cmdNewSta
        '
        Me.cmdNewSta.Location = New System.Drawing.Point(544, 470)
        Me.cmdNewSta.Name = "cmdNewSta"
        Me.cmdNewSta.Size = New System.Drawing.Size(86, 26)
        Me.cmdNewSta.TabIndex = 22
        Me.cmdNewSta.Text = "new"
        Me.cmdNewSta.UseVisualStyleBackColor = True
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(225, 176)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(497, 288)
        Me.LV.TabIndex = 24
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 160
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 100
        '
        'pnlZag
        '
        Me.pnlZag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlZag.Controls.Add(Me.lblLicniOdbitak)
        Me.pnlZag.Controls.Add(Me.txtLicniOdbitak)
        Me.pnlZag.Controls.Add(Me.lblPorezV)
        Me.pnlZag.Controls.Add(Me.txtPorezV)
        Me.pnlZag.Controls.Add(Me.Label2)
        Me.pnlZag.Controls.Add(Me.Label1)
        Me.pnlZag.Controls.Add(Me.lblTeretFirma)
        Me.pnlZag.Controls.Add(Me.lblTeretZaposleni)
        Me.pnlZag.Controls.Add(Me.lblPorezN)
        Me.pnlZag.Controls.Add(Me.lblPorez)
        Me.pnlZag.Controls.Add(Me.lblNez)
        Me.pnlZag.Controls.Add(Me.lblPIO)
        Me.pnlZag.Controls.Add(Me.lblZdr)
        Me.pnlZag.Controls.Add(Me.txtPorezN)
        Me.pnlZag.Controls.Add(Me.txtPorez)
        Me.pnlZag.Controls.Add(Me.txtNEZF)
        Me.pnlZag.Controls.Add(Me.txtNEZR)
        Me.pnlZag.Controls.Add(Me.txtPIOF)
        Me.pnlZag.Controls.Add(Me.txtPIOR)
        Me.pnlZag.Controls.Add(Me.txtZDRF)
        Me.pnlZag.Controls.Add(Me.txtZDRR)
        Me.pnlZag.Controls.Add(Me.lblOsnovica)
        Me.pnlZag.Controls.Add(Me.lblFondSati)
        Me.pnlZag.Controls.Add(Me.txtOsnovica)
        Me.pnlZag.Controls.Add(Me.txtFondSati)
        Me.pnlZag.Controls.Add(Me.lblDio)
        Me.pnlZag.Controls.Add(Me.lblMjesec)
        Me.pnlZag.Controls.Add(Me.lblGodina)
        Me.pnlZag.Controls.Add(Me.cboDio)
        Me.pnlZag.Controls.Add(Me.cboMjesec)
        Me.pnlZag.Controls.Add(Me.cboGodina)
        Me.pnlZag.Controls.Add(Me.lblCodeZag)
        Me.pnlZag.Enabled = False
        Me.pnlZag.Location = New System.Drawing.Point(225, 12)
        Me.pnlZag.Name = "pnlZag"
        Me.pnlZag.Size = New System.Drawing.Size(497, 103)
        Me.pnlZag.TabIndex = 25
        '
        'lblLicniOdbitak
        '
        Me.lblLicniOdbitak.AutoSize = True
        Me.lblLicniOdbitak.Location = New System.Drawing.Point(253, 71)
        Me.lblLicniOdbitak.Name = "lblLicniOdbitak"
        Me.lblLicniOdbitak.Size = New System.Drawing.Size(74, 13)
        Me.lblLicniOdbitak.TabIndex = 53
        Me.lblLicniOdbitak.Text = "lblLicniOdbitak"
        '
        'txtLicniOdbitak
        '
        Me.txtLicniOdbitak.Decimals = 2
        Me.txtLicniOdbitak.DefaultNumber = 0
        Me.txtLicniOdbitak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLicniOdbitak.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtLicniOdbitak.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLicniOdbitak.Location = New System.Drawing.Point(361, 68)
        Me.txtLicniOdbitak.MandatoryErrorText = Nothing
        Me.txtLicniOdbitak.MaxLength = 64
        Me.txtLicniOdbitak.Name = "txtLicniOdbitak"
        Me.txtLicniOdbitak.Size = New System.Drawing.Size(109, 21)
        Me.txtLicniOdbitak.TabIndex = 52
        Me.txtLicniOdbitak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPorezV
        '
        Me.lblPorezV.AutoSize = True
        Me.lblPorezV.Location = New System.Drawing.Point(16, 312)
        Me.lblPorezV.Name = "lblPorezV"
        Me.lblPorezV.Size = New System.Drawing.Size(50, 13)
        Me.lblPorezV.TabIndex = 51
        Me.lblPorezV.Text = "lblPorezV"
        '
        'txtPorezV
        '
        Me.txtPorezV.Decimals = 3
        Me.txtPorezV.DefaultNumber = 0
        Me.txtPorezV.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorezV.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPorezV.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorezV.Location = New System.Drawing.Point(214, 309)
        Me.txtPorezV.MandatoryErrorText = Nothing
        Me.txtPorezV.MaxLength = 64
        Me.txtPorezV.Name = "txtPorezV"
        Me.txtPorezV.Size = New System.Drawing.Size(109, 21)
        Me.txtPorezV.TabIndex = 50
        Me.txtPorezV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(340, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1, 145)
        Me.Label2.TabIndex = 49
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(214, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 1)
        Me.Label1.TabIndex = 48
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTeretFirma
        '
        Me.lblTeretFirma.Location = New System.Drawing.Point(351, 127)
        Me.lblTeretFirma.Name = "lblTeretFirma"
        Me.lblTeretFirma.Size = New System.Drawing.Size(119, 23)
        Me.lblTeretFirma.TabIndex = 47
        Me.lblTeretFirma.Text = "lblTeretFirma"
        Me.lblTeretFirma.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTeretZaposleni
        '
        Me.lblTeretZaposleni.Location = New System.Drawing.Point(204, 127)
        Me.lblTeretZaposleni.Name = "lblTeretZaposleni"
        Me.lblTeretZaposleni.Size = New System.Drawing.Size(119, 23)
        Me.lblTeretZaposleni.TabIndex = 46
        Me.lblTeretZaposleni.Text = "lblTeretZaposleni"
        Me.lblTeretZaposleni.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPorezN
        '
        Me.lblPorezN.AutoSize = True
        Me.lblPorezN.Location = New System.Drawing.Point(16, 284)
        Me.lblPorezN.Name = "lblPorezN"
        Me.lblPorezN.Size = New System.Drawing.Size(51, 13)
        Me.lblPorezN.TabIndex = 45
        Me.lblPorezN.Text = "lblPorezN"
        '
        'lblPorez
        '
        Me.lblPorez.AutoSize = True
        Me.lblPorez.Location = New System.Drawing.Point(16, 257)
        Me.lblPorez.Name = "lblPorez"
        Me.lblPorez.Size = New System.Drawing.Size(44, 13)
        Me.lblPorez.TabIndex = 44
        Me.lblPorez.Text = "lblPorez"
        '
        'lblNez
        '
        Me.lblNez.AutoSize = True
        Me.lblNez.Location = New System.Drawing.Point(16, 230)
        Me.lblNez.Name = "lblNez"
        Me.lblNez.Size = New System.Drawing.Size(35, 13)
        Me.lblNez.TabIndex = 43
        Me.lblNez.Text = "lblNez"
        '
        'lblPIO
        '
        Me.lblPIO.AutoSize = True
        Me.lblPIO.Location = New System.Drawing.Point(16, 203)
        Me.lblPIO.Name = "lblPIO"
        Me.lblPIO.Size = New System.Drawing.Size(35, 13)
        Me.lblPIO.TabIndex = 42
        Me.lblPIO.Text = "lblPIO"
        '
        'lblZdr
        '
        Me.lblZdr.AutoSize = True
        Me.lblZdr.Location = New System.Drawing.Point(16, 176)
        Me.lblZdr.Name = "lblZdr"
        Me.lblZdr.Size = New System.Drawing.Size(33, 13)
        Me.lblZdr.TabIndex = 41
        Me.lblZdr.Text = "lblZdr"
        '
        'txtPorezN
        '
        Me.txtPorezN.Decimals = 3
        Me.txtPorezN.DefaultNumber = 0
        Me.txtPorezN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorezN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPorezN.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorezN.Location = New System.Drawing.Point(214, 281)
        Me.txtPorezN.MandatoryErrorText = Nothing
        Me.txtPorezN.MaxLength = 64
        Me.txtPorezN.Name = "txtPorezN"
        Me.txtPorezN.Size = New System.Drawing.Size(109, 21)
        Me.txtPorezN.TabIndex = 17
        Me.txtPorezN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPorez
        '
        Me.txtPorez.Decimals = 3
        Me.txtPorez.DefaultNumber = 0
        Me.txtPorez.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorez.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPorez.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorez.Location = New System.Drawing.Point(214, 254)
        Me.txtPorez.MandatoryErrorText = Nothing
        Me.txtPorez.MaxLength = 64
        Me.txtPorez.Name = "txtPorez"
        Me.txtPorez.Size = New System.Drawing.Size(109, 21)
        Me.txtPorez.TabIndex = 16
        Me.txtPorez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNEZF
        '
        Me.txtNEZF.Decimals = 3
        Me.txtNEZF.DefaultNumber = 0
        Me.txtNEZF.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNEZF.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNEZF.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNEZF.Location = New System.Drawing.Point(361, 227)
        Me.txtNEZF.MandatoryErrorText = Nothing
        Me.txtNEZF.MaxLength = 64
        Me.txtNEZF.Name = "txtNEZF"
        Me.txtNEZF.Size = New System.Drawing.Size(109, 21)
        Me.txtNEZF.TabIndex = 15
        Me.txtNEZF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNEZR
        '
        Me.txtNEZR.Decimals = 3
        Me.txtNEZR.DefaultNumber = 0
        Me.txtNEZR.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNEZR.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNEZR.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNEZR.Location = New System.Drawing.Point(214, 227)
        Me.txtNEZR.MandatoryErrorText = Nothing
        Me.txtNEZR.MaxLength = 64
        Me.txtNEZR.Name = "txtNEZR"
        Me.txtNEZR.Size = New System.Drawing.Size(109, 21)
        Me.txtNEZR.TabIndex = 14
        Me.txtNEZR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPIOF
        '
        Me.txtPIOF.Decimals = 3
        Me.txtPIOF.DefaultNumber = 0
        Me.txtPIOF.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPIOF.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPIOF.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPIOF.Location = New System.Drawing.Point(361, 200)
        Me.txtPIOF.MandatoryErrorText = Nothing
        Me.txtPIOF.MaxLength = 64
        Me.txtPIOF.Name = "txtPIOF"
        Me.txtPIOF.Size = New System.Drawing.Size(109, 21)
        Me.txtPIOF.TabIndex = 13
        Me.txtPIOF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPIOR
        '
        Me.txtPIOR.Decimals = 3
        Me.txtPIOR.DefaultNumber = 0
        Me.txtPIOR.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPIOR.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPIOR.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPIOR.Location = New System.Drawing.Point(214, 200)
        Me.txtPIOR.MandatoryErrorText = Nothing
        Me.txtPIOR.MaxLength = 64
        Me.txtPIOR.Name = "txtPIOR"
        Me.txtPIOR.Size = New System.Drawing.Size(109, 21)
        Me.txtPIOR.TabIndex = 12
        Me.txtPIOR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtZDRF
        '
        Me.txtZDRF.Decimals = 3
        Me.txtZDRF.DefaultNumber = 0
        Me.txtZDRF.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDRF.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtZDRF.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDRF.Location = New System.Drawing.Point(361, 173)
        Me.txtZDRF.MandatoryErrorText = Nothing
        Me.txtZDRF.MaxLength = 64
        Me.txtZDRF.Name = "txtZDRF"
        Me.txtZDRF.Size = New System.Drawing.Size(109, 21)
        Me.txtZDRF.TabIndex = 11
        Me.txtZDRF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtZDRR
        '
        Me.txtZDRR.Decimals = 3
        Me.txtZDRR.DefaultNumber = 0
        Me.txtZDRR.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDRR.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtZDRR.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDRR.Location = New System.Drawing.Point(214, 173)
        Me.txtZDRR.MandatoryErrorText = Nothing
        Me.txtZDRR.MaxLength = 64
        Me.txtZDRR.Name = "txtZDRR"
        Me.txtZDRR.Size = New System.Drawing.Size(109, 21)
        Me.txtZDRR.TabIndex = 10
        Me.txtZDRR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOsnovica
        '
        Me.lblOsnovica.AutoSize = True
        Me.lblOsnovica.Location = New System.Drawing.Point(252, 44)
        Me.lblOsnovica.Name = "lblOsnovica"
        Me.lblOsnovica.Size = New System.Drawing.Size(61, 13)
        Me.lblOsnovica.TabIndex = 8
        Me.lblOsnovica.Text = "lblOsnovica"
        '
        'lblFondSati
        '
        Me.lblFondSati.AutoSize = True
        Me.lblFondSati.Location = New System.Drawing.Point(252, 17)
        Me.lblFondSati.Name = "lblFondSati"
        Me.lblFondSati.Size = New System.Drawing.Size(59, 13)
        Me.lblFondSati.TabIndex = 6
        Me.lblFondSati.Text = "lblFondSati"
        '
        'txtOsnovica
        '
        Me.txtOsnovica.Decimals = 2
        Me.txtOsnovica.DefaultNumber = 0
        Me.txtOsnovica.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOsnovica.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOsnovica.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOsnovica.Location = New System.Drawing.Point(361, 41)
        Me.txtOsnovica.MandatoryErrorText = Nothing
        Me.txtOsnovica.MaxLength = 64
        Me.txtOsnovica.Name = "txtOsnovica"
        Me.txtOsnovica.Size = New System.Drawing.Size(109, 21)
        Me.txtOsnovica.TabIndex = 9
        Me.txtOsnovica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFondSati
        '
        Me.txtFondSati.DefaultNumber = 0
        Me.txtFondSati.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFondSati.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtFondSati.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFondSati.Location = New System.Drawing.Point(361, 14)
        Me.txtFondSati.MandatoryErrorText = Nothing
        Me.txtFondSati.MaxLength = 64
        Me.txtFondSati.Name = "txtFondSati"
        Me.txtFondSati.Size = New System.Drawing.Size(109, 21)
        Me.txtFondSati.TabIndex = 7
        Me.txtFondSati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDio
        '
        Me.lblDio.AutoSize = True
        Me.lblDio.Location = New System.Drawing.Point(16, 71)
        Me.lblDio.Name = "lblDio"
        Me.lblDio.Size = New System.Drawing.Size(32, 13)
        Me.lblDio.TabIndex = 4
        Me.lblDio.Text = "lblDio"
        '
        'lblMjesec
        '
        Me.lblMjesec.AutoSize = True
        Me.lblMjesec.Location = New System.Drawing.Point(16, 44)
        Me.lblMjesec.Name = "lblMjesec"
        Me.lblMjesec.Size = New System.Drawing.Size(50, 13)
        Me.lblMjesec.TabIndex = 2
        Me.lblMjesec.Text = "lblMjesec"
        '
        'lblGodina
        '
        Me.lblGodina.AutoSize = True
        Me.lblGodina.Location = New System.Drawing.Point(16, 17)
        Me.lblGodina.Name = "lblGodina"
        Me.lblGodina.Size = New System.Drawing.Size(50, 13)
        Me.lblGodina.TabIndex = 0
        Me.lblGodina.Text = "lblGodina"
        '
        'cboDio
        '
        Me.cboDio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDio.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDio.FormattingEnabled = True
        Me.cboDio.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDio.Location = New System.Drawing.Point(111, 68)
        Me.cboDio.Name = "cboDio"
        Me.cboDio.Size = New System.Drawing.Size(107, 21)
        Me.cboDio.TabIndex = 5
        '
        'cboMjesec
        '
        Me.cboMjesec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMjesec.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboMjesec.FormattingEnabled = True
        Me.cboMjesec.LeaveFocusColor = System.Drawing.Color.White
        Me.cboMjesec.Location = New System.Drawing.Point(111, 41)
        Me.cboMjesec.Name = "cboMjesec"
        Me.cboMjesec.Size = New System.Drawing.Size(107, 21)
        Me.cboMjesec.TabIndex = 3
        '
        'cboGodina
        '
        Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGodina.FormattingEnabled = True
        Me.cboGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGodina.Location = New System.Drawing.Point(111, 14)
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(107, 21)
        Me.cboGodina.TabIndex = 1
        '
        'lblCodeZag
        '
        Me.lblCodeZag.AutoSize = True
        Me.lblCodeZag.BackColor = System.Drawing.Color.Lime
        Me.lblCodeZag.Location = New System.Drawing.Point(410, 4)
        Me.lblCodeZag.Name = "lblCodeZag"
        Me.lblCodeZag.Size = New System.Drawing.Size(60, 13)
        Me.lblCodeZag.TabIndex = 0
        Me.lblCodeZag.Text = "lblCodeZag"
        Me.lblCodeZag.Visible = False
        '
        'pnlSta
        '
        Me.pnlSta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSta.Controls.Add(Me.lblGodine)
        Me.pnlSta.Controls.Add(Me.lblDodNaziv)
        Me.pnlSta.Controls.Add(Me.txtMinuli)
        Me.pnlSta.Controls.Add(Me.lblKoefPorez)
        Me.pnlSta.Controls.Add(Me.txtPorezVSta)
        Me.pnlSta.Controls.Add(Me.lblKoef)
        Me.pnlSta.Controls.Add(Me.lblUserID)
        Me.pnlSta.Controls.Add(Me.lblCash)
        Me.pnlSta.Controls.Add(Me.txtCash)
        Me.pnlSta.Controls.Add(Me.txtMasa)
        Me.pnlSta.Controls.Add(Me.lblMasa)
        Me.pnlSta.Controls.Add(Me.txtDOD2Iznos)
        Me.pnlSta.Controls.Add(Me.txtDOD2Naziv)
        Me.pnlSta.Controls.Add(Me.lblDodIznos)
        Me.pnlSta.Controls.Add(Me.txtDOD1Iznos)
        Me.pnlSta.Controls.Add(Me.txtDOD1Naziv)
        Me.pnlSta.Controls.Add(Me.txtOB3PNB)
        Me.pnlSta.Controls.Add(Me.txtOB3Racun)
        Me.pnlSta.Controls.Add(Me.txtOB3Banka)
        Me.pnlSta.Controls.Add(Me.txtOB3Iznos)
        Me.pnlSta.Controls.Add(Me.txtOB3Naziv)
        Me.pnlSta.Controls.Add(Me.txtOB2PNB)
        Me.pnlSta.Controls.Add(Me.txtOB2Racun)
        Me.pnlSta.Controls.Add(Me.txtOB2Banka)
        Me.pnlSta.Controls.Add(Me.txtOB2Iznos)
        Me.pnlSta.Controls.Add(Me.txtOB2Naziv)
        Me.pnlSta.Controls.Add(Me.lblObPNB)
        Me.pnlSta.Controls.Add(Me.lblObRacun)
        Me.pnlSta.Controls.Add(Me.lblObBanka)
        Me.pnlSta.Controls.Add(Me.lblObRata)
        Me.pnlSta.Controls.Add(Me.lblObNaziv)
        Me.pnlSta.Controls.Add(Me.txtOB1PNB)
        Me.pnlSta.Controls.Add(Me.txtOB1Racun)
        Me.pnlSta.Controls.Add(Me.txtOB1Banka)
        Me.pnlSta.Controls.Add(Me.txtOB1Iznos)
        Me.pnlSta.Controls.Add(Me.txtOB1Naziv)
        Me.pnlSta.Controls.Add(Me.lblBruto)
        Me.pnlSta.Controls.Add(Me.lblPorezSta)
        Me.pnlSta.Controls.Add(Me.lblNezSta)
        Me.pnlSta.Controls.Add(Me.lblZdrSta)
        Me.pnlSta.Controls.Add(Me.txtBrutoII)
        Me.pnlSta.Controls.Add(Me.txtBruto)
        Me.pnlSta.Controls.Add(Me.txtPorezNSta)
        Me.pnlSta.Controls.Add(Me.txtPorezSta)
        Me.pnlSta.Controls.Add(Me.txtNEZFSta)
        Me.pnlSta.Controls.Add(Me.txtNEZRSta)
        Me.pnlSta.Controls.Add(Me.txtZDRFSta)
        Me.pnlSta.Controls.Add(Me.txtZDRRSta)
        Me.pnlSta.Controls.Add(Me.lblPIOSta)
        Me.pnlSta.Controls.Add(Me.txtPIOFSta)
        Me.pnlSta.Controls.Add(Me.txtPIORSta)
        Me.pnlSta.Controls.Add(Me.txtNETO)
        Me.pnlSta.Controls.Add(Me.txtSATI)
        Me.pnlSta.Controls.Add(Me.lblUkupno)
        Me.pnlSta.Controls.Add(Me.lblTitleIznos)
        Me.pnlSta.Controls.Add(Me.lblTitleStopa)
        Me.pnlSta.Controls.Add(Me.lblTitleSati)
        Me.pnlSta.Controls.Add(Me.txtOstStopa)
        Me.pnlSta.Controls.Add(Me.txtOstIznos)
        Me.pnlSta.Controls.Add(Me.txtOstSati)
        Me.pnlSta.Controls.Add(Me.txtOstNaziv)
        Me.pnlSta.Controls.Add(Me.lblBol)
        Me.pnlSta.Controls.Add(Me.txtBolIznos)
        Me.pnlSta.Controls.Add(Me.txtBolStopa)
        Me.pnlSta.Controls.Add(Me.txtBolSati)
        Me.pnlSta.Controls.Add(Me.lblVan)
        Me.pnlSta.Controls.Add(Me.txtVanIznos)
        Me.pnlSta.Controls.Add(Me.txtVanStopa)
        Me.pnlSta.Controls.Add(Me.txtVanSati)
        Me.pnlSta.Controls.Add(Me.txtRedIznos)
        Me.pnlSta.Controls.Add(Me.txtRedStopa)
        Me.pnlSta.Controls.Add(Me.lblRed)
        Me.pnlSta.Controls.Add(Me.txtRedSati)
        Me.pnlSta.Controls.Add(Me.lblCodeSta)
        Me.pnlSta.Controls.Add(Me.lblIme)
        Me.pnlSta.Location = New System.Drawing.Point(1072, 0)
        Me.pnlSta.Name = "pnlSta"
        Me.pnlSta.Size = New System.Drawing.Size(497, 452)
        Me.pnlSta.TabIndex = 26
        Me.pnlSta.Visible = False
        '
        'lblGodine
        '
        Me.lblGodine.AutoSize = True
        Me.lblGodine.Location = New System.Drawing.Point(128, 154)
        Me.lblGodine.Name = "lblGodine"
        Me.lblGodine.Size = New System.Drawing.Size(50, 13)
        Me.lblGodine.TabIndex = 80
        Me.lblGodine.Text = "lblGodine"
        Me.lblGodine.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDodNaziv
        '
        Me.lblDodNaziv.AutoSize = True
        Me.lblDodNaziv.Location = New System.Drawing.Point(10, 361)
        Me.lblDodNaziv.Name = "lblDodNaziv"
        Me.lblDodNaziv.Size = New System.Drawing.Size(62, 13)
        Me.lblDodNaziv.TabIndex = 65
        Me.lblDodNaziv.Text = "lblDodNaziv"
        '
        'txtMinuli
        '
        Me.txtMinuli.DefaultNumber = 0
        Me.txtMinuli.Enabled = False
        Me.txtMinuli.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtMinuli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMinuli.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtMinuli.LeaveFocusColor = System.Drawing.Color.White
        Me.txtMinuli.Location = New System.Drawing.Point(118, 132)
        Me.txtMinuli.MandatoryErrorText = Nothing
        Me.txtMinuli.MaxLength = 0
        Me.txtMinuli.Name = "txtMinuli"
        Me.txtMinuli.Size = New System.Drawing.Size(76, 21)
        Me.txtMinuli.TabIndex = 79
        Me.txtMinuli.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKoefPorez
        '
        Me.lblKoefPorez.AutoSize = True
        Me.lblKoefPorez.BackColor = System.Drawing.Color.Lime
        Me.lblKoefPorez.Location = New System.Drawing.Point(112, 4)
        Me.lblKoefPorez.Name = "lblKoefPorez"
        Me.lblKoefPorez.Size = New System.Drawing.Size(66, 13)
        Me.lblKoefPorez.TabIndex = 78
        Me.lblKoefPorez.Text = "lblKoefPorez"
        Me.lblKoefPorez.Visible = False
        '
        'txtPorezVSta
        '
        Me.txtPorezVSta.Decimals = 2
        Me.txtPorezVSta.DefaultNumber = 0
        Me.txtPorezVSta.Enabled = False
        Me.txtPorezVSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorezVSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPorezVSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorezVSta.Location = New System.Drawing.Point(392, 220)
        Me.txtPorezVSta.MandatoryErrorText = Nothing
        Me.txtPorezVSta.MaxLength = 0
        Me.txtPorezVSta.Name = "txtPorezVSta"
        Me.txtPorezVSta.Size = New System.Drawing.Size(100, 21)
        Me.txtPorezVSta.TabIndex = 77
        Me.txtPorezVSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKoef
        '
        Me.lblKoef.AutoSize = True
        Me.lblKoef.BackColor = System.Drawing.Color.Lime
        Me.lblKoef.Location = New System.Drawing.Point(67, 4)
        Me.lblKoef.Name = "lblKoef"
        Me.lblKoef.Size = New System.Drawing.Size(39, 13)
        Me.lblKoef.TabIndex = 76
        Me.lblKoef.Text = "lblKoef"
        Me.lblKoef.Visible = False
        '
        'lblUserID
        '
        Me.lblUserID.AutoSize = True
        Me.lblUserID.BackColor = System.Drawing.Color.Lime
        Me.lblUserID.Location = New System.Drawing.Point(7, 4)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(50, 13)
        Me.lblUserID.TabIndex = 75
        Me.lblUserID.Text = "lblUserID"
        Me.lblUserID.Visible = False
        '
        'lblCash
        '
        Me.lblCash.AutoSize = True
        Me.lblCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCash.Location = New System.Drawing.Point(252, 427)
        Me.lblCash.Name = "lblCash"
        Me.lblCash.Size = New System.Drawing.Size(47, 13)
        Me.lblCash.TabIndex = 74
        Me.lblCash.Text = "lblCash"
        '
        'txtCash
        '
        Me.txtCash.Decimals = 2
        Me.txtCash.DefaultNumber = 0
        Me.txtCash.Enabled = False
        Me.txtCash.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCash.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtCash.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCash.Location = New System.Drawing.Point(346, 424)
        Me.txtCash.MandatoryErrorText = Nothing
        Me.txtCash.MaxLength = 0
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(146, 21)
        Me.txtCash.TabIndex = 73
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMasa
        '
        Me.txtMasa.Decimals = 2
        Me.txtMasa.DefaultNumber = 0
        Me.txtMasa.Enabled = False
        Me.txtMasa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtMasa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtMasa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtMasa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtMasa.Location = New System.Drawing.Point(91, 424)
        Me.txtMasa.MandatoryErrorText = Nothing
        Me.txtMasa.MaxLength = 0
        Me.txtMasa.Name = "txtMasa"
        Me.txtMasa.Size = New System.Drawing.Size(127, 21)
        Me.txtMasa.TabIndex = 72
        Me.txtMasa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMasa
        '
        Me.lblMasa.AutoSize = True
        Me.lblMasa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMasa.Location = New System.Drawing.Point(10, 427)
        Me.lblMasa.Name = "lblMasa"
        Me.lblMasa.Size = New System.Drawing.Size(50, 13)
        Me.lblMasa.TabIndex = 71
        Me.lblMasa.Text = "lblMasa"
        '
        'txtDOD2Iznos
        '
        Me.txtDOD2Iznos.Decimals = 2
        Me.txtDOD2Iznos.DefaultNumber = 0
        Me.txtDOD2Iznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD2Iznos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDOD2Iznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtDOD2Iznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD2Iznos.Location = New System.Drawing.Point(346, 399)
        Me.txtDOD2Iznos.MandatoryErrorText = Nothing
        Me.txtDOD2Iznos.MaxLength = 0
        Me.txtDOD2Iznos.Name = "txtDOD2Iznos"
        Me.txtDOD2Iznos.Size = New System.Drawing.Size(146, 21)
        Me.txtDOD2Iznos.TabIndex = 70
        Me.txtDOD2Iznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDOD2Naziv
        '
        Me.txtDOD2Naziv.DefaultNumber = 0
        Me.txtDOD2Naziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD2Naziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD2Naziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD2Naziv.Location = New System.Drawing.Point(13, 399)
        Me.txtDOD2Naziv.MandatoryErrorText = Nothing
        Me.txtDOD2Naziv.MaxLength = 64
        Me.txtDOD2Naziv.Name = "txtDOD2Naziv"
        Me.txtDOD2Naziv.Size = New System.Drawing.Size(332, 21)
        Me.txtDOD2Naziv.TabIndex = 69
        '
        'lblDodIznos
        '
        Me.lblDodIznos.Location = New System.Drawing.Point(346, 361)
        Me.lblDodIznos.Name = "lblDodIznos"
        Me.lblDodIznos.Size = New System.Drawing.Size(146, 13)
        Me.lblDodIznos.TabIndex = 68
        Me.lblDodIznos.Text = "lblDodIznos"
        Me.lblDodIznos.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDOD1Iznos
        '
        Me.txtDOD1Iznos.Decimals = 2
        Me.txtDOD1Iznos.DefaultNumber = 0
        Me.txtDOD1Iznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD1Iznos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDOD1Iznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtDOD1Iznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD1Iznos.Location = New System.Drawing.Point(346, 377)
        Me.txtDOD1Iznos.MandatoryErrorText = Nothing
        Me.txtDOD1Iznos.MaxLength = 0
        Me.txtDOD1Iznos.Name = "txtDOD1Iznos"
        Me.txtDOD1Iznos.Size = New System.Drawing.Size(146, 21)
        Me.txtDOD1Iznos.TabIndex = 67
        Me.txtDOD1Iznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDOD1Naziv
        '
        Me.txtDOD1Naziv.DefaultNumber = 0
        Me.txtDOD1Naziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD1Naziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD1Naziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD1Naziv.Location = New System.Drawing.Point(13, 377)
        Me.txtDOD1Naziv.MandatoryErrorText = Nothing
        Me.txtDOD1Naziv.MaxLength = 64
        Me.txtDOD1Naziv.Name = "txtDOD1Naziv"
        Me.txtDOD1Naziv.Size = New System.Drawing.Size(332, 21)
        Me.txtDOD1Naziv.TabIndex = 66
        '
        'txtOB3PNB
        '
        Me.txtOB3PNB.DefaultNumber = 0
        Me.txtOB3PNB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB3PNB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB3PNB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB3PNB.Location = New System.Drawing.Point(409, 328)
        Me.txtOB3PNB.MandatoryErrorText = Nothing
        Me.txtOB3PNB.MaxLength = 10
        Me.txtOB3PNB.Name = "txtOB3PNB"
        Me.txtOB3PNB.Size = New System.Drawing.Size(83, 21)
        Me.txtOB3PNB.TabIndex = 64
        '
        'txtOB3Racun
        '
        Me.txtOB3Racun.DefaultNumber = 0
        Me.txtOB3Racun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB3Racun.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB3Racun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB3Racun.Location = New System.Drawing.Point(302, 328)
        Me.txtOB3Racun.MandatoryErrorText = Nothing
        Me.txtOB3Racun.MaxLength = 64
        Me.txtOB3Racun.Name = "txtOB3Racun"
        Me.txtOB3Racun.Size = New System.Drawing.Size(106, 21)
        Me.txtOB3Racun.TabIndex = 63
        '
        'txtOB3Banka
        '
        Me.txtOB3Banka.DefaultNumber = 0
        Me.txtOB3Banka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB3Banka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB3Banka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB3Banka.Location = New System.Drawing.Point(195, 328)
        Me.txtOB3Banka.MandatoryErrorText = Nothing
        Me.txtOB3Banka.MaxLength = 64
        Me.txtOB3Banka.Name = "txtOB3Banka"
        Me.txtOB3Banka.Size = New System.Drawing.Size(106, 21)
        Me.txtOB3Banka.TabIndex = 62
        '
        'txtOB3Iznos
        '
        Me.txtOB3Iznos.Decimals = 2
        Me.txtOB3Iznos.DefaultNumber = 0
        Me.txtOB3Iznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB3Iznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOB3Iznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB3Iznos.Location = New System.Drawing.Point(126, 328)
        Me.txtOB3Iznos.MandatoryErrorText = Nothing
        Me.txtOB3Iznos.MaxLength = 0
        Me.txtOB3Iznos.Name = "txtOB3Iznos"
        Me.txtOB3Iznos.Size = New System.Drawing.Size(68, 21)
        Me.txtOB3Iznos.TabIndex = 61
        Me.txtOB3Iznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOB3Naziv
        '
        Me.txtOB3Naziv.DefaultNumber = 0
        Me.txtOB3Naziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB3Naziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB3Naziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB3Naziv.Location = New System.Drawing.Point(13, 328)
        Me.txtOB3Naziv.MandatoryErrorText = Nothing
        Me.txtOB3Naziv.MaxLength = 64
        Me.txtOB3Naziv.Name = "txtOB3Naziv"
        Me.txtOB3Naziv.Size = New System.Drawing.Size(112, 21)
        Me.txtOB3Naziv.TabIndex = 60
        '
        'txtOB2PNB
        '
        Me.txtOB2PNB.DefaultNumber = 0
        Me.txtOB2PNB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB2PNB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB2PNB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB2PNB.Location = New System.Drawing.Point(409, 306)
        Me.txtOB2PNB.MandatoryErrorText = Nothing
        Me.txtOB2PNB.MaxLength = 10
        Me.txtOB2PNB.Name = "txtOB2PNB"
        Me.txtOB2PNB.Size = New System.Drawing.Size(83, 21)
        Me.txtOB2PNB.TabIndex = 59
        '
        'txtOB2Racun
        '
        Me.txtOB2Racun.DefaultNumber = 0
        Me.txtOB2Racun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB2Racun.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB2Racun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB2Racun.Location = New System.Drawing.Point(302, 306)
        Me.txtOB2Racun.MandatoryErrorText = Nothing
        Me.txtOB2Racun.MaxLength = 64
        Me.txtOB2Racun.Name = "txtOB2Racun"
        Me.txtOB2Racun.Size = New System.Drawing.Size(106, 21)
        Me.txtOB2Racun.TabIndex = 58
        '
        'txtOB2Banka
        '
        Me.txtOB2Banka.DefaultNumber = 0
        Me.txtOB2Banka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB2Banka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB2Banka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB2Banka.Location = New System.Drawing.Point(195, 306)
        Me.txtOB2Banka.MandatoryErrorText = Nothing
        Me.txtOB2Banka.MaxLength = 64
        Me.txtOB2Banka.Name = "txtOB2Banka"
        Me.txtOB2Banka.Size = New System.Drawing.Size(106, 21)
        Me.txtOB2Banka.TabIndex = 57
        '
        'txtOB2Iznos
        '
        Me.txtOB2Iznos.Decimals = 2
        Me.txtOB2Iznos.DefaultNumber = 0
        Me.txtOB2Iznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB2Iznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOB2Iznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB2Iznos.Location = New System.Drawing.Point(126, 306)
        Me.txtOB2Iznos.MandatoryErrorText = Nothing
        Me.txtOB2Iznos.MaxLength = 0
        Me.txtOB2Iznos.Name = "txtOB2Iznos"
        Me.txtOB2Iznos.Size = New System.Drawing.Size(68, 21)
        Me.txtOB2Iznos.TabIndex = 56
        Me.txtOB2Iznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOB2Naziv
        '
        Me.txtOB2Naziv.DefaultNumber = 0
        Me.txtOB2Naziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB2Naziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB2Naziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB2Naziv.Location = New System.Drawing.Point(13, 306)
        Me.txtOB2Naziv.MandatoryErrorText = Nothing
        Me.txtOB2Naziv.MaxLength = 64
        Me.txtOB2Naziv.Name = "txtOB2Naziv"
        Me.txtOB2Naziv.Size = New System.Drawing.Size(112, 21)
        Me.txtOB2Naziv.TabIndex = 55
        '
        'lblObPNB
        '
        Me.lblObPNB.AutoSize = True
        Me.lblObPNB.Location = New System.Drawing.Point(406, 268)
        Me.lblObPNB.Name = "lblObPNB"
        Me.lblObPNB.Size = New System.Drawing.Size(50, 13)
        Me.lblObPNB.TabIndex = 54
        Me.lblObPNB.Text = "lblObPNB"
        '
        'lblObRacun
        '
        Me.lblObRacun.AutoSize = True
        Me.lblObRacun.Location = New System.Drawing.Point(299, 268)
        Me.lblObRacun.Name = "lblObRacun"
        Me.lblObRacun.Size = New System.Drawing.Size(61, 13)
        Me.lblObRacun.TabIndex = 53
        Me.lblObRacun.Text = "lblObRacun"
        '
        'lblObBanka
        '
        Me.lblObBanka.AutoSize = True
        Me.lblObBanka.Location = New System.Drawing.Point(192, 268)
        Me.lblObBanka.Name = "lblObBanka"
        Me.lblObBanka.Size = New System.Drawing.Size(60, 13)
        Me.lblObBanka.TabIndex = 52
        Me.lblObBanka.Text = "lblObBanka"
        '
        'lblObRata
        '
        Me.lblObRata.Location = New System.Drawing.Point(137, 268)
        Me.lblObRata.Name = "lblObRata"
        Me.lblObRata.Size = New System.Drawing.Size(57, 13)
        Me.lblObRata.TabIndex = 51
        Me.lblObRata.Text = "lblObRata"
        Me.lblObRata.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblObNaziv
        '
        Me.lblObNaziv.AutoSize = True
        Me.lblObNaziv.Location = New System.Drawing.Point(10, 268)
        Me.lblObNaziv.Name = "lblObNaziv"
        Me.lblObNaziv.Size = New System.Drawing.Size(57, 13)
        Me.lblObNaziv.TabIndex = 50
        Me.lblObNaziv.Text = "lblObNaziv"
        '
        'txtOB1PNB
        '
        Me.txtOB1PNB.DefaultNumber = 0
        Me.txtOB1PNB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB1PNB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB1PNB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB1PNB.Location = New System.Drawing.Point(409, 284)
        Me.txtOB1PNB.MandatoryErrorText = Nothing
        Me.txtOB1PNB.MaxLength = 10
        Me.txtOB1PNB.Name = "txtOB1PNB"
        Me.txtOB1PNB.Size = New System.Drawing.Size(83, 21)
        Me.txtOB1PNB.TabIndex = 49
        '
        'txtOB1Racun
        '
        Me.txtOB1Racun.DefaultNumber = 0
        Me.txtOB1Racun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB1Racun.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB1Racun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB1Racun.Location = New System.Drawing.Point(302, 284)
        Me.txtOB1Racun.MandatoryErrorText = Nothing
        Me.txtOB1Racun.MaxLength = 64
        Me.txtOB1Racun.Name = "txtOB1Racun"
        Me.txtOB1Racun.Size = New System.Drawing.Size(106, 21)
        Me.txtOB1Racun.TabIndex = 48
        '
        'txtOB1Banka
        '
        Me.txtOB1Banka.DefaultNumber = 0
        Me.txtOB1Banka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB1Banka.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB1Banka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB1Banka.Location = New System.Drawing.Point(195, 284)
        Me.txtOB1Banka.MandatoryErrorText = Nothing
        Me.txtOB1Banka.MaxLength = 64
        Me.txtOB1Banka.Name = "txtOB1Banka"
        Me.txtOB1Banka.Size = New System.Drawing.Size(106, 21)
        Me.txtOB1Banka.TabIndex = 47
        '
        'txtOB1Iznos
        '
        Me.txtOB1Iznos.Decimals = 2
        Me.txtOB1Iznos.DefaultNumber = 0
        Me.txtOB1Iznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB1Iznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOB1Iznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB1Iznos.Location = New System.Drawing.Point(126, 284)
        Me.txtOB1Iznos.MandatoryErrorText = Nothing
        Me.txtOB1Iznos.MaxLength = 0
        Me.txtOB1Iznos.Name = "txtOB1Iznos"
        Me.txtOB1Iznos.Size = New System.Drawing.Size(68, 21)
        Me.txtOB1Iznos.TabIndex = 46
        Me.txtOB1Iznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOB1Naziv
        '
        Me.txtOB1Naziv.DefaultNumber = 0
        Me.txtOB1Naziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOB1Naziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOB1Naziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOB1Naziv.Location = New System.Drawing.Point(13, 284)
        Me.txtOB1Naziv.MandatoryErrorText = Nothing
        Me.txtOB1Naziv.MaxLength = 64
        Me.txtOB1Naziv.Name = "txtOB1Naziv"
        Me.txtOB1Naziv.Size = New System.Drawing.Size(112, 21)
        Me.txtOB1Naziv.TabIndex = 45
        '
        'lblBruto
        '
        Me.lblBruto.AutoSize = True
        Me.lblBruto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBruto.Location = New System.Drawing.Point(10, 135)
        Me.lblBruto.Name = "lblBruto"
        Me.lblBruto.Size = New System.Drawing.Size(51, 13)
        Me.lblBruto.TabIndex = 44
        Me.lblBruto.Text = "lblBruto"
        '
        'lblPorezSta
        '
        Me.lblPorezSta.AutoSize = True
        Me.lblPorezSta.Location = New System.Drawing.Point(10, 223)
        Me.lblPorezSta.Name = "lblPorezSta"
        Me.lblPorezSta.Size = New System.Drawing.Size(60, 13)
        Me.lblPorezSta.TabIndex = 43
        Me.lblPorezSta.Text = "lblPorezSta"
        '
        'lblNezSta
        '
        Me.lblNezSta.AutoSize = True
        Me.lblNezSta.Location = New System.Drawing.Point(10, 201)
        Me.lblNezSta.Name = "lblNezSta"
        Me.lblNezSta.Size = New System.Drawing.Size(51, 13)
        Me.lblNezSta.TabIndex = 42
        Me.lblNezSta.Text = "lblNezSta"
        '
        'lblZdrSta
        '
        Me.lblZdrSta.AutoSize = True
        Me.lblZdrSta.Location = New System.Drawing.Point(10, 179)
        Me.lblZdrSta.Name = "lblZdrSta"
        Me.lblZdrSta.Size = New System.Drawing.Size(49, 13)
        Me.lblZdrSta.TabIndex = 41
        Me.lblZdrSta.Text = "lblZdrSta"
        '
        'txtBrutoII
        '
        Me.txtBrutoII.Decimals = 2
        Me.txtBrutoII.DefaultNumber = 0
        Me.txtBrutoII.Enabled = False
        Me.txtBrutoII.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBrutoII.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrutoII.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBrutoII.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBrutoII.Location = New System.Drawing.Point(346, 242)
        Me.txtBrutoII.MandatoryErrorText = Nothing
        Me.txtBrutoII.MaxLength = 0
        Me.txtBrutoII.Name = "txtBrutoII"
        Me.txtBrutoII.Size = New System.Drawing.Size(146, 21)
        Me.txtBrutoII.TabIndex = 40
        Me.txtBrutoII.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBruto
        '
        Me.txtBruto.Decimals = 2
        Me.txtBruto.DefaultNumber = 0
        Me.txtBruto.Enabled = False
        Me.txtBruto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBruto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBruto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBruto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBruto.Location = New System.Drawing.Point(282, 132)
        Me.txtBruto.MandatoryErrorText = Nothing
        Me.txtBruto.MaxLength = 0
        Me.txtBruto.Name = "txtBruto"
        Me.txtBruto.Size = New System.Drawing.Size(210, 21)
        Me.txtBruto.TabIndex = 39
        Me.txtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPorezNSta
        '
        Me.txtPorezNSta.Decimals = 2
        Me.txtPorezNSta.DefaultNumber = 0
        Me.txtPorezNSta.Enabled = False
        Me.txtPorezNSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorezNSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPorezNSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorezNSta.Location = New System.Drawing.Point(296, 220)
        Me.txtPorezNSta.MandatoryErrorText = Nothing
        Me.txtPorezNSta.MaxLength = 0
        Me.txtPorezNSta.Name = "txtPorezNSta"
        Me.txtPorezNSta.Size = New System.Drawing.Size(95, 21)
        Me.txtPorezNSta.TabIndex = 38
        Me.txtPorezNSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPorezSta
        '
        Me.txtPorezSta.Decimals = 2
        Me.txtPorezSta.DefaultNumber = 0
        Me.txtPorezSta.Enabled = False
        Me.txtPorezSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPorezSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPorezSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPorezSta.Location = New System.Drawing.Point(195, 220)
        Me.txtPorezSta.MandatoryErrorText = Nothing
        Me.txtPorezSta.MaxLength = 0
        Me.txtPorezSta.Name = "txtPorezSta"
        Me.txtPorezSta.Size = New System.Drawing.Size(100, 21)
        Me.txtPorezSta.TabIndex = 37
        Me.txtPorezSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNEZFSta
        '
        Me.txtNEZFSta.Decimals = 2
        Me.txtNEZFSta.DefaultNumber = 0
        Me.txtNEZFSta.Enabled = False
        Me.txtNEZFSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNEZFSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNEZFSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNEZFSta.Location = New System.Drawing.Point(346, 198)
        Me.txtNEZFSta.MandatoryErrorText = Nothing
        Me.txtNEZFSta.MaxLength = 0
        Me.txtNEZFSta.Name = "txtNEZFSta"
        Me.txtNEZFSta.Size = New System.Drawing.Size(146, 21)
        Me.txtNEZFSta.TabIndex = 36
        Me.txtNEZFSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNEZRSta
        '
        Me.txtNEZRSta.Decimals = 2
        Me.txtNEZRSta.DefaultNumber = 0
        Me.txtNEZRSta.Enabled = False
        Me.txtNEZRSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNEZRSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNEZRSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNEZRSta.Location = New System.Drawing.Point(195, 198)
        Me.txtNEZRSta.MandatoryErrorText = Nothing
        Me.txtNEZRSta.MaxLength = 0
        Me.txtNEZRSta.Name = "txtNEZRSta"
        Me.txtNEZRSta.Size = New System.Drawing.Size(150, 21)
        Me.txtNEZRSta.TabIndex = 35
        Me.txtNEZRSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtZDRFSta
        '
        Me.txtZDRFSta.Decimals = 2
        Me.txtZDRFSta.DefaultNumber = 0
        Me.txtZDRFSta.Enabled = False
        Me.txtZDRFSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDRFSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtZDRFSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDRFSta.Location = New System.Drawing.Point(346, 176)
        Me.txtZDRFSta.MandatoryErrorText = Nothing
        Me.txtZDRFSta.MaxLength = 0
        Me.txtZDRFSta.Name = "txtZDRFSta"
        Me.txtZDRFSta.Size = New System.Drawing.Size(146, 21)
        Me.txtZDRFSta.TabIndex = 34
        Me.txtZDRFSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtZDRRSta
        '
        Me.txtZDRRSta.Decimals = 2
        Me.txtZDRRSta.DefaultNumber = 0
        Me.txtZDRRSta.Enabled = False
        Me.txtZDRRSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZDRRSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtZDRRSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZDRRSta.Location = New System.Drawing.Point(195, 176)
        Me.txtZDRRSta.MandatoryErrorText = Nothing
        Me.txtZDRRSta.MaxLength = 0
        Me.txtZDRRSta.Name = "txtZDRRSta"
        Me.txtZDRRSta.Size = New System.Drawing.Size(150, 21)
        Me.txtZDRRSta.TabIndex = 33
        Me.txtZDRRSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPIOSta
        '
        Me.lblPIOSta.AutoSize = True
        Me.lblPIOSta.Location = New System.Drawing.Point(10, 157)
        Me.lblPIOSta.Name = "lblPIOSta"
        Me.lblPIOSta.Size = New System.Drawing.Size(51, 13)
        Me.lblPIOSta.TabIndex = 32
        Me.lblPIOSta.Text = "lblPIOSta"
        '
        'txtPIOFSta
        '
        Me.txtPIOFSta.Decimals = 2
        Me.txtPIOFSta.DefaultNumber = 0
        Me.txtPIOFSta.Enabled = False
        Me.txtPIOFSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPIOFSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPIOFSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPIOFSta.Location = New System.Drawing.Point(346, 154)
        Me.txtPIOFSta.MandatoryErrorText = Nothing
        Me.txtPIOFSta.MaxLength = 0
        Me.txtPIOFSta.Name = "txtPIOFSta"
        Me.txtPIOFSta.Size = New System.Drawing.Size(146, 21)
        Me.txtPIOFSta.TabIndex = 31
        Me.txtPIOFSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPIORSta
        '
        Me.txtPIORSta.Decimals = 2
        Me.txtPIORSta.DefaultNumber = 0
        Me.txtPIORSta.Enabled = False
        Me.txtPIORSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPIORSta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPIORSta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPIORSta.Location = New System.Drawing.Point(195, 154)
        Me.txtPIORSta.MandatoryErrorText = Nothing
        Me.txtPIORSta.MaxLength = 0
        Me.txtPIORSta.Name = "txtPIORSta"
        Me.txtPIORSta.Size = New System.Drawing.Size(150, 21)
        Me.txtPIORSta.TabIndex = 30
        Me.txtPIORSta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNETO
        '
        Me.txtNETO.Decimals = 2
        Me.txtNETO.DefaultNumber = 0
        Me.txtNETO.Enabled = False
        Me.txtNETO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNETO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNETO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNETO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNETO.Location = New System.Drawing.Point(195, 242)
        Me.txtNETO.MandatoryErrorText = Nothing
        Me.txtNETO.MaxLength = 0
        Me.txtNETO.Name = "txtNETO"
        Me.txtNETO.Size = New System.Drawing.Size(150, 21)
        Me.txtNETO.TabIndex = 29
        Me.txtNETO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSATI
        '
        Me.txtSATI.DefaultNumber = 0
        Me.txtSATI.Enabled = False
        Me.txtSATI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSATI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSATI.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtSATI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSATI.Location = New System.Drawing.Point(195, 132)
        Me.txtSATI.MandatoryErrorText = Nothing
        Me.txtSATI.MaxLength = 0
        Me.txtSATI.Name = "txtSATI"
        Me.txtSATI.Size = New System.Drawing.Size(86, 21)
        Me.txtSATI.TabIndex = 28
        Me.txtSATI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUkupno
        '
        Me.lblUkupno.AutoSize = True
        Me.lblUkupno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkupno.Location = New System.Drawing.Point(13, 245)
        Me.lblUkupno.Name = "lblUkupno"
        Me.lblUkupno.Size = New System.Drawing.Size(63, 13)
        Me.lblUkupno.TabIndex = 27
        Me.lblUkupno.Text = "lblUkupno"
        '
        'lblTitleIznos
        '
        Me.lblTitleIznos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitleIznos.Location = New System.Drawing.Point(413, 28)
        Me.lblTitleIznos.Name = "lblTitleIznos"
        Me.lblTitleIznos.Size = New System.Drawing.Size(79, 13)
        Me.lblTitleIznos.TabIndex = 26
        Me.lblTitleIznos.Text = "lblTitleIznos"
        Me.lblTitleIznos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitleStopa
        '
        Me.lblTitleStopa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitleStopa.Location = New System.Drawing.Point(289, 28)
        Me.lblTitleStopa.Name = "lblTitleStopa"
        Me.lblTitleStopa.Size = New System.Drawing.Size(79, 13)
        Me.lblTitleStopa.TabIndex = 25
        Me.lblTitleStopa.Text = "lblTitleStopa"
        Me.lblTitleStopa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitleSati
        '
        Me.lblTitleSati.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitleSati.Location = New System.Drawing.Point(204, 28)
        Me.lblTitleSati.Name = "lblTitleSati"
        Me.lblTitleSati.Size = New System.Drawing.Size(79, 13)
        Me.lblTitleSati.TabIndex = 24
        Me.lblTitleSati.Text = "lblTitleSati"
        Me.lblTitleSati.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOstStopa
        '
        Me.txtOstStopa.Decimals = 2
        Me.txtOstStopa.DefaultNumber = 0
        Me.txtOstStopa.Enabled = False
        Me.txtOstStopa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOstStopa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOstStopa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOstStopa.Location = New System.Drawing.Point(282, 110)
        Me.txtOstStopa.MandatoryErrorText = Nothing
        Me.txtOstStopa.MaxLength = 0
        Me.txtOstStopa.Name = "txtOstStopa"
        Me.txtOstStopa.Size = New System.Drawing.Size(86, 21)
        Me.txtOstStopa.TabIndex = 23
        Me.txtOstStopa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOstIznos
        '
        Me.txtOstIznos.Decimals = 2
        Me.txtOstIznos.DefaultNumber = 0
        Me.txtOstIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOstIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOstIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOstIznos.Location = New System.Drawing.Point(369, 110)
        Me.txtOstIznos.MandatoryErrorText = Nothing
        Me.txtOstIznos.MaxLength = 0
        Me.txtOstIznos.Name = "txtOstIznos"
        Me.txtOstIznos.Size = New System.Drawing.Size(123, 21)
        Me.txtOstIznos.TabIndex = 22
        Me.txtOstIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOstSati
        '
        Me.txtOstSati.DefaultNumber = 0
        Me.txtOstSati.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOstSati.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtOstSati.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOstSati.Location = New System.Drawing.Point(195, 110)
        Me.txtOstSati.MandatoryErrorText = Nothing
        Me.txtOstSati.MaxLength = 0
        Me.txtOstSati.Name = "txtOstSati"
        Me.txtOstSati.Size = New System.Drawing.Size(86, 21)
        Me.txtOstSati.TabIndex = 21
        Me.txtOstSati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOstNaziv
        '
        Me.txtOstNaziv.DefaultNumber = 0
        Me.txtOstNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOstNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOstNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOstNaziv.Location = New System.Drawing.Point(13, 110)
        Me.txtOstNaziv.MandatoryErrorText = Nothing
        Me.txtOstNaziv.MaxLength = 64
        Me.txtOstNaziv.Name = "txtOstNaziv"
        Me.txtOstNaziv.Size = New System.Drawing.Size(181, 21)
        Me.txtOstNaziv.TabIndex = 20
        '
        'lblBol
        '
        Me.lblBol.AutoSize = True
        Me.lblBol.Location = New System.Drawing.Point(10, 91)
        Me.lblBol.Name = "lblBol"
        Me.lblBol.Size = New System.Drawing.Size(31, 13)
        Me.lblBol.TabIndex = 19
        Me.lblBol.Text = "lblBol"
        '
        'txtBolIznos
        '
        Me.txtBolIznos.Decimals = 2
        Me.txtBolIznos.DefaultNumber = 0
        Me.txtBolIznos.Enabled = False
        Me.txtBolIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBolIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBolIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBolIznos.Location = New System.Drawing.Point(369, 88)
        Me.txtBolIznos.MandatoryErrorText = Nothing
        Me.txtBolIznos.MaxLength = 0
        Me.txtBolIznos.Name = "txtBolIznos"
        Me.txtBolIznos.Size = New System.Drawing.Size(123, 21)
        Me.txtBolIznos.TabIndex = 18
        Me.txtBolIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBolStopa
        '
        Me.txtBolStopa.Decimals = 2
        Me.txtBolStopa.DefaultNumber = 0
        Me.txtBolStopa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBolStopa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBolStopa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBolStopa.Location = New System.Drawing.Point(282, 88)
        Me.txtBolStopa.MandatoryErrorText = Nothing
        Me.txtBolStopa.MaxLength = 0
        Me.txtBolStopa.Name = "txtBolStopa"
        Me.txtBolStopa.Size = New System.Drawing.Size(86, 21)
        Me.txtBolStopa.TabIndex = 17
        Me.txtBolStopa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBolSati
        '
        Me.txtBolSati.DefaultNumber = 0
        Me.txtBolSati.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBolSati.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtBolSati.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBolSati.Location = New System.Drawing.Point(195, 88)
        Me.txtBolSati.MandatoryErrorText = Nothing
        Me.txtBolSati.MaxLength = 0
        Me.txtBolSati.Name = "txtBolSati"
        Me.txtBolSati.Size = New System.Drawing.Size(86, 21)
        Me.txtBolSati.TabIndex = 16
        Me.txtBolSati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVan
        '
        Me.lblVan.AutoSize = True
        Me.lblVan.Location = New System.Drawing.Point(10, 69)
        Me.lblVan.Name = "lblVan"
        Me.lblVan.Size = New System.Drawing.Size(35, 13)
        Me.lblVan.TabIndex = 15
        Me.lblVan.Text = "lblVan"
        '
        'txtVanIznos
        '
        Me.txtVanIznos.Decimals = 2
        Me.txtVanIznos.DefaultNumber = 0
        Me.txtVanIznos.Enabled = False
        Me.txtVanIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVanIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtVanIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVanIznos.Location = New System.Drawing.Point(369, 66)
        Me.txtVanIznos.MandatoryErrorText = Nothing
        Me.txtVanIznos.MaxLength = 0
        Me.txtVanIznos.Name = "txtVanIznos"
        Me.txtVanIznos.Size = New System.Drawing.Size(123, 21)
        Me.txtVanIznos.TabIndex = 14
        Me.txtVanIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVanStopa
        '
        Me.txtVanStopa.Decimals = 2
        Me.txtVanStopa.DefaultNumber = 0
        Me.txtVanStopa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVanStopa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtVanStopa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVanStopa.Location = New System.Drawing.Point(282, 66)
        Me.txtVanStopa.MandatoryErrorText = Nothing
        Me.txtVanStopa.MaxLength = 0
        Me.txtVanStopa.Name = "txtVanStopa"
        Me.txtVanStopa.Size = New System.Drawing.Size(86, 21)
        Me.txtVanStopa.TabIndex = 13
        Me.txtVanStopa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVanSati
        '
        Me.txtVanSati.DefaultNumber = 0
        Me.txtVanSati.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVanSati.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtVanSati.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVanSati.Location = New System.Drawing.Point(195, 66)
        Me.txtVanSati.MandatoryErrorText = Nothing
        Me.txtVanSati.MaxLength = 0
        Me.txtVanSati.Name = "txtVanSati"
        Me.txtVanSati.Size = New System.Drawing.Size(86, 21)
        Me.txtVanSati.TabIndex = 12
        Me.txtVanSati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRedIznos
        '
        Me.txtRedIznos.Decimals = 2
        Me.txtRedIznos.DefaultNumber = 0
        Me.txtRedIznos.Enabled = False
        Me.txtRedIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRedIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRedIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRedIznos.Location = New System.Drawing.Point(369, 44)
        Me.txtRedIznos.MandatoryErrorText = Nothing
        Me.txtRedIznos.MaxLength = 0
        Me.txtRedIznos.Name = "txtRedIznos"
        Me.txtRedIznos.Size = New System.Drawing.Size(123, 21)
        Me.txtRedIznos.TabIndex = 11
        Me.txtRedIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRedStopa
        '
        Me.txtRedStopa.Decimals = 2
        Me.txtRedStopa.DefaultNumber = 0
        Me.txtRedStopa.Enabled = False
        Me.txtRedStopa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRedStopa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRedStopa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRedStopa.Location = New System.Drawing.Point(282, 44)
        Me.txtRedStopa.MandatoryErrorText = Nothing
        Me.txtRedStopa.MaxLength = 0
        Me.txtRedStopa.Name = "txtRedStopa"
        Me.txtRedStopa.Size = New System.Drawing.Size(86, 21)
        Me.txtRedStopa.TabIndex = 10
        Me.txtRedStopa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRed
        '
        Me.lblRed.AutoSize = True
        Me.lblRed.Location = New System.Drawing.Point(10, 47)
        Me.lblRed.Name = "lblRed"
        Me.lblRed.Size = New System.Drawing.Size(36, 13)
        Me.lblRed.TabIndex = 9
        Me.lblRed.Text = "lblRed"
        '
        'txtRedSati
        '
        Me.txtRedSati.DefaultNumber = 0
        Me.txtRedSati.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRedSati.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRedSati.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRedSati.Location = New System.Drawing.Point(195, 44)
        Me.txtRedSati.MandatoryErrorText = Nothing
        Me.txtRedSati.MaxLength = 0
        Me.txtRedSati.Name = "txtRedSati"
        Me.txtRedSati.Size = New System.Drawing.Size(86, 21)
        Me.txtRedSati.TabIndex = 8
        Me.txtRedSati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCodeSta
        '
        Me.lblCodeSta.AutoSize = True
        Me.lblCodeSta.BackColor = System.Drawing.Color.Lime
        Me.lblCodeSta.Location = New System.Drawing.Point(434, 4)
        Me.lblCodeSta.Name = "lblCodeSta"
        Me.lblCodeSta.Size = New System.Drawing.Size(58, 13)
        Me.lblCodeSta.TabIndex = 0
        Me.lblCodeSta.Text = "lblCodeSta"
        Me.lblCodeSta.Visible = False
        '
        'lblIme
        '
        Me.lblIme.BackColor = System.Drawing.Color.Silver
        Me.lblIme.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblIme.ForeColor = System.Drawing.Color.White
        Me.lblIme.Location = New System.Drawing.Point(-1, 0)
        Me.lblIme.Name = "lblIme"
        Me.lblIme.Size = New System.Drawing.Size(497, 20)
        Me.lblIme.TabIndex = 1
        Me.lblIme.Text = "lblIme"
        Me.lblIme.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NewPlaceFBIH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 508)
        Me.Controls.Add(Me.pnlSta)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.cmdModifySta)
        Me.Controls.Add(Me.cmdNewSta)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdModifyZag)
        Me.Controls.Add(Me.cmdNewZag)
        Me.Controls.Add(Me.LB)
        Me.Controls.Add(Me.pnlZag)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewPlaceFBIH"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New PlaceFBIH"
        Me.pnlZag.ResumeLayout(False)
        Me.pnlZag.PerformLayout()
        Me.pnlSta.ResumeLayout(False)
        Me.pnlSta.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
