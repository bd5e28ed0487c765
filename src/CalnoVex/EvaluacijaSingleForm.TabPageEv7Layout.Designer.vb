Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        'Label215
        '
        Me.Label215.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label215.Location = New System.Drawing.Point(39, 93)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(391, 13)
        Me.Label215.TabIndex = 247
        Me.Label215.Text = "1.d Jasno definirani očekivani rezultati i efekti projekta, te ciljevi i krajnji k" & _
            "orisnici"
        '
        'txtN_EV6_01D
        '
        Me.txtN_EV6_01D.Decimals = 2
        Me.txtN_EV6_01D.DefaultNumber = 0.0R
        Me.txtN_EV6_01D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_01D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_01D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_01D.Location = New System.Drawing.Point(437, 90)
        Me.txtN_EV6_01D.MandatoryErrorText = Nothing
        Me.txtN_EV6_01D.MaxLength = 64
        Me.txtN_EV6_01D.Name = "txtN_EV6_01D"
        Me.txtN_EV6_01D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_01D.TabIndex = 246
        Me.txtN_EV6_01D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label216.Location = New System.Drawing.Point(39, 72)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(336, 13)
        Me.Label216.TabIndex = 245
        Me.Label216.Text = "1.c Usklađenost sa relevantnim strategijama i prioritetnim područjima"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label217.Location = New System.Drawing.Point(39, 51)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(210, 13)
        Me.Label217.TabIndex = 244
        Me.Label217.Text = "1.b Stepen spremnosti za početak radova "
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label218.Location = New System.Drawing.Point(39, 30)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(317, 13)
        Me.Label218.TabIndex = 240
        Me.Label218.Text = "1.a Usklađena i dobro definirana stručna priroda projekta/ plana "
        '
        'txtN_EV6_01C
        '
        Me.txtN_EV6_01C.Decimals = 2
        Me.txtN_EV6_01C.DefaultNumber = 0.0R
        Me.txtN_EV6_01C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_01C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_01C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_01C.Location = New System.Drawing.Point(437, 69)
        Me.txtN_EV6_01C.MandatoryErrorText = Nothing
        Me.txtN_EV6_01C.MaxLength = 64
        Me.txtN_EV6_01C.Name = "txtN_EV6_01C"
        Me.txtN_EV6_01C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_01C.TabIndex = 243
        Me.txtN_EV6_01C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_01B
        '
        Me.txtN_EV6_01B.Decimals = 2
        Me.txtN_EV6_01B.DefaultNumber = 0.0R
        Me.txtN_EV6_01B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_01B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_01B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_01B.Location = New System.Drawing.Point(437, 48)
        Me.txtN_EV6_01B.MandatoryErrorText = Nothing
        Me.txtN_EV6_01B.MaxLength = 64
        Me.txtN_EV6_01B.Name = "txtN_EV6_01B"
        Me.txtN_EV6_01B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_01B.TabIndex = 242
        Me.txtN_EV6_01B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_01A
        '
        Me.txtN_EV6_01A.Decimals = 2
        Me.txtN_EV6_01A.DefaultNumber = 0.0R
        Me.txtN_EV6_01A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_01A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_01A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_01A.Location = New System.Drawing.Point(437, 27)
        Me.txtN_EV6_01A.MandatoryErrorText = Nothing
        Me.txtN_EV6_01A.MaxLength = 64
        Me.txtN_EV6_01A.Name = "txtN_EV6_01A"
        Me.txtN_EV6_01A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_01A.TabIndex = 241
        Me.txtN_EV6_01A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label219.Location = New System.Drawing.Point(6, 8)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(295, 13)
        Me.Label219.TabIndex = 238
        Me.Label219.Text = "1. Kvalitet i relevantnost projekta (pripremljenost)"
        '
        'txtN_EV6_01MAX
        '
        Me.txtN_EV6_01MAX.BackColor = System.Drawing.Color.White
        Me.txtN_EV6_01MAX.Decimals = 2
        Me.txtN_EV6_01MAX.DefaultNumber = 0.0R
        Me.txtN_EV6_01MAX.Enabled = False
        Me.txtN_EV6_01MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_01MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_01MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_01MAX.Location = New System.Drawing.Point(369, 5)
        Me.txtN_EV6_01MAX.MandatoryErrorText = Nothing
        Me.txtN_EV6_01MAX.MaxLength = 64
        Me.txtN_EV6_01MAX.Name = "txtN_EV6_01MAX"
        Me.txtN_EV6_01MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_01MAX.TabIndex = 239
        Me.txtN_EV6_01MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageEv7
        '
        Me.TabPageEv7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_IME)
        Me.TabPageEv7.Controls.Add(Me.Label220)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_NAPOMENA)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_BODOVI)
        Me.TabPageEv7.Controls.Add(Me.Label221)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_05BODOVI)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_05PROS)
        Me.TabPageEv7.Controls.Add(Me.Label222)
        Me.TabPageEv7.Controls.Add(Me.Label223)
        Me.TabPageEv7.Controls.Add(Me.Label224)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_05C)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_05B)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_05A)
        Me.TabPageEv7.Controls.Add(Me.Label225)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_05MAX)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_04BODOVI)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_04PROS)
        Me.TabPageEv7.Controls.Add(Me.Label226)
        Me.TabPageEv7.Controls.Add(Me.Label227)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_04B)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_04A)
        Me.TabPageEv7.Controls.Add(Me.Label228)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_04MAX)
        Me.TabPageEv7.Controls.Add(Me.Label229)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_03E)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_03BODOVI)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_03PROS)
        Me.TabPageEv7.Controls.Add(Me.Label230)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_03D)
        Me.TabPageEv7.Controls.Add(Me.Label231)
        Me.TabPageEv7.Controls.Add(Me.Label232)
        Me.TabPageEv7.Controls.Add(Me.Label233)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_03C)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_03B)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_03A)
        Me.TabPageEv7.Controls.Add(Me.Label234)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_03MAX)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_02BODOVI)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_02PROS)
        Me.TabPageEv7.Controls.Add(Me.Label235)
        Me.TabPageEv7.Controls.Add(Me.Label236)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_02B)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_02A)
        Me.TabPageEv7.Controls.Add(Me.Label237)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_02MAX)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_01BODOVI)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_01PROS)
        Me.TabPageEv7.Controls.Add(Me.Label238)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_01D)
        Me.TabPageEv7.Controls.Add(Me.Label239)
        Me.TabPageEv7.Controls.Add(Me.Label240)
        Me.TabPageEv7.Controls.Add(Me.Label241)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_01C)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_01B)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_01A)
        Me.TabPageEv7.Controls.Add(Me.Label242)
        Me.TabPageEv7.Controls.Add(Me.txtN_EV7_01MAX)
        Me.TabPageEv7.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEv7.Name = "TabPageEv7"
        Me.TabPageEv7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEv7.Size = New System.Drawing.Size(573, 560)
        Me.TabPageEv7.TabIndex = 6
        Me.TabPageEv7.Text = "Evaluator 7"
        '
        'txtN_EV7_IME
        '
        Me.txtN_EV7_IME.BackColor = System.Drawing.Color.White
        Me.txtN_EV7_IME.DefaultNumber = 0.0R
        Me.txtN_EV7_IME.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_IME.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV7_IME.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_IME.Location = New System.Drawing.Point(95, 483)
        Me.txtN_EV7_IME.MandatoryErrorText = Nothing
        Me.txtN_EV7_IME.MaxLength = 64
        Me.txtN_EV7_IME.Name = "txtN_EV7_IME"
        Me.txtN_EV7_IME.Size = New System.Drawing.Size(218, 21)
        Me.txtN_EV7_IME.TabIndex = 286
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label220.Location = New System.Drawing.Point(6, 486)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(86, 13)
        Me.Label220.TabIndex = 294
        Me.Label220.Text = "EVALUATOR 7:"
        '
        'txtN_EV7_NAPOMENA
        '
        Me.txtN_EV7_NAPOMENA.DefaultNumber = 0.0R
        Me.txtN_EV7_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV7_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_NAPOMENA.Location = New System.Drawing.Point(9, 510)
        Me.txtN_EV7_NAPOMENA.MandatoryErrorText = Nothing
        Me.txtN_EV7_NAPOMENA.MaxLength = 4000
        Me.txtN_EV7_NAPOMENA.Multiline = True
        Me.txtN_EV7_NAPOMENA.Name = "txtN_EV7_NAPOMENA"
        Me.txtN_EV7_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtN_EV7_NAPOMENA.Size = New System.Drawing.Size(558, 45)
        Me.txtN_EV7_NAPOMENA.TabIndex = 289
        '
        'txtN_EV7_BODOVI
        '
        Me.txtN_EV7_BODOVI.Decimals = 2
        Me.txtN_EV7_BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV7_BODOVI.Enabled = False
        Me.txtN_EV7_BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_BODOVI.Location = New System.Drawing.Point(505, 483)
        Me.txtN_EV7_BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV7_BODOVI.MaxLength = 64
        Me.txtN_EV7_BODOVI.Name = "txtN_EV7_BODOVI"
        Me.txtN_EV7_BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_BODOVI.TabIndex = 293
        Me.txtN_EV7_BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label221.Location = New System.Drawing.Point(363, 486)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(136, 13)
        Me.Label221.TabIndex = 292
        Me.Label221.Text = "UKUPAN BROJ BODOVA:"
        '
        'txtN_EV7_05BODOVI
        '
        Me.txtN_EV7_05BODOVI.Decimals = 2
        Me.txtN_EV7_05BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV7_05BODOVI.Enabled = False
        Me.txtN_EV7_05BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_05BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_05BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_05BODOVI.Location = New System.Drawing.Point(505, 391)
        Me.txtN_EV7_05BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV7_05BODOVI.MaxLength = 64
        Me.txtN_EV7_05BODOVI.Name = "txtN_EV7_05BODOVI"
        Me.txtN_EV7_05BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_05BODOVI.TabIndex = 291
        Me.txtN_EV7_05BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_05PROS
        '
        Me.txtN_EV7_05PROS.Decimals = 2
        Me.txtN_EV7_05PROS.DefaultNumber = 0.0R
        Me.txtN_EV7_05PROS.Enabled = False
        Me.txtN_EV7_05PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_05PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_05PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_05PROS.Location = New System.Drawing.Point(437, 391)
        Me.txtN_EV7_05PROS.MandatoryErrorText = Nothing
        Me.txtN_EV7_05PROS.MaxLength = 64
        Me.txtN_EV7_05PROS.Name = "txtN_EV7_05PROS"
        Me.txtN_EV7_05PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_05PROS.TabIndex = 290
        Me.txtN_EV7_05PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label222.Location = New System.Drawing.Point(39, 458)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(233, 13)
        Me.Label222.TabIndex = 288
        Me.Label222.Text = "5.c Dokazi o zatvaranju finansijske konstrukcije"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label223.Location = New System.Drawing.Point(39, 437)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(335, 13)
        Me.Label223.TabIndex = 287
        Me.Label223.Text = "5.b Detaljna struktura troškova i dokaziva realna vrijednost projekta"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label224.Location = New System.Drawing.Point(39, 416)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(285, 13)
        Me.Label224.TabIndex = 282
        Me.Label224.Text = "5.a Dokazi o izvedivosti projekta – detaljan finansijski plan"
        '
        'txtN_EV7_05C
        '
        Me.txtN_EV7_05C.Decimals = 2
        Me.txtN_EV7_05C.DefaultNumber = 0.0R
        Me.txtN_EV7_05C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_05C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_05C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_05C.Location = New System.Drawing.Point(437, 455)
        Me.txtN_EV7_05C.MandatoryErrorText = Nothing
        Me.txtN_EV7_05C.MaxLength = 64
        Me.txtN_EV7_05C.Name = "txtN_EV7_05C"
        Me.txtN_EV7_05C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_05C.TabIndex = 285
        Me.txtN_EV7_05C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_05B
        '
        Me.txtN_EV7_05B.Decimals = 2
        Me.txtN_EV7_05B.DefaultNumber = 0.0R
        Me.txtN_EV7_05B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_05B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_05B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_05B.Location = New System.Drawing.Point(437, 434)
        Me.txtN_EV7_05B.MandatoryErrorText = Nothing
        Me.txtN_EV7_05B.MaxLength = 64
        Me.txtN_EV7_05B.Name = "txtN_EV7_05B"
        Me.txtN_EV7_05B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_05B.TabIndex = 284
        Me.txtN_EV7_05B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_05A
        '
        Me.txtN_EV7_05A.Decimals = 2
        Me.txtN_EV7_05A.DefaultNumber = 0.0R
        Me.txtN_EV7_05A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_05A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_05A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_05A.Location = New System.Drawing.Point(437, 413)
        Me.txtN_EV7_05A.MandatoryErrorText = Nothing
        Me.txtN_EV7_05A.MaxLength = 64
        Me.txtN_EV7_05A.Name = "txtN_EV7_05A"
        Me.txtN_EV7_05A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_05A.TabIndex = 283
        Me.txtN_EV7_05A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label225.Location = New System.Drawing.Point(6, 394)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(176, 13)
        Me.Label225.TabIndex = 280
        Me.Label225.Text = "5. Finansijska ocjena projekta"
        '
        'txtN_EV7_05MAX
        '
        Me.txtN_EV7_05MAX.Decimals = 2
        Me.txtN_EV7_05MAX.DefaultNumber = 0.0R
        Me.txtN_EV7_05MAX.Enabled = False
        Me.txtN_EV7_05MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_05MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_05MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_05MAX.Location = New System.Drawing.Point(369, 391)
        Me.txtN_EV7_05MAX.MandatoryErrorText = Nothing
        Me.txtN_EV7_05MAX.MaxLength = 64
        Me.txtN_EV7_05MAX.Name = "txtN_EV7_05MAX"
        Me.txtN_EV7_05MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_05MAX.TabIndex = 281
        Me.txtN_EV7_05MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_04BODOVI
        '
        Me.txtN_EV7_04BODOVI.Decimals = 2
        Me.txtN_EV7_04BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV7_04BODOVI.Enabled = False
        Me.txtN_EV7_04BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_04BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_04BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_04BODOVI.Location = New System.Drawing.Point(505, 320)
        Me.txtN_EV7_04BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV7_04BODOVI.MaxLength = 64
        Me.txtN_EV7_04BODOVI.Name = "txtN_EV7_04BODOVI"
        Me.txtN_EV7_04BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_04BODOVI.TabIndex = 279
        Me.txtN_EV7_04BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_04PROS
        '
        Me.txtN_EV7_04PROS.Decimals = 2
        Me.txtN_EV7_04PROS.DefaultNumber = 0.0R
        Me.txtN_EV7_04PROS.Enabled = False
        Me.txtN_EV7_04PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_04PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_04PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_04PROS.Location = New System.Drawing.Point(437, 320)
        Me.txtN_EV7_04PROS.MandatoryErrorText = Nothing
        Me.txtN_EV7_04PROS.MaxLength = 64
        Me.txtN_EV7_04PROS.Name = "txtN_EV7_04PROS"
        Me.txtN_EV7_04PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_04PROS.TabIndex = 278
        Me.txtN_EV7_04PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label226.Location = New System.Drawing.Point(39, 366)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(394, 13)
        Me.Label226.TabIndex = 277
        Me.Label226.Text = "4.b Poboljšanje sanitarno – okolišnih uvjeta područja doprinos poboljšanju kvalit." & _
            ""
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label227.Location = New System.Drawing.Point(39, 345)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(398, 13)
        Me.Label227.TabIndex = 274
        Me.Label227.Text = "4.a Zaštićena područja, zaštićene biljne i životinjske vrste, ekološki značajna p" & _
            "od."
        '
        'txtN_EV7_04B
        '
        Me.txtN_EV7_04B.Decimals = 2
        Me.txtN_EV7_04B.DefaultNumber = 0.0R
        Me.txtN_EV7_04B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_04B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_04B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_04B.Location = New System.Drawing.Point(437, 363)
        Me.txtN_EV7_04B.MandatoryErrorText = Nothing
        Me.txtN_EV7_04B.MaxLength = 64
        Me.txtN_EV7_04B.Name = "txtN_EV7_04B"
        Me.txtN_EV7_04B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_04B.TabIndex = 276
        Me.txtN_EV7_04B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_04A
        '
        Me.txtN_EV7_04A.Decimals = 2
        Me.txtN_EV7_04A.DefaultNumber = 0.0R
        Me.txtN_EV7_04A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_04A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_04A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_04A.Location = New System.Drawing.Point(437, 342)
        Me.txtN_EV7_04A.MandatoryErrorText = Nothing
        Me.txtN_EV7_04A.MaxLength = 64
        Me.txtN_EV7_04A.Name = "txtN_EV7_04A"
        Me.txtN_EV7_04A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_04A.TabIndex = 275
        Me.txtN_EV7_04A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label228.Location = New System.Drawing.Point(6, 323)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(329, 13)
        Me.Label228.TabIndex = 272
        Me.Label228.Text = "4. Socio-ekološki pokazatelji i stepen ugroženosti okoliša"
        '
        'txtN_EV7_04MAX
        '
        Me.txtN_EV7_04MAX.Decimals = 2
        Me.txtN_EV7_04MAX.DefaultNumber = 0.0R
        Me.txtN_EV7_04MAX.Enabled = False
        Me.txtN_EV7_04MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_04MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_04MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_04MAX.Location = New System.Drawing.Point(369, 320)
        Me.txtN_EV7_04MAX.MandatoryErrorText = Nothing
        Me.txtN_EV7_04MAX.MaxLength = 64
        Me.txtN_EV7_04MAX.Name = "txtN_EV7_04MAX"
        Me.txtN_EV7_04MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_04MAX.TabIndex = 273
        Me.txtN_EV7_04MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label229.Location = New System.Drawing.Point(39, 296)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(341, 13)
        Me.Label229.TabIndex = 271
        Me.Label229.Text = "3.e Kvalitet ponuđene ideje, kvalitet ponuđenog tehnološkog rješenja"
        '
        'txtN_EV7_03E
        '
        Me.txtN_EV7_03E.Decimals = 2
        Me.txtN_EV7_03E.DefaultNumber = 0.0R
        Me.txtN_EV7_03E.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_03E.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_03E.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_03E.Location = New System.Drawing.Point(437, 293)
        Me.txtN_EV7_03E.MandatoryErrorText = Nothing
        Me.txtN_EV7_03E.MaxLength = 64
        Me.txtN_EV7_03E.Name = "txtN_EV7_03E"
        Me.txtN_EV7_03E.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_03E.TabIndex = 270
        Me.txtN_EV7_03E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_03BODOVI
        '
        Me.txtN_EV7_03BODOVI.Decimals = 2
        Me.txtN_EV7_03BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV7_03BODOVI.Enabled = False
        Me.txtN_EV7_03BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_03BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_03BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_03BODOVI.Location = New System.Drawing.Point(505, 187)
        Me.txtN_EV7_03BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV7_03BODOVI.MaxLength = 64
        Me.txtN_EV7_03BODOVI.Name = "txtN_EV7_03BODOVI"
        Me.txtN_EV7_03BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_03BODOVI.TabIndex = 269
        Me.txtN_EV7_03BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_03PROS
        '
        Me.txtN_EV7_03PROS.Decimals = 2
        Me.txtN_EV7_03PROS.DefaultNumber = 0.0R
        Me.txtN_EV7_03PROS.Enabled = False
        Me.txtN_EV7_03PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_03PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_03PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_03PROS.Location = New System.Drawing.Point(437, 187)
        Me.txtN_EV7_03PROS.MandatoryErrorText = Nothing
        Me.txtN_EV7_03PROS.MaxLength = 64
        Me.txtN_EV7_03PROS.Name = "txtN_EV7_03PROS"
        Me.txtN_EV7_03PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_03PROS.TabIndex = 268
        Me.txtN_EV7_03PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label230.Location = New System.Drawing.Point(39, 275)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(396, 13)
        Me.Label230.TabIndex = 267
        Me.Label230.Text = "3.d Ispunjenje međunarodnih obaveza/stepen prioriteta iz programa zaštite okol."
        '
        'txtN_EV7_03D
        '
        Me.txtN_EV7_03D.Decimals = 2
        Me.txtN_EV7_03D.DefaultNumber = 0.0R
        Me.txtN_EV7_03D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_03D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_03D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_03D.Location = New System.Drawing.Point(437, 272)
        Me.txtN_EV7_03D.MandatoryErrorText = Nothing
        Me.txtN_EV7_03D.MaxLength = 64
        Me.txtN_EV7_03D.Name = "txtN_EV7_03D"
        Me.txtN_EV7_03D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_03D.TabIndex = 266
        Me.txtN_EV7_03D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label231.Location = New System.Drawing.Point(39, 254)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(366, 13)
        Me.Label231.TabIndex = 265
        Me.Label231.Text = "3.c Projekt je dio većeg okolišnog projekta sa dokazanim budućim razvojem"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label232.Location = New System.Drawing.Point(39, 233)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(379, 13)
        Me.Label232.TabIndex = 264
        Me.Label232.Text = "3.b Cjelovit pristup aplikanta u rješavanju pojedinih pitanja zaštite okoliša i E" & _
            "E"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label233.Location = New System.Drawing.Point(39, 212)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(285, 13)
        Me.Label233.TabIndex = 260
        Me.Label233.Text = "3.a Održivi razvoj i očekivano poboljšanje kvaliteta okoliša"
        '
        'txtN_EV7_03C
        '
        Me.txtN_EV7_03C.Decimals = 2
        Me.txtN_EV7_03C.DefaultNumber = 0.0R
        Me.txtN_EV7_03C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_03C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_03C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_03C.Location = New System.Drawing.Point(437, 251)
        Me.txtN_EV7_03C.MandatoryErrorText = Nothing
        Me.txtN_EV7_03C.MaxLength = 64
        Me.txtN_EV7_03C.Name = "txtN_EV7_03C"
        Me.txtN_EV7_03C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_03C.TabIndex = 263
        Me.txtN_EV7_03C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_03B
        '
        Me.txtN_EV7_03B.Decimals = 2
        Me.txtN_EV7_03B.DefaultNumber = 0.0R
        Me.txtN_EV7_03B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_03B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_03B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_03B.Location = New System.Drawing.Point(437, 230)
        Me.txtN_EV7_03B.MandatoryErrorText = Nothing
        Me.txtN_EV7_03B.MaxLength = 64
        Me.txtN_EV7_03B.Name = "txtN_EV7_03B"
        Me.txtN_EV7_03B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_03B.TabIndex = 262
        Me.txtN_EV7_03B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_03A
        '
        Me.txtN_EV7_03A.Decimals = 2
        Me.txtN_EV7_03A.DefaultNumber = 0.0R
        Me.txtN_EV7_03A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_03A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_03A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_03A.Location = New System.Drawing.Point(437, 209)
        Me.txtN_EV7_03A.MandatoryErrorText = Nothing
        Me.txtN_EV7_03A.MaxLength = 64
        Me.txtN_EV7_03A.Name = "txtN_EV7_03A"
        Me.txtN_EV7_03A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_03A.TabIndex = 261
        Me.txtN_EV7_03A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label234.Location = New System.Drawing.Point(6, 190)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(355, 13)
        Me.Label234.TabIndex = 258
        Me.Label234.Text = "3. Stepen povoljnog uticaja na okoliš i održivost projekta         "
        '
        'txtN_EV7_03MAX
        '
        Me.txtN_EV7_03MAX.Decimals = 2
        Me.txtN_EV7_03MAX.DefaultNumber = 0.0R
        Me.txtN_EV7_03MAX.Enabled = False
        Me.txtN_EV7_03MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_03MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_03MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_03MAX.Location = New System.Drawing.Point(369, 187)
        Me.txtN_EV7_03MAX.MandatoryErrorText = Nothing
        Me.txtN_EV7_03MAX.MaxLength = 64
        Me.txtN_EV7_03MAX.Name = "txtN_EV7_03MAX"
        Me.txtN_EV7_03MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_03MAX.TabIndex = 259
        Me.txtN_EV7_03MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_02BODOVI
        '
        Me.txtN_EV7_02BODOVI.Decimals = 2
        Me.txtN_EV7_02BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV7_02BODOVI.Enabled = False
        Me.txtN_EV7_02BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_02BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_02BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_02BODOVI.Location = New System.Drawing.Point(505, 117)
        Me.txtN_EV7_02BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV7_02BODOVI.MaxLength = 64
        Me.txtN_EV7_02BODOVI.Name = "txtN_EV7_02BODOVI"
        Me.txtN_EV7_02BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_02BODOVI.TabIndex = 257
        Me.txtN_EV7_02BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_02PROS
        '
        Me.txtN_EV7_02PROS.Decimals = 2
        Me.txtN_EV7_02PROS.DefaultNumber = 0.0R
        Me.txtN_EV7_02PROS.Enabled = False
        Me.txtN_EV7_02PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_02PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_02PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_02PROS.Location = New System.Drawing.Point(437, 117)
        Me.txtN_EV7_02PROS.MandatoryErrorText = Nothing
        Me.txtN_EV7_02PROS.MaxLength = 64
        Me.txtN_EV7_02PROS.Name = "txtN_EV7_02PROS"
        Me.txtN_EV7_02PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_02PROS.TabIndex = 256
        Me.txtN_EV7_02PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label235.Location = New System.Drawing.Point(39, 163)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(374, 13)
        Me.Label235.TabIndex = 255
        Me.Label235.Text = "2.b Referense aplikanta i navedenih partnera u pogledu realizacije projekata"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label236.Location = New System.Drawing.Point(39, 142)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(370, 13)
        Me.Label236.TabIndex = 252
        Me.Label236.Text = "2.a Ocjena kadrovskih resursa aplikanta predviđenih za projekat - stručnost"
        '
        'txtN_EV7_02B
        '
        Me.txtN_EV7_02B.Decimals = 2
        Me.txtN_EV7_02B.DefaultNumber = 0.0R
        Me.txtN_EV7_02B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_02B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_02B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_02B.Location = New System.Drawing.Point(437, 160)
        Me.txtN_EV7_02B.MandatoryErrorText = Nothing
        Me.txtN_EV7_02B.MaxLength = 64
        Me.txtN_EV7_02B.Name = "txtN_EV7_02B"
        Me.txtN_EV7_02B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_02B.TabIndex = 254
        Me.txtN_EV7_02B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_02A
        '
        Me.txtN_EV7_02A.Decimals = 2
        Me.txtN_EV7_02A.DefaultNumber = 0.0R
        Me.txtN_EV7_02A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_02A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_02A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_02A.Location = New System.Drawing.Point(437, 139)
        Me.txtN_EV7_02A.MandatoryErrorText = Nothing
        Me.txtN_EV7_02A.MaxLength = 64
        Me.txtN_EV7_02A.Name = "txtN_EV7_02A"
        Me.txtN_EV7_02A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_02A.TabIndex = 253
        Me.txtN_EV7_02A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label237.Location = New System.Drawing.Point(6, 120)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(352, 13)
        Me.Label237.TabIndex = 250
        Me.Label237.Text = "2. Kapaciteti aplikanta koji podnosi zahtjev za real. projekta  "
        '
        'txtN_EV7_02MAX
        '
        Me.txtN_EV7_02MAX.Decimals = 2
        Me.txtN_EV7_02MAX.DefaultNumber = 0.0R
        Me.txtN_EV7_02MAX.Enabled = False
        Me.txtN_EV7_02MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_02MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_02MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_02MAX.Location = New System.Drawing.Point(369, 117)
        Me.txtN_EV7_02MAX.MandatoryErrorText = Nothing
        Me.txtN_EV7_02MAX.MaxLength = 64
        Me.txtN_EV7_02MAX.Name = "txtN_EV7_02MAX"
        Me.txtN_EV7_02MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_02MAX.TabIndex = 251
        Me.txtN_EV7_02MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_01BODOVI
        '
        Me.txtN_EV7_01BODOVI.Decimals = 2
        Me.txtN_EV7_01BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV7_01BODOVI.Enabled = False
        Me.txtN_EV7_01BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_01BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_01BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_01BODOVI.Location = New System.Drawing.Point(505, 5)
        Me.txtN_EV7_01BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV7_01BODOVI.MaxLength = 64
        Me.txtN_EV7_01BODOVI.Name = "txtN_EV7_01BODOVI"
        Me.txtN_EV7_01BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_01BODOVI.TabIndex = 249
        Me.txtN_EV7_01BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_01PROS
        '
        Me.txtN_EV7_01PROS.Decimals = 2
        Me.txtN_EV7_01PROS.DefaultNumber = 0.0R
        Me.txtN_EV7_01PROS.Enabled = False
        Me.txtN_EV7_01PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_01PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_01PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_01PROS.Location = New System.Drawing.Point(437, 5)
        Me.txtN_EV7_01PROS.MandatoryErrorText = Nothing
        Me.txtN_EV7_01PROS.MaxLength = 64
        Me.txtN_EV7_01PROS.Name = "txtN_EV7_01PROS"
        Me.txtN_EV7_01PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_01PROS.TabIndex = 248
        Me.txtN_EV7_01PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label238.Location = New System.Drawing.Point(39, 93)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(391, 13)
        Me.Label238.TabIndex = 247
        Me.Label238.Text = "1.d Jasno definirani očekivani rezultati i efekti projekta, te ciljevi i krajnji k" & _
            "orisnici"
        '
        'txtN_EV7_01D
        '
        Me.txtN_EV7_01D.Decimals = 2
        Me.txtN_EV7_01D.DefaultNumber = 0.0R
        Me.txtN_EV7_01D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_01D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_01D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_01D.Location = New System.Drawing.Point(437, 90)
        Me.txtN_EV7_01D.MandatoryErrorText = Nothing
        Me.txtN_EV7_01D.MaxLength = 64
        Me.txtN_EV7_01D.Name = "txtN_EV7_01D"
        Me.txtN_EV7_01D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_01D.TabIndex = 246
        Me.txtN_EV7_01D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label239.Location = New System.Drawing.Point(39, 72)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(336, 13)
        Me.Label239.TabIndex = 245
        Me.Label239.Text = "1.c Usklađenost sa relevantnim strategijama i prioritetnim područjima"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label240.Location = New System.Drawing.Point(39, 51)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(210, 13)
        Me.Label240.TabIndex = 244
        Me.Label240.Text = "1.b Stepen spremnosti za početak radova "
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label241.Location = New System.Drawing.Point(39, 30)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(317, 13)
        Me.Label241.TabIndex = 240
        Me.Label241.Text = "1.a Usklađena i dobro definirana stručna priroda projekta/ plana "
        '
        'txtN_EV7_01C
        '
        Me.txtN_EV7_01C.Decimals = 2
        Me.txtN_EV7_01C.DefaultNumber = 0.0R
        Me.txtN_EV7_01C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_01C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_01C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_01C.Location = New System.Drawing.Point(437, 69)
        Me.txtN_EV7_01C.MandatoryErrorText = Nothing
        Me.txtN_EV7_01C.MaxLength = 64
        Me.txtN_EV7_01C.Name = "txtN_EV7_01C"
        Me.txtN_EV7_01C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_01C.TabIndex = 243
        Me.txtN_EV7_01C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_01B
        '
        Me.txtN_EV7_01B.Decimals = 2
        Me.txtN_EV7_01B.DefaultNumber = 0.0R
        Me.txtN_EV7_01B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_01B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_01B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_01B.Location = New System.Drawing.Point(437, 48)
        Me.txtN_EV7_01B.MandatoryErrorText = Nothing
        Me.txtN_EV7_01B.MaxLength = 64
        Me.txtN_EV7_01B.Name = "txtN_EV7_01B"
        Me.txtN_EV7_01B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_01B.TabIndex = 242
        Me.txtN_EV7_01B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV7_01A
        '
        Me.txtN_EV7_01A.Decimals = 2
        Me.txtN_EV7_01A.DefaultNumber = 0.0R
        Me.txtN_EV7_01A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_01A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_01A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_01A.Location = New System.Drawing.Point(437, 27)
        Me.txtN_EV7_01A.MandatoryErrorText = Nothing
        Me.txtN_EV7_01A.MaxLength = 64
        Me.txtN_EV7_01A.Name = "txtN_EV7_01A"
        Me.txtN_EV7_01A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_01A.TabIndex = 241
        Me.txtN_EV7_01A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label242.Location = New System.Drawing.Point(6, 8)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(295, 13)
        Me.Label242.TabIndex = 238
        Me.Label242.Text = "1. Kvalitet i relevantnost projekta (pripremljenost)"
        '
        'txtN_EV7_01MAX
        '
        Me.txtN_EV7_01MAX.BackColor = System.Drawing.Color.White
        Me.txtN_EV7_01MAX.Decimals = 2
        Me.txtN_EV7_01MAX.DefaultNumber = 0.0R
        Me.txtN_EV7_01MAX.Enabled = False
        Me.txtN_EV7_01MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV7_01MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV7_01MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV7_01MAX.Location = New System.Drawing.Point(369, 5)
        Me.txtN_EV7_01MAX.MandatoryErrorText = Nothing
        Me.txtN_EV7_01MAX.MaxLength = 64
        Me.txtN_EV7_01MAX.Name = "txtN_EV7_01MAX"
        Me.txtN_EV7_01MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV7_01MAX.TabIndex = 239
        Me.txtN_EV7_01MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageEvNapomena
        '
        Me.TabPageEvNapomena.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageEvNapomena.Controls.Add(Me.Label166)
        Me.TabPageEvNapomena.Controls.Add(Me.txtN_NAPOMENA2)
        Me.TabPageEvNapomena.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEvNapomena.Name = "TabPageEvNapomena"
        Me.TabPageEvNapomena.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEvNapomena.Size = New System.Drawing.Size(573, 560)
        Me.TabPageEvNapomena.TabIndex = 7
        Me.TabPageEvNapomena.Text = "Mišljenje"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(6, 12)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(124, 13)
        Me.Label166.TabIndex = 161
        Me.Label166.Text = "Mišljenje stručne službe:"
        '
        'txtN_NAPOMENA2
        '
        Me.txtN_NAPOMENA2.BackColor = System.Drawing.Color.White
        Me.txtN_NAPOMENA2.DefaultNumber = 0.0R
        Me.txtN_NAPOMENA2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_NAPOMENA2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtN_NAPOMENA2.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_NAPOMENA2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_NAPOMENA2.Location = New System.Drawing.Point(9, 28)
        Me.txtN_NAPOMENA2.MandatoryErrorText = Nothing
        Me.txtN_NAPOMENA2.MaxLength = 4000
        Me.txtN_NAPOMENA2.Multiline = True
        Me.txtN_NAPOMENA2.Name = "txtN_NAPOMENA2"
        Me.txtN_NAPOMENA2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtN_NAPOMENA2.Size = New System.Drawing.Size(558, 526)
        Me.txtN_NAPOMENA2.TabIndex = 160
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.Label165)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_NAPOMENA)
        Me.TabPage8.Controls.Add(Me.Label164)
        Me.TabPage8.Controls.Add(Me.Label163)
        Me.TabPage8.Controls.Add(Me.txtN_UKUPNO)
        Me.TabPage8.Controls.Add(Me.txtN_KOM_UKUPNO)
        Me.TabPage8.Controls.Add(Me.Label162)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_UKUPNO)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_03UKUPNO)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_03KOEF)
        Me.TabPage8.Controls.Add(Me.Label161)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_03MAX)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_02UKUPNO)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_02KOEF)
        Me.TabPage8.Controls.Add(Me.Label160)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_02MAX)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_01UKUPNO)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_01KOEF)
        Me.TabPage8.Controls.Add(Me.Label159)
        Me.TabPage8.Controls.Add(Me.txtN_DIR_01MAX)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(593, 598)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Direktor/Ukupno"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(17, 182)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(99, 13)
        Me.Label165.TabIndex = 162
        Me.Label165.Text = "Mišljenje Direktora:"
        '
        'txtN_DIR_NAPOMENA
        '
        Me.txtN_DIR_NAPOMENA.DefaultNumber = 0.0R
        Me.txtN_DIR_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_DIR_NAPOMENA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtN_DIR_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_DIR_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_DIR_NAPOMENA.Location = New System.Drawing.Point(20, 198)
        Me.txtN_DIR_NAPOMENA.MandatoryErrorText = Nothing
        Me.txtN_DIR_NAPOMENA.MaxLength = 4000
        Me.txtN_DIR_NAPOMENA.Multiline = True
        Me.txtN_DIR_NAPOMENA.Name = "txtN_DIR_NAPOMENA"
        Me.txtN_DIR_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtN_DIR_NAPOMENA.Size = New System.Drawing.Size(558, 386)
        Me.txtN_DIR_NAPOMENA.TabIndex = 155
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label164.Location = New System.Drawing.Point(233, 156)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(277, 13)
        Me.Label164.TabIndex = 154
        Me.Label164.Text = "Ukupan broj bodova (Stručni + dodatni kriteriji)"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label163.Location = New System.Drawing.Point(292, 129)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(218, 13)
        Me.Label163.TabIndex = 153
        Me.Label163.Text = "Ukupan broj bodova stručne komisije"
        '
        'txtN_UKUPNO
        '
        Me.txtN_UKUPNO.Decimals = 2
        Me.txtN_UKUPNO.DefaultNumber = 0.0R
        Me.txtN_UKUPNO.Enabled = False
        Me.txtN_UKUPNO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_UKUPNO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_UKUPNO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_UKUPNO.Location = New System.Drawing.Point(516, 153)
        Me.txtN_UKUPNO.MandatoryErrorText = Nothing
        Me.txtN_UKUPNO.MaxLength = 64
        Me.txtN_UKUPNO.Name = "txtN_UKUPNO"
        Me.txtN_UKUPNO.Size = New System.Drawing.Size(62, 21)
        Me.txtN_UKUPNO.TabIndex = 152
        Me.txtN_UKUPNO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_KOM_UKUPNO
        '
        Me.txtN_KOM_UKUPNO.Decimals = 2
    End Sub

End Class
