Partial Class PaymentOrders_MN
        Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
        Me.LB = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVZag = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdNewSta = New System.Windows.Forms.Button()
        Me.cmdModifyZag = New System.Windows.Forms.Button()
        Me.cmdNewZag = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.LVSta = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdModifySta = New System.Windows.Forms.Button()
        Me.PNZag = New System.Windows.Forms.Panel()
        Me.lblDatDok = New System.Windows.Forms.Label()
        Me.lblDok = New System.Windows.Forms.LinkLabel()
        Me.lblIzvor2 = New System.Windows.Forms.Label()
        Me.lblIzvor1 = New System.Windows.Forms.Label()
        Me.lblVN = New System.Windows.Forms.Label()
        Me.lblCodeZag = New System.Windows.Forms.Label()
        Me.lblPaid = New System.Windows.Forms.Label()
        Me.lblSigned = New System.Windows.Forms.Label()
        Me.lblIssued = New System.Windows.Forms.Label()
        Me.lblDetalji = New System.Windows.Forms.Label()
        Me.lblOvjerio = New System.Windows.Forms.Label()
        Me.lblPripremio = New System.Windows.Forms.Label()
        Me.lbnUgovor = New System.Windows.Forms.LinkLabel()
        Me.lblUgovor = New System.Windows.Forms.LinkLabel()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lblTestKey = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.lblBroj = New System.Windows.Forms.Label()
        Me.PNSta = New System.Windows.Forms.Panel()
        Me.lblAktivnost = New System.Windows.Forms.LinkLabel()
        Me.lblTrosak = New System.Windows.Forms.LinkLabel()
        Me.lbnAktivnost = New System.Windows.Forms.Label()
        Me.lbnTrosak = New System.Windows.Forms.Label()
        Me.lbnKontoTroska = New System.Windows.Forms.Label()
        Me.lblKontoTroska = New System.Windows.Forms.LinkLabel()
        Me.cbDC = New System.Windows.Forms.CheckBox()
        Me.lbnProtu = New System.Windows.Forms.Label()
        Me.lbnKonto = New System.Windows.Forms.Label()
        Me.lblProtu = New System.Windows.Forms.LinkLabel()
        Me.lblCodeSta = New System.Windows.Forms.Label()
        Me.lblUkupno = New System.Windows.Forms.Label()
        Me.lblKonto = New System.Windows.Forms.LinkLabel()
        Me.lblPartnerSta = New System.Windows.Forms.Label()
        Me.cmdPost = New System.Windows.Forms.Button()
        Me.txtDatDok = New CalnoVex.ELTextVS8()
        Me.txtDOK = New CalnoVex.ELTextVS8()
        Me.cboIzvor2 = New CalnoVex.ELComboVS8()
        Me.cboIzvor1 = New CalnoVex.ELComboVS8()
        Me.cboVN = New CalnoVex.ELComboVS8()
        Me.txtPaid = New CalnoVex.ELTextVS8()
        Me.txtSigned = New CalnoVex.ELTextVS8()
        Me.txtIssued = New CalnoVex.ELTextVS8()
        Me.cboOvjerio = New CalnoVex.ELComboVS8()
        Me.cboPripremio = New CalnoVex.ELComboVS8()
        Me.txtDetalji = New CalnoVex.ELTextVS8()
        Me.txtUgovor = New CalnoVex.ELTextVS8()
        Me.cboPartner = New CalnoVex.ELComboVS8()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.txtTestKey = New CalnoVex.ELTextVS8()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.txtBroj = New CalnoVex.ELTextVS8()
        Me.txtAktivnost = New CalnoVex.ELTextVS8()
        Me.txtTrosak = New CalnoVex.ELTextVS8()
        Me.txtKontoTroska = New CalnoVex.ELTextVS8()
        Me.txtProtu = New CalnoVex.ELTextVS8()
        Me.txtKonto = New CalnoVex.ELTextVS8()
        Me.txtUkupno = New CalnoVex.ELTextVS8()
        Me.cboPartnerSta = New CalnoVex.ELComboVS8()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PNZag.SuspendLayout()
        Me.PNSta.SuspendLayout()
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
        Me.LB.Size = New System.Drawing.Size(105, 558)
        Me.LB.TabIndex = 4
        Me.LB.UseCompatibleStateImageBehavior = False
        Me.LB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 80
        '
        'LVZag
        '
        Me.LVZag.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader14})
        Me.LVZag.FullRowSelect = True
        Me.LVZag.GridLines = True
        Me.LVZag.HideSelection = False
        Me.LVZag.Location = New System.Drawing.Point(123, 12)
        Me.LVZag.MultiSelect = False
        Me.LVZag.Name = "LVZag"
        Me.LVZag.Size = New System.Drawing.Size(819, 236)
        Me.LVZag.TabIndex = 5
        Me.LVZag.UseCompatibleStateImageBehavior = False
        Me.LVZag.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 250
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 220
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 80
        '
        'cmdNewSta
        '
        Me.cmdNewSta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdNewSta.Location = New System.Drawing.Point(764, 576)
        Me.cmdNewSta.Name = "cmdNewSta"
        Me.cmdNewSta.Size = New System.Drawing.Size(86, 26)
        Me.cmdNewSta.TabIndex = 30
        Me.cmdNewSta.Text = "new sta"
        Me.cmdNewSta.UseVisualStyleBackColor = True
        '
        'cmdModifyZag
        '
        Me.cmdModifyZag.Location = New System.Drawing.Point(856, 254)
        Me.cmdModifyZag.Name = "cmdModifyZag"
        Me.cmdModifyZag.Size = New System.Drawing.Size(86, 26)
        Me.cmdModifyZag.TabIndex = 29
        Me.cmdModifyZag.Text = "modify"
        Me.cmdModifyZag.UseVisualStyleBackColor = True
        '
        'cmdNewZag
        '
        Me.cmdNewZag.Location = New System.Drawing.Point(764, 254)
        Me.cmdNewZag.Name = "cmdNewZag"
        Me.cmdNewZag.Size = New System.Drawing.Size(86, 26)
        Me.cmdNewZag.TabIndex = 28
        Me.cmdNewZag.Text = "new"
        Me.cmdNewZag.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 576)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 27
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(104, 576)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 26
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'LVSta
        '
        Me.LVSta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.LVSta.FullRowSelect = True
        Me.LVSta.GridLines = True
        Me.LVSta.HideSelection = False
        Me.LVSta.Location = New System.Drawing.Point(123, 314)
        Me.LVSta.MultiSelect = False
        Me.LVSta.Name = "LVSta"
        Me.LVSta.Size = New System.Drawing.Size(819, 256)
        Me.LVSta.TabIndex = 31
        Me.LVSta.UseCompatibleStateImageBehavior = False
        Me.LVSta.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 200
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 160
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 160
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 140
        '
        'cmdModifySta
        '
        Me.cmdModifySta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdModifySta.Location = New System.Drawing.Point(856, 576)
        Me.cmdModifySta.Name = "cmdModifySta"
        Me.cmdModifySta.Size = New System.Drawing.Size(86, 26)
        Me.cmdModifySta.TabIndex = 32
        Me.cmdModifySta.Text = "modify sta"
        Me.cmdModifySta.UseVisualStyleBackColor = True
        '
        'PNZag
        '
        Me.PNZag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNZag.Controls.Add(Me.lblDatDok)
        Me.PNZag.Controls.Add(Me.lblDok)
        Me.PNZag.Controls.Add(Me.txtDatDok)
        Me.PNZag.Controls.Add(Me.txtDOK)
        Me.PNZag.Controls.Add(Me.lblIzvor2)
        Me.PNZag.Controls.Add(Me.cboIzvor2)
        Me.PNZag.Controls.Add(Me.lblIzvor1)
        Me.PNZag.Controls.Add(Me.cboIzvor1)
        Me.PNZag.Controls.Add(Me.lblVN)
        Me.PNZag.Controls.Add(Me.cboVN)
        Me.PNZag.Controls.Add(Me.lblCodeZag)
        Me.PNZag.Controls.Add(Me.lblPaid)
        Me.PNZag.Controls.Add(Me.lblSigned)
        Me.PNZag.Controls.Add(Me.lblIssued)
        Me.PNZag.Controls.Add(Me.txtPaid)
        Me.PNZag.Controls.Add(Me.txtSigned)
        Me.PNZag.Controls.Add(Me.txtIssued)
        Me.PNZag.Controls.Add(Me.lblDetalji)
        Me.PNZag.Controls.Add(Me.lblOvjerio)
        Me.PNZag.Controls.Add(Me.cboOvjerio)
        Me.PNZag.Controls.Add(Me.lblPripremio)
        Me.PNZag.Controls.Add(Me.cboPripremio)
        Me.PNZag.Controls.Add(Me.txtDetalji)
        Me.PNZag.Controls.Add(Me.lbnUgovor)
        Me.PNZag.Controls.Add(Me.lblUgovor)
        Me.PNZag.Controls.Add(Me.txtUgovor)
        Me.PNZag.Controls.Add(Me.lblPartner)
        Me.PNZag.Controls.Add(Me.cboPartner)
        Me.PNZag.Controls.Add(Me.lblProject)
        Me.PNZag.Controls.Add(Me.cboProject)
        Me.PNZag.Controls.Add(Me.lblTestKey)
        Me.PNZag.Controls.Add(Me.txtTestKey)
        Me.PNZag.Controls.Add(Me.lblDatum)
        Me.PNZag.Controls.Add(Me.txtDatum)
        Me.PNZag.Controls.Add(Me.lblBroj)
        Me.PNZag.Controls.Add(Me.txtBroj)
        Me.PNZag.Location = New System.Drawing.Point(123, 590)
        Me.PNZag.Name = "PNZag"
        Me.PNZag.Size = New System.Drawing.Size(819, 558)
        Me.PNZag.TabIndex = 33
        Me.PNZag.Visible = False
        '
        'lblDatDok
        '
        Me.lblDatDok.AutoSize = True
        Me.lblDatDok.Location = New System.Drawing.Point(242, 428)
        Me.lblDatDok.Name = "lblDatDok"
        Me.lblDatDok.Size = New System.Drawing.Size(52, 13)
        Me.lblDatDok.TabIndex = 45
        Me.lblDatDok.Text = "lblDatDok"
        '
        'lblDok
        '
        Me.lblDok.AutoSize = True
        Me.lblDok.Location = New System.Drawing.Point(242, 401)
        Me.lblDok.Name = "lblDok"
        Me.lblDok.Size = New System.Drawing.Size(35, 13)
        Me.lblDok.TabIndex = 0
        Me.lblDok.TabStop = True
        Me.lblDok.Text = "lblDok"
        '
        'lblIzvor2
        '
        Me.lblIzvor2.AutoSize = True
        Me.lblIzvor2.Location = New System.Drawing.Point(242, 374)
        Me.lblIzvor2.Name = "lblIzvor2"
        Me.lblIzvor2.Size = New System.Drawing.Size(48, 13)
        Me.lblIzvor2.TabIndex = 41
        Me.lblIzvor2.Text = "lblIzvor2"
        '
        'lblIzvor1
        '
        Me.lblIzvor1.AutoSize = True
        Me.lblIzvor1.Location = New System.Drawing.Point(242, 347)
        Me.lblIzvor1.Name = "lblIzvor1"
        Me.lblIzvor1.Size = New System.Drawing.Size(48, 13)
        Me.lblIzvor1.TabIndex = 39
        Me.lblIzvor1.Text = "lblIzvor1"
        '
        'lblVN
        '
        Me.lblVN.AutoSize = True
        Me.lblVN.Location = New System.Drawing.Point(242, 320)
        Me.lblVN.Name = "lblVN"
        Me.lblVN.Size = New System.Drawing.Size(30, 13)
        Me.lblVN.TabIndex = 37
        Me.lblVN.Text = "lblVN"
        '
        'lblCodeZag
        '
        Me.lblCodeZag.AutoSize = True
        Me.lblCodeZag.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCodeZag.Location = New System.Drawing.Point(27, 21)
        Me.lblCodeZag.Name = "lblCodeZag"
        Me.lblCodeZag.Size = New System.Drawing.Size(60, 13)
        Me.lblCodeZag.TabIndex = 35
        Me.lblCodeZag.Text = "lblCodeZag"
        Me.lblCodeZag.Visible = False
        '
        'lblPaid
        '
        Me.lblPaid.AutoSize = True
        Me.lblPaid.Location = New System.Drawing.Point(242, 293)
        Me.lblPaid.Name = "lblPaid"
        Me.lblPaid.Size = New System.Drawing.Size(37, 13)
        Me.lblPaid.TabIndex = 34
        Me.lblPaid.Text = "lblPaid"
        '
        'lblSigned
        '
        Me.lblSigned.AutoSize = True
        Me.lblSigned.Location = New System.Drawing.Point(242, 266)
        Me.lblSigned.Name = "lblSigned"
        Me.lblSigned.Size = New System.Drawing.Size(49, 13)
        Me.lblSigned.TabIndex = 33
        Me.lblSigned.Text = "lblSigned"
        '
        'lblIssued
        '
        Me.lblIssued.AutoSize = True
        Me.lblIssued.Location = New System.Drawing.Point(242, 239)
        Me.lblIssued.Name = "lblIssued"
        Me.lblIssued.Size = New System.Drawing.Size(49, 13)
        Me.lblIssued.TabIndex = 32
        Me.lblIssued.Text = "lblIssued"
        '
        'lblDetalji
        '
        Me.lblDetalji.AutoSize = True
        Me.lblDetalji.Location = New System.Drawing.Point(242, 452)
        Me.lblDetalji.Name = "lblDetalji"
        Me.lblDetalji.Size = New System.Drawing.Size(47, 13)
        Me.lblDetalji.TabIndex = 28
        Me.lblDetalji.Text = "lblDetalji"
        '
        'lblOvjerio
        '
        Me.lblOvjerio.AutoSize = True
        Me.lblOvjerio.Location = New System.Drawing.Point(242, 212)
        Me.lblOvjerio.Name = "lblOvjerio"
        Me.lblOvjerio.Size = New System.Drawing.Size(52, 13)
        Me.lblOvjerio.TabIndex = 27
        Me.lblOvjerio.Text = "lblOvjerio"
        '
        'lblPripremio
        '
        Me.lblPripremio.AutoSize = True
        Me.lblPripremio.Location = New System.Drawing.Point(242, 186)
        Me.lblPripremio.Name = "lblPripremio"
        Me.lblPripremio.Size = New System.Drawing.Size(61, 13)
        Me.lblPripremio.TabIndex = 25
        Me.lblPripremio.Text = "lblPripremio"
        '
        'lbnUgovor
        '
        Me.lbnUgovor.Location = New System.Drawing.Point(541, 159)
        Me.lbnUgovor.Name = "lbnUgovor"
        Me.lbnUgovor.Size = New System.Drawing.Size(273, 13)
        Me.lbnUgovor.TabIndex = 0
        Me.lbnUgovor.TabStop = True
        Me.lbnUgovor.Text = "lbnUgovor"
        '
        'lblUgovor
        '
        Me.lblUgovor.AutoSize = True
        Me.lblUgovor.Location = New System.Drawing.Point(242, 159)
        Me.lblUgovor.Name = "lblUgovor"
        Me.lblUgovor.Size = New System.Drawing.Size(52, 13)
        Me.lblUgovor.TabIndex = 0
        Me.lblUgovor.TabStop = True
        Me.lblUgovor.Text = "lblUgovor"
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(242, 132)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(53, 13)
        Me.lblPartner.TabIndex = 19
        Me.lblPartner.Text = "lblPartner"
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(242, 105)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 17
        Me.lblProject.Text = "lblProject"
        '
        'lblTestKey
        '
        Me.lblTestKey.AutoSize = True
        Me.lblTestKey.Location = New System.Drawing.Point(242, 78)
        Me.lblTestKey.Name = "lblTestKey"
        Me.lblTestKey.Size = New System.Drawing.Size(56, 13)
        Me.lblTestKey.TabIndex = 15
        Me.lblTestKey.Text = "lblTestKey"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(242, 51)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 12
        Me.lblDatum.Text = "lblDatum"
        '
        'lblBroj
        '
        Me.lblBroj.AutoSize = True
        Me.lblBroj.Location = New System.Drawing.Point(242, 24)
        Me.lblBroj.Name = "lblBroj"
        Me.lblBroj.Size = New System.Drawing.Size(36, 13)
        Me.lblBroj.TabIndex = 7
        Me.lblBroj.Text = "lblBroj"
        '
        'PNSta
        '
        Me.PNSta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNSta.Controls.Add(Me.lblAktivnost)
        Me.PNSta.Controls.Add(Me.lblTrosak)
        Me.PNSta.Controls.Add(Me.lbnAktivnost)
        Me.PNSta.Controls.Add(Me.txtAktivnost)
        Me.PNSta.Controls.Add(Me.lbnTrosak)
        Me.PNSta.Controls.Add(Me.txtTrosak)
        Me.PNSta.Controls.Add(Me.lbnKontoTroska)
        Me.PNSta.Controls.Add(Me.lblKontoTroska)
        Me.PNSta.Controls.Add(Me.txtKontoTroska)
        Me.PNSta.Controls.Add(Me.cbDC)
        Me.PNSta.Controls.Add(Me.lbnProtu)
        Me.PNSta.Controls.Add(Me.lbnKonto)
        Me.PNSta.Controls.Add(Me.lblProtu)
        Me.PNSta.Controls.Add(Me.txtProtu)
        Me.PNSta.Controls.Add(Me.txtKonto)
        Me.PNSta.Controls.Add(Me.lblCodeSta)
        Me.PNSta.Controls.Add(Me.lblUkupno)
        Me.PNSta.Controls.Add(Me.txtUkupno)
        Me.PNSta.Controls.Add(Me.lblKonto)
        Me.PNSta.Controls.Add(Me.lblPartnerSta)
        Me.PNSta.Controls.Add(Me.cboPartnerSta)
        Me.PNSta.Location = New System.Drawing.Point(948, 112)
        Me.PNSta.Name = "PNSta"
        Me.PNSta.Size = New System.Drawing.Size(819, 558)
        Me.PNSta.TabIndex = 34
        Me.PNSta.Visible = False
        '
        'lblAktivnost
        '
        Me.lblAktivnost.AutoSize = True
        Me.lblAktivnost.Location = New System.Drawing.Point(242, 186)
        Me.lblAktivnost.Name = "lblAktivnost"
        Me.lblAktivnost.Size = New System.Drawing.Size(62, 13)
        Me.lblAktivnost.TabIndex = 0
        Me.lblAktivnost.TabStop = True
        Me.lblAktivnost.Text = "lblAktivnost"
        '
        'lblTrosak
        '
        Me.lblTrosak.AutoSize = True
        Me.lblTrosak.Location = New System.Drawing.Point(242, 159)
        Me.lblTrosak.Name = "lblTrosak"
        Me.lblTrosak.Size = New System.Drawing.Size(49, 13)
        Me.lblTrosak.TabIndex = 0
        Me.lblTrosak.TabStop = True
        Me.lblTrosak.Text = "lblTrosak"
        '
        'lbnAktivnost
        '
        Me.lbnAktivnost.Location = New System.Drawing.Point(541, 186)
        Me.lbnAktivnost.Name = "lbnAktivnost"
        Me.lbnAktivnost.Size = New System.Drawing.Size(273, 13)
        Me.lbnAktivnost.TabIndex = 49
        Me.lbnAktivnost.Text = "lbnAktivnost"
        '
        'lbnTrosak
        '
        Me.lbnTrosak.Location = New System.Drawing.Point(541, 159)
        Me.lbnTrosak.Name = "lbnTrosak"
        Me.lbnTrosak.Size = New System.Drawing.Size(273, 13)
        Me.lbnTrosak.TabIndex = 46
        Me.lbnTrosak.Text = "lbnTrosak"
        '
        'lbnKontoTroska
        '
        Me.lbnKontoTroska.Location = New System.Drawing.Point(541, 132)
        Me.lbnKontoTroska.Name = "lbnKontoTroska"
        Me.lbnKontoTroska.Size = New System.Drawing.Size(273, 13)
        Me.lbnKontoTroska.TabIndex = 44
        Me.lbnKontoTroska.Text = "lbnKontoTroska"
        '
        'lblKontoTroska
        '
        Me.lblKontoTroska.AutoSize = True
        Me.lblKontoTroska.Location = New System.Drawing.Point(242, 132)
        Me.lblKontoTroska.Name = "lblKontoTroska"
        Me.lblKontoTroska.Size = New System.Drawing.Size(77, 13)
        Me.lblKontoTroska.TabIndex = 0
        Me.lblKontoTroska.TabStop = True
        Me.lblKontoTroska.Text = "lblKontoTroska"
        '
        'cbDC
        '
        Me.cbDC.AutoSize = True
        Me.cbDC.Location = New System.Drawing.Point(356, 215)
        Me.cbDC.Name = "cbDC"
        Me.cbDC.Size = New System.Drawing.Size(51, 17)
        Me.cbDC.TabIndex = 8
        Me.cbDC.Text = "cbDC"
        Me.cbDC.UseVisualStyleBackColor = True
        '
        'lbnProtu
        '
        Me.lbnProtu.Location = New System.Drawing.Point(541, 105)
        Me.lbnProtu.Name = "lbnProtu"
        Me.lbnProtu.Size = New System.Drawing.Size(273, 13)
        Me.lbnProtu.TabIndex = 40
        Me.lbnProtu.Text = "lbnProtu"
        '
        'lbnKonto
        '
        Me.lbnKonto.Location = New System.Drawing.Point(541, 78)
        Me.lbnKonto.Name = "lbnKonto"
        Me.lbnKonto.Size = New System.Drawing.Size(273, 13)
        Me.lbnKonto.TabIndex = 39
        Me.lbnKonto.Text = "lbnKonto"
        '
        'lblProtu
        '
        Me.lblProtu.AutoSize = True
        Me.lblProtu.Location = New System.Drawing.Point(242, 105)
        Me.lblProtu.Name = "lblProtu"
        Me.lblProtu.Size = New System.Drawing.Size(43, 13)
        Me.lblProtu.TabIndex = 0
        Me.lblProtu.TabStop = True
        Me.lblProtu.Text = "lblProtu"
        '
        'lblCodeSta
        '
        Me.lblCodeSta.AutoSize = True
        Me.lblCodeSta.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCodeSta.Location = New System.Drawing.Point(27, 21)
        Me.lblCodeSta.Name = "lblCodeSta"
        Me.lblCodeSta.Size = New System.Drawing.Size(58, 13)
        Me.lblCodeSta.TabIndex = 35
        Me.lblCodeSta.Text = "lblCodeSta"
        Me.lblCodeSta.Visible = False
        '
        'lblUkupno
        '
        Me.lblUkupno.AutoSize = True
        Me.lblUkupno.Location = New System.Drawing.Point(242, 51)
        Me.lblUkupno.Name = "lblUkupno"
        Me.lblUkupno.Size = New System.Drawing.Size(53, 13)
        Me.lblUkupno.TabIndex = 32
        Me.lblUkupno.Text = "lblUkupno"
        '
        'lblKonto
        '
        Me.lblKonto.AutoSize = True
        Me.lblKonto.Location = New System.Drawing.Point(242, 78)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(45, 13)
        Me.lblKonto.TabIndex = 0
        Me.lblKonto.TabStop = True
        Me.lblKonto.Text = "lblKonto"
        '
        'lblPartnerSta
        '
        Me.lblPartnerSta.AutoSize = True
        Me.lblPartnerSta.Location = New System.Drawing.Point(242, 24)
        Me.lblPartnerSta.Name = "lblPartnerSta"
        Me.lblPartnerSta.Size = New System.Drawing.Size(69, 13)
        Me.lblPartnerSta.TabIndex = 17
        Me.lblPartnerSta.Text = "lblPartnerSta"
        '
        'cmdPost
        '
        Me.cmdPost.Location = New System.Drawing.Point(196, 576)
        Me.cmdPost.Name = "cmdPost"
        Me.cmdPost.Size = New System.Drawing.Size(86, 26)
        Me.cmdPost.TabIndex = 35
        Me.cmdPost.Text = "knjizi"
        Me.cmdPost.UseVisualStyleBackColor = True
        '
        'txtDatDok
        '
        Me.txtDatDok.DefaultNumber = 0.0R
        Me.txtDatDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatDok.Location = New System.Drawing.Point(356, 425)
        Me.txtDatDok.MandatoryErrorText = Nothing
        Me.txtDatDok.MaxLength = 64
        Me.txtDatDok.Name = "txtDatDok"
        Me.txtDatDok.Size = New System.Drawing.Size(179, 21)
        Me.txtDatDok.TabIndex = 21
        Me.txtDatDok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDOK
        '
        Me.txtDOK.DefaultNumber = 0.0R
        Me.txtDOK.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOK.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOK.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOK.Location = New System.Drawing.Point(356, 398)
        Me.txtDOK.MandatoryErrorText = Nothing
        Me.txtDOK.MaxLength = 64
        Me.txtDOK.Name = "txtDOK"
        Me.txtDOK.Size = New System.Drawing.Size(179, 21)
        Me.txtDOK.TabIndex = 20
        '
        'cboIzvor2
        '
        Me.cboIzvor2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor2.FormattingEnabled = True
        Me.cboIzvor2.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor2.Location = New System.Drawing.Point(356, 371)
        Me.cboIzvor2.Name = "cboIzvor2"
        Me.cboIzvor2.Size = New System.Drawing.Size(179, 21)
        Me.cboIzvor2.TabIndex = 19
        '
        'cboIzvor1
        '
        Me.cboIzvor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor1.FormattingEnabled = True
        Me.cboIzvor1.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor1.Location = New System.Drawing.Point(356, 344)
        Me.cboIzvor1.Name = "cboIzvor1"
        Me.cboIzvor1.Size = New System.Drawing.Size(179, 21)
        Me.cboIzvor1.TabIndex = 18
        '
        'cboVN
        '
        Me.cboVN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVN.FormattingEnabled = True
        Me.cboVN.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVN.Location = New System.Drawing.Point(356, 317)
        Me.cboVN.Name = "cboVN"
        Me.cboVN.Size = New System.Drawing.Size(179, 21)
        Me.cboVN.TabIndex = 17
        '
        'txtPaid
        '
        Me.txtPaid.DefaultNumber = 0.0R
        Me.txtPaid.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPaid.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtPaid.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPaid.Location = New System.Drawing.Point(356, 290)
        Me.txtPaid.MandatoryErrorText = Nothing
        Me.txtPaid.MaxLength = 64
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Size = New System.Drawing.Size(179, 21)
        Me.txtPaid.TabIndex = 16
        Me.txtPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSigned
        '
        Me.txtSigned.DefaultNumber = 0.0R
        Me.txtSigned.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSigned.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtSigned.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSigned.Location = New System.Drawing.Point(356, 263)
        Me.txtSigned.MandatoryErrorText = Nothing
        Me.txtSigned.MaxLength = 64
        Me.txtSigned.Name = "txtSigned"
        Me.txtSigned.Size = New System.Drawing.Size(179, 21)
        Me.txtSigned.TabIndex = 15
        Me.txtSigned.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIssued
        '
        Me.txtIssued.DefaultNumber = 0.0R
        Me.txtIssued.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIssued.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtIssued.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIssued.Location = New System.Drawing.Point(356, 236)
        Me.txtIssued.MandatoryErrorText = Nothing
        Me.txtIssued.MaxLength = 64
        Me.txtIssued.Name = "txtIssued"
        Me.txtIssued.Size = New System.Drawing.Size(179, 21)
        Me.txtIssued.TabIndex = 14
        Me.txtIssued.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboOvjerio
        '
        Me.cboOvjerio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOvjerio.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboOvjerio.FormattingEnabled = True
        Me.cboOvjerio.LeaveFocusColor = System.Drawing.Color.White
        Me.cboOvjerio.Location = New System.Drawing.Point(356, 209)
        Me.cboOvjerio.Name = "cboOvjerio"
        Me.cboOvjerio.Size = New System.Drawing.Size(179, 21)
        Me.cboOvjerio.TabIndex = 13
        '
        'cboPripremio
        '
        Me.cboPripremio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPripremio.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPripremio.FormattingEnabled = True
        Me.cboPripremio.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPripremio.Location = New System.Drawing.Point(356, 183)
        Me.cboPripremio.Name = "cboPripremio"
        Me.cboPripremio.Size = New System.Drawing.Size(179, 21)
        Me.cboPripremio.TabIndex = 12
        '
        'txtDetalji
        '
        Me.txtDetalji.DefaultNumber = 0.0R
        Me.txtDetalji.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDetalji.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDetalji.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDetalji.Location = New System.Drawing.Point(356, 452)
        Me.txtDetalji.MandatoryErrorText = Nothing
        Me.txtDetalji.MaxLength = 512
        Me.txtDetalji.Multiline = True
        Me.txtDetalji.Name = "txtDetalji"
        Me.txtDetalji.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDetalji.Size = New System.Drawing.Size(446, 101)
        Me.txtDetalji.TabIndex = 22
        '
        'txtUgovor
        '
        Me.txtUgovor.DefaultNumber = 0.0R
        Me.txtUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUgovor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtUgovor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovor.Location = New System.Drawing.Point(356, 156)
        Me.txtUgovor.MandatoryErrorText = Nothing
        Me.txtUgovor.MaxLength = 64
        Me.txtUgovor.Name = "txtUgovor"
        Me.txtUgovor.Size = New System.Drawing.Size(179, 21)
        Me.txtUgovor.TabIndex = 11
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartner.FormattingEnabled = True
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(356, 129)
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(179, 21)
        Me.cboPartner.TabIndex = 10
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(356, 102)
        Me.cboProject.MaxLength = 64
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(179, 21)
        Me.cboProject.TabIndex = 9
        '
        'txtTestKey
        '
        Me.txtTestKey.DefaultNumber = 0.0R
        Me.txtTestKey.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTestKey.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTestKey.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTestKey.Location = New System.Drawing.Point(356, 75)
        Me.txtTestKey.MandatoryErrorText = Nothing
        Me.txtTestKey.MaxLength = 64
        Me.txtTestKey.Name = "txtTestKey"
        Me.txtTestKey.Size = New System.Drawing.Size(179, 21)
        Me.txtTestKey.TabIndex = 8
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0.0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(356, 48)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 64
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(179, 21)
        Me.txtDatum.TabIndex = 7
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBroj
        '
        Me.txtBroj.DefaultNumber = 0.0R
        Me.txtBroj.Enabled = False
        Me.txtBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBroj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBroj.Location = New System.Drawing.Point(356, 21)
        Me.txtBroj.MandatoryErrorText = Nothing
        Me.txtBroj.MaxLength = 64
        Me.txtBroj.Name = "txtBroj"
        Me.txtBroj.Size = New System.Drawing.Size(179, 21)
        Me.txtBroj.TabIndex = 6
        '
        'txtAktivnost
        '
        Me.txtAktivnost.DefaultNumber = 0.0R
        Me.txtAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAktivnost.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAktivnost.Location = New System.Drawing.Point(356, 183)
        Me.txtAktivnost.MandatoryErrorText = Nothing
        Me.txtAktivnost.MaxLength = 64
        Me.txtAktivnost.Name = "txtAktivnost"
        Me.txtAktivnost.Size = New System.Drawing.Size(179, 21)
        Me.txtAktivnost.TabIndex = 7
        '
        'txtTrosak
        '
        Me.txtTrosak.DefaultNumber = 0.0R
        Me.txtTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTrosak.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTrosak.Location = New System.Drawing.Point(356, 156)
        Me.txtTrosak.MandatoryErrorText = Nothing
        Me.txtTrosak.MaxLength = 64
        Me.txtTrosak.Name = "txtTrosak"
        Me.txtTrosak.Size = New System.Drawing.Size(179, 21)
        Me.txtTrosak.TabIndex = 6
        '
        'txtKontoTroska
        '
        Me.txtKontoTroska.DefaultNumber = 0.0R
        Me.txtKontoTroska.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoTroska.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontoTroska.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoTroska.Location = New System.Drawing.Point(356, 129)
        Me.txtKontoTroska.MandatoryErrorText = Nothing
        Me.txtKontoTroska.MaxLength = 64
        Me.txtKontoTroska.Name = "txtKontoTroska"
        Me.txtKontoTroska.Size = New System.Drawing.Size(179, 21)
        Me.txtKontoTroska.TabIndex = 5
        '
        'txtProtu
        '
        Me.txtProtu.DefaultNumber = 0.0R
        Me.txtProtu.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProtu.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProtu.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProtu.Location = New System.Drawing.Point(356, 102)
        Me.txtProtu.MandatoryErrorText = Nothing
        Me.txtProtu.MaxLength = 64
        Me.txtProtu.Name = "txtProtu"
        Me.txtProtu.Size = New System.Drawing.Size(179, 21)
        Me.txtProtu.TabIndex = 4
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0.0R
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(356, 75)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 64
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(179, 21)
        Me.txtKonto.TabIndex = 3
        '
        'txtUkupno
        '
        Me.txtUkupno.Decimals = 2
        Me.txtUkupno.DefaultNumber = 0.0R
        Me.txtUkupno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUkupno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUkupno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUkupno.Location = New System.Drawing.Point(356, 48)
        Me.txtUkupno.MandatoryErrorText = Nothing
        Me.txtUkupno.MaxLength = 64
        Me.txtUkupno.Name = "txtUkupno"
        Me.txtUkupno.Size = New System.Drawing.Size(179, 21)
        Me.txtUkupno.TabIndex = 2
        Me.txtUkupno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboPartnerSta
        '
        Me.cboPartnerSta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartnerSta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartnerSta.FormattingEnabled = True
        Me.cboPartnerSta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartnerSta.Location = New System.Drawing.Point(356, 21)
        Me.cboPartnerSta.Name = "cboPartnerSta"
        Me.cboPartnerSta.Size = New System.Drawing.Size(179, 21)
        Me.cboPartnerSta.TabIndex = 1
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Width = 130
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 100
        '
        'PaymentOrders_MN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 608)
        Me.Controls.Add(Me.PNZag)
        Me.Controls.Add(Me.PNSta)
        Me.Controls.Add(Me.cmdModifySta)
        Me.Controls.Add(Me.LVSta)
        Me.Controls.Add(Me.cmdNewSta)
        Me.Controls.Add(Me.cmdModifyZag)
        Me.Controls.Add(Me.cmdNewZag)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.LVZag)
        Me.Controls.Add(Me.LB)
        Me.Controls.Add(Me.cmdPost)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PaymentOrders_MN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PaymentOrders_MN"
        Me.PNZag.ResumeLayout(False)
        Me.PNZag.PerformLayout()
        Me.PNSta.ResumeLayout(False)
        Me.PNSta.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
