Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        TabPageEv4.Controls.Add(Me.Label156)
        TabPageEv4.Controls.Add(Me.Label157)
        TabPageEv4.Controls.Add(Me.txtN_EV4_01C)
        TabPageEv4.Controls.Add(Me.txtN_EV4_01B)
        TabPageEv4.Controls.Add(Me.txtN_EV4_01A)
        TabPageEv4.Controls.Add(Me.Label158)
        TabPageEv4.Controls.Add(Me.txtN_EV4_01MAX)
        TabPageEv4.Location = New System.Drawing.Point(4, 22)
        TabPageEv4.Name = "TabPageEv4"
        TabPageEv4.Padding = New System.Windows.Forms.Padding(3)
        TabPageEv4.Size = New System.Drawing.Size(573, 560)
        TabPageEv4.TabIndex = 3
        TabPageEv4.Text = "Evaluator 4"
        '
        'txtN_EV4_IME
        '
        txtN_EV4_IME.BackColor = System.Drawing.Color.White
        txtN_EV4_IME.DefaultNumber = 0.0R
        txtN_EV4_IME.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_IME.InputDataType = ELTextVS8.TipPodataka.Tekst
        txtN_EV4_IME.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_IME.Location = New System.Drawing.Point(95, 483)
        txtN_EV4_IME.MandatoryErrorText = Nothing
        txtN_EV4_IME.MaxLength = 64
        txtN_EV4_IME.Name = "txtN_EV4_IME"
        txtN_EV4_IME.Size = New System.Drawing.Size(218, 21)
        txtN_EV4_IME.TabIndex = 173
        '
        'Label171
        '
        Label171.AutoSize = True
        Label171.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label171.Location = New System.Drawing.Point(6, 486)
        Label171.Name = "Label171"
        Label171.Size = New System.Drawing.Size(86, 13)
        Label171.TabIndex = 180
        Label171.Text = "EVALUATOR 4:"
        '
        'txtN_EV4_NAPOMENA
        '
        txtN_EV4_NAPOMENA.DefaultNumber = 0.0R
        txtN_EV4_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        txtN_EV4_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_NAPOMENA.Location = New System.Drawing.Point(9, 510)
        txtN_EV4_NAPOMENA.MandatoryErrorText = Nothing
        txtN_EV4_NAPOMENA.MaxLength = 4000
        txtN_EV4_NAPOMENA.Multiline = True
        txtN_EV4_NAPOMENA.Name = "txtN_EV4_NAPOMENA"
        txtN_EV4_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        txtN_EV4_NAPOMENA.Size = New System.Drawing.Size(558, 45)
        txtN_EV4_NAPOMENA.TabIndex = 174
        '
        'txtN_EV4_BODOVI
        '
        txtN_EV4_BODOVI.Decimals = 2
        txtN_EV4_BODOVI.DefaultNumber = 0.0R
        txtN_EV4_BODOVI.Enabled = False
        txtN_EV4_BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_BODOVI.Location = New System.Drawing.Point(505, 483)
        txtN_EV4_BODOVI.MandatoryErrorText = Nothing
        txtN_EV4_BODOVI.MaxLength = 64
        txtN_EV4_BODOVI.Name = "txtN_EV4_BODOVI"
        txtN_EV4_BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_BODOVI.TabIndex = 178
        txtN_EV4_BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label137
        '
        Label137.AutoSize = True
        Label137.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label137.Location = New System.Drawing.Point(363, 486)
        Label137.Name = "Label137"
        Label137.Size = New System.Drawing.Size(136, 13)
        Label137.TabIndex = 177
        Label137.Text = "UKUPAN BROJ BODOVA:"
        '
        'txtN_EV4_05BODOVI
        '
        txtN_EV4_05BODOVI.Decimals = 2
        txtN_EV4_05BODOVI.DefaultNumber = 0.0R
        txtN_EV4_05BODOVI.Enabled = False
        txtN_EV4_05BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_05BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_05BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_05BODOVI.Location = New System.Drawing.Point(505, 391)
        txtN_EV4_05BODOVI.MandatoryErrorText = Nothing
        txtN_EV4_05BODOVI.MaxLength = 64
        txtN_EV4_05BODOVI.Name = "txtN_EV4_05BODOVI"
        txtN_EV4_05BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_05BODOVI.TabIndex = 176
        txtN_EV4_05BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_05PROS
        '
        txtN_EV4_05PROS.Decimals = 2
        txtN_EV4_05PROS.DefaultNumber = 0.0R
        txtN_EV4_05PROS.Enabled = False
        txtN_EV4_05PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_05PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_05PROS.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_05PROS.Location = New System.Drawing.Point(437, 391)
        txtN_EV4_05PROS.MandatoryErrorText = Nothing
        txtN_EV4_05PROS.MaxLength = 64
        txtN_EV4_05PROS.Name = "txtN_EV4_05PROS"
        txtN_EV4_05PROS.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_05PROS.TabIndex = 175
        txtN_EV4_05PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label138
        '
        Label138.AutoSize = True
        Label138.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label138.Location = New System.Drawing.Point(39, 458)
        Label138.Name = "Label138"
        Label138.Size = New System.Drawing.Size(233, 13)
        Label138.TabIndex = 174
        Label138.Text = "5.c Dokazi o zatvaranju finansijske konstrukcije"
        '
        'Label139
        '
        Label139.AutoSize = True
        Label139.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label139.Location = New System.Drawing.Point(39, 437)
        Label139.Name = "Label139"
        Label139.Size = New System.Drawing.Size(335, 13)
        Label139.TabIndex = 173
        Label139.Text = "5.b Detaljna struktura troškova i dokaziva realna vrijednost projekta"
        '
        'Label140
        '
        Label140.AutoSize = True
        Label140.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label140.Location = New System.Drawing.Point(39, 416)
        Label140.Name = "Label140"
        Label140.Size = New System.Drawing.Size(285, 13)
        Label140.TabIndex = 169
        Label140.Text = "5.a Dokazi o izvedivosti projekta – detaljan finansijski plan"
        '
        'txtN_EV4_05C
        '
        txtN_EV4_05C.Decimals = 2
        txtN_EV4_05C.DefaultNumber = 0.0R
        txtN_EV4_05C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_05C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_05C.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_05C.Location = New System.Drawing.Point(437, 455)
        txtN_EV4_05C.MandatoryErrorText = Nothing
        txtN_EV4_05C.MaxLength = 64
        txtN_EV4_05C.Name = "txtN_EV4_05C"
        txtN_EV4_05C.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_05C.TabIndex = 172
        txtN_EV4_05C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_05B
        '
        txtN_EV4_05B.Decimals = 2
        txtN_EV4_05B.DefaultNumber = 0.0R
        txtN_EV4_05B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_05B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_05B.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_05B.Location = New System.Drawing.Point(437, 434)
        txtN_EV4_05B.MandatoryErrorText = Nothing
        txtN_EV4_05B.MaxLength = 64
        txtN_EV4_05B.Name = "txtN_EV4_05B"
        txtN_EV4_05B.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_05B.TabIndex = 171
        txtN_EV4_05B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_05A
        '
        txtN_EV4_05A.Decimals = 2
        txtN_EV4_05A.DefaultNumber = 0.0R
        txtN_EV4_05A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_05A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_05A.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_05A.Location = New System.Drawing.Point(437, 413)
        txtN_EV4_05A.MandatoryErrorText = Nothing
        txtN_EV4_05A.MaxLength = 64
        txtN_EV4_05A.Name = "txtN_EV4_05A"
        txtN_EV4_05A.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_05A.TabIndex = 170
        txtN_EV4_05A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label141
        '
        Label141.AutoSize = True
        Label141.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label141.Location = New System.Drawing.Point(6, 394)
        Label141.Name = "Label141"
        Label141.Size = New System.Drawing.Size(176, 13)
        Label141.TabIndex = 167
        Label141.Text = "5. Finansijska ocjena projekta"
        '
        'txtN_EV4_05MAX
        '
        txtN_EV4_05MAX.Decimals = 2
        txtN_EV4_05MAX.DefaultNumber = 0.0R
        txtN_EV4_05MAX.Enabled = False
        txtN_EV4_05MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_05MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_05MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_05MAX.Location = New System.Drawing.Point(369, 391)
        txtN_EV4_05MAX.MandatoryErrorText = Nothing
        txtN_EV4_05MAX.MaxLength = 64
        txtN_EV4_05MAX.Name = "txtN_EV4_05MAX"
        txtN_EV4_05MAX.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_05MAX.TabIndex = 168
        txtN_EV4_05MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_04BODOVI
        '
        txtN_EV4_04BODOVI.Decimals = 2
        txtN_EV4_04BODOVI.DefaultNumber = 0.0R
        txtN_EV4_04BODOVI.Enabled = False
        txtN_EV4_04BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_04BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_04BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_04BODOVI.Location = New System.Drawing.Point(505, 320)
        txtN_EV4_04BODOVI.MandatoryErrorText = Nothing
        txtN_EV4_04BODOVI.MaxLength = 64
        txtN_EV4_04BODOVI.Name = "txtN_EV4_04BODOVI"
        txtN_EV4_04BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_04BODOVI.TabIndex = 166
        txtN_EV4_04BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_04PROS
        '
        txtN_EV4_04PROS.Decimals = 2
        txtN_EV4_04PROS.DefaultNumber = 0.0R
        txtN_EV4_04PROS.Enabled = False
        txtN_EV4_04PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_04PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_04PROS.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_04PROS.Location = New System.Drawing.Point(437, 320)
        txtN_EV4_04PROS.MandatoryErrorText = Nothing
        txtN_EV4_04PROS.MaxLength = 64
        txtN_EV4_04PROS.Name = "txtN_EV4_04PROS"
        txtN_EV4_04PROS.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_04PROS.TabIndex = 165
        txtN_EV4_04PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label142
        '
        Label142.AutoSize = True
        Label142.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label142.Location = New System.Drawing.Point(39, 366)
        Label142.Name = "Label142"
        Label142.Size = New System.Drawing.Size(394, 13)
        Label142.TabIndex = 164
        Label142.Text = "4.b Poboljšanje sanitarno – okolišnih uvjeta područja doprinos poboljšanju kvalit." &
    ""
        '
        'Label143
        '
        Label143.AutoSize = True
        Label143.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label143.Location = New System.Drawing.Point(39, 345)
        Label143.Name = "Label143"
        Label143.Size = New System.Drawing.Size(398, 13)
        Label143.TabIndex = 161
        Label143.Text = "4.a Zaštićena područja, zaštićene biljne i životinjske vrste, ekološki značajna p" &
    "od."
        '
        'txtN_EV4_04B
        '
        txtN_EV4_04B.Decimals = 2
        txtN_EV4_04B.DefaultNumber = 0.0R
        txtN_EV4_04B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_04B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_04B.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_04B.Location = New System.Drawing.Point(437, 363)
        txtN_EV4_04B.MandatoryErrorText = Nothing
        txtN_EV4_04B.MaxLength = 64
        txtN_EV4_04B.Name = "txtN_EV4_04B"
        txtN_EV4_04B.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_04B.TabIndex = 163
        txtN_EV4_04B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_04A
        '
        txtN_EV4_04A.Decimals = 2
        txtN_EV4_04A.DefaultNumber = 0.0R
        txtN_EV4_04A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_04A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_04A.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_04A.Location = New System.Drawing.Point(437, 342)
        txtN_EV4_04A.MandatoryErrorText = Nothing
        txtN_EV4_04A.MaxLength = 64
        txtN_EV4_04A.Name = "txtN_EV4_04A"
        txtN_EV4_04A.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_04A.TabIndex = 162
        txtN_EV4_04A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label144
        '
        Label144.AutoSize = True
        Label144.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label144.Location = New System.Drawing.Point(6, 323)
        Label144.Name = "Label144"
        Label144.Size = New System.Drawing.Size(329, 13)
        Label144.TabIndex = 159
        Label144.Text = "4. Socio-ekološki pokazatelji i stepen ugroženosti okoliša"
        '
        'txtN_EV4_04MAX
        '
        txtN_EV4_04MAX.Decimals = 2
        txtN_EV4_04MAX.DefaultNumber = 0.0R
        txtN_EV4_04MAX.Enabled = False
        txtN_EV4_04MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_04MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_04MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_04MAX.Location = New System.Drawing.Point(369, 320)
        txtN_EV4_04MAX.MandatoryErrorText = Nothing
        txtN_EV4_04MAX.MaxLength = 64
        txtN_EV4_04MAX.Name = "txtN_EV4_04MAX"
        txtN_EV4_04MAX.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_04MAX.TabIndex = 160
        txtN_EV4_04MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label145
        '
        Label145.AutoSize = True
        Label145.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label145.Location = New System.Drawing.Point(39, 296)
        Label145.Name = "Label145"
        Label145.Size = New System.Drawing.Size(341, 13)
        Label145.TabIndex = 158
        Label145.Text = "3.e Kvalitet ponuđene ideje, kvalitet ponuđenog tehnološkog rješenja"
        '
        'txtN_EV4_03E
        '
        txtN_EV4_03E.Decimals = 2
        txtN_EV4_03E.DefaultNumber = 0.0R
        txtN_EV4_03E.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_03E.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_03E.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_03E.Location = New System.Drawing.Point(437, 293)
        txtN_EV4_03E.MandatoryErrorText = Nothing
        txtN_EV4_03E.MaxLength = 64
        txtN_EV4_03E.Name = "txtN_EV4_03E"
        txtN_EV4_03E.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_03E.TabIndex = 157
        txtN_EV4_03E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_03BODOVI
        '
        txtN_EV4_03BODOVI.Decimals = 2
        txtN_EV4_03BODOVI.DefaultNumber = 0.0R
        txtN_EV4_03BODOVI.Enabled = False
        txtN_EV4_03BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_03BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_03BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_03BODOVI.Location = New System.Drawing.Point(505, 187)
        txtN_EV4_03BODOVI.MandatoryErrorText = Nothing
        txtN_EV4_03BODOVI.MaxLength = 64
        txtN_EV4_03BODOVI.Name = "txtN_EV4_03BODOVI"
        txtN_EV4_03BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_03BODOVI.TabIndex = 156
        txtN_EV4_03BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_03PROS
        '
        txtN_EV4_03PROS.Decimals = 2
        txtN_EV4_03PROS.DefaultNumber = 0.0R
        txtN_EV4_03PROS.Enabled = False
        txtN_EV4_03PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_03PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_03PROS.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_03PROS.Location = New System.Drawing.Point(437, 187)
        txtN_EV4_03PROS.MandatoryErrorText = Nothing
        txtN_EV4_03PROS.MaxLength = 64
        txtN_EV4_03PROS.Name = "txtN_EV4_03PROS"
        txtN_EV4_03PROS.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_03PROS.TabIndex = 155
        txtN_EV4_03PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label146
        '
        Label146.AutoSize = True
        Label146.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label146.Location = New System.Drawing.Point(39, 275)
        Label146.Name = "Label146"
        Label146.Size = New System.Drawing.Size(396, 13)
        Label146.TabIndex = 154
        Label146.Text = "3.d Ispunjenje međunarodnih obaveza/stepen prioriteta iz programa zaštite okol."
        '
        'txtN_EV4_03D
        '
        txtN_EV4_03D.Decimals = 2
        txtN_EV4_03D.DefaultNumber = 0.0R
        txtN_EV4_03D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_03D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_03D.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_03D.Location = New System.Drawing.Point(437, 272)
        txtN_EV4_03D.MandatoryErrorText = Nothing
        txtN_EV4_03D.MaxLength = 64
        txtN_EV4_03D.Name = "txtN_EV4_03D"
        txtN_EV4_03D.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_03D.TabIndex = 153
        txtN_EV4_03D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label147
        '
        Label147.AutoSize = True
        Label147.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label147.Location = New System.Drawing.Point(39, 254)
        Label147.Name = "Label147"
        Label147.Size = New System.Drawing.Size(366, 13)
        Label147.TabIndex = 152
        Label147.Text = "3.c Projekt je dio većeg okolišnog projekta sa dokazanim budućim razvojem"
        '
        'Label148
        '
        Label148.AutoSize = True
        Label148.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label148.Location = New System.Drawing.Point(39, 233)
        Label148.Name = "Label148"
        Label148.Size = New System.Drawing.Size(379, 13)
        Label148.TabIndex = 151
        Label148.Text = "3.b Cjelovit pristup aplikanta u rješavanju pojedinih pitanja zaštite okoliša i E" &
    "E"
        '
        'Label149
        '
        Label149.AutoSize = True
        Label149.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label149.Location = New System.Drawing.Point(39, 212)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(285, 13)
        Label149.TabIndex = 147
        Label149.Text = "3.a Održivi razvoj i očekivano poboljšanje kvaliteta okoliša"
        '
        'txtN_EV4_03C
        '
        txtN_EV4_03C.Decimals = 2
        txtN_EV4_03C.DefaultNumber = 0.0R
        txtN_EV4_03C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_03C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_03C.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_03C.Location = New System.Drawing.Point(437, 251)
        txtN_EV4_03C.MandatoryErrorText = Nothing
        txtN_EV4_03C.MaxLength = 64
        txtN_EV4_03C.Name = "txtN_EV4_03C"
        txtN_EV4_03C.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_03C.TabIndex = 150
        txtN_EV4_03C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_03B
        '
        txtN_EV4_03B.Decimals = 2
        txtN_EV4_03B.DefaultNumber = 0.0R
        txtN_EV4_03B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_03B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_03B.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_03B.Location = New System.Drawing.Point(437, 230)
        txtN_EV4_03B.MandatoryErrorText = Nothing
        txtN_EV4_03B.MaxLength = 64
        txtN_EV4_03B.Name = "txtN_EV4_03B"
        txtN_EV4_03B.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_03B.TabIndex = 149
        txtN_EV4_03B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_03A
        '
        txtN_EV4_03A.Decimals = 2
        txtN_EV4_03A.DefaultNumber = 0.0R
        txtN_EV4_03A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_03A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_03A.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_03A.Location = New System.Drawing.Point(437, 209)
        txtN_EV4_03A.MandatoryErrorText = Nothing
        txtN_EV4_03A.MaxLength = 64
        txtN_EV4_03A.Name = "txtN_EV4_03A"
        txtN_EV4_03A.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_03A.TabIndex = 148
        txtN_EV4_03A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label150
        '
        Label150.AutoSize = True
        Label150.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label150.Location = New System.Drawing.Point(6, 190)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(355, 13)
        Label150.TabIndex = 145
        Label150.Text = "3. Stepen povoljnog uticaja na okoliš i održivost projekta         "
        '
        'txtN_EV4_03MAX
        '
        txtN_EV4_03MAX.Decimals = 2
        txtN_EV4_03MAX.DefaultNumber = 0.0R
        txtN_EV4_03MAX.Enabled = False
        txtN_EV4_03MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_03MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_03MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_03MAX.Location = New System.Drawing.Point(369, 187)
        txtN_EV4_03MAX.MandatoryErrorText = Nothing
        txtN_EV4_03MAX.MaxLength = 64
        txtN_EV4_03MAX.Name = "txtN_EV4_03MAX"
        txtN_EV4_03MAX.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_03MAX.TabIndex = 146
        txtN_EV4_03MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_02BODOVI
        '
        txtN_EV4_02BODOVI.Decimals = 2
        txtN_EV4_02BODOVI.DefaultNumber = 0.0R
        txtN_EV4_02BODOVI.Enabled = False
        txtN_EV4_02BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_02BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_02BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_02BODOVI.Location = New System.Drawing.Point(505, 117)
        txtN_EV4_02BODOVI.MandatoryErrorText = Nothing
        txtN_EV4_02BODOVI.MaxLength = 64
        txtN_EV4_02BODOVI.Name = "txtN_EV4_02BODOVI"
        txtN_EV4_02BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_02BODOVI.TabIndex = 144
        txtN_EV4_02BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_02PROS
        '
        txtN_EV4_02PROS.Decimals = 2
        txtN_EV4_02PROS.DefaultNumber = 0.0R
        txtN_EV4_02PROS.Enabled = False
        txtN_EV4_02PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_02PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_02PROS.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_02PROS.Location = New System.Drawing.Point(437, 117)
        txtN_EV4_02PROS.MandatoryErrorText = Nothing
        txtN_EV4_02PROS.MaxLength = 64
        txtN_EV4_02PROS.Name = "txtN_EV4_02PROS"
        txtN_EV4_02PROS.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_02PROS.TabIndex = 143
        txtN_EV4_02PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label151
        '
        Label151.AutoSize = True
        Label151.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label151.Location = New System.Drawing.Point(39, 163)
        Label151.Name = "Label151"
        Label151.Size = New System.Drawing.Size(374, 13)
        Label151.TabIndex = 142
        Label151.Text = "2.b Referense aplikanta i navedenih partnera u pogledu realizacije projekata"
        '
        'Label152
        '
        Label152.AutoSize = True
        Label152.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label152.Location = New System.Drawing.Point(39, 142)
        Label152.Name = "Label152"
        Label152.Size = New System.Drawing.Size(370, 13)
        Label152.TabIndex = 139
        Label152.Text = "2.a Ocjena kadrovskih resursa aplikanta predviđenih za projekat - stručnost"
        '
        'txtN_EV4_02B
        '
        txtN_EV4_02B.Decimals = 2
        txtN_EV4_02B.DefaultNumber = 0.0R
        txtN_EV4_02B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_02B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_02B.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_02B.Location = New System.Drawing.Point(437, 160)
        txtN_EV4_02B.MandatoryErrorText = Nothing
        txtN_EV4_02B.MaxLength = 64
        txtN_EV4_02B.Name = "txtN_EV4_02B"
        txtN_EV4_02B.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_02B.TabIndex = 141
        txtN_EV4_02B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_02A
        '
        txtN_EV4_02A.Decimals = 2
        txtN_EV4_02A.DefaultNumber = 0.0R
        txtN_EV4_02A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_02A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_02A.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_02A.Location = New System.Drawing.Point(437, 139)
        txtN_EV4_02A.MandatoryErrorText = Nothing
        txtN_EV4_02A.MaxLength = 64
        txtN_EV4_02A.Name = "txtN_EV4_02A"
        txtN_EV4_02A.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_02A.TabIndex = 140
        txtN_EV4_02A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label153
        '
        Label153.AutoSize = True
        Label153.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label153.Location = New System.Drawing.Point(6, 120)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(352, 13)
        Label153.TabIndex = 137
        Label153.Text = "2. Kapaciteti aplikanta koji podnosi zahtjev za real. projekta  "
        '
        'txtN_EV4_02MAX
        '
        txtN_EV4_02MAX.Decimals = 2
        txtN_EV4_02MAX.DefaultNumber = 0.0R
        txtN_EV4_02MAX.Enabled = False
        txtN_EV4_02MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_02MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_02MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_02MAX.Location = New System.Drawing.Point(369, 117)
        txtN_EV4_02MAX.MandatoryErrorText = Nothing
        txtN_EV4_02MAX.MaxLength = 64
        txtN_EV4_02MAX.Name = "txtN_EV4_02MAX"
        txtN_EV4_02MAX.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_02MAX.TabIndex = 138
        txtN_EV4_02MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_01BODOVI
        '
        txtN_EV4_01BODOVI.Decimals = 2
        txtN_EV4_01BODOVI.DefaultNumber = 0.0R
        txtN_EV4_01BODOVI.Enabled = False
        txtN_EV4_01BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_01BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_01BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_01BODOVI.Location = New System.Drawing.Point(505, 5)
        txtN_EV4_01BODOVI.MandatoryErrorText = Nothing
        txtN_EV4_01BODOVI.MaxLength = 64
        txtN_EV4_01BODOVI.Name = "txtN_EV4_01BODOVI"
        txtN_EV4_01BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_01BODOVI.TabIndex = 136
        txtN_EV4_01BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_01PROS
        '
        txtN_EV4_01PROS.Decimals = 2
        txtN_EV4_01PROS.DefaultNumber = 0.0R
        txtN_EV4_01PROS.Enabled = False
        txtN_EV4_01PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_01PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_01PROS.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_01PROS.Location = New System.Drawing.Point(437, 5)
        txtN_EV4_01PROS.MandatoryErrorText = Nothing
        txtN_EV4_01PROS.MaxLength = 64
        txtN_EV4_01PROS.Name = "txtN_EV4_01PROS"
        txtN_EV4_01PROS.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_01PROS.TabIndex = 135
        txtN_EV4_01PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label154
        '
        Label154.AutoSize = True
        Label154.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label154.Location = New System.Drawing.Point(39, 93)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(391, 13)
        Label154.TabIndex = 134
        Label154.Text = "1.d Jasno definirani očekivani rezultati i efekti projekta, te ciljevi i krajnji k" &
    "orisnici"
        '
        'txtN_EV4_01D
        '
        txtN_EV4_01D.Decimals = 2
        txtN_EV4_01D.DefaultNumber = 0.0R
        txtN_EV4_01D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_01D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_01D.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_01D.Location = New System.Drawing.Point(437, 90)
        txtN_EV4_01D.MandatoryErrorText = Nothing
        txtN_EV4_01D.MaxLength = 64
        txtN_EV4_01D.Name = "txtN_EV4_01D"
        txtN_EV4_01D.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_01D.TabIndex = 133
        txtN_EV4_01D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label155
        '
        Label155.AutoSize = True
        Label155.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label155.Location = New System.Drawing.Point(39, 72)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(336, 13)
        Label155.TabIndex = 132
        Label155.Text = "1.c Usklađenost sa relevantnim strategijama i prioritetnim područjima"
        '
        'Label156
        '
        Label156.AutoSize = True
        Label156.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label156.Location = New System.Drawing.Point(39, 51)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(210, 13)
        Label156.TabIndex = 131
        Label156.Text = "1.b Stepen spremnosti za početak radova "
        '
        'Label157
        '
        Label157.AutoSize = True
        Label157.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label157.Location = New System.Drawing.Point(39, 30)
        Label157.Name = "Label157"
        Label157.Size = New System.Drawing.Size(317, 13)
        Label157.TabIndex = 127
        Label157.Text = "1.a Usklađena i dobro definirana stručna priroda projekta/ plana "
        '
        'txtN_EV4_01C
        '
        txtN_EV4_01C.Decimals = 2
        txtN_EV4_01C.DefaultNumber = 0.0R
        txtN_EV4_01C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_01C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_01C.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_01C.Location = New System.Drawing.Point(437, 69)
        txtN_EV4_01C.MandatoryErrorText = Nothing
        txtN_EV4_01C.MaxLength = 64
        txtN_EV4_01C.Name = "txtN_EV4_01C"
        txtN_EV4_01C.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_01C.TabIndex = 130
        txtN_EV4_01C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_01B
        '
        txtN_EV4_01B.Decimals = 2
        txtN_EV4_01B.DefaultNumber = 0.0R
        txtN_EV4_01B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_01B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_01B.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_01B.Location = New System.Drawing.Point(437, 48)
        txtN_EV4_01B.MandatoryErrorText = Nothing
        txtN_EV4_01B.MaxLength = 64
        txtN_EV4_01B.Name = "txtN_EV4_01B"
        txtN_EV4_01B.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_01B.TabIndex = 129
        txtN_EV4_01B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV4_01A
        '
        txtN_EV4_01A.Decimals = 2
        txtN_EV4_01A.DefaultNumber = 0.0R
        txtN_EV4_01A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_01A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_01A.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_01A.Location = New System.Drawing.Point(437, 27)
        txtN_EV4_01A.MandatoryErrorText = Nothing
        txtN_EV4_01A.MaxLength = 64
        txtN_EV4_01A.Name = "txtN_EV4_01A"
        txtN_EV4_01A.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_01A.TabIndex = 128
        txtN_EV4_01A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label158
        '
        Label158.AutoSize = True
        Label158.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label158.Location = New System.Drawing.Point(6, 8)
        Label158.Name = "Label158"
        Label158.Size = New System.Drawing.Size(295, 13)
        Label158.TabIndex = 125
        Label158.Text = "1. Kvalitet i relevantnost projekta (pripremljenost)"
        '
        'txtN_EV4_01MAX
        '
        txtN_EV4_01MAX.BackColor = System.Drawing.Color.White
        txtN_EV4_01MAX.Decimals = 2
        txtN_EV4_01MAX.DefaultNumber = 0.0R
        txtN_EV4_01MAX.Enabled = False
        txtN_EV4_01MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV4_01MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV4_01MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV4_01MAX.Location = New System.Drawing.Point(369, 5)
        txtN_EV4_01MAX.MandatoryErrorText = Nothing
        txtN_EV4_01MAX.MaxLength = 64
        txtN_EV4_01MAX.Name = "txtN_EV4_01MAX"
        txtN_EV4_01MAX.Size = New System.Drawing.Size(62, 21)
        txtN_EV4_01MAX.TabIndex = 126
        txtN_EV4_01MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageEv5
        '
        TabPageEv5.BackColor = System.Drawing.SystemColors.Control
        TabPageEv5.Controls.Add(Me.txtN_EV5_IME)
        TabPageEv5.Controls.Add(Me.Label174)
        TabPageEv5.Controls.Add(Me.txtN_EV5_NAPOMENA)
        TabPageEv5.Controls.Add(Me.txtN_EV5_BODOVI)
        TabPageEv5.Controls.Add(Me.Label175)
        TabPageEv5.Controls.Add(Me.txtN_EV5_05BODOVI)
        TabPageEv5.Controls.Add(Me.txtN_EV5_05PROS)
        TabPageEv5.Controls.Add(Me.Label176)
        TabPageEv5.Controls.Add(Me.Label177)
        TabPageEv5.Controls.Add(Me.Label178)
        TabPageEv5.Controls.Add(Me.txtN_EV5_05C)
        TabPageEv5.Controls.Add(Me.txtN_EV5_05B)
        TabPageEv5.Controls.Add(Me.txtN_EV5_05A)
        TabPageEv5.Controls.Add(Me.Label179)
        TabPageEv5.Controls.Add(Me.txtN_EV5_05MAX)
        TabPageEv5.Controls.Add(Me.txtN_EV5_04BODOVI)
        TabPageEv5.Controls.Add(Me.txtN_EV5_04PROS)
        TabPageEv5.Controls.Add(Me.Label180)
        TabPageEv5.Controls.Add(Me.Label181)
        TabPageEv5.Controls.Add(Me.txtN_EV5_04B)
        TabPageEv5.Controls.Add(Me.txtN_EV5_04A)
        TabPageEv5.Controls.Add(Me.Label182)
        TabPageEv5.Controls.Add(Me.txtN_EV5_04MAX)
        TabPageEv5.Controls.Add(Me.Label183)
        TabPageEv5.Controls.Add(Me.txtN_EV5_03E)
        TabPageEv5.Controls.Add(Me.txtN_EV5_03BODOVI)
        TabPageEv5.Controls.Add(Me.txtN_EV5_03PROS)
        TabPageEv5.Controls.Add(Me.Label184)
        TabPageEv5.Controls.Add(Me.txtN_EV5_03D)
        TabPageEv5.Controls.Add(Me.Label185)
        TabPageEv5.Controls.Add(Me.Label186)
        TabPageEv5.Controls.Add(Me.Label187)
        TabPageEv5.Controls.Add(Me.txtN_EV5_03C)
        TabPageEv5.Controls.Add(Me.txtN_EV5_03B)
        TabPageEv5.Controls.Add(Me.txtN_EV5_03A)
        TabPageEv5.Controls.Add(Me.Label188)
        TabPageEv5.Controls.Add(Me.txtN_EV5_03MAX)
        TabPageEv5.Controls.Add(Me.txtN_EV5_02BODOVI)
        TabPageEv5.Controls.Add(Me.txtN_EV5_02PROS)
        TabPageEv5.Controls.Add(Me.Label189)
        TabPageEv5.Controls.Add(Me.Label190)
        TabPageEv5.Controls.Add(Me.txtN_EV5_02B)
        TabPageEv5.Controls.Add(Me.txtN_EV5_02A)
        TabPageEv5.Controls.Add(Me.Label191)
        TabPageEv5.Controls.Add(Me.txtN_EV5_02MAX)
        TabPageEv5.Controls.Add(Me.txtN_EV5_01BODOVI)
        TabPageEv5.Controls.Add(Me.txtN_EV5_01PROS)
        TabPageEv5.Controls.Add(Me.Label192)
        TabPageEv5.Controls.Add(Me.txtN_EV5_01D)
        TabPageEv5.Controls.Add(Me.Label193)
        TabPageEv5.Controls.Add(Me.Label194)
        TabPageEv5.Controls.Add(Me.Label195)
        TabPageEv5.Controls.Add(Me.txtN_EV5_01C)
        TabPageEv5.Controls.Add(Me.txtN_EV5_01B)
        TabPageEv5.Controls.Add(Me.txtN_EV5_01A)
        TabPageEv5.Controls.Add(Me.Label196)
        TabPageEv5.Controls.Add(Me.txtN_EV5_01MAX)
        TabPageEv5.Location = New System.Drawing.Point(4, 22)
        TabPageEv5.Name = "TabPageEv5"
        TabPageEv5.Padding = New System.Windows.Forms.Padding(3)
        TabPageEv5.Size = New System.Drawing.Size(573, 560)
        TabPageEv5.TabIndex = 4
        TabPageEv5.Text = "Evaluator 5"
        '
        'txtN_EV5_IME
        '
        txtN_EV5_IME.BackColor = System.Drawing.Color.White
        txtN_EV5_IME.DefaultNumber = 0.0R
        txtN_EV5_IME.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_IME.InputDataType = ELTextVS8.TipPodataka.Tekst
        txtN_EV5_IME.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_IME.Location = New System.Drawing.Point(95, 483)
        txtN_EV5_IME.MandatoryErrorText = Nothing
        txtN_EV5_IME.MaxLength = 64
        txtN_EV5_IME.Name = "txtN_EV5_IME"
        txtN_EV5_IME.Size = New System.Drawing.Size(218, 21)
        txtN_EV5_IME.TabIndex = 229
        '
        'Label174
        '
        Label174.AutoSize = True
        Label174.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label174.Location = New System.Drawing.Point(6, 486)
        Label174.Name = "Label174"
        Label174.Size = New System.Drawing.Size(86, 13)
        Label174.TabIndex = 237
        Label174.Text = "EVALUATOR 5:"
        '
        'txtN_EV5_NAPOMENA
        '
        txtN_EV5_NAPOMENA.DefaultNumber = 0.0R
        txtN_EV5_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        txtN_EV5_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_NAPOMENA.Location = New System.Drawing.Point(9, 510)
        txtN_EV5_NAPOMENA.MandatoryErrorText = Nothing
        txtN_EV5_NAPOMENA.MaxLength = 4000
        txtN_EV5_NAPOMENA.Multiline = True
        txtN_EV5_NAPOMENA.Name = "txtN_EV5_NAPOMENA"
        txtN_EV5_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        txtN_EV5_NAPOMENA.Size = New System.Drawing.Size(558, 45)
        txtN_EV5_NAPOMENA.TabIndex = 232
        '
        'txtN_EV5_BODOVI
        '
        txtN_EV5_BODOVI.Decimals = 2
        txtN_EV5_BODOVI.DefaultNumber = 0.0R
        txtN_EV5_BODOVI.Enabled = False
        txtN_EV5_BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_BODOVI.Location = New System.Drawing.Point(505, 483)
        txtN_EV5_BODOVI.MandatoryErrorText = Nothing
        txtN_EV5_BODOVI.MaxLength = 64
        txtN_EV5_BODOVI.Name = "txtN_EV5_BODOVI"
        txtN_EV5_BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_BODOVI.TabIndex = 236
        txtN_EV5_BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label175
        '
        Label175.AutoSize = True
        Label175.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label175.Location = New System.Drawing.Point(363, 486)
        Label175.Name = "Label175"
        Label175.Size = New System.Drawing.Size(136, 13)
        Label175.TabIndex = 235
        Label175.Text = "UKUPAN BROJ BODOVA:"
        '
        'txtN_EV5_05BODOVI
        '
        txtN_EV5_05BODOVI.Decimals = 2
        txtN_EV5_05BODOVI.DefaultNumber = 0.0R
        txtN_EV5_05BODOVI.Enabled = False
        txtN_EV5_05BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_05BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_05BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_05BODOVI.Location = New System.Drawing.Point(505, 391)
        txtN_EV5_05BODOVI.MandatoryErrorText = Nothing
        txtN_EV5_05BODOVI.MaxLength = 64
        txtN_EV5_05BODOVI.Name = "txtN_EV5_05BODOVI"
        txtN_EV5_05BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_05BODOVI.TabIndex = 234
        txtN_EV5_05BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_05PROS
        '
        txtN_EV5_05PROS.Decimals = 2
        txtN_EV5_05PROS.DefaultNumber = 0.0R
        txtN_EV5_05PROS.Enabled = False
        txtN_EV5_05PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_05PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_05PROS.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_05PROS.Location = New System.Drawing.Point(437, 391)
        txtN_EV5_05PROS.MandatoryErrorText = Nothing
        txtN_EV5_05PROS.MaxLength = 64
        txtN_EV5_05PROS.Name = "txtN_EV5_05PROS"
        txtN_EV5_05PROS.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_05PROS.TabIndex = 233
        txtN_EV5_05PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label176
        '
        Label176.AutoSize = True
        Label176.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label176.Location = New System.Drawing.Point(39, 458)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(233, 13)
        Label176.TabIndex = 231
        Label176.Text = "5.c Dokazi o zatvaranju finansijske konstrukcije"
        '
        'Label177
        '
        Label177.AutoSize = True
        Label177.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label177.Location = New System.Drawing.Point(39, 437)
        Label177.Name = "Label177"
        Label177.Size = New System.Drawing.Size(335, 13)
        Label177.TabIndex = 230
        Label177.Text = "5.b Detaljna struktura troškova i dokaziva realna vrijednost projekta"
        '
        'Label178
        '
        Label178.AutoSize = True
        Label178.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label178.Location = New System.Drawing.Point(39, 416)
        Label178.Name = "Label178"
        Label178.Size = New System.Drawing.Size(285, 13)
        Label178.TabIndex = 225
        Label178.Text = "5.a Dokazi o izvedivosti projekta – detaljan finansijski plan"
        '
        'txtN_EV5_05C
        '
        txtN_EV5_05C.Decimals = 2
        txtN_EV5_05C.DefaultNumber = 0.0R
        txtN_EV5_05C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_05C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_05C.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_05C.Location = New System.Drawing.Point(437, 455)
        txtN_EV5_05C.MandatoryErrorText = Nothing
        txtN_EV5_05C.MaxLength = 64
        txtN_EV5_05C.Name = "txtN_EV5_05C"
        txtN_EV5_05C.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_05C.TabIndex = 228
        txtN_EV5_05C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_05B
        '
        txtN_EV5_05B.Decimals = 2
        txtN_EV5_05B.DefaultNumber = 0.0R
        txtN_EV5_05B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_05B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_05B.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_05B.Location = New System.Drawing.Point(437, 434)
        txtN_EV5_05B.MandatoryErrorText = Nothing
        txtN_EV5_05B.MaxLength = 64
        txtN_EV5_05B.Name = "txtN_EV5_05B"
        txtN_EV5_05B.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_05B.TabIndex = 227
        txtN_EV5_05B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_05A
        '
        txtN_EV5_05A.Decimals = 2
        txtN_EV5_05A.DefaultNumber = 0.0R
        txtN_EV5_05A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_05A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_05A.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_05A.Location = New System.Drawing.Point(437, 413)
        txtN_EV5_05A.MandatoryErrorText = Nothing
        txtN_EV5_05A.MaxLength = 64
        txtN_EV5_05A.Name = "txtN_EV5_05A"
        txtN_EV5_05A.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_05A.TabIndex = 226
        txtN_EV5_05A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label179
        '
        Label179.AutoSize = True
        Label179.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label179.Location = New System.Drawing.Point(6, 394)
        Label179.Name = "Label179"
        Label179.Size = New System.Drawing.Size(176, 13)
        Label179.TabIndex = 223
        Label179.Text = "5. Finansijska ocjena projekta"
        '
        'txtN_EV5_05MAX
        '
        txtN_EV5_05MAX.Decimals = 2
        txtN_EV5_05MAX.DefaultNumber = 0.0R
        txtN_EV5_05MAX.Enabled = False
        txtN_EV5_05MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_05MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_05MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_05MAX.Location = New System.Drawing.Point(369, 391)
        txtN_EV5_05MAX.MandatoryErrorText = Nothing
        txtN_EV5_05MAX.MaxLength = 64
        txtN_EV5_05MAX.Name = "txtN_EV5_05MAX"
        txtN_EV5_05MAX.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_05MAX.TabIndex = 224
        txtN_EV5_05MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_04BODOVI
        '
        txtN_EV5_04BODOVI.Decimals = 2
        txtN_EV5_04BODOVI.DefaultNumber = 0.0R
        txtN_EV5_04BODOVI.Enabled = False
        txtN_EV5_04BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_04BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_04BODOVI.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_04BODOVI.Location = New System.Drawing.Point(505, 320)
        txtN_EV5_04BODOVI.MandatoryErrorText = Nothing
        txtN_EV5_04BODOVI.MaxLength = 64
        txtN_EV5_04BODOVI.Name = "txtN_EV5_04BODOVI"
        txtN_EV5_04BODOVI.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_04BODOVI.TabIndex = 222
        txtN_EV5_04BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_04PROS
        '
        txtN_EV5_04PROS.Decimals = 2
        txtN_EV5_04PROS.DefaultNumber = 0.0R
        txtN_EV5_04PROS.Enabled = False
        txtN_EV5_04PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_04PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_04PROS.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_04PROS.Location = New System.Drawing.Point(437, 320)
        txtN_EV5_04PROS.MandatoryErrorText = Nothing
        txtN_EV5_04PROS.MaxLength = 64
        txtN_EV5_04PROS.Name = "txtN_EV5_04PROS"
        txtN_EV5_04PROS.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_04PROS.TabIndex = 221
        txtN_EV5_04PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label180
        '
        Label180.AutoSize = True
        Label180.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label180.Location = New System.Drawing.Point(39, 366)
        Label180.Name = "Label180"
        Label180.Size = New System.Drawing.Size(394, 13)
        Label180.TabIndex = 220
        Label180.Text = "4.b Poboljšanje sanitarno – okolišnih uvjeta područja doprinos poboljšanju kvalit." &
    ""
        '
        'Label181
        '
        Label181.AutoSize = True
        Label181.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label181.Location = New System.Drawing.Point(39, 345)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(398, 13)
        Label181.TabIndex = 217
        Label181.Text = "4.a Zaštićena područja, zaštićene biljne i životinjske vrste, ekološki značajna p" &
    "od."
        '
        'txtN_EV5_04B
        '
        txtN_EV5_04B.Decimals = 2
        txtN_EV5_04B.DefaultNumber = 0.0R
        txtN_EV5_04B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_04B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_04B.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_04B.Location = New System.Drawing.Point(437, 363)
        txtN_EV5_04B.MandatoryErrorText = Nothing
        txtN_EV5_04B.MaxLength = 64
        txtN_EV5_04B.Name = "txtN_EV5_04B"
        txtN_EV5_04B.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_04B.TabIndex = 219
        txtN_EV5_04B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_04A
        '
        txtN_EV5_04A.Decimals = 2
        txtN_EV5_04A.DefaultNumber = 0.0R
        txtN_EV5_04A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_04A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_04A.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_04A.Location = New System.Drawing.Point(437, 342)
        txtN_EV5_04A.MandatoryErrorText = Nothing
        txtN_EV5_04A.MaxLength = 64
        txtN_EV5_04A.Name = "txtN_EV5_04A"
        txtN_EV5_04A.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_04A.TabIndex = 218
        txtN_EV5_04A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label182
        '
        Label182.AutoSize = True
        Label182.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label182.Location = New System.Drawing.Point(6, 323)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(329, 13)
        Label182.TabIndex = 215
        Label182.Text = "4. Socio-ekološki pokazatelji i stepen ugroženosti okoliša"
        '
        'txtN_EV5_04MAX
        '
        txtN_EV5_04MAX.Decimals = 2
        txtN_EV5_04MAX.DefaultNumber = 0.0R
        txtN_EV5_04MAX.Enabled = False
        txtN_EV5_04MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        txtN_EV5_04MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        txtN_EV5_04MAX.LeaveFocusColor = System.Drawing.Color.White
        txtN_EV5_04MAX.Location = New System.Drawing.Point(369, 320)
        txtN_EV5_04MAX.MandatoryErrorText = Nothing
        txtN_EV5_04MAX.MaxLength = 64
        txtN_EV5_04MAX.Name = "txtN_EV5_04MAX"
        txtN_EV5_04MAX.Size = New System.Drawing.Size(62, 21)
        txtN_EV5_04MAX.TabIndex = 216
        txtN_EV5_04MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label183
        '
        Label183.AutoSize = True
    End Sub

End Class
