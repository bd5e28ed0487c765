Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    'VAZNA NAPOMENA: Za modifikovanje ovog procedura koristite Windows Form Designer.  
    'Nemojte ga modifikovati korištenjem editora koda. 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.txtF2BOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2PRO
        '
        Me.txtF2PRO.Decimals = 2
        Me.txtF2PRO.DefaultNumber = 0
        Me.txtF2PRO.Enabled = False
        Me.txtF2PRO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2PRO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF2PRO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2PRO.Location = New System.Drawing.Point(463, 296)
        Me.txtF2PRO.MandatoryErrorText = Nothing
        Me.txtF2PRO.MaxLength = 64
        Me.txtF2PRO.Name = "txtF2PRO"
        Me.txtF2PRO.Size = New System.Drawing.Size(62, 21)
        Me.txtF2PRO.TabIndex = 24
        Me.txtF2PRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2C
        '
        Me.txtF2C.Decimals = 2
        Me.txtF2C.DefaultNumber = 0
        Me.txtF2C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF2C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2C.Location = New System.Drawing.Point(395, 296)
        Me.txtF2C.MandatoryErrorText = Nothing
        Me.txtF2C.MaxLength = 64
        Me.txtF2C.Name = "txtF2C"
        Me.txtF2C.Size = New System.Drawing.Size(62, 21)
        Me.txtF2C.TabIndex = 23
        Me.txtF2C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2B
        '
        Me.txtF2B.Decimals = 2
        Me.txtF2B.DefaultNumber = 0
        Me.txtF2B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF2B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2B.Location = New System.Drawing.Point(395, 275)
        Me.txtF2B.MandatoryErrorText = Nothing
        Me.txtF2B.MaxLength = 64
        Me.txtF2B.Name = "txtF2B"
        Me.txtF2B.Size = New System.Drawing.Size(62, 21)
        Me.txtF2B.TabIndex = 22
        Me.txtF2B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2A
        '
        Me.txtF2A.Decimals = 2
        Me.txtF2A.DefaultNumber = 0
        Me.txtF2A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF2A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2A.Location = New System.Drawing.Point(395, 254)
        Me.txtF2A.MandatoryErrorText = Nothing
        Me.txtF2A.MaxLength = 64
        Me.txtF2A.Name = "txtF2A"
        Me.txtF2A.Size = New System.Drawing.Size(62, 21)
        Me.txtF2A.TabIndex = 21
        Me.txtF2A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2MAX
        '
        Me.txtF2MAX.Decimals = 2
        Me.txtF2MAX.DefaultNumber = 0
        Me.txtF2MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF2MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2MAX.Location = New System.Drawing.Point(331, 233)
        Me.txtF2MAX.MandatoryErrorText = Nothing
        Me.txtF2MAX.MaxLength = 64
        Me.txtF2MAX.Name = "txtF2MAX"
        Me.txtF2MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtF2MAX.TabIndex = 20
        Me.txtF2MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1BOD
        '
        Me.txtF1BOD.Decimals = 2
        Me.txtF1BOD.DefaultNumber = 0
        Me.txtF1BOD.Enabled = False
        Me.txtF1BOD.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1BOD.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF1BOD.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1BOD.Location = New System.Drawing.Point(528, 211)
        Me.txtF1BOD.MandatoryErrorText = Nothing
        Me.txtF1BOD.MaxLength = 64
        Me.txtF1BOD.Name = "txtF1BOD"
        Me.txtF1BOD.Size = New System.Drawing.Size(62, 21)
        Me.txtF1BOD.TabIndex = 18
        Me.txtF1BOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1PRO
        '
        Me.txtF1PRO.Decimals = 2
        Me.txtF1PRO.DefaultNumber = 0
        Me.txtF1PRO.Enabled = False
        Me.txtF1PRO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1PRO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF1PRO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1PRO.Location = New System.Drawing.Point(463, 211)
        Me.txtF1PRO.MandatoryErrorText = Nothing
        Me.txtF1PRO.MaxLength = 64
        Me.txtF1PRO.Name = "txtF1PRO"
        Me.txtF1PRO.Size = New System.Drawing.Size(62, 21)
        Me.txtF1PRO.TabIndex = 17
        Me.txtF1PRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1C
        '
        Me.txtF1C.Decimals = 2
        Me.txtF1C.DefaultNumber = 0
        Me.txtF1C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF1C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1C.Location = New System.Drawing.Point(395, 211)
        Me.txtF1C.MandatoryErrorText = Nothing
        Me.txtF1C.MaxLength = 64
        Me.txtF1C.Name = "txtF1C"
        Me.txtF1C.Size = New System.Drawing.Size(62, 21)
        Me.txtF1C.TabIndex = 14
        Me.txtF1C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1B
        '
        Me.txtF1B.Decimals = 2
        Me.txtF1B.DefaultNumber = 0
        Me.txtF1B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF1B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1B.Location = New System.Drawing.Point(395, 190)
        Me.txtF1B.MandatoryErrorText = Nothing
        Me.txtF1B.MaxLength = 64
        Me.txtF1B.Name = "txtF1B"
        Me.txtF1B.Size = New System.Drawing.Size(62, 21)
        Me.txtF1B.TabIndex = 13
        Me.txtF1B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1A
        '
        Me.txtF1A.Decimals = 2
        Me.txtF1A.DefaultNumber = 0
        Me.txtF1A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF1A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1A.Location = New System.Drawing.Point(395, 169)
        Me.txtF1A.MandatoryErrorText = Nothing
        Me.txtF1A.MaxLength = 64
        Me.txtF1A.Name = "txtF1A"
        Me.txtF1A.Size = New System.Drawing.Size(62, 21)
        Me.txtF1A.TabIndex = 12
        Me.txtF1A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1MAX
        '
        Me.txtF1MAX.Decimals = 2
        Me.txtF1MAX.DefaultNumber = 0
        Me.txtF1MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF1MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1MAX.Location = New System.Drawing.Point(331, 147)
        Me.txtF1MAX.MandatoryErrorText = Nothing
        Me.txtF1MAX.MaxLength = 64
        Me.txtF1MAX.Name = "txtF1MAX"
        Me.txtF1MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtF1MAX.TabIndex = 10
        Me.txtF1MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(6, 6)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(581, 130)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 450
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.cmdZoomOpis)
        Me.TabPage4.Controls.Add(Me.cmdZoomZajednicki)
        Me.TabPage4.Controls.Add(Me.lblOpisProjekta)
        Me.TabPage4.Controls.Add(Me.lblZajednickiStav)
        Me.TabPage4.Controls.Add(Me.txtOpisProjekta)
        Me.TabPage4.Controls.Add(Me.txtZajednickiStav)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(593, 598)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        '
        'cmdZoomOpis
        '
        Me.cmdZoomOpis.Location = New System.Drawing.Point(506, 328)
        Me.cmdZoomOpis.Name = "cmdZoomOpis"
        Me.cmdZoomOpis.Size = New System.Drawing.Size(75, 23)
        Me.cmdZoomOpis.TabIndex = 101
        Me.cmdZoomOpis.Text = "Zoom"
        Me.cmdZoomOpis.UseVisualStyleBackColor = True
        '
        'cmdZoomZajednicki
        '
        Me.cmdZoomZajednicki.Location = New System.Drawing.Point(509, 3)
        Me.cmdZoomZajednicki.Name = "cmdZoomZajednicki"
        Me.cmdZoomZajednicki.Size = New System.Drawing.Size(75, 23)
        Me.cmdZoomZajednicki.TabIndex = 100
        Me.cmdZoomZajednicki.Text = "Zoom"
        Me.cmdZoomZajednicki.UseVisualStyleBackColor = True
        '
        'lblOpisProjekta
        '
        Me.lblOpisProjekta.AutoSize = True
        Me.lblOpisProjekta.Location = New System.Drawing.Point(3, 337)
        Me.lblOpisProjekta.Name = "lblOpisProjekta"
        Me.lblOpisProjekta.Size = New System.Drawing.Size(78, 13)
        Me.lblOpisProjekta.TabIndex = 24
        Me.lblOpisProjekta.Text = "lblOpisProjekta"
        '
        'lblZajednickiStav
        '
        Me.lblZajednickiStav.AutoSize = True
        Me.lblZajednickiStav.Location = New System.Drawing.Point(6, 11)
        Me.lblZajednickiStav.Name = "lblZajednickiStav"
        Me.lblZajednickiStav.Size = New System.Drawing.Size(86, 13)
        Me.lblZajednickiStav.TabIndex = 22
        Me.lblZajednickiStav.Text = "lblZajednickiStav"
        '
        'txtOpisProjekta
        '
        Me.txtOpisProjekta.BackColor = System.Drawing.Color.White
        Me.txtOpisProjekta.DefaultNumber = 0
        Me.txtOpisProjekta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisProjekta.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtOpisProjekta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisProjekta.Location = New System.Drawing.Point(3, 353)
        Me.txtOpisProjekta.MandatoryErrorText = Nothing
        Me.txtOpisProjekta.MaxLength = 4000
        Me.txtOpisProjekta.Multiline = True
        Me.txtOpisProjekta.Name = "txtOpisProjekta"
        Me.txtOpisProjekta.Size = New System.Drawing.Size(578, 239)
        Me.txtOpisProjekta.TabIndex = 23
        '
        'txtZajednickiStav
        '
        Me.txtZajednickiStav.BackColor = System.Drawing.Color.White
        Me.txtZajednickiStav.DefaultNumber = 0
        Me.txtZajednickiStav.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZajednickiStav.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtZajednickiStav.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZajednickiStav.Location = New System.Drawing.Point(6, 27)
        Me.txtZajednickiStav.MandatoryErrorText = Nothing
        Me.txtZajednickiStav.MaxLength = 4000
        Me.txtZajednickiStav.Multiline = True
        Me.txtZajednickiStav.Name = "txtZajednickiStav"
        Me.txtZajednickiStav.Size = New System.Drawing.Size(578, 239)
        Me.txtZajednickiStav.TabIndex = 21
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.txtN_PRE_NAPOMENA)
        Me.TabPage5.Controls.Add(Me.Label173)
        Me.TabPage5.Controls.Add(Me.Label172)
        Me.TabPage5.Controls.Add(Me.txtN_PRE_18_NAZIV)
        Me.TabPage5.Controls.Add(Me.txtN_PRE_17_NAZIV)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_18)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_17)
        Me.TabPage5.Controls.Add(Me.Label65)
        Me.TabPage5.Controls.Add(Me.Label64)
        Me.TabPage5.Controls.Add(Me.Label63)
        Me.TabPage5.Controls.Add(Me.Label61)
        Me.TabPage5.Controls.Add(Me.Label62)
        Me.TabPage5.Controls.Add(Me.Label60)
        Me.TabPage5.Controls.Add(Me.Label59)
        Me.TabPage5.Controls.Add(Me.Label58)
        Me.TabPage5.Controls.Add(Me.Label57)
        Me.TabPage5.Controls.Add(Me.Label56)
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Controls.Add(Me.Label54)
        Me.TabPage5.Controls.Add(Me.Label53)
        Me.TabPage5.Controls.Add(Me.Label52)
        Me.TabPage5.Controls.Add(Me.Label51)
        Me.TabPage5.Controls.Add(Me.Label50)
        Me.TabPage5.Controls.Add(Me.Label49)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_16)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_15)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_14)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_13B)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_13A)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_12)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_11)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_10B)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_10A)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_09)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_08)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_07)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_06)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_05)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_04)
        Me.TabPage5.Controls.Add(Me.Label48)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_03)
        Me.TabPage5.Controls.Add(Me.Label47)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_02)
        Me.TabPage5.Controls.Add(Me.Label46)
        Me.TabPage5.Controls.Add(Me.cboN_PRE_01)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.Label43)
        Me.TabPage5.Controls.Add(Me.Label44)
        Me.TabPage5.Controls.Add(Me.Label45)
        Me.TabPage5.Controls.Add(Me.txtN_EVALUATOR2)
        Me.TabPage5.Controls.Add(Me.txtN_EVALUATOR3)
        Me.TabPage5.Controls.Add(Me.txtN_EVALUATOR1)
        Me.TabPage5.Controls.Add(Me.txtN_EVALUATOR4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(593, 598)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Pred-kvalifikacija"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(6, 495)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(23, 13)
        Me.Label173.TabIndex = 93
        Me.Label173.Text = "17."
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(6, 468)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(23, 13)
        Me.Label172.TabIndex = 92
        Me.Label172.Text = "16."
        '
        'txtN_PRE_18_NAZIV
        '
        Me.txtN_PRE_18_NAZIV.DefaultNumber = 0
        Me.txtN_PRE_18_NAZIV.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_PRE_18_NAZIV.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_PRE_18_NAZIV.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_PRE_18_NAZIV.Location = New System.Drawing.Point(35, 492)
        Me.txtN_PRE_18_NAZIV.MandatoryErrorText = Nothing
        Me.txtN_PRE_18_NAZIV.MaxLength = 50
        Me.txtN_PRE_18_NAZIV.Name = "txtN_PRE_18_NAZIV"
        Me.txtN_PRE_18_NAZIV.Size = New System.Drawing.Size(425, 21)
        Me.txtN_PRE_18_NAZIV.TabIndex = 19
        '
        'txtN_PRE_17_NAZIV
        '
        Me.txtN_PRE_17_NAZIV.DefaultNumber = 0
        Me.txtN_PRE_17_NAZIV.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_PRE_17_NAZIV.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_PRE_17_NAZIV.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_PRE_17_NAZIV.Location = New System.Drawing.Point(35, 465)
        Me.txtN_PRE_17_NAZIV.MandatoryErrorText = Nothing
        Me.txtN_PRE_17_NAZIV.MaxLength = 50
        Me.txtN_PRE_17_NAZIV.Name = "txtN_PRE_17_NAZIV"
        Me.txtN_PRE_17_NAZIV.Size = New System.Drawing.Size(425, 21)
        Me.txtN_PRE_17_NAZIV.TabIndex = 18
        '
        'cboN_PRE_18
        '
        Me.cboN_PRE_18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_18.FormattingEnabled = True
        Me.cboN_PRE_18.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_18.Location = New System.Drawing.Point(466, 490)
        Me.cboN_PRE_18.Name = "cboN_PRE_18"
        Me.cboN_PRE_18.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_18.TabIndex = 19
        '
        'cboN_PRE_17
        '
        Me.cboN_PRE_17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_17.FormattingEnabled = True
        Me.cboN_PRE_17.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_17.Location = New System.Drawing.Point(466, 465)
        Me.cboN_PRE_17.Name = "cboN_PRE_17"
        Me.cboN_PRE_17.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_17.TabIndex = 18
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label65.Location = New System.Drawing.Point(6, 520)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(190, 13)
        Me.Label65.TabIndex = 91
        Me.Label65.Text = "KONAČNA OCIJENA PROLAZNOSTI"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 441)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(264, 13)
        Me.Label64.TabIndex = 90
        Me.Label64.Text = "15. Uvjerenje o izmirenim obavezama prema PIO/MIO"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 414)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(302, 13)
        Me.Label63.TabIndex = 89
        Me.Label63.Text = "14. Izjava da li se PDV u računima koristi ili nekoristi kao ulazni"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(387, 387)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(26, 13)
        Me.Label61.TabIndex = 88
        Me.Label61.Text = "UIO"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(387, 360)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(20, 13)
        Me.Label62.TabIndex = 87
        Me.Label62.Text = "PU"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 360)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(231, 13)
        Me.Label60.TabIndex = 86
        Me.Label60.Text = "13. Uvjerenje o izmirenim poreskim obavezama"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 330)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(293, 13)
        Me.Label59.TabIndex = 85
        Me.Label59.Text = "12. Uvjerenje da nije predmet postupka za stečaj/likvidaciju"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 303)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(232, 13)
        Me.Label58.TabIndex = 84
        Me.Label58.Text = "11. Uvjerenje da nije pod stečajem/likvidacijom"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(387, 279)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(48, 13)
        Me.Label57.TabIndex = 83
        Me.Label57.Text = "PDV Broj"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(387, 252)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(40, 13)
        Me.Label56.TabIndex = 82
        Me.Label56.Text = "ID Broj"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 252)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(182, 13)
        Me.Label55.TabIndex = 81
        Me.Label55.Text = "10. Uvjerenje o poreskoj registraciji:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 225)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(292, 13)
        Me.Label54.TabIndex = 80
        Me.Label54.Text = "9. Dokaz o registraciji aplikanta kod nadležnog suda/organa"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 198)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(298, 13)
        Me.Label53.TabIndex = 79
        Me.Label53.Text = "8. Ovjerena izjava – korištena/nekorištena budžetska pomoć"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 171)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(212, 13)
        Me.Label52.TabIndex = 78
        Me.Label52.Text = "7. Ovjerena izjava – instrument osiguranja"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 144)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(253, 13)
        Me.Label51.TabIndex = 77
        Me.Label51.Text = "6. Ovjerena izjava – namjensko trošenje sredstava"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 117)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(253, 13)
        Me.Label50.TabIndex = 76
        Me.Label50.Text = "5. Popunjen obrazac finansijskog pregleda projekta"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 90)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(282, 13)
        Me.Label49.TabIndex = 75
        Me.Label49.Text = "4. Popunjen obrazac za prijavu projekta na Javni konkurs"
        '
        'cboN_PRE_16
        '
        Me.cboN_PRE_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboN_PRE_16.FormattingEnabled = True
        Me.cboN_PRE_16.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_16.Location = New System.Drawing.Point(466, 517)
        Me.cboN_PRE_16.Name = "cboN_PRE_16"
        Me.cboN_PRE_16.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_16.TabIndex = 20
        '
        'cboN_PRE_15
        '
        Me.cboN_PRE_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_15.FormattingEnabled = True
        Me.cboN_PRE_15.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_15.Location = New System.Drawing.Point(466, 438)
        Me.cboN_PRE_15.Name = "cboN_PRE_15"
        Me.cboN_PRE_15.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_15.TabIndex = 17
        '
        'cboN_PRE_14
        '
        Me.cboN_PRE_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_14.FormattingEnabled = True
        Me.cboN_PRE_14.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_14.Location = New System.Drawing.Point(466, 411)
        Me.cboN_PRE_14.Name = "cboN_PRE_14"
        Me.cboN_PRE_14.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_14.TabIndex = 16
        '
        'cboN_PRE_13B
        '
        Me.cboN_PRE_13B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_13B.FormattingEnabled = True
        Me.cboN_PRE_13B.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_13B.Location = New System.Drawing.Point(466, 384)
        Me.cboN_PRE_13B.Name = "cboN_PRE_13B"
        Me.cboN_PRE_13B.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_13B.TabIndex = 15
        '
        'cboN_PRE_13A
        '
        Me.cboN_PRE_13A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_13A.FormattingEnabled = True
        Me.cboN_PRE_13A.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_13A.Location = New System.Drawing.Point(467, 357)
        Me.cboN_PRE_13A.Name = "cboN_PRE_13A"
        Me.cboN_PRE_13A.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_13A.TabIndex = 14
        '
        'cboN_PRE_12
        '
        Me.cboN_PRE_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_12.FormattingEnabled = True
        Me.cboN_PRE_12.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_12.Location = New System.Drawing.Point(466, 330)
        Me.cboN_PRE_12.Name = "cboN_PRE_12"
        Me.cboN_PRE_12.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_12.TabIndex = 13
        '
        'cboN_PRE_11
        '
        Me.cboN_PRE_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_11.FormattingEnabled = True
        Me.cboN_PRE_11.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_11.Location = New System.Drawing.Point(466, 303)
        Me.cboN_PRE_11.Name = "cboN_PRE_11"
        Me.cboN_PRE_11.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_11.TabIndex = 12
        '
        'cboN_PRE_10B
        '
        Me.cboN_PRE_10B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_10B.FormattingEnabled = True
        Me.cboN_PRE_10B.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_10B.Location = New System.Drawing.Point(466, 276)
        Me.cboN_PRE_10B.Name = "cboN_PRE_10B"
        Me.cboN_PRE_10B.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_10B.TabIndex = 11
        '
        'cboN_PRE_10A
        '
        Me.cboN_PRE_10A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_10A.FormattingEnabled = True
        Me.cboN_PRE_10A.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_10A.Location = New System.Drawing.Point(466, 249)
        Me.cboN_PRE_10A.Name = "cboN_PRE_10A"
        Me.cboN_PRE_10A.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_10A.TabIndex = 10
        '
        'cboN_PRE_09
        '
        Me.cboN_PRE_09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_09.FormattingEnabled = True
        Me.cboN_PRE_09.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_09.Location = New System.Drawing.Point(466, 222)
        Me.cboN_PRE_09.Name = "cboN_PRE_09"
        Me.cboN_PRE_09.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_09.TabIndex = 9
        '
        'cboN_PRE_08
        '
        Me.cboN_PRE_08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_08.FormattingEnabled = True
        Me.cboN_PRE_08.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_08.Location = New System.Drawing.Point(466, 195)
        Me.cboN_PRE_08.Name = "cboN_PRE_08"
        Me.cboN_PRE_08.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_08.TabIndex = 8
        '
        'cboN_PRE_07
        '
        Me.cboN_PRE_07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_07.FormattingEnabled = True
        Me.cboN_PRE_07.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_07.Location = New System.Drawing.Point(466, 168)
        Me.cboN_PRE_07.Name = "cboN_PRE_07"
        Me.cboN_PRE_07.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_07.TabIndex = 7
        '
        'cboN_PRE_06
        '
        Me.cboN_PRE_06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_06.FormattingEnabled = True
        Me.cboN_PRE_06.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_06.Location = New System.Drawing.Point(466, 141)
        Me.cboN_PRE_06.Name = "cboN_PRE_06"
        Me.cboN_PRE_06.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_06.TabIndex = 6
        '
        'cboN_PRE_05
        '
        Me.cboN_PRE_05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_05.FormattingEnabled = True
        Me.cboN_PRE_05.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_05.Location = New System.Drawing.Point(466, 114)
        Me.cboN_PRE_05.Name = "cboN_PRE_05"
        Me.cboN_PRE_05.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_05.TabIndex = 5
        '
        'cboN_PRE_04
        '
        Me.cboN_PRE_04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_04.FormattingEnabled = True
        Me.cboN_PRE_04.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_04.Location = New System.Drawing.Point(466, 87)
        Me.cboN_PRE_04.Name = "cboN_PRE_04"
        Me.cboN_PRE_04.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_04.TabIndex = 4
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 63)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(121, 13)
        Me.Label48.TabIndex = 59
        Me.Label48.Text = "3. Kopija dokumentacije"
        '
        'cboN_PRE_03
        '
        Me.cboN_PRE_03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_03.FormattingEnabled = True
        Me.cboN_PRE_03.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_03.Location = New System.Drawing.Point(466, 60)
        Me.cboN_PRE_03.Name = "cboN_PRE_03"
        Me.cboN_PRE_03.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_03.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 36)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(128, 13)
        Me.Label47.TabIndex = 57
        Me.Label47.Text = "2. Original dokumentacije"
        '
        'cboN_PRE_02
        '
        Me.cboN_PRE_02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_02.FormattingEnabled = True
        Me.cboN_PRE_02.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_02.Location = New System.Drawing.Point(466, 33)
        Me.cboN_PRE_02.Name = "cboN_PRE_02"
        Me.cboN_PRE_02.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_02.TabIndex = 2
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 9)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(44, 13)
        Me.Label46.TabIndex = 55
        Me.Label46.Text = "1. Uvez"
        '
        'cboN_PRE_01
        '
        Me.cboN_PRE_01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_PRE_01.FormattingEnabled = True
        Me.cboN_PRE_01.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_PRE_01.Location = New System.Drawing.Point(466, 6)
        Me.cboN_PRE_01.Name = "cboN_PRE_01"
        Me.cboN_PRE_01.Size = New System.Drawing.Size(121, 21)
        Me.cboN_PRE_01.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(328, 574)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 13)
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "4. Ime i prezime"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 574)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(83, 13)
        Me.Label43.TabIndex = 52
        Me.Label43.Text = "3. Ime i prezime"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(328, 547)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(83, 13)
        Me.Label44.TabIndex = 51
        Me.Label44.Text = "2. Ime i prezime"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 547)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(83, 13)
        Me.Label45.TabIndex = 50
        Me.Label45.Text = "1. Ime i prezime"
        '
        'txtN_EVALUATOR2
        '
        Me.txtN_EVALUATOR2.BackColor = System.Drawing.Color.White
        Me.txtN_EVALUATOR2.DefaultNumber = 0
        Me.txtN_EVALUATOR2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EVALUATOR2.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EVALUATOR2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EVALUATOR2.Location = New System.Drawing.Point(422, 544)
        Me.txtN_EVALUATOR2.MandatoryErrorText = Nothing
        Me.txtN_EVALUATOR2.MaxLength = 64
        Me.txtN_EVALUATOR2.Name = "txtN_EVALUATOR2"
        Me.txtN_EVALUATOR2.Size = New System.Drawing.Size(166, 21)
        Me.txtN_EVALUATOR2.TabIndex = 32
        '
        'txtN_EVALUATOR3
        '
        Me.txtN_EVALUATOR3.BackColor = System.Drawing.Color.White
        Me.txtN_EVALUATOR3.DefaultNumber = 0
        Me.txtN_EVALUATOR3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EVALUATOR3.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EVALUATOR3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EVALUATOR3.Location = New System.Drawing.Point(114, 571)
        Me.txtN_EVALUATOR3.MandatoryErrorText = Nothing
        Me.txtN_EVALUATOR3.MaxLength = 64
        Me.txtN_EVALUATOR3.Name = "txtN_EVALUATOR3"
        Me.txtN_EVALUATOR3.Size = New System.Drawing.Size(168, 21)
        Me.txtN_EVALUATOR3.TabIndex = 33
        '
        'txtN_EVALUATOR1
        '
        Me.txtN_EVALUATOR1.BackColor = System.Drawing.Color.White
        Me.txtN_EVALUATOR1.DefaultNumber = 0
        Me.txtN_EVALUATOR1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EVALUATOR1.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EVALUATOR1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EVALUATOR1.Location = New System.Drawing.Point(114, 544)
        Me.txtN_EVALUATOR1.MandatoryErrorText = Nothing
        Me.txtN_EVALUATOR1.MaxLength = 64
        Me.txtN_EVALUATOR1.Name = "txtN_EVALUATOR1"
        Me.txtN_EVALUATOR1.Size = New System.Drawing.Size(168, 21)
        Me.txtN_EVALUATOR1.TabIndex = 31
        '
        'txtN_EVALUATOR4
        '
        Me.txtN_EVALUATOR4.BackColor = System.Drawing.Color.White
        Me.txtN_EVALUATOR4.DefaultNumber = 0
        Me.txtN_EVALUATOR4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EVALUATOR4.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EVALUATOR4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EVALUATOR4.Location = New System.Drawing.Point(422, 571)
        Me.txtN_EVALUATOR4.MandatoryErrorText = Nothing
        Me.txtN_EVALUATOR4.MaxLength = 64
        Me.txtN_EVALUATOR4.Name = "txtN_EVALUATOR4"
        Me.txtN_EVALUATOR4.Size = New System.Drawing.Size(166, 21)
        Me.txtN_EVALUATOR4.TabIndex = 34
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.Label167)
        Me.TabPage6.Controls.Add(Me.txtN_MIN_NAPOMENA)
        Me.TabPage6.Controls.Add(Me.Label67)
        Me.TabPage6.Controls.Add(Me.cboN_MIN_04)
        Me.TabPage6.Controls.Add(Me.Label68)
        Me.TabPage6.Controls.Add(Me.cboN_MIN_03)
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.cboN_MIN_02)
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.Controls.Add(Me.cboN_MIN_01)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(593, 598)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Minimalni Uvjeti"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(6, 125)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(52, 13)
        Me.Label167.TabIndex = 162
        Me.Label167.Text = "Mišljenje:"
        '
        'txtN_MIN_NAPOMENA
        '
        Me.txtN_MIN_NAPOMENA.DefaultNumber = 0
        Me.txtN_MIN_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_MIN_NAPOMENA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtN_MIN_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_MIN_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_MIN_NAPOMENA.Location = New System.Drawing.Point(9, 141)
        Me.txtN_MIN_NAPOMENA.MandatoryErrorText = Nothing
        Me.txtN_MIN_NAPOMENA.MaxLength = 4000
        Me.txtN_MIN_NAPOMENA.Multiline = True
        Me.txtN_MIN_NAPOMENA.Name = "txtN_MIN_NAPOMENA"
        Me.txtN_MIN_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtN_MIN_NAPOMENA.Size = New System.Drawing.Size(578, 451)
        Me.txtN_MIN_NAPOMENA.TabIndex = 84
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label67.Location = New System.Drawing.Point(6, 90)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(80, 13)
        Me.Label67.TabIndex = 83
        Me.Label67.Text = "PROLAZNOST"
        '
        'cboN_MIN_04
        '
        Me.cboN_MIN_04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_MIN_04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboN_MIN_04.FormattingEnabled = True
        Me.cboN_MIN_04.Items.AddRange(New Object() {"NE", "DA", "N/A", "*"})
        Me.cboN_MIN_04.Location = New System.Drawing.Point(466, 87)
        Me.cboN_MIN_04.Name = "cboN_MIN_04"
        Me.cboN_MIN_04.Size = New System.Drawing.Size(121, 21)
        Me.cboN_MIN_04.TabIndex = 79
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 63)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(235, 13)
        Me.Label68.TabIndex = 82
        Me.Label68.Text = "3. Kompletna dodatna obavezna dokumentacija"
        '
        'cboN_MIN_03
        '
        Me.cboN_MIN_03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_MIN_03.FormattingEnabled = True
        Me.cboN_MIN_03.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_MIN_03.Location = New System.Drawing.Point(466, 60)
        Me.cboN_MIN_03.Name = "cboN_MIN_03"
        Me.cboN_MIN_03.Size = New System.Drawing.Size(121, 21)
        Me.cboN_MIN_03.TabIndex = 78
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(6, 36)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(91, 13)
        Me.Label69.TabIndex = 81
        Me.Label69.Text = "2. Vlastito učešće"
        '
        'cboN_MIN_02
        '
        Me.cboN_MIN_02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_MIN_02.FormattingEnabled = True
        Me.cboN_MIN_02.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_MIN_02.Location = New System.Drawing.Point(466, 33)
        Me.cboN_MIN_02.Name = "cboN_MIN_02"
        Me.cboN_MIN_02.Size = New System.Drawing.Size(121, 21)
        Me.cboN_MIN_02.TabIndex = 77
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 9)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(317, 13)
        Me.Label70.TabIndex = 80
        Me.Label70.Text = "1. Usklađenost sa temom/programskom aktivnošću/temom LOT-a"
        '
        'cboN_MIN_01
        '
        Me.cboN_MIN_01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboN_MIN_01.FormattingEnabled = True
        Me.cboN_MIN_01.Items.AddRange(New Object() {"N/A", "DA", "NE", "*"})
        Me.cboN_MIN_01.Location = New System.Drawing.Point(466, 6)
        Me.cboN_MIN_01.Name = "cboN_MIN_01"
        Me.cboN_MIN_01.Size = New System.Drawing.Size(121, 21)
        Me.cboN_MIN_01.TabIndex = 76
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.TabControlEvaluacije)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(593, 598)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Individualne Evaluacije"
        '
        'TabControlEvaluacije
        '
        Me.TabControlEvaluacije.Controls.Add(Me.TabPageEv1)
        Me.TabControlEvaluacije.Controls.Add(Me.TabPageEv2)
        Me.TabControlEvaluacije.Controls.Add(Me.TabPageEv3)
        Me.TabControlEvaluacije.Controls.Add(Me.TabPageEv4)
        Me.TabControlEvaluacije.Controls.Add(Me.TabPageEv5)
        Me.TabControlEvaluacije.Controls.Add(Me.TabPageEv6)
        Me.TabControlEvaluacije.Controls.Add(Me.TabPageEv7)
        Me.TabControlEvaluacije.Controls.Add(Me.TabPageEvNapomena)
        Me.TabControlEvaluacije.Location = New System.Drawing.Point(6, 6)
        Me.TabControlEvaluacije.Name = "TabControlEvaluacije"
        Me.TabControlEvaluacije.SelectedIndex = 0
        Me.TabControlEvaluacije.Size = New System.Drawing.Size(581, 586)
        Me.TabControlEvaluacije.TabIndex = 0
        '
        'TabPageEv1
        '
        Me.TabPageEv1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_IME)
        Me.TabPageEv1.Controls.Add(Me.Label168)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_NAPOMENA)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_BODOVI)
        Me.TabPageEv1.Controls.Add(Me.Label92)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_05BODOVI)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_05PROS)
        Me.TabPageEv1.Controls.Add(Me.Label88)
        Me.TabPageEv1.Controls.Add(Me.Label89)
        Me.TabPageEv1.Controls.Add(Me.Label90)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_05C)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_05B)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_05A)
        Me.TabPageEv1.Controls.Add(Me.Label91)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_05MAX)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_04BODOVI)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_04PROS)
        Me.TabPageEv1.Controls.Add(Me.Label85)
        Me.TabPageEv1.Controls.Add(Me.Label86)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_04B)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_04A)
        Me.TabPageEv1.Controls.Add(Me.Label87)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_04MAX)
        Me.TabPageEv1.Controls.Add(Me.Label84)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_03E)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_03BODOVI)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_03PROS)
        Me.TabPageEv1.Controls.Add(Me.Label79)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_03D)
        Me.TabPageEv1.Controls.Add(Me.Label80)
        Me.TabPageEv1.Controls.Add(Me.Label81)
        Me.TabPageEv1.Controls.Add(Me.Label82)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_03C)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_03B)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_03A)
        Me.TabPageEv1.Controls.Add(Me.Label83)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_03MAX)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_02BODOVI)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_02PROS)
        Me.TabPageEv1.Controls.Add(Me.Label76)
        Me.TabPageEv1.Controls.Add(Me.Label77)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_02B)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_02A)
        Me.TabPageEv1.Controls.Add(Me.Label78)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_02MAX)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_01BODOVI)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_01PROS)
        Me.TabPageEv1.Controls.Add(Me.Label75)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_01D)
        Me.TabPageEv1.Controls.Add(Me.Label72)
        Me.TabPageEv1.Controls.Add(Me.Label73)
        Me.TabPageEv1.Controls.Add(Me.Label74)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_01C)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_01B)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_01A)
        Me.TabPageEv1.Controls.Add(Me.Label71)
        Me.TabPageEv1.Controls.Add(Me.txtN_EV1_01MAX)
        Me.TabPageEv1.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEv1.Name = "TabPageEv1"
        Me.TabPageEv1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEv1.Size = New System.Drawing.Size(573, 560)
        Me.TabPageEv1.TabIndex = 0
        Me.TabPageEv1.Text = "Evaluator 1"
        '
        'txtN_EV1_IME
        '
        Me.txtN_EV1_IME.BackColor = System.Drawing.Color.White
        Me.txtN_EV1_IME.DefaultNumber = 0
        Me.txtN_EV1_IME.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_IME.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV1_IME.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_IME.Location = New System.Drawing.Point(95, 485)
        Me.txtN_EV1_IME.MandatoryErrorText = Nothing
        Me.txtN_EV1_IME.MaxLength = 64
        Me.txtN_EV1_IME.Name = "txtN_EV1_IME"
        Me.txtN_EV1_IME.Size = New System.Drawing.Size(218, 21)
        Me.txtN_EV1_IME.TabIndex = 63
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label168.Location = New System.Drawing.Point(6, 488)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(86, 13)
        Me.Label168.TabIndex = 70
        Me.Label168.Text = "EVALUATOR 1:"
        '
        'txtN_EV1_NAPOMENA
        '
        Me.txtN_EV1_NAPOMENA.DefaultNumber = 0
        Me.txtN_EV1_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV1_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_NAPOMENA.Location = New System.Drawing.Point(9, 512)
        Me.txtN_EV1_NAPOMENA.MandatoryErrorText = Nothing
        Me.txtN_EV1_NAPOMENA.MaxLength = 4000
        Me.txtN_EV1_NAPOMENA.Multiline = True
        Me.txtN_EV1_NAPOMENA.Name = "txtN_EV1_NAPOMENA"
        Me.txtN_EV1_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtN_EV1_NAPOMENA.Size = New System.Drawing.Size(558, 45)
        Me.txtN_EV1_NAPOMENA.TabIndex = 64
        '
        'txtN_EV1_BODOVI
        '
        Me.txtN_EV1_BODOVI.Decimals = 2
        Me.txtN_EV1_BODOVI.DefaultNumber = 0
        Me.txtN_EV1_BODOVI.Enabled = False
        Me.txtN_EV1_BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_BODOVI.Location = New System.Drawing.Point(505, 485)
        Me.txtN_EV1_BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV1_BODOVI.MaxLength = 64
        Me.txtN_EV1_BODOVI.Name = "txtN_EV1_BODOVI"
        Me.txtN_EV1_BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_BODOVI.TabIndex = 68
        Me.txtN_EV1_BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label92.Location = New System.Drawing.Point(363, 488)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(136, 13)
        Me.Label92.TabIndex = 67
        Me.Label92.Text = "UKUPAN BROJ BODOVA:"
        '
        'txtN_EV1_05BODOVI
        '
        Me.txtN_EV1_05BODOVI.Decimals = 2
        Me.txtN_EV1_05BODOVI.DefaultNumber = 0
        Me.txtN_EV1_05BODOVI.Enabled = False
        Me.txtN_EV1_05BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_05BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_05BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_05BODOVI.Location = New System.Drawing.Point(505, 393)
        Me.txtN_EV1_05BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV1_05BODOVI.MaxLength = 64
        Me.txtN_EV1_05BODOVI.Name = "txtN_EV1_05BODOVI"
        Me.txtN_EV1_05BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_05BODOVI.TabIndex = 66
        Me.txtN_EV1_05BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_05PROS
        '
        Me.txtN_EV1_05PROS.Decimals = 2
        Me.txtN_EV1_05PROS.DefaultNumber = 0
        Me.txtN_EV1_05PROS.Enabled = False
        Me.txtN_EV1_05PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_05PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_05PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_05PROS.Location = New System.Drawing.Point(437, 393)
        Me.txtN_EV1_05PROS.MandatoryErrorText = Nothing
        Me.txtN_EV1_05PROS.MaxLength = 64
        Me.txtN_EV1_05PROS.Name = "txtN_EV1_05PROS"
        Me.txtN_EV1_05PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_05PROS.TabIndex = 65
        Me.txtN_EV1_05PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label88.Location = New System.Drawing.Point(39, 460)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(233, 13)
        Me.Label88.TabIndex = 64
        Me.Label88.Text = "5.c Dokazi o zatvaranju finansijske konstrukcije"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label89.Location = New System.Drawing.Point(39, 439)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(335, 13)
        Me.Label89.TabIndex = 63
        Me.Label89.Text = "5.b Detaljna struktura troškova i dokaziva realna vrijednost projekta"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label90.Location = New System.Drawing.Point(39, 418)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(285, 13)
        Me.Label90.TabIndex = 59
        Me.Label90.Text = "5.a Dokazi o izvedivosti projekta – detaljan finansijski plan"
        '
        'txtN_EV1_05C
        '
        Me.txtN_EV1_05C.Decimals = 2
        Me.txtN_EV1_05C.DefaultNumber = 0
        Me.txtN_EV1_05C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_05C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_05C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_05C.Location = New System.Drawing.Point(437, 457)
        Me.txtN_EV1_05C.MandatoryErrorText = Nothing
        Me.txtN_EV1_05C.MaxLength = 64
        Me.txtN_EV1_05C.Name = "txtN_EV1_05C"
        Me.txtN_EV1_05C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_05C.TabIndex = 62
        Me.txtN_EV1_05C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_05B
        '
        Me.txtN_EV1_05B.Decimals = 2
        Me.txtN_EV1_05B.DefaultNumber = 0
        Me.txtN_EV1_05B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_05B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_05B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_05B.Location = New System.Drawing.Point(437, 436)
        Me.txtN_EV1_05B.MandatoryErrorText = Nothing
        Me.txtN_EV1_05B.MaxLength = 64
        Me.txtN_EV1_05B.Name = "txtN_EV1_05B"
        Me.txtN_EV1_05B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_05B.TabIndex = 61
        Me.txtN_EV1_05B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_05A
        '
        Me.txtN_EV1_05A.Decimals = 2
        Me.txtN_EV1_05A.DefaultNumber = 0
        Me.txtN_EV1_05A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_05A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_05A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_05A.Location = New System.Drawing.Point(437, 415)
        Me.txtN_EV1_05A.MandatoryErrorText = Nothing
        Me.txtN_EV1_05A.MaxLength = 64
        Me.txtN_EV1_05A.Name = "txtN_EV1_05A"
        Me.txtN_EV1_05A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_05A.TabIndex = 60
        Me.txtN_EV1_05A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label91.Location = New System.Drawing.Point(6, 396)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(176, 13)
        Me.Label91.TabIndex = 57
        Me.Label91.Text = "5. Finansijska ocjena projekta"
        '
        'txtN_EV1_05MAX
        '
        Me.txtN_EV1_05MAX.Decimals = 2
        Me.txtN_EV1_05MAX.DefaultNumber = 0
        Me.txtN_EV1_05MAX.Enabled = False
    End Sub

End Class
