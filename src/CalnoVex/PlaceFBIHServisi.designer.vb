Partial Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlaceFBIHServisi))
        Me.lblWhite = New System.Windows.Forms.Label
        Me.lblTip = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.gb0 = New System.Windows.Forms.GroupBox
        Me.rb4 = New System.Windows.Forms.RadioButton
        Me.rb3 = New System.Windows.Forms.RadioButton
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.gb1 = New System.Windows.Forms.GroupBox
        Me.LV = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.gb2 = New System.Windows.Forms.GroupBox
        Me.rbDod2 = New System.Windows.Forms.RadioButton
        Me.rbDod1 = New System.Windows.Forms.RadioButton
        Me.lblDodIznos = New System.Windows.Forms.Label
        Me.lblDodNaziv = New System.Windows.Forms.Label
        Me.gb3 = New System.Windows.Forms.GroupBox
        Me.cmdModify = New System.Windows.Forms.Button
        Me.LVKonta = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.gb4 = New System.Windows.Forms.GroupBox
        Me.cbObrisiPrethodno = New System.Windows.Forms.CheckBox
        Me.lblDoDat = New System.Windows.Forms.Label
        Me.lblOdDat = New System.Windows.Forms.Label
        Me.lblDatum = New System.Windows.Forms.Label
        Me.lblMjesto = New System.Windows.Forms.Label
        Me.LVPlace = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.cbAnaliticki = New System.Windows.Forms.CheckBox
        Me.txtDoDat = New CalnoVex.ELTextVS8
        Me.txtOdDat = New CalnoVex.ELTextVS8
        Me.txtDatum = New CalnoVex.ELTextVS8
        Me.txtMjesto = New CalnoVex.ELTextVS8
        Me.cboKonto = New CalnoVex.ELComboVS8
        Me.txtDodIznos = New CalnoVex.ELTextVS8
        Me.txtDodNaziv = New CalnoVex.ELTextVS8
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb0.SuspendLayout()
        Me.gb1.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.gb4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblWhite
        '
        Me.lblWhite.BackColor = System.Drawing.Color.White
        Me.lblWhite.Location = New System.Drawing.Point(-6, -6)
        Me.lblWhite.Name = "lblWhite"
        Me.lblWhite.Size = New System.Drawing.Size(478, 64)
        Me.lblWhite.TabIndex = 0
        '
        'lblTip
        '
        Me.lblTip.BackColor = System.Drawing.Color.White
        Me.lblTip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTip.Location = New System.Drawing.Point(12, 9)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(381, 40)
        Me.lblTip.TabIndex = 1
        Me.lblTip.Text = "lblTip"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(402, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'gb0
        '
        Me.gb0.Controls.Add(Me.rb4)
        Me.gb0.Controls.Add(Me.rb3)
        Me.gb0.Controls.Add(Me.rb2)
        Me.gb0.Controls.Add(Me.rb1)
        Me.gb0.Location = New System.Drawing.Point(12, 70)
        Me.gb0.Name = "gb0"
        Me.gb0.Size = New System.Drawing.Size(440, 250)
        Me.gb0.TabIndex = 20
        Me.gb0.TabStop = False
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(84, 160)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(41, 17)
        Me.rb4.TabIndex = 3
        Me.rb4.Text = "rb4"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(84, 126)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(41, 17)
        Me.rb3.TabIndex = 2
        Me.rb3.Text = "rb3"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(84, 93)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(41, 17)
        Me.rb2.TabIndex = 1
        Me.rb2.Text = "rb2"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Checked = True
        Me.rb1.Location = New System.Drawing.Point(84, 60)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(41, 17)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "rb1"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 330)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdNext.Location = New System.Drawing.Point(366, 330)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(86, 26)
        Me.cmdNext.TabIndex = 22
        Me.cmdNext.Text = "next"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdBack
        '
        Me.cmdBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBack.Location = New System.Drawing.Point(274, 330)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(86, 26)
        Me.cmdBack.TabIndex = 23
        Me.cmdBack.Text = "back"
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.LV)
        Me.gb1.Location = New System.Drawing.Point(528, 12)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(440, 250)
        Me.gb1.TabIndex = 24
        Me.gb1.TabStop = False
        Me.gb1.Visible = False
        '
        'LV
        '
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(6, 20)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(428, 224)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 380
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.rbDod2)
        Me.gb2.Controls.Add(Me.rbDod1)
        Me.gb2.Controls.Add(Me.lblDodIznos)
        Me.gb2.Controls.Add(Me.lblDodNaziv)
        Me.gb2.Controls.Add(Me.txtDodIznos)
        Me.gb2.Controls.Add(Me.txtDodNaziv)
        Me.gb2.Location = New System.Drawing.Point(1000, 20)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(440, 250)
        Me.gb2.TabIndex = 25
        Me.gb2.TabStop = False
        Me.gb2.Visible = False
        '
        'rbDod2
        '
        Me.rbDod2.AutoSize = True
        Me.rbDod2.Location = New System.Drawing.Point(139, 69)
        Me.rbDod2.Name = "rbDod2"
        Me.rbDod2.Size = New System.Drawing.Size(60, 17)
        Me.rbDod2.TabIndex = 9
        Me.rbDod2.Text = "rbDod2"
        Me.rbDod2.UseVisualStyleBackColor = True
        '
        'rbDod1
        '
        Me.rbDod1.AutoSize = True
        Me.rbDod1.Checked = True
        Me.rbDod1.Location = New System.Drawing.Point(139, 46)
        Me.rbDod1.Name = "rbDod1"
        Me.rbDod1.Size = New System.Drawing.Size(60, 17)
        Me.rbDod1.TabIndex = 8
        Me.rbDod1.TabStop = True
        Me.rbDod1.Text = "rbDod1"
        Me.rbDod1.UseVisualStyleBackColor = True
        '
        'lblDodIznos
        '
        Me.lblDodIznos.AutoSize = True
        Me.lblDodIznos.Location = New System.Drawing.Point(15, 162)
        Me.lblDodIznos.Name = "lblDodIznos"
        Me.lblDodIznos.Size = New System.Drawing.Size(62, 13)
        Me.lblDodIznos.TabIndex = 7
        Me.lblDodIznos.Text = "lblDodIznos"
        '
        'lblDodNaziv
        '
        Me.lblDodNaziv.AutoSize = True
        Me.lblDodNaziv.Location = New System.Drawing.Point(15, 135)
        Me.lblDodNaziv.Name = "lblDodNaziv"
        Me.lblDodNaziv.Size = New System.Drawing.Size(62, 13)
        Me.lblDodNaziv.TabIndex = 6
        Me.lblDodNaziv.Text = "lblDodNaziv"
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.cbAnaliticki)
        Me.gb3.Controls.Add(Me.cboKonto)
        Me.gb3.Controls.Add(Me.cmdModify)
        Me.gb3.Controls.Add(Me.LVKonta)
        Me.gb3.Location = New System.Drawing.Point(1000, 0)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(440, 250)
        Me.gb3.TabIndex = 26
        Me.gb3.TabStop = False
        Me.gb3.Visible = False
        '
        'cmdModify
        '
        Me.cmdModify.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdModify.Location = New System.Drawing.Point(348, 222)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 22)
        Me.cmdModify.TabIndex = 23
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'LVKonta
        '
        Me.LVKonta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LVKonta.FullRowSelect = True
        Me.LVKonta.GridLines = True
        Me.LVKonta.HideSelection = False
        Me.LVKonta.Location = New System.Drawing.Point(6, 13)
        Me.LVKonta.MultiSelect = False
        Me.LVKonta.Name = "LVKonta"
        Me.LVKonta.Size = New System.Drawing.Size(428, 203)
        Me.LVKonta.TabIndex = 4
        Me.LVKonta.UseCompatibleStateImageBehavior = False
        Me.LVKonta.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 220
        '
        'gb4
        '
        Me.gb4.Controls.Add(Me.cbObrisiPrethodno)
        Me.gb4.Controls.Add(Me.lblDoDat)
        Me.gb4.Controls.Add(Me.lblOdDat)
        Me.gb4.Controls.Add(Me.lblDatum)
        Me.gb4.Controls.Add(Me.lblMjesto)
        Me.gb4.Controls.Add(Me.txtDoDat)
        Me.gb4.Controls.Add(Me.txtOdDat)
        Me.gb4.Controls.Add(Me.txtDatum)
        Me.gb4.Controls.Add(Me.txtMjesto)
        Me.gb4.Controls.Add(Me.LVPlace)
        Me.gb4.Location = New System.Drawing.Point(1000, 0)
        Me.gb4.Name = "gb4"
        Me.gb4.Size = New System.Drawing.Size(440, 250)
        Me.gb4.TabIndex = 27
        Me.gb4.TabStop = False
        Me.gb4.Visible = False
        '
        'cbObrisiPrethodno
        '
        Me.cbObrisiPrethodno.AutoSize = True
        Me.cbObrisiPrethodno.Checked = True
        Me.cbObrisiPrethodno.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbObrisiPrethodno.Location = New System.Drawing.Point(188, 225)
        Me.cbObrisiPrethodno.Name = "cbObrisiPrethodno"
        Me.cbObrisiPrethodno.Size = New System.Drawing.Size(114, 17)
        Me.cbObrisiPrethodno.TabIndex = 13
        Me.cbObrisiPrethodno.Text = "cbObrisiPrethodno"
        Me.cbObrisiPrethodno.UseVisualStyleBackColor = True
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(62, 200)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 12
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(62, 173)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 11
        Me.lblOdDat.Text = "lblOdDat"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(62, 146)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 10
        Me.lblDatum.Text = "lblDatum"
        '
        'lblMjesto
        '
        Me.lblMjesto.AutoSize = True
        Me.lblMjesto.Location = New System.Drawing.Point(62, 119)
        Me.lblMjesto.Name = "lblMjesto"
        Me.lblMjesto.Size = New System.Drawing.Size(49, 13)
        Me.lblMjesto.TabIndex = 9
        Me.lblMjesto.Text = "lblMjesto"
        '
        'LVPlace
        '
        Me.LVPlace.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LVPlace.FullRowSelect = True
        Me.LVPlace.GridLines = True
        Me.LVPlace.HideSelection = False
        Me.LVPlace.Location = New System.Drawing.Point(6, 20)
        Me.LVPlace.MultiSelect = False
        Me.LVPlace.Name = "LVPlace"
        Me.LVPlace.Size = New System.Drawing.Size(428, 86)
        Me.LVPlace.TabIndex = 4
        Me.LVPlace.UseCompatibleStateImageBehavior = False
        Me.LVPlace.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 120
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
        Me.ColumnHeader10.Width = 80
        '
        'cbAnaliticki
        '
        Me.cbAnaliticki.AutoSize = True
        Me.cbAnaliticki.Location = New System.Drawing.Point(7, 223)
        Me.cbAnaliticki.Name = "cbAnaliticki"
        Me.cbAnaliticki.Size = New System.Drawing.Size(67, 17)
        Me.cbAnaliticki.TabIndex = 25
        Me.cbAnaliticki.Text = "Analitički"
        Me.cbAnaliticki.UseVisualStyleBackColor = True
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(188, 197)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 64
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(167, 21)
        Me.txtDoDat.TabIndex = 8
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(188, 170)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 64
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(167, 21)
        Me.txtOdDat.TabIndex = 7
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(188, 143)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 64
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(167, 21)
        Me.txtDatum.TabIndex = 6
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMjesto
        '
        Me.txtMjesto.DefaultNumber = 0
        Me.txtMjesto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtMjesto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtMjesto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtMjesto.Location = New System.Drawing.Point(188, 116)
        Me.txtMjesto.MandatoryErrorText = Nothing
        Me.txtMjesto.MaxLength = 64
        Me.txtMjesto.Name = "txtMjesto"
        Me.txtMjesto.Size = New System.Drawing.Size(167, 21)
        Me.txtMjesto.TabIndex = 5
        '
        'cboKonto
        '
        Me.cboKonto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKonto.FormattingEnabled = True
        Me.cboKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKonto.Location = New System.Drawing.Point(6, 222)
        Me.cboKonto.Name = "cboKonto"
        Me.cboKonto.Size = New System.Drawing.Size(336, 21)
        Me.cboKonto.TabIndex = 24
        Me.cboKonto.Visible = False
        '
        'txtDodIznos
        '
        Me.txtDodIznos.Decimals = 2
        Me.txtDodIznos.DefaultNumber = 0
        Me.txtDodIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDodIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtDodIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDodIznos.Location = New System.Drawing.Point(139, 159)
        Me.txtDodIznos.MandatoryErrorText = Nothing
        Me.txtDodIznos.MaxLength = 64
        Me.txtDodIznos.Name = "txtDodIznos"
        Me.txtDodIznos.Size = New System.Drawing.Size(133, 21)
        Me.txtDodIznos.TabIndex = 5
        Me.txtDodIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDodNaziv
        '
        Me.txtDodNaziv.DefaultNumber = 0
        Me.txtDodNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDodNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDodNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDodNaziv.Location = New System.Drawing.Point(139, 132)
        Me.txtDodNaziv.MandatoryErrorText = Nothing
        Me.txtDodNaziv.MaxLength = 64
        Me.txtDodNaziv.Name = "txtDodNaziv"
        Me.txtDodNaziv.Size = New System.Drawing.Size(282, 21)
        Me.txtDodNaziv.TabIndex = 4
        '
        'PlaceFBIHServisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 365)
        Me.Controls.Add(Me.gb4)
        Me.Controls.Add(Me.gb3)
        Me.Controls.Add(Me.gb2)
        Me.Controls.Add(Me.gb1)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.gb0)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.lblWhite)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlaceFBIHServisi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PlaceFBIHServisi"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb0.ResumeLayout(False)
        Me.gb0.PerformLayout()
        Me.gb1.ResumeLayout(False)
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        Me.gb3.ResumeLayout(False)
        Me.gb3.PerformLayout()
        Me.gb4.ResumeLayout(False)
        Me.gb4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWhite As System.Windows.Forms.Label
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents gb0 As System.Windows.Forms.GroupBox
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents gb3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDodNaziv As CalnoVex.ELTextVS8
    Friend WithEvents rbDod2 As System.Windows.Forms.RadioButton

End Class
