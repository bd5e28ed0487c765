Partial Class UgovoriODjelu_MN
   Inherits System.Windows.Forms.Form

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UgovoriODjelu_MN))
      Me.LB = New System.Windows.Forms.ListView()
      Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.LV = New System.Windows.Forms.ListView()
      Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
      Me.cmdExit = New System.Windows.Forms.Button()
      Me.cmdPrint = New System.Windows.Forms.Button()
      Me.cmdDelete = New System.Windows.Forms.Button()
      Me.cmdModify = New System.Windows.Forms.Button()
      Me.cmdNew = New System.Windows.Forms.Button()
      Me.PN = New System.Windows.Forms.Panel()
      Me.lblKontoNaloga = New System.Windows.Forms.LinkLabel()
      Me.lbnKontoNaloga = New System.Windows.Forms.Label()
      Me.txtKontoNaloga = New CalnoVex.ELTextVS8()
      Me.lblIzvor = New System.Windows.Forms.Label()
      Me.cboIzvor = New CalnoVex.ELComboVS8()
      Me.lblBroj = New System.Windows.Forms.Label()
      Me.lblDatum = New System.Windows.Forms.Label()
      Me.txtBroj = New CalnoVex.ELTextVS8()
      Me.txtDatum = New CalnoVex.ELTextVS8()
      Me.lblIme = New System.Windows.Forms.Label()
      Me.lblUgovor = New System.Windows.Forms.Label()
      Me.cboUgovor = New CalnoVex.ELComboVS8()
      Me.lblPripremio = New System.Windows.Forms.Label()
      Me.cboPripremio = New CalnoVex.ELComboVS8()
      Me.lblNeto = New System.Windows.Forms.Label()
      Me.txtNeto = New CalnoVex.ELTextVS8()
      Me.lblPrirez_Iznos = New System.Windows.Forms.Label()
      Me.lblPrirez_Posto = New System.Windows.Forms.Label()
      Me.txtPrirez_Iznos = New CalnoVex.ELTextVS8()
      Me.txtPrirez_Posto = New CalnoVex.ELTextVS8()
      Me.lblPorez_Iznos = New System.Windows.Forms.Label()
      Me.lblPorez_Posto = New System.Windows.Forms.Label()
      Me.txtPorez_Iznos = New CalnoVex.ELTextVS8()
      Me.txtPorez_Posto = New CalnoVex.ELTextVS8()
      Me.lblPIO_Iznos = New System.Windows.Forms.Label()
      Me.lblPIO_Posto = New System.Windows.Forms.Label()
      Me.txtPIO_Iznos = New CalnoVex.ELTextVS8()
      Me.txtPIO_Posto = New CalnoVex.ELTextVS8()
      Me.lblOporezivo = New System.Windows.Forms.Label()
      Me.lblOporezivo_Posto = New System.Windows.Forms.Label()
      Me.txtOporezivo = New CalnoVex.ELTextVS8()
      Me.txtOporezivo_Posto = New CalnoVex.ELTextVS8()
      Me.lblStOdbici = New System.Windows.Forms.Label()
      Me.lblStOdbiciPosto = New System.Windows.Forms.Label()
      Me.txtStOdbici = New CalnoVex.ELTextVS8()
      Me.txtStOdbiciPosto = New CalnoVex.ELTextVS8()
      Me.lblBruto = New System.Windows.Forms.Label()
      Me.txtBruto = New CalnoVex.ELTextVS8()
      Me.lblProject = New System.Windows.Forms.Label()
      Me.cboProject = New CalnoVex.ELComboVS8()
      Me.lblMjesec = New System.Windows.Forms.Label()
      Me.lblGodina = New System.Windows.Forms.Label()
      Me.cboMjesec = New CalnoVex.ELComboVS8()
      Me.cboGodina = New CalnoVex.ELComboVS8()
      Me.lblCode = New System.Windows.Forms.Label()
      Me.cmdPost = New System.Windows.Forms.Button()
      Me.PictureBox1 = New System.Windows.Forms.PictureBox()
      Me.cboIzvor2 = New CalnoVex.ELComboVS8()
      Me.PN.SuspendLayout()
      CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'LB
      '
      Me.LB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
      Me.LB.FullRowSelect = True
      Me.LB.GridLines = True
      Me.LB.HideSelection = False
      Me.LB.Location = New System.Drawing.Point(12, 12)
      Me.LB.MultiSelect = False
      Me.LB.Name = "LB"
      Me.LB.Size = New System.Drawing.Size(173, 584)
      Me.LB.TabIndex = 5
      Me.LB.UseCompatibleStateImageBehavior = False
      Me.LB.View = System.Windows.Forms.View.Details
      '
      'ColumnHeader1
      '
      Me.ColumnHeader1.Width = 0
      '
      'ColumnHeader2
      '
      Me.ColumnHeader2.Width = 140
      '
      'LV
      '
      Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
      Me.LV.FullRowSelect = True
      Me.LV.GridLines = True
      Me.LV.HideSelection = False
      Me.LV.Location = New System.Drawing.Point(191, 12)
      Me.LV.MultiSelect = False
      Me.LV.Name = "LV"
      Me.LV.Size = New System.Drawing.Size(659, 584)
      Me.LV.TabIndex = 6
      Me.LV.UseCompatibleStateImageBehavior = False
      Me.LV.View = System.Windows.Forms.View.Details
      '
      'ColumnHeader3
      '
      Me.ColumnHeader3.Width = 0
      '
      'ColumnHeader4
      '
      Me.ColumnHeader4.Width = 100
      '
      'ColumnHeader5
      '
      Me.ColumnHeader5.Width = 80
      '
      'ColumnHeader6
      '
      Me.ColumnHeader6.Width = 100
      '
      'ColumnHeader7
      '
      Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      Me.ColumnHeader7.Width = 130
      '
      'ColumnHeader8
      '
      Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      Me.ColumnHeader8.Width = 130
      '
      'ColumnHeader9
      '
      Me.ColumnHeader9.Width = 90
      '
      'cmdExit
      '
      Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.cmdExit.Location = New System.Drawing.Point(856, 573)
      Me.cmdExit.Name = "cmdExit"
      Me.cmdExit.Size = New System.Drawing.Size(86, 26)
      Me.cmdExit.TabIndex = 21
      Me.cmdExit.Text = "exit"
      Me.cmdExit.UseVisualStyleBackColor = True
      '
      'cmdPrint
      '
      Me.cmdPrint.Location = New System.Drawing.Point(856, 541)
      Me.cmdPrint.Name = "cmdPrint"
      Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
      Me.cmdPrint.TabIndex = 20
      Me.cmdPrint.Text = "print"
      Me.cmdPrint.UseVisualStyleBackColor = True
      '
      'cmdDelete
      '
      Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.cmdDelete.Location = New System.Drawing.Point(856, 498)
      Me.cmdDelete.Name = "cmdDelete"
      Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
      Me.cmdDelete.TabIndex = 19
      Me.cmdDelete.Text = "delete"
      Me.cmdDelete.UseVisualStyleBackColor = True
      '
      'cmdModify
      '
      Me.cmdModify.Location = New System.Drawing.Point(856, 466)
      Me.cmdModify.Name = "cmdModify"
      Me.cmdModify.Size = New System.Drawing.Size(86, 26)
      Me.cmdModify.TabIndex = 18
      Me.cmdModify.Text = "modify"
      Me.cmdModify.UseVisualStyleBackColor = True
      '
      'cmdNew
      '
      Me.cmdNew.Location = New System.Drawing.Point(856, 434)
      Me.cmdNew.Name = "cmdNew"
      Me.cmdNew.Size = New System.Drawing.Size(86, 26)
      Me.cmdNew.TabIndex = 17
      Me.cmdNew.Text = "new"
      Me.cmdNew.UseVisualStyleBackColor = True
      '
      'PN
      '
      Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.PN.Controls.Add(Me.cboIzvor2)
      Me.PN.Controls.Add(Me.lblKontoNaloga)
      Me.PN.Controls.Add(Me.lbnKontoNaloga)
      Me.PN.Controls.Add(Me.txtKontoNaloga)
      Me.PN.Controls.Add(Me.lblIzvor)
      Me.PN.Controls.Add(Me.cboIzvor)
      Me.PN.Controls.Add(Me.lblBroj)
      Me.PN.Controls.Add(Me.lblDatum)
      Me.PN.Controls.Add(Me.txtBroj)
      Me.PN.Controls.Add(Me.txtDatum)
      Me.PN.Controls.Add(Me.lblIme)
      Me.PN.Controls.Add(Me.lblUgovor)
      Me.PN.Controls.Add(Me.cboUgovor)
      Me.PN.Controls.Add(Me.lblPripremio)
      Me.PN.Controls.Add(Me.cboPripremio)
      Me.PN.Controls.Add(Me.lblNeto)
      Me.PN.Controls.Add(Me.txtNeto)
      Me.PN.Controls.Add(Me.lblPrirez_Iznos)
      Me.PN.Controls.Add(Me.lblPrirez_Posto)
      Me.PN.Controls.Add(Me.txtPrirez_Iznos)
      Me.PN.Controls.Add(Me.txtPrirez_Posto)
      Me.PN.Controls.Add(Me.lblPorez_Iznos)
      Me.PN.Controls.Add(Me.lblPorez_Posto)
      Me.PN.Controls.Add(Me.txtPorez_Iznos)
      Me.PN.Controls.Add(Me.txtPorez_Posto)
      Me.PN.Controls.Add(Me.lblPIO_Iznos)
      Me.PN.Controls.Add(Me.lblPIO_Posto)
      Me.PN.Controls.Add(Me.txtPIO_Iznos)
      Me.PN.Controls.Add(Me.txtPIO_Posto)
      Me.PN.Controls.Add(Me.lblOporezivo)
      Me.PN.Controls.Add(Me.lblOporezivo_Posto)
      Me.PN.Controls.Add(Me.txtOporezivo)
      Me.PN.Controls.Add(Me.txtOporezivo_Posto)
      Me.PN.Controls.Add(Me.lblStOdbici)
      Me.PN.Controls.Add(Me.lblStOdbiciPosto)
      Me.PN.Controls.Add(Me.txtStOdbici)
      Me.PN.Controls.Add(Me.txtStOdbiciPosto)
      Me.PN.Controls.Add(Me.lblBruto)
      Me.PN.Controls.Add(Me.txtBruto)
      Me.PN.Controls.Add(Me.lblProject)
      Me.PN.Controls.Add(Me.cboProject)
      Me.PN.Controls.Add(Me.lblMjesec)
      Me.PN.Controls.Add(Me.lblGodina)
      Me.PN.Controls.Add(Me.cboMjesec)
      Me.PN.Controls.Add(Me.cboGodina)
      Me.PN.Controls.Add(Me.lblCode)
      Me.PN.Location = New System.Drawing.Point(191, 3)
      Me.PN.Name = "PN"
      Me.PN.Size = New System.Drawing.Size(659, 596)
      Me.PN.TabIndex = 22
      Me.PN.Visible = False
      '
      'lblKontoNaloga
      '
      Me.lblKontoNaloga.AutoSize = True
      Me.lblKontoNaloga.Location = New System.Drawing.Point(167, 568)
      Me.lblKontoNaloga.Name = "lblKontoNaloga"
      Me.lblKontoNaloga.Size = New System.Drawing.Size(78, 13)
      Me.lblKontoNaloga.TabIndex = 50
      Me.lblKontoNaloga.TabStop = True
      Me.lblKontoNaloga.Text = "lblKontoNaloga"
      '
      'lbnKontoNaloga
      '
      Me.lbnKontoNaloga.AutoSize = True
      Me.lbnKontoNaloga.Location = New System.Drawing.Point(452, 568)
      Me.lbnKontoNaloga.Name = "lbnKontoNaloga"
      Me.lbnKontoNaloga.Size = New System.Drawing.Size(82, 13)
      Me.lbnKontoNaloga.TabIndex = 49
      Me.lbnKontoNaloga.Text = "lbnKontoNaloga"
      '
      'txtKontoNaloga
      '
      Me.txtKontoNaloga.DefaultNumber = CType(0R, Decimal)
      Me.txtKontoNaloga.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtKontoNaloga.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
      Me.txtKontoNaloga.LeaveFocusColor = System.Drawing.Color.White
      Me.txtKontoNaloga.Location = New System.Drawing.Point(299, 565)
      Me.txtKontoNaloga.MandatoryErrorText = Nothing
      Me.txtKontoNaloga.MaxLength = 16
      Me.txtKontoNaloga.Name = "txtKontoNaloga"
      Me.txtKontoNaloga.Size = New System.Drawing.Size(147, 21)
      Me.txtKontoNaloga.TabIndex = 47
      '
      'lblIzvor
      '
      Me.lblIzvor.AutoSize = True
      Me.lblIzvor.Location = New System.Drawing.Point(167, 541)
      Me.lblIzvor.Name = "lblIzvor"
      Me.lblIzvor.Size = New System.Drawing.Size(42, 13)
      Me.lblIzvor.TabIndex = 46
      Me.lblIzvor.Text = "lblIzvor"
      '
      'cboIzvor
      '
      Me.cboIzvor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.cboIzvor.FormattingEnabled = True
      Me.cboIzvor.LeaveFocusColor = System.Drawing.Color.White
      Me.cboIzvor.Location = New System.Drawing.Point(299, 538)
      Me.cboIzvor.Name = "cboIzvor"
      Me.cboIzvor.Size = New System.Drawing.Size(147, 21)
      Me.cboIzvor.TabIndex = 45
      '
      'lblBroj
      '
      Me.lblBroj.AutoSize = True
      Me.lblBroj.Location = New System.Drawing.Point(167, 30)
      Me.lblBroj.Name = "lblBroj"
      Me.lblBroj.Size = New System.Drawing.Size(36, 13)
      Me.lblBroj.TabIndex = 44
      Me.lblBroj.Text = "lblBroj"
      '
      'lblDatum
      '
      Me.lblDatum.AutoSize = True
      Me.lblDatum.Location = New System.Drawing.Point(167, 57)
      Me.lblDatum.Name = "lblDatum"
      Me.lblDatum.Size = New System.Drawing.Size(48, 13)
      Me.lblDatum.TabIndex = 43
      Me.lblDatum.Text = "lblDatum"
      '
      'txtBroj
      '
      Me.txtBroj.Decimals = 2
      Me.txtBroj.DefaultNumber = CType(0R, Decimal)
      Me.txtBroj.Enabled = False
      Me.txtBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
      Me.txtBroj.LeaveFocusColor = System.Drawing.Color.White
      Me.txtBroj.Location = New System.Drawing.Point(299, 27)
      Me.txtBroj.MandatoryErrorText = Nothing
      Me.txtBroj.MaxLength = 128
      Me.txtBroj.Name = "txtBroj"
      Me.txtBroj.Size = New System.Drawing.Size(147, 21)
      Me.txtBroj.TabIndex = 1
      '
      'txtDatum
      '
      Me.txtDatum.Decimals = 2
      Me.txtDatum.DefaultNumber = CType(0R, Decimal)
      Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
      Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
      Me.txtDatum.Location = New System.Drawing.Point(299, 54)
      Me.txtDatum.MandatoryErrorText = Nothing
      Me.txtDatum.MaxLength = 128
      Me.txtDatum.Name = "txtDatum"
      Me.txtDatum.Size = New System.Drawing.Size(147, 21)
      Me.txtDatum.TabIndex = 2
      '
      'lblIme
      '
      Me.lblIme.BackColor = System.Drawing.Color.Gray
      Me.lblIme.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
      Me.lblIme.ForeColor = System.Drawing.Color.White
      Me.lblIme.Location = New System.Drawing.Point(-1, 0)
      Me.lblIme.Name = "lblIme"
      Me.lblIme.Size = New System.Drawing.Size(659, 24)
      Me.lblIme.TabIndex = 40
      Me.lblIme.Text = "lblIme"
      Me.lblIme.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'lblUgovor
      '
      Me.lblUgovor.AutoSize = True
      Me.lblUgovor.Location = New System.Drawing.Point(167, 516)
      Me.lblUgovor.Name = "lblUgovor"
      Me.lblUgovor.Size = New System.Drawing.Size(52, 13)
      Me.lblUgovor.TabIndex = 39
      Me.lblUgovor.Text = "lblUgovor"
      '
      'cboUgovor
      '
      Me.cboUgovor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.cboUgovor.FormattingEnabled = True
      Me.cboUgovor.LeaveFocusColor = System.Drawing.Color.White
      Me.cboUgovor.Location = New System.Drawing.Point(299, 513)
      Me.cboUgovor.Name = "cboUgovor"
      Me.cboUgovor.Size = New System.Drawing.Size(315, 21)
      Me.cboUgovor.TabIndex = 19
      '
      'lblPripremio
      '
      Me.lblPripremio.AutoSize = True
      Me.lblPripremio.Location = New System.Drawing.Point(167, 489)
      Me.lblPripremio.Name = "lblPripremio"
      Me.lblPripremio.Size = New System.Drawing.Size(61, 13)
      Me.lblPripremio.TabIndex = 37
      Me.lblPripremio.Text = "lblPripremio"
      '
      'cboPripremio
      '
      Me.cboPripremio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboPripremio.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.cboPripremio.FormattingEnabled = True
      Me.cboPripremio.LeaveFocusColor = System.Drawing.Color.White
      Me.cboPripremio.Location = New System.Drawing.Point(299, 486)
      Me.cboPripremio.Name = "cboPripremio"
      Me.cboPripremio.Size = New System.Drawing.Size(147, 21)
      Me.cboPripremio.TabIndex = 18
      '
      'lblNeto
      '
      Me.lblNeto.AutoSize = True
      Me.lblNeto.Location = New System.Drawing.Point(167, 462)
      Me.lblNeto.Name = "lblNeto"
      Me.lblNeto.Size = New System.Drawing.Size(40, 13)
      Me.lblNeto.TabIndex = 35
      Me.lblNeto.Text = "lblNeto"
      '
      'txtNeto
      '
      Me.txtNeto.Decimals = 2
      Me.txtNeto.DefaultNumber = CType(0R, Decimal)
      Me.txtNeto.Enabled = False
      Me.txtNeto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtNeto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtNeto.LeaveFocusColor = System.Drawing.Color.White
      Me.txtNeto.Location = New System.Drawing.Point(299, 459)
      Me.txtNeto.MandatoryErrorText = Nothing
      Me.txtNeto.MaxLength = 128
      Me.txtNeto.Name = "txtNeto"
      Me.txtNeto.Size = New System.Drawing.Size(147, 21)
      Me.txtNeto.TabIndex = 17
      Me.txtNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblPrirez_Iznos
      '
      Me.lblPrirez_Iznos.AutoSize = True
      Me.lblPrirez_Iznos.Location = New System.Drawing.Point(167, 434)
      Me.lblPrirez_Iznos.Name = "lblPrirez_Iznos"
      Me.lblPrirez_Iznos.Size = New System.Drawing.Size(76, 13)
      Me.lblPrirez_Iznos.TabIndex = 33
      Me.lblPrirez_Iznos.Text = "lblPrirez_Iznos"
      '
      'lblPrirez_Posto
      '
      Me.lblPrirez_Posto.AutoSize = True
      Me.lblPrirez_Posto.Location = New System.Drawing.Point(167, 407)
      Me.lblPrirez_Posto.Name = "lblPrirez_Posto"
      Me.lblPrirez_Posto.Size = New System.Drawing.Size(77, 13)
      Me.lblPrirez_Posto.TabIndex = 32
      Me.lblPrirez_Posto.Text = "lblPrirez_Posto"
      '
      'txtPrirez_Iznos
      '
      Me.txtPrirez_Iznos.Decimals = 2
      Me.txtPrirez_Iznos.DefaultNumber = CType(0R, Decimal)
      Me.txtPrirez_Iznos.Enabled = False
      Me.txtPrirez_Iznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtPrirez_Iznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtPrirez_Iznos.LeaveFocusColor = System.Drawing.Color.White
      Me.txtPrirez_Iznos.Location = New System.Drawing.Point(299, 431)
      Me.txtPrirez_Iznos.MandatoryErrorText = Nothing
      Me.txtPrirez_Iznos.MaxLength = 128
      Me.txtPrirez_Iznos.Name = "txtPrirez_Iznos"
      Me.txtPrirez_Iznos.Size = New System.Drawing.Size(147, 21)
      Me.txtPrirez_Iznos.TabIndex = 16
      Me.txtPrirez_Iznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'txtPrirez_Posto
      '
      Me.txtPrirez_Posto.Decimals = 2
      Me.txtPrirez_Posto.DefaultNumber = CType(0R, Decimal)
      Me.txtPrirez_Posto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtPrirez_Posto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtPrirez_Posto.LeaveFocusColor = System.Drawing.Color.White
      Me.txtPrirez_Posto.Location = New System.Drawing.Point(299, 404)
      Me.txtPrirez_Posto.MandatoryErrorText = Nothing
      Me.txtPrirez_Posto.MaxLength = 128
      Me.txtPrirez_Posto.Name = "txtPrirez_Posto"
      Me.txtPrirez_Posto.Size = New System.Drawing.Size(147, 21)
      Me.txtPrirez_Posto.TabIndex = 15
      Me.txtPrirez_Posto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblPorez_Iznos
      '
      Me.lblPorez_Iznos.AutoSize = True
      Me.lblPorez_Iznos.Location = New System.Drawing.Point(167, 380)
      Me.lblPorez_Iznos.Name = "lblPorez_Iznos"
      Me.lblPorez_Iznos.Size = New System.Drawing.Size(76, 13)
      Me.lblPorez_Iznos.TabIndex = 29
      Me.lblPorez_Iznos.Text = "lblPorez_Iznos"
      '
      'lblPorez_Posto
      '
      Me.lblPorez_Posto.AutoSize = True
      Me.lblPorez_Posto.Location = New System.Drawing.Point(167, 353)
      Me.lblPorez_Posto.Name = "lblPorez_Posto"
      Me.lblPorez_Posto.Size = New System.Drawing.Size(77, 13)
      Me.lblPorez_Posto.TabIndex = 28
      Me.lblPorez_Posto.Text = "lblPorez_Posto"
      '
      'txtPorez_Iznos
      '
      Me.txtPorez_Iznos.Decimals = 2
      Me.txtPorez_Iznos.DefaultNumber = CType(0R, Decimal)
      Me.txtPorez_Iznos.Enabled = False
      Me.txtPorez_Iznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtPorez_Iznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtPorez_Iznos.LeaveFocusColor = System.Drawing.Color.White
      Me.txtPorez_Iznos.Location = New System.Drawing.Point(299, 377)
      Me.txtPorez_Iznos.MandatoryErrorText = Nothing
      Me.txtPorez_Iznos.MaxLength = 128
      Me.txtPorez_Iznos.Name = "txtPorez_Iznos"
      Me.txtPorez_Iznos.Size = New System.Drawing.Size(147, 21)
      Me.txtPorez_Iznos.TabIndex = 14
      Me.txtPorez_Iznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'txtPorez_Posto
      '
      Me.txtPorez_Posto.Decimals = 2
      Me.txtPorez_Posto.DefaultNumber = CType(0R, Decimal)
      Me.txtPorez_Posto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtPorez_Posto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtPorez_Posto.LeaveFocusColor = System.Drawing.Color.White
      Me.txtPorez_Posto.Location = New System.Drawing.Point(299, 350)
      Me.txtPorez_Posto.MandatoryErrorText = Nothing
      Me.txtPorez_Posto.MaxLength = 128
      Me.txtPorez_Posto.Name = "txtPorez_Posto"
      Me.txtPorez_Posto.Size = New System.Drawing.Size(147, 21)
      Me.txtPorez_Posto.TabIndex = 13
      Me.txtPorez_Posto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblPIO_Iznos
      '
      Me.lblPIO_Iznos.AutoSize = True
      Me.lblPIO_Iznos.Location = New System.Drawing.Point(167, 326)
      Me.lblPIO_Iznos.Name = "lblPIO_Iznos"
      Me.lblPIO_Iznos.Size = New System.Drawing.Size(67, 13)
      Me.lblPIO_Iznos.TabIndex = 25
      Me.lblPIO_Iznos.Text = "lblPIO_Iznos"
      '
      'lblPIO_Posto
      '
      Me.lblPIO_Posto.AutoSize = True
      Me.lblPIO_Posto.Location = New System.Drawing.Point(167, 299)
      Me.lblPIO_Posto.Name = "lblPIO_Posto"
      Me.lblPIO_Posto.Size = New System.Drawing.Size(68, 13)
      Me.lblPIO_Posto.TabIndex = 24
      Me.lblPIO_Posto.Text = "lblPIO_Posto"
      '
      'txtPIO_Iznos
      '
      Me.txtPIO_Iznos.Decimals = 2
      Me.txtPIO_Iznos.DefaultNumber = CType(0R, Decimal)
      Me.txtPIO_Iznos.Enabled = False
      Me.txtPIO_Iznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtPIO_Iznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtPIO_Iznos.LeaveFocusColor = System.Drawing.Color.White
      Me.txtPIO_Iznos.Location = New System.Drawing.Point(299, 323)
      Me.txtPIO_Iznos.MandatoryErrorText = Nothing
      Me.txtPIO_Iznos.MaxLength = 128
      Me.txtPIO_Iznos.Name = "txtPIO_Iznos"
      Me.txtPIO_Iznos.Size = New System.Drawing.Size(147, 21)
      Me.txtPIO_Iznos.TabIndex = 12
      Me.txtPIO_Iznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'txtPIO_Posto
      '
      Me.txtPIO_Posto.Decimals = 2
      Me.txtPIO_Posto.DefaultNumber = CType(0R, Decimal)
      Me.txtPIO_Posto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtPIO_Posto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtPIO_Posto.LeaveFocusColor = System.Drawing.Color.White
      Me.txtPIO_Posto.Location = New System.Drawing.Point(299, 296)
      Me.txtPIO_Posto.MandatoryErrorText = Nothing
      Me.txtPIO_Posto.MaxLength = 128
      Me.txtPIO_Posto.Name = "txtPIO_Posto"
      Me.txtPIO_Posto.Size = New System.Drawing.Size(147, 21)
      Me.txtPIO_Posto.TabIndex = 11
      Me.txtPIO_Posto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblOporezivo
      '
      Me.lblOporezivo.AutoSize = True
      Me.lblOporezivo.Location = New System.Drawing.Point(167, 272)
      Me.lblOporezivo.Name = "lblOporezivo"
      Me.lblOporezivo.Size = New System.Drawing.Size(66, 13)
      Me.lblOporezivo.TabIndex = 21
      Me.lblOporezivo.Text = "lblOporezivo"
      '
      'lblOporezivo_Posto
      '
      Me.lblOporezivo_Posto.AutoSize = True
      Me.lblOporezivo_Posto.Location = New System.Drawing.Point(167, 245)
      Me.lblOporezivo_Posto.Name = "lblOporezivo_Posto"
      Me.lblOporezivo_Posto.Size = New System.Drawing.Size(99, 13)
      Me.lblOporezivo_Posto.TabIndex = 20
      Me.lblOporezivo_Posto.Text = "lblOporezivo_Posto"
      '
      'txtOporezivo
      '
      Me.txtOporezivo.Decimals = 2
      Me.txtOporezivo.DefaultNumber = CType(0R, Decimal)
      Me.txtOporezivo.Enabled = False
      Me.txtOporezivo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtOporezivo.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtOporezivo.LeaveFocusColor = System.Drawing.Color.White
      Me.txtOporezivo.Location = New System.Drawing.Point(299, 269)
      Me.txtOporezivo.MandatoryErrorText = Nothing
      Me.txtOporezivo.MaxLength = 128
      Me.txtOporezivo.Name = "txtOporezivo"
      Me.txtOporezivo.Size = New System.Drawing.Size(147, 21)
      Me.txtOporezivo.TabIndex = 10
      Me.txtOporezivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'txtOporezivo_Posto
      '
      Me.txtOporezivo_Posto.Decimals = 2
      Me.txtOporezivo_Posto.DefaultNumber = CType(0R, Decimal)
      Me.txtOporezivo_Posto.Enabled = False
      Me.txtOporezivo_Posto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtOporezivo_Posto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtOporezivo_Posto.LeaveFocusColor = System.Drawing.Color.White
      Me.txtOporezivo_Posto.Location = New System.Drawing.Point(299, 242)
      Me.txtOporezivo_Posto.MandatoryErrorText = Nothing
      Me.txtOporezivo_Posto.MaxLength = 128
      Me.txtOporezivo_Posto.Name = "txtOporezivo_Posto"
      Me.txtOporezivo_Posto.Size = New System.Drawing.Size(147, 21)
      Me.txtOporezivo_Posto.TabIndex = 9
      Me.txtOporezivo_Posto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblStOdbici
      '
      Me.lblStOdbici.AutoSize = True
      Me.lblStOdbici.Location = New System.Drawing.Point(167, 218)
      Me.lblStOdbici.Name = "lblStOdbici"
      Me.lblStOdbici.Size = New System.Drawing.Size(56, 13)
      Me.lblStOdbici.TabIndex = 17
      Me.lblStOdbici.Text = "lblStOdbici"
      '
      'lblStOdbiciPosto
      '
      Me.lblStOdbiciPosto.AutoSize = True
      Me.lblStOdbiciPosto.Location = New System.Drawing.Point(167, 191)
      Me.lblStOdbiciPosto.Name = "lblStOdbiciPosto"
      Me.lblStOdbiciPosto.Size = New System.Drawing.Size(83, 13)
      Me.lblStOdbiciPosto.TabIndex = 16
      Me.lblStOdbiciPosto.Text = "lblStOdbiciPosto"
      '
      'txtStOdbici
      '
      Me.txtStOdbici.Decimals = 2
      Me.txtStOdbici.DefaultNumber = CType(0R, Decimal)
      Me.txtStOdbici.Enabled = False
      Me.txtStOdbici.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtStOdbici.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtStOdbici.LeaveFocusColor = System.Drawing.Color.White
      Me.txtStOdbici.Location = New System.Drawing.Point(299, 215)
      Me.txtStOdbici.MandatoryErrorText = Nothing
      Me.txtStOdbici.MaxLength = 128
      Me.txtStOdbici.Name = "txtStOdbici"
      Me.txtStOdbici.Size = New System.Drawing.Size(147, 21)
      Me.txtStOdbici.TabIndex = 8
      Me.txtStOdbici.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'txtStOdbiciPosto
      '
      Me.txtStOdbiciPosto.Decimals = 2
      Me.txtStOdbiciPosto.DefaultNumber = CType(0R, Decimal)
      Me.txtStOdbiciPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtStOdbiciPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtStOdbiciPosto.LeaveFocusColor = System.Drawing.Color.White
      Me.txtStOdbiciPosto.Location = New System.Drawing.Point(299, 188)
      Me.txtStOdbiciPosto.MandatoryErrorText = Nothing
      Me.txtStOdbiciPosto.MaxLength = 128
      Me.txtStOdbiciPosto.Name = "txtStOdbiciPosto"
      Me.txtStOdbiciPosto.Size = New System.Drawing.Size(147, 21)
      Me.txtStOdbiciPosto.TabIndex = 7
      Me.txtStOdbiciPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblBruto
      '
      Me.lblBruto.AutoSize = True
      Me.lblBruto.Location = New System.Drawing.Point(167, 164)
      Me.lblBruto.Name = "lblBruto"
      Me.lblBruto.Size = New System.Drawing.Size(43, 13)
      Me.lblBruto.TabIndex = 13
      Me.lblBruto.Text = "lblBruto"
      '
      'txtBruto
      '
      Me.txtBruto.Decimals = 2
      Me.txtBruto.DefaultNumber = CType(0R, Decimal)
      Me.txtBruto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.txtBruto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
      Me.txtBruto.LeaveFocusColor = System.Drawing.Color.White
      Me.txtBruto.Location = New System.Drawing.Point(299, 161)
      Me.txtBruto.MandatoryErrorText = Nothing
      Me.txtBruto.MaxLength = 128
      Me.txtBruto.Name = "txtBruto"
      Me.txtBruto.Size = New System.Drawing.Size(147, 21)
      Me.txtBruto.TabIndex = 6
      Me.txtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblProject
      '
      Me.lblProject.AutoSize = True
      Me.lblProject.Location = New System.Drawing.Point(167, 138)
      Me.lblProject.Name = "lblProject"
      Me.lblProject.Size = New System.Drawing.Size(51, 13)
      Me.lblProject.TabIndex = 11
      Me.lblProject.Text = "lblProject"
      '
      'cboProject
      '
      Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.cboProject.FormattingEnabled = True
      Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
      Me.cboProject.Location = New System.Drawing.Point(299, 135)
      Me.cboProject.Name = "cboProject"
      Me.cboProject.Size = New System.Drawing.Size(147, 21)
      Me.cboProject.TabIndex = 5
      '
      'lblMjesec
      '
      Me.lblMjesec.AutoSize = True
      Me.lblMjesec.Location = New System.Drawing.Point(167, 111)
      Me.lblMjesec.Name = "lblMjesec"
      Me.lblMjesec.Size = New System.Drawing.Size(50, 13)
      Me.lblMjesec.TabIndex = 6
      Me.lblMjesec.Text = "lblMjesec"
      '
      'lblGodina
      '
      Me.lblGodina.AutoSize = True
      Me.lblGodina.Location = New System.Drawing.Point(167, 84)
      Me.lblGodina.Name = "lblGodina"
      Me.lblGodina.Size = New System.Drawing.Size(50, 13)
      Me.lblGodina.TabIndex = 4
      Me.lblGodina.Text = "lblGodina"
      '
      'cboMjesec
      '
      Me.cboMjesec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboMjesec.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.cboMjesec.FormattingEnabled = True
      Me.cboMjesec.LeaveFocusColor = System.Drawing.Color.White
      Me.cboMjesec.Location = New System.Drawing.Point(299, 108)
      Me.cboMjesec.Name = "cboMjesec"
      Me.cboMjesec.Size = New System.Drawing.Size(147, 21)
      Me.cboMjesec.TabIndex = 4
      '
      'cboGodina
      '
      Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.cboGodina.FormattingEnabled = True
      Me.cboGodina.LeaveFocusColor = System.Drawing.Color.White
      Me.cboGodina.Location = New System.Drawing.Point(299, 84)
      Me.cboGodina.Name = "cboGodina"
      Me.cboGodina.Size = New System.Drawing.Size(147, 21)
      Me.cboGodina.TabIndex = 3
      '
      'lblCode
      '
      Me.lblCode.AutoSize = True
      Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
      Me.lblCode.Location = New System.Drawing.Point(13, 322)
      Me.lblCode.Name = "lblCode"
      Me.lblCode.Size = New System.Drawing.Size(42, 13)
      Me.lblCode.TabIndex = 3
      Me.lblCode.Text = "lblCode"
      Me.lblCode.Visible = False
      '
      'cmdPost
      '
      Me.cmdPost.Location = New System.Drawing.Point(856, 392)
      Me.cmdPost.Name = "cmdPost"
      Me.cmdPost.Size = New System.Drawing.Size(86, 26)
      Me.cmdPost.TabIndex = 23
      Me.cmdPost.Text = "post"
      Me.cmdPost.UseVisualStyleBackColor = True
      '
      'PictureBox1
      '
      Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
      Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
      Me.PictureBox1.ImageLocation = ""
      Me.PictureBox1.Location = New System.Drawing.Point(880, 12)
      Me.PictureBox1.Name = "PictureBox1"
      Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
      Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
      Me.PictureBox1.TabIndex = 24
      Me.PictureBox1.TabStop = False
      '
      'cboIzvor2
      '
      Me.cboIzvor2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cboIzvor2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
      Me.cboIzvor2.FormattingEnabled = True
      Me.cboIzvor2.LeaveFocusColor = System.Drawing.Color.White
      Me.cboIzvor2.Location = New System.Drawing.Point(452, 538)
      Me.cboIzvor2.Name = "cboIzvor2"
      Me.cboIzvor2.Size = New System.Drawing.Size(162, 21)
      Me.cboIzvor2.TabIndex = 46
      '
      'UgovoriODjelu_MN
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(954, 608)
      Me.Controls.Add(Me.PictureBox1)
      Me.Controls.Add(Me.cmdPost)
      Me.Controls.Add(Me.PN)
      Me.Controls.Add(Me.cmdExit)
      Me.Controls.Add(Me.cmdPrint)
      Me.Controls.Add(Me.cmdDelete)
      Me.Controls.Add(Me.cmdModify)
      Me.Controls.Add(Me.cmdNew)
      Me.Controls.Add(Me.LV)
      Me.Controls.Add(Me.LB)
      Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "UgovoriODjelu_MN"
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "UgovoriODjelu_MN"
      Me.PN.ResumeLayout(False)
      Me.PN.PerformLayout()
      CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

End Class
