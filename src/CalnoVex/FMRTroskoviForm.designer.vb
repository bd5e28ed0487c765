Partial Class FMRTroskoviForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtOpisEng = New CalnoVex.ELTextVS8()
        Me.lblOpisEng = New System.Windows.Forms.Label()
        Me.lblObrJed = New System.Windows.Forms.LinkLabel()
        Me.lbnObrJed = New CalnoVex.ELTextVS8()
        Me.txtObrJed = New CalnoVex.ELTextVS8()
        Me.cboSOE = New CalnoVex.ELComboVS8()
        Me.lblVN = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.LinkLabel()
        Me.lbnProject = New CalnoVex.ELTextVS8()
        Me.lblID = New System.Windows.Forms.Label()
        Me.txtProject = New CalnoVex.ELTextVS8()
        Me.txtNalog = New CalnoVex.ELTextVS8()
        Me.txtUgovor = New CalnoVex.ELTextVS8()
        Me.txtVN = New CalnoVex.ELTextVS8()
        Me.lblUgovor = New System.Windows.Forms.LinkLabel()
        Me.lblNalog = New System.Windows.Forms.Label()
        Me.lbnUgovor = New CalnoVex.ELTextVS8()
        Me.lblKonto = New System.Windows.Forms.Label()
        Me.lblAktivnost = New System.Windows.Forms.LinkLabel()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.lblTrosak = New System.Windows.Forms.LinkLabel()
        Me.txtVNNaziv = New CalnoVex.ELTextVS8()
        Me.lblIzvor = New System.Windows.Forms.LinkLabel()
        Me.txtDatNalog = New CalnoVex.ELTextVS8()
        Me.lbnAktivnost = New CalnoVex.ELTextVS8()
        Me.txtKonto = New CalnoVex.ELTextVS8()
        Me.lbnTrosak = New CalnoVex.ELTextVS8()
        Me.txtKontoNaziv = New CalnoVex.ELTextVS8()
        Me.lbnIzvor = New CalnoVex.ELTextVS8()
        Me.txtPartner = New CalnoVex.ELTextVS8()
        Me.txtAktivnost = New CalnoVex.ELTextVS8()
        Me.txtPartnerNaziv = New CalnoVex.ELTextVS8()
        Me.txtTrosak = New CalnoVex.ELTextVS8()
        Me.txtDok = New CalnoVex.ELTextVS8()
        Me.txtIzvor = New CalnoVex.ELTextVS8()
        Me.txtDatDok = New CalnoVex.ELTextVS8()
        Me.lbnTransakcija = New CalnoVex.ELTextVS8()
        Me.lblDok = New System.Windows.Forms.Label()
        Me.txtTransakcija = New CalnoVex.ELTextVS8()
        Me.txtDuguje = New CalnoVex.ELTextVS8()
        Me.lblTransakcija = New System.Windows.Forms.LinkLabel()
        Me.txtPotrazuje = New CalnoVex.ELTextVS8()
        Me.lblOpis = New System.Windows.Forms.Label()
        Me.lblDuguje = New System.Windows.Forms.Label()
        Me.txtOpis = New CalnoVex.ELTextVS8()
        Me.lblPotrazuje = New System.Windows.Forms.Label()
        Me.gbFilter = New System.Windows.Forms.GroupBox()
        Me.lbfProjekat = New System.Windows.Forms.LinkLabel()
        Me.lbfIzvor = New System.Windows.Forms.LinkLabel()
        Me.lbfObrJed = New System.Windows.Forms.LinkLabel()
        Me.txfObrJed = New CalnoVex.ELTextVS8()
        Me.lbfUgovor = New System.Windows.Forms.LinkLabel()
        Me.lbfAktivnost = New System.Windows.Forms.LinkLabel()
        Me.lbfTrosak = New System.Windows.Forms.LinkLabel()
        Me.lbfKonto = New System.Windows.Forms.LinkLabel()
        Me.lbfPartner = New System.Windows.Forms.LinkLabel()
        Me.txfKonto = New CalnoVex.ELTextVS8()
        Me.lbfDoDat = New System.Windows.Forms.Label()
        Me.lbfOdDat = New System.Windows.Forms.Label()
        Me.txfDoDat = New CalnoVex.ELTextVS8()
        Me.txfOdDat = New CalnoVex.ELTextVS8()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.txfProjekat = New CalnoVex.ELTextVS8()
        Me.txfAktivnost = New CalnoVex.ELTextVS8()
        Me.txfTrosak = New CalnoVex.ELTextVS8()
        Me.lbfTransakcija = New System.Windows.Forms.Label()
        Me.txfUgovor = New CalnoVex.ELTextVS8()
        Me.txfIzvor = New CalnoVex.ELTextVS8()
        Me.txfTrans = New CalnoVex.ELTextVS8()
        Me.lbfNalog = New System.Windows.Forms.Label()
        Me.lbfVN = New System.Windows.Forms.Label()
        Me.txfPartner = New CalnoVex.ELTextVS8()
        Me.txfNalog = New CalnoVex.ELTextVS8()
        Me.txfVN = New CalnoVex.ELTextVS8()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cbExcel = New System.Windows.Forms.CheckBox()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.cmdPovrat = New System.Windows.Forms.Button()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.cmdInfo = New System.Windows.Forms.Button()
        Me.PN.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.BackColor = System.Drawing.Color.White
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 154)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(728, 310)
        Me.LV.TabIndex = 6
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "vn2"
        Me.ColumnHeader2.Width = 40
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "nalog3"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "datnal4"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "kto5"
        Me.ColumnHeader5.Width = 240
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "part6"
        Me.ColumnHeader6.Width = 180
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "dok7"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "datdok8"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "dug 9"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "pot 10"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "opis 11"
        Me.ColumnHeader11.Width = 180
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "trans12"
        Me.ColumnHeader12.Width = 80
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "izvor13"
        Me.ColumnHeader13.Width = 160
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "ugovor14"
        Me.ColumnHeader14.Width = 300
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "trosak15"
        Me.ColumnHeader15.Width = 140
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "aktiv16"
        Me.ColumnHeader16.Width = 300
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "project17"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "soe/SS"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "obrjed"
        Me.ColumnHeader19.Width = 100
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Width = 240
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdModify.Location = New System.Drawing.Point(654, 470)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 20
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 470)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 19
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.GroupBox1)
        Me.PN.Location = New System.Drawing.Point(449, 186)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(728, 447)
        Me.PN.TabIndex = 28
        Me.PN.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.Controls.Add(Me.txtOpisEng)
        Me.GroupBox1.Controls.Add(Me.lblOpisEng)
        Me.GroupBox1.Controls.Add(Me.lblObrJed)
        Me.GroupBox1.Controls.Add(Me.lbnObrJed)
        Me.GroupBox1.Controls.Add(Me.txtObrJed)
        Me.GroupBox1.Controls.Add(Me.cboSOE)
        Me.GroupBox1.Controls.Add(Me.lblVN)
        Me.GroupBox1.Controls.Add(Me.lblProject)
        Me.GroupBox1.Controls.Add(Me.lbnProject)
        Me.GroupBox1.Controls.Add(Me.lblID)
        Me.GroupBox1.Controls.Add(Me.txtProject)
        Me.GroupBox1.Controls.Add(Me.txtNalog)
        Me.GroupBox1.Controls.Add(Me.txtUgovor)
        Me.GroupBox1.Controls.Add(Me.txtVN)
        Me.GroupBox1.Controls.Add(Me.lblUgovor)
        Me.GroupBox1.Controls.Add(Me.lblNalog)
        Me.GroupBox1.Controls.Add(Me.lbnUgovor)
        Me.GroupBox1.Controls.Add(Me.lblKonto)
        Me.GroupBox1.Controls.Add(Me.lblAktivnost)
        Me.GroupBox1.Controls.Add(Me.lblPartner)
        Me.GroupBox1.Controls.Add(Me.lblTrosak)
        Me.GroupBox1.Controls.Add(Me.txtVNNaziv)
        Me.GroupBox1.Controls.Add(Me.lblIzvor)
        Me.GroupBox1.Controls.Add(Me.txtDatNalog)
        Me.GroupBox1.Controls.Add(Me.lbnAktivnost)
        Me.GroupBox1.Controls.Add(Me.txtKonto)
        Me.GroupBox1.Controls.Add(Me.lbnTrosak)
        Me.GroupBox1.Controls.Add(Me.txtKontoNaziv)
        Me.GroupBox1.Controls.Add(Me.lbnIzvor)
        Me.GroupBox1.Controls.Add(Me.txtPartner)
        Me.GroupBox1.Controls.Add(Me.txtAktivnost)
        Me.GroupBox1.Controls.Add(Me.txtPartnerNaziv)
        Me.GroupBox1.Controls.Add(Me.txtTrosak)
        Me.GroupBox1.Controls.Add(Me.txtDok)
        Me.GroupBox1.Controls.Add(Me.txtIzvor)
        Me.GroupBox1.Controls.Add(Me.txtDatDok)
        Me.GroupBox1.Controls.Add(Me.lbnTransakcija)
        Me.GroupBox1.Controls.Add(Me.lblDok)
        Me.GroupBox1.Controls.Add(Me.txtTransakcija)
        Me.GroupBox1.Controls.Add(Me.txtDuguje)
        Me.GroupBox1.Controls.Add(Me.lblTransakcija)
        Me.GroupBox1.Controls.Add(Me.txtPotrazuje)
        Me.GroupBox1.Controls.Add(Me.lblOpis)
        Me.GroupBox1.Controls.Add(Me.lblDuguje)
        Me.GroupBox1.Controls.Add(Me.txtOpis)
        Me.GroupBox1.Controls.Add(Me.lblPotrazuje)
        Me.GroupBox1.Location = New System.Drawing.Point(9, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(699, 445)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        '
        'txtOpisEng
        '
        Me.txtOpisEng.DefaultNumber = 0R
        Me.txtOpisEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisEng.Location = New System.Drawing.Point(224, 419)
        Me.txtOpisEng.MandatoryErrorText = Nothing
        Me.txtOpisEng.MaxLength = 64
        Me.txtOpisEng.Name = "txtOpisEng"
        Me.txtOpisEng.Size = New System.Drawing.Size(390, 21)
        Me.txtOpisEng.TabIndex = 47
        '
        'lblOpisEng
        '
        Me.lblOpisEng.AutoSize = True
        Me.lblOpisEng.Location = New System.Drawing.Point(62, 422)
        Me.lblOpisEng.Name = "lblOpisEng"
        Me.lblOpisEng.Size = New System.Drawing.Size(56, 13)
        Me.lblOpisEng.TabIndex = 46
        Me.lblOpisEng.Text = "lblOpisEng"
        '
        'lblObrJed
        '
        Me.lblObrJed.AutoSize = True
        Me.lblObrJed.Location = New System.Drawing.Point(62, 395)
        Me.lblObrJed.Name = "lblObrJed"
        Me.lblObrJed.Size = New System.Drawing.Size(52, 13)
        Me.lblObrJed.TabIndex = 45
        Me.lblObrJed.TabStop = True
        Me.lblObrJed.Text = "lblObrJed"
        '
        'lbnObrJed
        '
        Me.lbnObrJed.BackColor = System.Drawing.SystemColors.Control
        Me.lbnObrJed.DefaultNumber = 0R
        Me.lbnObrJed.Enabled = False
        Me.lbnObrJed.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnObrJed.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnObrJed.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnObrJed.Location = New System.Drawing.Point(338, 392)
        Me.lbnObrJed.MandatoryErrorText = Nothing
        Me.lbnObrJed.MaxLength = 32
        Me.lbnObrJed.Name = "lbnObrJed"
        Me.lbnObrJed.Size = New System.Drawing.Size(276, 21)
        Me.lbnObrJed.TabIndex = 44
        Me.lbnObrJed.Text = "lbnObrJed"
        '
        'txtObrJed
        '
        Me.txtObrJed.DefaultNumber = 0R
        Me.txtObrJed.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtObrJed.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtObrJed.LeaveFocusColor = System.Drawing.Color.White
        Me.txtObrJed.Location = New System.Drawing.Point(224, 392)
        Me.txtObrJed.MandatoryErrorText = Nothing
        Me.txtObrJed.MaxLength = 0
        Me.txtObrJed.Name = "txtObrJed"
        Me.txtObrJed.Size = New System.Drawing.Size(108, 21)
        Me.txtObrJed.TabIndex = 43
        '
        'cboSOE
        '
        Me.cboSOE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSOE.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboSOE.FormattingEnabled = True
        Me.cboSOE.LeaveFocusColor = System.Drawing.Color.White
        Me.cboSOE.Location = New System.Drawing.Point(520, 284)
        Me.cboSOE.Name = "cboSOE"
        Me.cboSOE.Size = New System.Drawing.Size(94, 21)
        Me.cboSOE.TabIndex = 42
        '
        'lblVN
        '
        Me.lblVN.AutoSize = True
        Me.lblVN.Location = New System.Drawing.Point(62, 17)
        Me.lblVN.Name = "lblVN"
        Me.lblVN.Size = New System.Drawing.Size(30, 13)
        Me.lblVN.TabIndex = 9
        Me.lblVN.Text = "lblVN"
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(62, 368)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 39
        Me.lblProject.TabStop = True
        Me.lblProject.Text = "lblProject"
        '
        'lbnProject
        '
        Me.lbnProject.BackColor = System.Drawing.SystemColors.Control
        Me.lbnProject.DefaultNumber = 0R
        Me.lbnProject.Enabled = False
        Me.lbnProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnProject.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnProject.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnProject.Location = New System.Drawing.Point(338, 365)
        Me.lbnProject.MandatoryErrorText = Nothing
        Me.lbnProject.MaxLength = 32
        Me.lbnProject.Name = "lbnProject"
        Me.lbnProject.Size = New System.Drawing.Size(276, 21)
        Me.lbnProject.TabIndex = 41
        Me.lbnProject.Text = "lbnProject"
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(657, 9)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(28, 13)
        Me.lblID.TabIndex = 0
        Me.lblID.Text = "lblID"
        '
        'txtProject
        '
        Me.txtProject.DefaultNumber = 0R
        Me.txtProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProject.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProject.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProject.Location = New System.Drawing.Point(224, 365)
        Me.txtProject.MandatoryErrorText = Nothing
        Me.txtProject.MaxLength = 0
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Size = New System.Drawing.Size(108, 21)
        Me.txtProject.TabIndex = 40
        '
        'txtNalog
        '
        Me.txtNalog.DefaultNumber = 0R
        Me.txtNalog.Enabled = False
        Me.txtNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNalog.Location = New System.Drawing.Point(224, 41)
        Me.txtNalog.MandatoryErrorText = Nothing
        Me.txtNalog.MaxLength = 64
        Me.txtNalog.Name = "txtNalog"
        Me.txtNalog.Size = New System.Drawing.Size(108, 21)
        Me.txtNalog.TabIndex = 5
        '
        'txtUgovor
        '
        Me.txtUgovor.DefaultNumber = 0R
        Me.txtUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUgovor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtUgovor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovor.Location = New System.Drawing.Point(224, 338)
        Me.txtUgovor.MandatoryErrorText = Nothing
        Me.txtUgovor.MaxLength = 32
        Me.txtUgovor.Name = "txtUgovor"
        Me.txtUgovor.Size = New System.Drawing.Size(108, 21)
        Me.txtUgovor.TabIndex = 37
        '
        'txtVN
        '
        Me.txtVN.DefaultNumber = 0R
        Me.txtVN.Enabled = False
        Me.txtVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVN.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVN.Location = New System.Drawing.Point(224, 14)
        Me.txtVN.MandatoryErrorText = Nothing
        Me.txtVN.MaxLength = 16
        Me.txtVN.Name = "txtVN"
        Me.txtVN.Size = New System.Drawing.Size(108, 21)
        Me.txtVN.TabIndex = 3
        '
        'lblUgovor
        '
        Me.lblUgovor.AutoSize = True
        Me.lblUgovor.Location = New System.Drawing.Point(62, 341)
        Me.lblUgovor.Name = "lblUgovor"
        Me.lblUgovor.Size = New System.Drawing.Size(52, 13)
        Me.lblUgovor.TabIndex = 36
        Me.lblUgovor.TabStop = True
        Me.lblUgovor.Text = "lblUgovor"
        '
        'lblNalog
        '
        Me.lblNalog.AutoSize = True
        Me.lblNalog.Location = New System.Drawing.Point(62, 44)
        Me.lblNalog.Name = "lblNalog"
        Me.lblNalog.Size = New System.Drawing.Size(44, 13)
        Me.lblNalog.TabIndex = 2
        Me.lblNalog.Text = "lblNalog"
        '
        'lbnUgovor
        '
        Me.lbnUgovor.BackColor = System.Drawing.SystemColors.Control
        Me.lbnUgovor.DefaultNumber = 0R
        Me.lbnUgovor.Enabled = False
        Me.lbnUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnUgovor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnUgovor.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnUgovor.Location = New System.Drawing.Point(338, 338)
        Me.lbnUgovor.MandatoryErrorText = Nothing
        Me.lbnUgovor.MaxLength = 32
        Me.lbnUgovor.Name = "lbnUgovor"
        Me.lbnUgovor.Size = New System.Drawing.Size(276, 21)
        Me.lbnUgovor.TabIndex = 38
        Me.lbnUgovor.Text = "lbnUgovor"
        '
        'lblKonto
        '
        Me.lblKonto.AutoSize = True
        Me.lblKonto.Location = New System.Drawing.Point(62, 71)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(45, 13)
        Me.lblKonto.TabIndex = 4
        Me.lblKonto.Text = "lblKonto"
        '
        'lblAktivnost
        '
        Me.lblAktivnost.AutoSize = True
        Me.lblAktivnost.Location = New System.Drawing.Point(62, 314)
        Me.lblAktivnost.Name = "lblAktivnost"
        Me.lblAktivnost.Size = New System.Drawing.Size(62, 13)
        Me.lblAktivnost.TabIndex = 33
        Me.lblAktivnost.TabStop = True
        Me.lblAktivnost.Text = "lblAktivnost"
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(62, 98)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(53, 13)
        Me.lblPartner.TabIndex = 6
        Me.lblPartner.Text = "lblPartner"
        '
        'lblTrosak
        '
        Me.lblTrosak.AutoSize = True
        Me.lblTrosak.Location = New System.Drawing.Point(62, 287)
        Me.lblTrosak.Name = "lblTrosak"
        Me.lblTrosak.Size = New System.Drawing.Size(49, 13)
        Me.lblTrosak.TabIndex = 30
        Me.lblTrosak.TabStop = True
        Me.lblTrosak.Text = "lblTrosak"
        '
        'txtVNNaziv
        '
        Me.txtVNNaziv.DefaultNumber = 0R
        Me.txtVNNaziv.Enabled = False
        Me.txtVNNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVNNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVNNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVNNaziv.Location = New System.Drawing.Point(338, 14)
        Me.txtVNNaziv.MandatoryErrorText = Nothing
        Me.txtVNNaziv.MaxLength = 16
        Me.txtVNNaziv.Name = "txtVNNaziv"
        Me.txtVNNaziv.Size = New System.Drawing.Size(276, 21)
        Me.txtVNNaziv.TabIndex = 8
        '
        'lblIzvor
        '
        Me.lblIzvor.AutoSize = True
        Me.lblIzvor.Location = New System.Drawing.Point(62, 260)
        Me.lblIzvor.Name = "lblIzvor"
        Me.lblIzvor.Size = New System.Drawing.Size(42, 13)
        Me.lblIzvor.TabIndex = 27
        Me.lblIzvor.TabStop = True
        Me.lblIzvor.Text = "lblIzvor"
        '
        'txtDatNalog
        '
        Me.txtDatNalog.DefaultNumber = 0R
        Me.txtDatNalog.Enabled = False
        Me.txtDatNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDatNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatNalog.Location = New System.Drawing.Point(338, 41)
        Me.txtDatNalog.MandatoryErrorText = Nothing
        Me.txtDatNalog.MaxLength = 64
        Me.txtDatNalog.Name = "txtDatNalog"
        Me.txtDatNalog.Size = New System.Drawing.Size(276, 21)
        Me.txtDatNalog.TabIndex = 10
        '
        'lbnAktivnost
        '
        Me.lbnAktivnost.BackColor = System.Drawing.SystemColors.Control
        Me.lbnAktivnost.DefaultNumber = 0R
        Me.lbnAktivnost.Enabled = False
        Me.lbnAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnAktivnost.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnAktivnost.Location = New System.Drawing.Point(338, 311)
        Me.lbnAktivnost.MandatoryErrorText = Nothing
        Me.lbnAktivnost.MaxLength = 32
        Me.lbnAktivnost.Name = "lbnAktivnost"
        Me.lbnAktivnost.Size = New System.Drawing.Size(276, 21)
        Me.lbnAktivnost.TabIndex = 35
        Me.lbnAktivnost.Text = "lbnAktivnost"
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0R
        Me.txtKonto.Enabled = False
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(224, 68)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 64
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(108, 21)
        Me.txtKonto.TabIndex = 11
        '
        'lbnTrosak
        '
        Me.lbnTrosak.BackColor = System.Drawing.SystemColors.Control
        Me.lbnTrosak.DefaultNumber = 0R
        Me.lbnTrosak.Enabled = False
        Me.lbnTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnTrosak.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnTrosak.Location = New System.Drawing.Point(338, 284)
        Me.lbnTrosak.MandatoryErrorText = Nothing
        Me.lbnTrosak.MaxLength = 32
        Me.lbnTrosak.Name = "lbnTrosak"
        Me.lbnTrosak.Size = New System.Drawing.Size(176, 21)
        Me.lbnTrosak.TabIndex = 32
        Me.lbnTrosak.Text = "lbnTrosak"
        '
        'txtKontoNaziv
        '
        Me.txtKontoNaziv.DefaultNumber = 0R
        Me.txtKontoNaziv.Enabled = False
        Me.txtKontoNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKontoNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoNaziv.Location = New System.Drawing.Point(338, 68)
        Me.txtKontoNaziv.MandatoryErrorText = Nothing
        Me.txtKontoNaziv.MaxLength = 64
        Me.txtKontoNaziv.Name = "txtKontoNaziv"
        Me.txtKontoNaziv.Size = New System.Drawing.Size(276, 21)
        Me.txtKontoNaziv.TabIndex = 12
        '
        'lbnIzvor
        '
        Me.lbnIzvor.BackColor = System.Drawing.SystemColors.Control
        Me.lbnIzvor.DefaultNumber = 0R
        Me.lbnIzvor.Enabled = False
        Me.lbnIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIzvor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIzvor.Location = New System.Drawing.Point(338, 257)
        Me.lbnIzvor.MandatoryErrorText = Nothing
        Me.lbnIzvor.MaxLength = 32
        Me.lbnIzvor.Name = "lbnIzvor"
        Me.lbnIzvor.Size = New System.Drawing.Size(276, 21)
        Me.lbnIzvor.TabIndex = 29
        Me.lbnIzvor.Text = "lbnIzvor"
        '
        'txtPartner
        '
        Me.txtPartner.DefaultNumber = 0R
        Me.txtPartner.Enabled = False
        Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartner.Location = New System.Drawing.Point(224, 95)
        Me.txtPartner.MandatoryErrorText = Nothing
        Me.txtPartner.MaxLength = 64
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(108, 21)
        Me.txtPartner.TabIndex = 13
        '
        'txtAktivnost
        '
        Me.txtAktivnost.DefaultNumber = 0R
        Me.txtAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAktivnost.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAktivnost.Location = New System.Drawing.Point(224, 311)
        Me.txtAktivnost.MandatoryErrorText = Nothing
        Me.txtAktivnost.MaxLength = 32
        Me.txtAktivnost.Name = "txtAktivnost"
        Me.txtAktivnost.Size = New System.Drawing.Size(108, 21)
        Me.txtAktivnost.TabIndex = 34
        '
        'txtPartnerNaziv
        '
        Me.txtPartnerNaziv.DefaultNumber = 0R
        Me.txtPartnerNaziv.Enabled = False
        Me.txtPartnerNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartnerNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPartnerNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartnerNaziv.Location = New System.Drawing.Point(338, 95)
        Me.txtPartnerNaziv.MandatoryErrorText = Nothing
        Me.txtPartnerNaziv.MaxLength = 64
        Me.txtPartnerNaziv.Name = "txtPartnerNaziv"
        Me.txtPartnerNaziv.Size = New System.Drawing.Size(276, 21)
        Me.txtPartnerNaziv.TabIndex = 14
        '
        'txtTrosak
        '
        Me.txtTrosak.DefaultNumber = 0R
        Me.txtTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTrosak.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTrosak.Location = New System.Drawing.Point(224, 284)
        Me.txtTrosak.MandatoryErrorText = Nothing
        Me.txtTrosak.MaxLength = 32
        Me.txtTrosak.Name = "txtTrosak"
        Me.txtTrosak.Size = New System.Drawing.Size(108, 21)
        Me.txtTrosak.TabIndex = 31
        '
        'txtDok
        '
        Me.txtDok.DefaultNumber = 0R
        Me.txtDok.Enabled = False
        Me.txtDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDok.Location = New System.Drawing.Point(224, 122)
        Me.txtDok.MandatoryErrorText = Nothing
        Me.txtDok.MaxLength = 64
        Me.txtDok.Name = "txtDok"
        Me.txtDok.Size = New System.Drawing.Size(108, 21)
        Me.txtDok.TabIndex = 15
        '
        'txtIzvor
        '
        Me.txtIzvor.DefaultNumber = 0R
        Me.txtIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIzvor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIzvor.Location = New System.Drawing.Point(224, 257)
        Me.txtIzvor.MandatoryErrorText = Nothing
        Me.txtIzvor.MaxLength = 32
        Me.txtIzvor.Name = "txtIzvor"
        Me.txtIzvor.Size = New System.Drawing.Size(108, 21)
        Me.txtIzvor.TabIndex = 28
        '
        'txtDatDok
        '
        Me.txtDatDok.DefaultNumber = 0R
        Me.txtDatDok.Enabled = False
        Me.txtDatDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDatDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatDok.Location = New System.Drawing.Point(338, 122)
        Me.txtDatDok.MandatoryErrorText = Nothing
        Me.txtDatDok.MaxLength = 16
        Me.txtDatDok.Name = "txtDatDok"
        Me.txtDatDok.Size = New System.Drawing.Size(276, 21)
        Me.txtDatDok.TabIndex = 16
        '
        'lbnTransakcija
        '
        Me.lbnTransakcija.BackColor = System.Drawing.SystemColors.Control
        Me.lbnTransakcija.DefaultNumber = 0R
        Me.lbnTransakcija.Enabled = False
        Me.lbnTransakcija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnTransakcija.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnTransakcija.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnTransakcija.Location = New System.Drawing.Point(338, 230)
        Me.lbnTransakcija.MandatoryErrorText = Nothing
        Me.lbnTransakcija.MaxLength = 32
        Me.lbnTransakcija.Name = "lbnTransakcija"
        Me.lbnTransakcija.Size = New System.Drawing.Size(276, 21)
        Me.lbnTransakcija.TabIndex = 26
        Me.lbnTransakcija.Text = "lbnTransakcija"
        '
        'lblDok
        '
        Me.lblDok.AutoSize = True
        Me.lblDok.Location = New System.Drawing.Point(62, 125)
        Me.lblDok.Name = "lblDok"
        Me.lblDok.Size = New System.Drawing.Size(35, 13)
        Me.lblDok.TabIndex = 17
        Me.lblDok.Text = "lblDok"
        '
        'txtTransakcija
        '
        Me.txtTransakcija.DefaultNumber = 0R
        Me.txtTransakcija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTransakcija.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTransakcija.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTransakcija.Location = New System.Drawing.Point(224, 230)
        Me.txtTransakcija.MandatoryErrorText = Nothing
        Me.txtTransakcija.MaxLength = 32
        Me.txtTransakcija.Name = "txtTransakcija"
        Me.txtTransakcija.Size = New System.Drawing.Size(108, 21)
        Me.txtTransakcija.TabIndex = 25
        '
        'txtDuguje
        '
        Me.txtDuguje.DefaultNumber = 0R
        Me.txtDuguje.Enabled = False
        Me.txtDuguje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDuguje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDuguje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDuguje.Location = New System.Drawing.Point(224, 149)
        Me.txtDuguje.MandatoryErrorText = Nothing
        Me.txtDuguje.MaxLength = 64
        Me.txtDuguje.Name = "txtDuguje"
        Me.txtDuguje.Size = New System.Drawing.Size(108, 21)
        Me.txtDuguje.TabIndex = 18
        Me.txtDuguje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTransakcija
        '
        Me.lblTransakcija.AutoSize = True
        Me.lblTransakcija.Location = New System.Drawing.Point(62, 233)
        Me.lblTransakcija.Name = "lblTransakcija"
        Me.lblTransakcija.Size = New System.Drawing.Size(71, 13)
        Me.lblTransakcija.TabIndex = 24
        Me.lblTransakcija.TabStop = True
        Me.lblTransakcija.Text = "lblTransakcija"
        '
        'txtPotrazuje
        '
        Me.txtPotrazuje.DefaultNumber = 0R
        Me.txtPotrazuje.Enabled = False
        Me.txtPotrazuje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPotrazuje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPotrazuje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPotrazuje.Location = New System.Drawing.Point(224, 176)
        Me.txtPotrazuje.MandatoryErrorText = Nothing
        Me.txtPotrazuje.MaxLength = 64
        Me.txtPotrazuje.Name = "txtPotrazuje"
        Me.txtPotrazuje.Size = New System.Drawing.Size(108, 21)
        Me.txtPotrazuje.TabIndex = 19
        Me.txtPotrazuje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOpis
        '
        Me.lblOpis.AutoSize = True
        Me.lblOpis.Location = New System.Drawing.Point(62, 206)
        Me.lblOpis.Name = "lblOpis"
        Me.lblOpis.Size = New System.Drawing.Size(38, 13)
        Me.lblOpis.TabIndex = 23
        Me.lblOpis.Text = "lblOpis"
        '
        'lblDuguje
        '
        Me.lblDuguje.AutoSize = True
        Me.lblDuguje.Location = New System.Drawing.Point(62, 152)
        Me.lblDuguje.Name = "lblDuguje"
        Me.lblDuguje.Size = New System.Drawing.Size(51, 13)
        Me.lblDuguje.TabIndex = 20
        Me.lblDuguje.Text = "lblDuguje"
        '
        'txtOpis
        '
        Me.txtOpis.DefaultNumber = 0R
        Me.txtOpis.Enabled = False
        Me.txtOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpis.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpis.Location = New System.Drawing.Point(224, 203)
        Me.txtOpis.MandatoryErrorText = Nothing
        Me.txtOpis.MaxLength = 64
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.Size = New System.Drawing.Size(390, 21)
        Me.txtOpis.TabIndex = 22
        '
        'lblPotrazuje
        '
        Me.lblPotrazuje.AutoSize = True
        Me.lblPotrazuje.Location = New System.Drawing.Point(62, 179)
        Me.lblPotrazuje.Name = "lblPotrazuje"
        Me.lblPotrazuje.Size = New System.Drawing.Size(63, 13)
        Me.lblPotrazuje.TabIndex = 21
        Me.lblPotrazuje.Text = "lblPotrazuje"
        '
        'gbFilter
        '
        Me.gbFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFilter.Controls.Add(Me.lbfProjekat)
        Me.gbFilter.Controls.Add(Me.lbfIzvor)
        Me.gbFilter.Controls.Add(Me.lbfObrJed)
        Me.gbFilter.Controls.Add(Me.txfObrJed)
        Me.gbFilter.Controls.Add(Me.lbfUgovor)
        Me.gbFilter.Controls.Add(Me.lbfAktivnost)
        Me.gbFilter.Controls.Add(Me.lbfTrosak)
        Me.gbFilter.Controls.Add(Me.lbfKonto)
        Me.gbFilter.Controls.Add(Me.lbfPartner)
        Me.gbFilter.Controls.Add(Me.txfKonto)
        Me.gbFilter.Controls.Add(Me.lbfDoDat)
        Me.gbFilter.Controls.Add(Me.lbfOdDat)
        Me.gbFilter.Controls.Add(Me.txfDoDat)
        Me.gbFilter.Controls.Add(Me.txfOdDat)
        Me.gbFilter.Controls.Add(Me.cmdRefresh)
        Me.gbFilter.Controls.Add(Me.txfProjekat)
        Me.gbFilter.Controls.Add(Me.txfAktivnost)
        Me.gbFilter.Controls.Add(Me.txfTrosak)
        Me.gbFilter.Controls.Add(Me.lbfTransakcija)
        Me.gbFilter.Controls.Add(Me.txfUgovor)
        Me.gbFilter.Controls.Add(Me.txfIzvor)
        Me.gbFilter.Controls.Add(Me.txfTrans)
        Me.gbFilter.Controls.Add(Me.lbfNalog)
        Me.gbFilter.Controls.Add(Me.lbfVN)
        Me.gbFilter.Controls.Add(Me.txfPartner)
        Me.gbFilter.Controls.Add(Me.txfNalog)
        Me.gbFilter.Controls.Add(Me.txfVN)
        Me.gbFilter.Location = New System.Drawing.Point(12, 0)
        Me.gbFilter.Name = "gbFilter"
        Me.gbFilter.Size = New System.Drawing.Size(724, 148)
        Me.gbFilter.TabIndex = 30
        Me.gbFilter.TabStop = False
        '
        'lbfProjekat
        '
        Me.lbfProjekat.AutoSize = True
        Me.lbfProjekat.Location = New System.Drawing.Point(466, 15)
        Me.lbfProjekat.Name = "lbfProjekat"
        Me.lbfProjekat.Size = New System.Drawing.Size(59, 13)
        Me.lbfProjekat.TabIndex = 61
        Me.lbfProjekat.TabStop = True
        Me.lbfProjekat.Text = "lbfProjekat"
        '
        'lbfIzvor
        '
        Me.lbfIzvor.AutoSize = True
        Me.lbfIzvor.Location = New System.Drawing.Point(261, 15)
        Me.lbfIzvor.Name = "lbfIzvor"
        Me.lbfIzvor.Size = New System.Drawing.Size(44, 13)
        Me.lbfIzvor.TabIndex = 60
        Me.lbfIzvor.TabStop = True
        Me.lbfIzvor.Text = "lbfIzvor"
        '
        'lbfObrJed
        '
        Me.lbfObrJed.AutoSize = True
        Me.lbfObrJed.Location = New System.Drawing.Point(466, 124)
        Me.lbfObrJed.Name = "lbfObrJed"
        Me.lbfObrJed.Size = New System.Drawing.Size(54, 13)
        Me.lbfObrJed.TabIndex = 59
        Me.lbfObrJed.TabStop = True
        Me.lbfObrJed.Text = "lbfObrJed"
        '
        'txfObrJed
        '
        Me.txfObrJed.DefaultNumber = 0R
        Me.txfObrJed.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfObrJed.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfObrJed.LeaveFocusColor = System.Drawing.Color.White
        Me.txfObrJed.Location = New System.Drawing.Point(550, 121)
        Me.txfObrJed.MandatoryErrorText = Nothing
        Me.txfObrJed.MaxLength = 64
        Me.txfObrJed.Name = "txfObrJed"
        Me.txfObrJed.Size = New System.Drawing.Size(132, 21)
        Me.txfObrJed.TabIndex = 58
        '
        'lbfUgovor
        '
        Me.lbfUgovor.AutoSize = True
        Me.lbfUgovor.Location = New System.Drawing.Point(261, 42)
        Me.lbfUgovor.Name = "lbfUgovor"
        Me.lbfUgovor.Size = New System.Drawing.Size(54, 13)
        Me.lbfUgovor.TabIndex = 57
        Me.lbfUgovor.TabStop = True
        Me.lbfUgovor.Text = "lbfUgovor"
        '
        'lbfAktivnost
        '
        Me.lbfAktivnost.AutoSize = True
        Me.lbfAktivnost.Location = New System.Drawing.Point(261, 97)
        Me.lbfAktivnost.Name = "lbfAktivnost"
        Me.lbfAktivnost.Size = New System.Drawing.Size(64, 13)
        Me.lbfAktivnost.TabIndex = 56
        Me.lbfAktivnost.TabStop = True
        Me.lbfAktivnost.Text = "lbfAktivnost"
        '
        'lbfTrosak
        '
        Me.lbfTrosak.AutoSize = True
        Me.lbfTrosak.Location = New System.Drawing.Point(261, 69)
        Me.lbfTrosak.Name = "lbfTrosak"
        Me.lbfTrosak.Size = New System.Drawing.Size(51, 13)
        Me.lbfTrosak.TabIndex = 55
        Me.lbfTrosak.TabStop = True
        Me.lbfTrosak.Text = "lbfTrosak"
        '
        'lbfKonto
        '
        Me.lbfKonto.AutoSize = True
        Me.lbfKonto.Location = New System.Drawing.Point(466, 97)
        Me.lbfKonto.Name = "lbfKonto"
        Me.lbfKonto.Size = New System.Drawing.Size(47, 13)
        Me.lbfKonto.TabIndex = 54
        Me.lbfKonto.TabStop = True
        Me.lbfKonto.Text = "lbfKonto"
        '
        'lbfPartner
        '
        Me.lbfPartner.AutoSize = True
        Me.lbfPartner.Location = New System.Drawing.Point(6, 70)
        Me.lbfPartner.Name = "lbfPartner"
        Me.lbfPartner.Size = New System.Drawing.Size(55, 13)
        Me.lbfPartner.TabIndex = 53
        Me.lbfPartner.TabStop = True
        Me.lbfPartner.Text = "lbfPartner"
        '
        'txfKonto
        '
        Me.txfKonto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txfKonto.DefaultNumber = 0R
        Me.txfKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txfKonto.Location = New System.Drawing.Point(550, 94)
        Me.txfKonto.MandatoryErrorText = Nothing
        Me.txfKonto.MaxLength = 64
        Me.txfKonto.Name = "txfKonto"
        Me.txfKonto.Size = New System.Drawing.Size(132, 21)
        Me.txfKonto.TabIndex = 51
        '
        'lbfDoDat
        '
        Me.lbfDoDat.AutoSize = True
        Me.lbfDoDat.Location = New System.Drawing.Point(466, 70)
        Me.lbfDoDat.Name = "lbfDoDat"
        Me.lbfDoDat.Size = New System.Drawing.Size(49, 13)
        Me.lbfDoDat.TabIndex = 50
        Me.lbfDoDat.Text = "lbfDoDat"
        '
        'lbfOdDat
        '
        Me.lbfOdDat.AutoSize = True
        Me.lbfOdDat.Location = New System.Drawing.Point(466, 42)
        Me.lbfOdDat.Name = "lbfOdDat"
        Me.lbfOdDat.Size = New System.Drawing.Size(50, 13)
        Me.lbfOdDat.TabIndex = 49
        Me.lbfOdDat.Text = "lbfOdDat"
        '
        'txfDoDat
        '
        Me.txfDoDat.DefaultNumber = 0R
        Me.txfDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txfDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txfDoDat.Location = New System.Drawing.Point(550, 67)
        Me.txfDoDat.MandatoryErrorText = Nothing
        Me.txfDoDat.MaxLength = 64
        Me.txfDoDat.Name = "txfDoDat"
        Me.txfDoDat.Size = New System.Drawing.Size(132, 21)
        Me.txfDoDat.TabIndex = 48
        Me.txfDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txfOdDat
        '
        Me.txfOdDat.DefaultNumber = 0R
        Me.txfOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txfOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txfOdDat.Location = New System.Drawing.Point(550, 39)
        Me.txfOdDat.MandatoryErrorText = Nothing
        Me.txfOdDat.MaxLength = 64
        Me.txfOdDat.Name = "txfOdDat"
        Me.txfOdDat.Size = New System.Drawing.Size(132, 21)
        Me.txfOdDat.TabIndex = 47
        Me.txfOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRefresh.Location = New System.Drawing.Point(688, 12)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(30, 129)
        Me.cmdRefresh.TabIndex = 38
        Me.cmdRefresh.Text = ">"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'txfProjekat
        '
        Me.txfProjekat.DefaultNumber = 0R
        Me.txfProjekat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfProjekat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfProjekat.LeaveFocusColor = System.Drawing.Color.White
        Me.txfProjekat.Location = New System.Drawing.Point(550, 12)
        Me.txfProjekat.MandatoryErrorText = Nothing
        Me.txfProjekat.MaxLength = 64
        Me.txfProjekat.Name = "txfProjekat"
        Me.txfProjekat.Size = New System.Drawing.Size(132, 21)
        Me.txfProjekat.TabIndex = 37
        '
        'txfAktivnost
        '
        Me.txfAktivnost.DefaultNumber = 0R
        Me.txfAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfAktivnost.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.txfAktivnost.Location = New System.Drawing.Point(328, 94)
        Me.txfAktivnost.MandatoryErrorText = Nothing
        Me.txfAktivnost.MaxLength = 64
        Me.txfAktivnost.Name = "txfAktivnost"
        Me.txfAktivnost.Size = New System.Drawing.Size(132, 21)
        Me.txfAktivnost.TabIndex = 36
        '
        'txfTrosak
        '
        Me.txfTrosak.DefaultNumber = 0R
        Me.txfTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfTrosak.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.txfTrosak.Location = New System.Drawing.Point(328, 66)
        Me.txfTrosak.MandatoryErrorText = Nothing
        Me.txfTrosak.MaxLength = 64
        Me.txfTrosak.Name = "txfTrosak"
        Me.txfTrosak.Size = New System.Drawing.Size(132, 21)
        Me.txfTrosak.TabIndex = 35
        '
        'lbfTransakcija
        '
        Me.lbfTransakcija.AutoSize = True
        Me.lbfTransakcija.Location = New System.Drawing.Point(6, 97)
        Me.lbfTransakcija.Name = "lbfTransakcija"
        Me.lbfTransakcija.Size = New System.Drawing.Size(73, 13)
        Me.lbfTransakcija.TabIndex = 38
        Me.lbfTransakcija.Text = "lbfTransakcija"
        '
        'txfUgovor
        '
        Me.txfUgovor.DefaultNumber = 0R
        Me.txfUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfUgovor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfUgovor.LeaveFocusColor = System.Drawing.Color.White
        Me.txfUgovor.Location = New System.Drawing.Point(328, 39)
        Me.txfUgovor.MandatoryErrorText = Nothing
        Me.txfUgovor.MaxLength = 64
        Me.txfUgovor.Name = "txfUgovor"
        Me.txfUgovor.Size = New System.Drawing.Size(132, 21)
        Me.txfUgovor.TabIndex = 34
        '
        'txfIzvor
        '
        Me.txfIzvor.DefaultNumber = 0R
        Me.txfIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfIzvor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.txfIzvor.Location = New System.Drawing.Point(328, 12)
        Me.txfIzvor.MandatoryErrorText = Nothing
        Me.txfIzvor.MaxLength = 64
        Me.txfIzvor.Name = "txfIzvor"
        Me.txfIzvor.Size = New System.Drawing.Size(132, 21)
        Me.txfIzvor.TabIndex = 33
        '
        'txfTrans
        '
        Me.txfTrans.DefaultNumber = 0R
        Me.txfTrans.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfTrans.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfTrans.LeaveFocusColor = System.Drawing.Color.White
        Me.txfTrans.Location = New System.Drawing.Point(90, 94)
        Me.txfTrans.MandatoryErrorText = Nothing
        Me.txfTrans.MaxLength = 64
        Me.txfTrans.Name = "txfTrans"
        Me.txfTrans.Size = New System.Drawing.Size(154, 21)
        Me.txfTrans.TabIndex = 32
        '
        'lbfNalog
        '
        Me.lbfNalog.AutoSize = True
        Me.lbfNalog.Location = New System.Drawing.Point(6, 42)
        Me.lbfNalog.Name = "lbfNalog"
        Me.lbfNalog.Size = New System.Drawing.Size(46, 13)
        Me.lbfNalog.TabIndex = 33
        Me.lbfNalog.Text = "lbfNalog"
        '
        'lbfVN
        '
        Me.lbfVN.AutoSize = True
        Me.lbfVN.Location = New System.Drawing.Point(6, 15)
        Me.lbfVN.Name = "lbfVN"
        Me.lbfVN.Size = New System.Drawing.Size(32, 13)
        Me.lbfVN.TabIndex = 32
        Me.lbfVN.Text = "lbfVN"
        '
        'txfPartner
        '
        Me.txfPartner.DefaultNumber = 0R
        Me.txfPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txfPartner.Location = New System.Drawing.Point(90, 66)
        Me.txfPartner.MandatoryErrorText = Nothing
        Me.txfPartner.MaxLength = 64
        Me.txfPartner.Name = "txfPartner"
        Me.txfPartner.Size = New System.Drawing.Size(154, 21)
        Me.txfPartner.TabIndex = 31
        '
        'txfNalog
        '
        Me.txfNalog.DefaultNumber = 0R
        Me.txfNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txfNalog.Location = New System.Drawing.Point(90, 39)
        Me.txfNalog.MandatoryErrorText = Nothing
        Me.txfNalog.MaxLength = 64
        Me.txfNalog.Name = "txfNalog"
        Me.txfNalog.Size = New System.Drawing.Size(154, 21)
        Me.txfNalog.TabIndex = 30
        '
        'txfVN
        '
        Me.txfVN.DefaultNumber = 0R
        Me.txfVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfVN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfVN.LeaveFocusColor = System.Drawing.Color.White
        Me.txfVN.Location = New System.Drawing.Point(90, 12)
        Me.txfVN.MandatoryErrorText = Nothing
        Me.txfVN.MaxLength = 64
        Me.txfVN.Name = "txfVN"
        Me.txfVN.Size = New System.Drawing.Size(154, 21)
        Me.txfVN.TabIndex = 29
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrint.Location = New System.Drawing.Point(562, 470)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 31
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cbExcel
        '
        Me.cbExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbExcel.AutoSize = True
        Me.cbExcel.Location = New System.Drawing.Point(383, 475)
        Me.cbExcel.Name = "cbExcel"
        Me.cbExcel.Size = New System.Drawing.Size(51, 17)
        Me.cbExcel.TabIndex = 33
        Me.cbExcel.Text = "Excel"
        Me.cbExcel.UseVisualStyleBackColor = True
        '
        'cmdPovrat
        '
        Me.cmdPovrat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdPovrat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPovrat.Location = New System.Drawing.Point(104, 470)
        Me.cmdPovrat.Name = "cmdPovrat"
        Me.cmdPovrat.Size = New System.Drawing.Size(86, 26)
        Me.cmdPovrat.TabIndex = 34
        Me.cmdPovrat.Text = "vrati"
        Me.cmdPovrat.UseVisualStyleBackColor = True
        '
        'cboValuta
        '
        Me.cboValuta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(463, 473)
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(93, 21)
        Me.cboValuta.TabIndex = 32
        '
        'cmdInfo
        '
        Me.cmdInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdInfo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdInfo.Location = New System.Drawing.Point(196, 470)
        Me.cmdInfo.Name = "cmdInfo"
        Me.cmdInfo.Size = New System.Drawing.Size(86, 26)
        Me.cmdInfo.TabIndex = 35
        Me.cmdInfo.Text = "Info"
        Me.cmdInfo.UseVisualStyleBackColor = True
        '
        'FMRTroskoviForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 506)
        Me.Controls.Add(Me.cmdInfo)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdPovrat)
        Me.Controls.Add(Me.cbExcel)
        Me.Controls.Add(Me.cboValuta)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.gbFilter)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FMRTroskoviForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FMRTroskoviForm"
        Me.PN.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbFilter.ResumeLayout(False)
        Me.gbFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
