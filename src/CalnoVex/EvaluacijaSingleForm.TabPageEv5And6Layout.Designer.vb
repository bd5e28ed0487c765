Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Label183.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label183.Location = New System.Drawing.Point(39, 296)
        Label183.Name = "Label183"
        Label183.Size = New System.Drawing.Size(341, 13)
        Label183.TabIndex = 214
        Label183.Text = "3.e Kvalitet ponuđene ideje, kvalitet ponuđenog tehnološkog rješenja"
        '
        'txtN_EV5_03E
        '
        Me.txtN_EV5_03E.Decimals = 2
        Me.txtN_EV5_03E.DefaultNumber = 0R
        Me.txtN_EV5_03E.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_03E.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_03E.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_03E.Location = New System.Drawing.Point(437, 293)
        Me.txtN_EV5_03E.MandatoryErrorText = Nothing
        Me.txtN_EV5_03E.MaxLength = 64
        Me.txtN_EV5_03E.Name = "txtN_EV5_03E"
        Me.txtN_EV5_03E.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_03E.TabIndex = 213
        Me.txtN_EV5_03E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_03BODOVI
        '
        Me.txtN_EV5_03BODOVI.Decimals = 2
        Me.txtN_EV5_03BODOVI.DefaultNumber = 0R
        Me.txtN_EV5_03BODOVI.Enabled = False
        Me.txtN_EV5_03BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_03BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_03BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_03BODOVI.Location = New System.Drawing.Point(505, 187)
        Me.txtN_EV5_03BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV5_03BODOVI.MaxLength = 64
        Me.txtN_EV5_03BODOVI.Name = "txtN_EV5_03BODOVI"
        Me.txtN_EV5_03BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_03BODOVI.TabIndex = 212
        Me.txtN_EV5_03BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_03PROS
        '
        Me.txtN_EV5_03PROS.Decimals = 2
        Me.txtN_EV5_03PROS.DefaultNumber = 0R
        Me.txtN_EV5_03PROS.Enabled = False
        Me.txtN_EV5_03PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_03PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_03PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_03PROS.Location = New System.Drawing.Point(437, 187)
        Me.txtN_EV5_03PROS.MandatoryErrorText = Nothing
        Me.txtN_EV5_03PROS.MaxLength = 64
        Me.txtN_EV5_03PROS.Name = "txtN_EV5_03PROS"
        Me.txtN_EV5_03PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_03PROS.TabIndex = 211
        Me.txtN_EV5_03PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label184
        '
        Label184.AutoSize = True
        Label184.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label184.Location = New System.Drawing.Point(39, 275)
        Label184.Name = "Label184"
        Label184.Size = New System.Drawing.Size(396, 13)
        Label184.TabIndex = 210
        Label184.Text = "3.d Ispunjenje međunarodnih obaveza/stepen prioriteta iz programa zaštite okol."
        '
        'txtN_EV5_03D
        '
        Me.txtN_EV5_03D.Decimals = 2
        Me.txtN_EV5_03D.DefaultNumber = 0R
        Me.txtN_EV5_03D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_03D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_03D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_03D.Location = New System.Drawing.Point(437, 272)
        Me.txtN_EV5_03D.MandatoryErrorText = Nothing
        Me.txtN_EV5_03D.MaxLength = 64
        Me.txtN_EV5_03D.Name = "txtN_EV5_03D"
        Me.txtN_EV5_03D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_03D.TabIndex = 209
        Me.txtN_EV5_03D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label185
        '
        Label185.AutoSize = True
        Label185.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label185.Location = New System.Drawing.Point(39, 254)
        Label185.Name = "Label185"
        Label185.Size = New System.Drawing.Size(366, 13)
        Label185.TabIndex = 208
        Label185.Text = "3.c Projekt je dio većeg okolišnog projekta sa dokazanim budućim razvojem"
        '
        'Label186
        '
        Label186.AutoSize = True
        Label186.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label186.Location = New System.Drawing.Point(39, 233)
        Label186.Name = "Label186"
        Label186.Size = New System.Drawing.Size(379, 13)
        Label186.TabIndex = 207
        Label186.Text = "3.b Cjelovit pristup aplikanta u rješavanju pojedinih pitanja zaštite okoliša i EE"
        '
        'Label187
        '
        Label187.AutoSize = True
        Label187.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label187.Location = New System.Drawing.Point(39, 212)
        Label187.Name = "Label187"
        Label187.Size = New System.Drawing.Size(285, 13)
        Label187.TabIndex = 203
        Label187.Text = "3.a Održivi razvoj i očekivano poboljšanje kvaliteta okoliša"
        '
        'txtN_EV5_03C
        '
        Me.txtN_EV5_03C.Decimals = 2
        Me.txtN_EV5_03C.DefaultNumber = 0R
        Me.txtN_EV5_03C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_03C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_03C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_03C.Location = New System.Drawing.Point(437, 251)
        Me.txtN_EV5_03C.MandatoryErrorText = Nothing
        Me.txtN_EV5_03C.MaxLength = 64
        Me.txtN_EV5_03C.Name = "txtN_EV5_03C"
        Me.txtN_EV5_03C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_03C.TabIndex = 206
        Me.txtN_EV5_03C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_03B
        '
        Me.txtN_EV5_03B.Decimals = 2
        Me.txtN_EV5_03B.DefaultNumber = 0R
        Me.txtN_EV5_03B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_03B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_03B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_03B.Location = New System.Drawing.Point(437, 230)
        Me.txtN_EV5_03B.MandatoryErrorText = Nothing
        Me.txtN_EV5_03B.MaxLength = 64
        Me.txtN_EV5_03B.Name = "txtN_EV5_03B"
        Me.txtN_EV5_03B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_03B.TabIndex = 205
        Me.txtN_EV5_03B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_03A
        '
        Me.txtN_EV5_03A.Decimals = 2
        Me.txtN_EV5_03A.DefaultNumber = 0R
        Me.txtN_EV5_03A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_03A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_03A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_03A.Location = New System.Drawing.Point(437, 209)
        Me.txtN_EV5_03A.MandatoryErrorText = Nothing
        Me.txtN_EV5_03A.MaxLength = 64
        Me.txtN_EV5_03A.Name = "txtN_EV5_03A"
        Me.txtN_EV5_03A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_03A.TabIndex = 204
        Me.txtN_EV5_03A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label188
        '
        Label188.AutoSize = True
        Label188.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label188.Location = New System.Drawing.Point(6, 190)
        Label188.Name = "Label188"
        Label188.Size = New System.Drawing.Size(355, 13)
        Label188.TabIndex = 201
        Label188.Text = "3. Stepen povoljnog uticaja na okoliš i održivost projekta         "
        '
        'txtN_EV5_03MAX
        '
        Me.txtN_EV5_03MAX.Decimals = 2
        Me.txtN_EV5_03MAX.DefaultNumber = 0R
        Me.txtN_EV5_03MAX.Enabled = False
        Me.txtN_EV5_03MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_03MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_03MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_03MAX.Location = New System.Drawing.Point(369, 187)
        Me.txtN_EV5_03MAX.MandatoryErrorText = Nothing
        Me.txtN_EV5_03MAX.MaxLength = 64
        Me.txtN_EV5_03MAX.Name = "txtN_EV5_03MAX"
        Me.txtN_EV5_03MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_03MAX.TabIndex = 202
        Me.txtN_EV5_03MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_02BODOVI
        '
        Me.txtN_EV5_02BODOVI.Decimals = 2
        Me.txtN_EV5_02BODOVI.DefaultNumber = 0R
        Me.txtN_EV5_02BODOVI.Enabled = False
        Me.txtN_EV5_02BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_02BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_02BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_02BODOVI.Location = New System.Drawing.Point(505, 117)
        Me.txtN_EV5_02BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV5_02BODOVI.MaxLength = 64
        Me.txtN_EV5_02BODOVI.Name = "txtN_EV5_02BODOVI"
        Me.txtN_EV5_02BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_02BODOVI.TabIndex = 200
        Me.txtN_EV5_02BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_02PROS
        '
        Me.txtN_EV5_02PROS.Decimals = 2
        Me.txtN_EV5_02PROS.DefaultNumber = 0R
        Me.txtN_EV5_02PROS.Enabled = False
        Me.txtN_EV5_02PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_02PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_02PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_02PROS.Location = New System.Drawing.Point(437, 117)
        Me.txtN_EV5_02PROS.MandatoryErrorText = Nothing
        Me.txtN_EV5_02PROS.MaxLength = 64
        Me.txtN_EV5_02PROS.Name = "txtN_EV5_02PROS"
        Me.txtN_EV5_02PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_02PROS.TabIndex = 199
        Me.txtN_EV5_02PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label189
        '
        Label189.AutoSize = True
        Label189.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label189.Location = New System.Drawing.Point(39, 163)
        Label189.Name = "Label189"
        Label189.Size = New System.Drawing.Size(374, 13)
        Label189.TabIndex = 198
        Label189.Text = "2.b Referense aplikanta i navedenih partnera u pogledu realizacije projekata"
        '
        'Label190
        '
        Label190.AutoSize = True
        Label190.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label190.Location = New System.Drawing.Point(39, 142)
        Label190.Name = "Label190"
        Label190.Size = New System.Drawing.Size(370, 13)
        Label190.TabIndex = 195
        Label190.Text = "2.a Ocjena kadrovskih resursa aplikanta predviđenih za projekat - stručnost"
        '
        'txtN_EV5_02B
        '
        Me.txtN_EV5_02B.Decimals = 2
        Me.txtN_EV5_02B.DefaultNumber = 0R
        Me.txtN_EV5_02B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_02B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_02B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_02B.Location = New System.Drawing.Point(437, 160)
        Me.txtN_EV5_02B.MandatoryErrorText = Nothing
        Me.txtN_EV5_02B.MaxLength = 64
        Me.txtN_EV5_02B.Name = "txtN_EV5_02B"
        Me.txtN_EV5_02B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_02B.TabIndex = 197
        Me.txtN_EV5_02B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_02A
        '
        Me.txtN_EV5_02A.Decimals = 2
        Me.txtN_EV5_02A.DefaultNumber = 0R
        Me.txtN_EV5_02A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_02A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_02A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_02A.Location = New System.Drawing.Point(437, 139)
        Me.txtN_EV5_02A.MandatoryErrorText = Nothing
        Me.txtN_EV5_02A.MaxLength = 64
        Me.txtN_EV5_02A.Name = "txtN_EV5_02A"
        Me.txtN_EV5_02A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_02A.TabIndex = 196
        Me.txtN_EV5_02A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label191
        '
        Label191.AutoSize = True
        Label191.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label191.Location = New System.Drawing.Point(6, 120)
        Label191.Name = "Label191"
        Label191.Size = New System.Drawing.Size(352, 13)
        Label191.TabIndex = 193
        Label191.Text = "2. Kapaciteti aplikanta koji podnosi zahtjev za real. projekta  "
        '
        'txtN_EV5_02MAX
        '
        Me.txtN_EV5_02MAX.Decimals = 2
        Me.txtN_EV5_02MAX.DefaultNumber = 0R
        Me.txtN_EV5_02MAX.Enabled = False
        Me.txtN_EV5_02MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_02MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_02MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_02MAX.Location = New System.Drawing.Point(369, 117)
        Me.txtN_EV5_02MAX.MandatoryErrorText = Nothing
        Me.txtN_EV5_02MAX.MaxLength = 64
        Me.txtN_EV5_02MAX.Name = "txtN_EV5_02MAX"
        Me.txtN_EV5_02MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_02MAX.TabIndex = 194
        Me.txtN_EV5_02MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_01BODOVI
        '
        Me.txtN_EV5_01BODOVI.Decimals = 2
        Me.txtN_EV5_01BODOVI.DefaultNumber = 0R
        Me.txtN_EV5_01BODOVI.Enabled = False
        Me.txtN_EV5_01BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_01BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_01BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_01BODOVI.Location = New System.Drawing.Point(505, 5)
        Me.txtN_EV5_01BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV5_01BODOVI.MaxLength = 64
        Me.txtN_EV5_01BODOVI.Name = "txtN_EV5_01BODOVI"
        Me.txtN_EV5_01BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_01BODOVI.TabIndex = 192
        Me.txtN_EV5_01BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_01PROS
        '
        Me.txtN_EV5_01PROS.Decimals = 2
        Me.txtN_EV5_01PROS.DefaultNumber = 0R
        Me.txtN_EV5_01PROS.Enabled = False
        Me.txtN_EV5_01PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_01PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_01PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_01PROS.Location = New System.Drawing.Point(437, 5)
        Me.txtN_EV5_01PROS.MandatoryErrorText = Nothing
        Me.txtN_EV5_01PROS.MaxLength = 64
        Me.txtN_EV5_01PROS.Name = "txtN_EV5_01PROS"
        Me.txtN_EV5_01PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_01PROS.TabIndex = 191
        Me.txtN_EV5_01PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label192
        '
        Label192.AutoSize = True
        Label192.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label192.Location = New System.Drawing.Point(39, 93)
        Label192.Name = "Label192"
        Label192.Size = New System.Drawing.Size(391, 13)
        Label192.TabIndex = 190
        Label192.Text = "1.d Jasno definirani očekivani rezultati i efekti projekta, te ciljevi i krajnji k" &
    "orisnici"
        '
        'txtN_EV5_01D
        '
        Me.txtN_EV5_01D.Decimals = 2
        Me.txtN_EV5_01D.DefaultNumber = 0R
        Me.txtN_EV5_01D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_01D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_01D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_01D.Location = New System.Drawing.Point(437, 90)
        Me.txtN_EV5_01D.MandatoryErrorText = Nothing
        Me.txtN_EV5_01D.MaxLength = 64
        Me.txtN_EV5_01D.Name = "txtN_EV5_01D"
        Me.txtN_EV5_01D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_01D.TabIndex = 189
        Me.txtN_EV5_01D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label193
        '
        Label193.AutoSize = True
        Label193.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label193.Location = New System.Drawing.Point(39, 72)
        Label193.Name = "Label193"
        Label193.Size = New System.Drawing.Size(336, 13)
        Label193.TabIndex = 188
        Label193.Text = "1.c Usklađenost sa relevantnim strategijama i prioritetnim područjima"
        '
        'Label194
        '
        Label194.AutoSize = True
        Label194.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label194.Location = New System.Drawing.Point(39, 51)
        Label194.Name = "Label194"
        Label194.Size = New System.Drawing.Size(210, 13)
        Label194.TabIndex = 187
        Label194.Text = "1.b Stepen spremnosti za početak radova "
        '
        'Label195
        '
        Label195.AutoSize = True
        Label195.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label195.Location = New System.Drawing.Point(39, 30)
        Label195.Name = "Label195"
        Label195.Size = New System.Drawing.Size(317, 13)
        Label195.TabIndex = 183
        Label195.Text = "1.a Usklađena i dobro definirana stručna priroda projekta/ plana "
        '
        'txtN_EV5_01C
        '
        Me.txtN_EV5_01C.Decimals = 2
        Me.txtN_EV5_01C.DefaultNumber = 0R
        Me.txtN_EV5_01C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_01C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_01C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_01C.Location = New System.Drawing.Point(437, 69)
        Me.txtN_EV5_01C.MandatoryErrorText = Nothing
        Me.txtN_EV5_01C.MaxLength = 64
        Me.txtN_EV5_01C.Name = "txtN_EV5_01C"
        Me.txtN_EV5_01C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_01C.TabIndex = 186
        Me.txtN_EV5_01C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_01B
        '
        Me.txtN_EV5_01B.Decimals = 2
        Me.txtN_EV5_01B.DefaultNumber = 0R
        Me.txtN_EV5_01B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_01B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_01B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_01B.Location = New System.Drawing.Point(437, 48)
        Me.txtN_EV5_01B.MandatoryErrorText = Nothing
        Me.txtN_EV5_01B.MaxLength = 64
        Me.txtN_EV5_01B.Name = "txtN_EV5_01B"
        Me.txtN_EV5_01B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_01B.TabIndex = 185
        Me.txtN_EV5_01B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV5_01A
        '
        Me.txtN_EV5_01A.Decimals = 2
        Me.txtN_EV5_01A.DefaultNumber = 0R
        Me.txtN_EV5_01A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_01A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_01A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_01A.Location = New System.Drawing.Point(437, 27)
        Me.txtN_EV5_01A.MandatoryErrorText = Nothing
        Me.txtN_EV5_01A.MaxLength = 64
        Me.txtN_EV5_01A.Name = "txtN_EV5_01A"
        Me.txtN_EV5_01A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_01A.TabIndex = 184
        Me.txtN_EV5_01A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label196
        '
        Label196.AutoSize = True
        Label196.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label196.Location = New System.Drawing.Point(6, 8)
        Label196.Name = "Label196"
        Label196.Size = New System.Drawing.Size(295, 13)
        Label196.TabIndex = 181
        Label196.Text = "1. Kvalitet i relevantnost projekta (pripremljenost)"
        '
        'txtN_EV5_01MAX
        '
        Me.txtN_EV5_01MAX.BackColor = System.Drawing.Color.White
        Me.txtN_EV5_01MAX.Decimals = 2
        Me.txtN_EV5_01MAX.DefaultNumber = 0R
        Me.txtN_EV5_01MAX.Enabled = False
        Me.txtN_EV5_01MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV5_01MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV5_01MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV5_01MAX.Location = New System.Drawing.Point(369, 5)
        Me.txtN_EV5_01MAX.MandatoryErrorText = Nothing
        Me.txtN_EV5_01MAX.MaxLength = 64
        Me.txtN_EV5_01MAX.Name = "txtN_EV5_01MAX"
        Me.txtN_EV5_01MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV5_01MAX.TabIndex = 182
        Me.txtN_EV5_01MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageEv6
        '
        TabPageEv6.BackColor = System.Drawing.SystemColors.Control
        TabPageEv6.Controls.Add(Me.txtN_EV6_IME)
        TabPageEv6.Controls.Add(Label197)
        TabPageEv6.Controls.Add(Me.txtN_EV6_NAPOMENA)
        TabPageEv6.Controls.Add(Me.txtN_EV6_BODOVI)
        TabPageEv6.Controls.Add(Label198)
        TabPageEv6.Controls.Add(Me.txtN_EV6_05BODOVI)
        TabPageEv6.Controls.Add(Me.txtN_EV6_05PROS)
        TabPageEv6.Controls.Add(Label199)
        TabPageEv6.Controls.Add(Label200)
        TabPageEv6.Controls.Add(Label201)
        TabPageEv6.Controls.Add(Me.txtN_EV6_05C)
        TabPageEv6.Controls.Add(Me.txtN_EV6_05B)
        TabPageEv6.Controls.Add(Me.txtN_EV6_05A)
        TabPageEv6.Controls.Add(Label202)
        TabPageEv6.Controls.Add(Me.txtN_EV6_05MAX)
        TabPageEv6.Controls.Add(Me.txtN_EV6_04BODOVI)
        TabPageEv6.Controls.Add(Me.txtN_EV6_04PROS)
        TabPageEv6.Controls.Add(Label203)
        TabPageEv6.Controls.Add(Label204)
        TabPageEv6.Controls.Add(Me.txtN_EV6_04B)
        TabPageEv6.Controls.Add(Me.txtN_EV6_04A)
        TabPageEv6.Controls.Add(Label205)
        TabPageEv6.Controls.Add(Me.txtN_EV6_04MAX)
        TabPageEv6.Controls.Add(Label206)
        TabPageEv6.Controls.Add(Me.txtN_EV6_03E)
        TabPageEv6.Controls.Add(Me.txtN_EV6_03BODOVI)
        TabPageEv6.Controls.Add(Me.txtN_EV6_03PROS)
        TabPageEv6.Controls.Add(Label207)
        TabPageEv6.Controls.Add(Me.txtN_EV6_03D)
        TabPageEv6.Controls.Add(Label208)
        TabPageEv6.Controls.Add(Label209)
        TabPageEv6.Controls.Add(Label210)
        TabPageEv6.Controls.Add(Me.txtN_EV6_03C)
        TabPageEv6.Controls.Add(Me.txtN_EV6_03B)
        TabPageEv6.Controls.Add(Me.txtN_EV6_03A)
        TabPageEv6.Controls.Add(Label211)
        TabPageEv6.Controls.Add(Me.txtN_EV6_03MAX)
        TabPageEv6.Controls.Add(Me.txtN_EV6_02BODOVI)
        TabPageEv6.Controls.Add(Me.txtN_EV6_02PROS)
        TabPageEv6.Controls.Add(Label212)
        TabPageEv6.Controls.Add(Label213)
        TabPageEv6.Controls.Add(Me.txtN_EV6_02B)
        TabPageEv6.Controls.Add(Me.txtN_EV6_02A)
        TabPageEv6.Controls.Add(Label214)
        TabPageEv6.Controls.Add(Me.txtN_EV6_02MAX)
        TabPageEv6.Controls.Add(Me.txtN_EV6_01BODOVI)
        TabPageEv6.Controls.Add(Me.txtN_EV6_01PROS)
        TabPageEv6.Controls.Add(Label215)
        TabPageEv6.Controls.Add(Me.txtN_EV6_01D)
        TabPageEv6.Controls.Add(Label216)
        TabPageEv6.Controls.Add(Label217)
        TabPageEv6.Controls.Add(Label218)
        TabPageEv6.Controls.Add(Me.txtN_EV6_01C)
        TabPageEv6.Controls.Add(Me.txtN_EV6_01B)
        TabPageEv6.Controls.Add(Me.txtN_EV6_01A)
        TabPageEv6.Controls.Add(Label219)
        TabPageEv6.Controls.Add(Me.txtN_EV6_01MAX)
        TabPageEv6.Location = New System.Drawing.Point(4, 22)
        TabPageEv6.Name = "TabPageEv6"
        TabPageEv6.Padding = New System.Windows.Forms.Padding(3)
        TabPageEv6.Size = New System.Drawing.Size(573, 560)
        TabPageEv6.TabIndex = 5
        TabPageEv6.Text = "Evaluator 6"
        '
        'txtN_EV6_IME
        '
        Me.txtN_EV6_IME.BackColor = System.Drawing.Color.White
        Me.txtN_EV6_IME.DefaultNumber = 0R
        Me.txtN_EV6_IME.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_IME.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV6_IME.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_IME.Location = New System.Drawing.Point(95, 483)
        Me.txtN_EV6_IME.MandatoryErrorText = Nothing
        Me.txtN_EV6_IME.MaxLength = 64
        Me.txtN_EV6_IME.Name = "txtN_EV6_IME"
        Me.txtN_EV6_IME.Size = New System.Drawing.Size(218, 21)
        Me.txtN_EV6_IME.TabIndex = 286
        '
        'Label197
        '
        Label197.AutoSize = True
        Label197.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label197.Location = New System.Drawing.Point(6, 486)
        Label197.Name = "Label197"
        Label197.Size = New System.Drawing.Size(86, 13)
        Label197.TabIndex = 294
        Label197.Text = "EVALUATOR 6:"
        '
        'txtN_EV6_NAPOMENA
        '
        Me.txtN_EV6_NAPOMENA.DefaultNumber = 0R
        Me.txtN_EV6_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV6_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_NAPOMENA.Location = New System.Drawing.Point(9, 510)
        Me.txtN_EV6_NAPOMENA.MandatoryErrorText = Nothing
        Me.txtN_EV6_NAPOMENA.MaxLength = 4000
        Me.txtN_EV6_NAPOMENA.Multiline = True
        Me.txtN_EV6_NAPOMENA.Name = "txtN_EV6_NAPOMENA"
        Me.txtN_EV6_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtN_EV6_NAPOMENA.Size = New System.Drawing.Size(558, 45)
        Me.txtN_EV6_NAPOMENA.TabIndex = 289
        '
        'txtN_EV6_BODOVI
        '
        Me.txtN_EV6_BODOVI.Decimals = 2
        Me.txtN_EV6_BODOVI.DefaultNumber = 0R
        Me.txtN_EV6_BODOVI.Enabled = False
        Me.txtN_EV6_BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_BODOVI.Location = New System.Drawing.Point(505, 483)
        Me.txtN_EV6_BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV6_BODOVI.MaxLength = 64
        Me.txtN_EV6_BODOVI.Name = "txtN_EV6_BODOVI"
        Me.txtN_EV6_BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_BODOVI.TabIndex = 293
        Me.txtN_EV6_BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label198
        '
        Label198.AutoSize = True
        Label198.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label198.Location = New System.Drawing.Point(363, 486)
        Label198.Name = "Label198"
        Label198.Size = New System.Drawing.Size(136, 13)
        Label198.TabIndex = 292
        Label198.Text = "UKUPAN BROJ BODOVA:"
        '
        'txtN_EV6_05BODOVI
        '
        Me.txtN_EV6_05BODOVI.Decimals = 2
        Me.txtN_EV6_05BODOVI.DefaultNumber = 0R
        Me.txtN_EV6_05BODOVI.Enabled = False
        Me.txtN_EV6_05BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_05BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_05BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_05BODOVI.Location = New System.Drawing.Point(505, 391)
        Me.txtN_EV6_05BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV6_05BODOVI.MaxLength = 64
        Me.txtN_EV6_05BODOVI.Name = "txtN_EV6_05BODOVI"
        Me.txtN_EV6_05BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_05BODOVI.TabIndex = 291
        Me.txtN_EV6_05BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_05PROS
        '
        Me.txtN_EV6_05PROS.Decimals = 2
        Me.txtN_EV6_05PROS.DefaultNumber = 0R
        Me.txtN_EV6_05PROS.Enabled = False
        Me.txtN_EV6_05PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_05PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_05PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_05PROS.Location = New System.Drawing.Point(437, 391)
        Me.txtN_EV6_05PROS.MandatoryErrorText = Nothing
        Me.txtN_EV6_05PROS.MaxLength = 64
        Me.txtN_EV6_05PROS.Name = "txtN_EV6_05PROS"
        Me.txtN_EV6_05PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_05PROS.TabIndex = 290
        Me.txtN_EV6_05PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label199
        '
        Label199.AutoSize = True
        Label199.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label199.Location = New System.Drawing.Point(39, 458)
        Label199.Name = "Label199"
        Label199.Size = New System.Drawing.Size(233, 13)
        Label199.TabIndex = 288
        Label199.Text = "5.c Dokazi o zatvaranju finansijske konstrukcije"
        '
        'Label200
        '
        Label200.AutoSize = True
        Label200.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label200.Location = New System.Drawing.Point(39, 437)
        Label200.Name = "Label200"
        Label200.Size = New System.Drawing.Size(335, 13)
        Label200.TabIndex = 287
        Label200.Text = "5.b Detaljna struktura troškova i dokaziva realna vrijednost projekta"
        '
        'Label201
        '
        Label201.AutoSize = True
        Label201.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label201.Location = New System.Drawing.Point(39, 416)
        Label201.Name = "Label201"
        Label201.Size = New System.Drawing.Size(285, 13)
        Label201.TabIndex = 282
        Label201.Text = "5.a Dokazi o izvedivosti projekta – detaljan finansijski plan"
        '
        'txtN_EV6_05C
        '
        Me.txtN_EV6_05C.Decimals = 2
        Me.txtN_EV6_05C.DefaultNumber = 0R
        Me.txtN_EV6_05C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_05C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_05C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_05C.Location = New System.Drawing.Point(437, 455)
        Me.txtN_EV6_05C.MandatoryErrorText = Nothing
        Me.txtN_EV6_05C.MaxLength = 64
        Me.txtN_EV6_05C.Name = "txtN_EV6_05C"
        Me.txtN_EV6_05C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_05C.TabIndex = 285
        Me.txtN_EV6_05C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_05B
        '
        Me.txtN_EV6_05B.Decimals = 2
        Me.txtN_EV6_05B.DefaultNumber = 0R
        Me.txtN_EV6_05B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_05B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_05B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_05B.Location = New System.Drawing.Point(437, 434)
        Me.txtN_EV6_05B.MandatoryErrorText = Nothing
        Me.txtN_EV6_05B.MaxLength = 64
        Me.txtN_EV6_05B.Name = "txtN_EV6_05B"
        Me.txtN_EV6_05B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_05B.TabIndex = 284
        Me.txtN_EV6_05B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_05A
        '
        Me.txtN_EV6_05A.Decimals = 2
        Me.txtN_EV6_05A.DefaultNumber = 0R
        Me.txtN_EV6_05A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_05A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_05A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_05A.Location = New System.Drawing.Point(437, 413)
        Me.txtN_EV6_05A.MandatoryErrorText = Nothing
        Me.txtN_EV6_05A.MaxLength = 64
        Me.txtN_EV6_05A.Name = "txtN_EV6_05A"
        Me.txtN_EV6_05A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_05A.TabIndex = 283
        Me.txtN_EV6_05A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label202
        '
        Label202.AutoSize = True
        Label202.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label202.Location = New System.Drawing.Point(6, 394)
        Label202.Name = "Label202"
        Label202.Size = New System.Drawing.Size(176, 13)
        Label202.TabIndex = 280
        Label202.Text = "5. Finansijska ocjena projekta"
        '
        'txtN_EV6_05MAX
        '
        Me.txtN_EV6_05MAX.Decimals = 2
        Me.txtN_EV6_05MAX.DefaultNumber = 0R
        Me.txtN_EV6_05MAX.Enabled = False
        Me.txtN_EV6_05MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_05MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_05MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_05MAX.Location = New System.Drawing.Point(369, 391)
        Me.txtN_EV6_05MAX.MandatoryErrorText = Nothing
        Me.txtN_EV6_05MAX.MaxLength = 64
        Me.txtN_EV6_05MAX.Name = "txtN_EV6_05MAX"
        Me.txtN_EV6_05MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_05MAX.TabIndex = 281
        Me.txtN_EV6_05MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_04BODOVI
        '
        Me.txtN_EV6_04BODOVI.Decimals = 2
        Me.txtN_EV6_04BODOVI.DefaultNumber = 0R
        Me.txtN_EV6_04BODOVI.Enabled = False
        Me.txtN_EV6_04BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_04BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_04BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_04BODOVI.Location = New System.Drawing.Point(505, 320)
        Me.txtN_EV6_04BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV6_04BODOVI.MaxLength = 64
        Me.txtN_EV6_04BODOVI.Name = "txtN_EV6_04BODOVI"
        Me.txtN_EV6_04BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_04BODOVI.TabIndex = 279
        Me.txtN_EV6_04BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_04PROS
        '
        Me.txtN_EV6_04PROS.Decimals = 2
        Me.txtN_EV6_04PROS.DefaultNumber = 0R
        Me.txtN_EV6_04PROS.Enabled = False
        Me.txtN_EV6_04PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_04PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_04PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_04PROS.Location = New System.Drawing.Point(437, 320)
        Me.txtN_EV6_04PROS.MandatoryErrorText = Nothing
        Me.txtN_EV6_04PROS.MaxLength = 64
        Me.txtN_EV6_04PROS.Name = "txtN_EV6_04PROS"
        Me.txtN_EV6_04PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_04PROS.TabIndex = 278
        Me.txtN_EV6_04PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label203
        '
        Label203.AutoSize = True
        Label203.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label203.Location = New System.Drawing.Point(39, 366)
        Label203.Name = "Label203"
        Label203.Size = New System.Drawing.Size(394, 13)
        Label203.TabIndex = 277
        Label203.Text = "4.b Poboljšanje sanitarno – okolišnih uvjeta područja doprinos poboljšanju kvalit." &
    ""
        '
        'Label204
        '
        Label204.AutoSize = True
        Label204.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label204.Location = New System.Drawing.Point(39, 345)
        Label204.Name = "Label204"
        Label204.Size = New System.Drawing.Size(398, 13)
        Label204.TabIndex = 274
        Label204.Text = "4.a Zaštićena područja, zaštićene biljne i životinjske vrste, ekološki značajna" &
    " pod."
        '
        'txtN_EV6_04B
        '
        Me.txtN_EV6_04B.Decimals = 2
        Me.txtN_EV6_04B.DefaultNumber = 0R
        Me.txtN_EV6_04B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_04B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_04B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_04B.Location = New System.Drawing.Point(437, 363)
        Me.txtN_EV6_04B.MandatoryErrorText = Nothing
        Me.txtN_EV6_04B.MaxLength = 64
        Me.txtN_EV6_04B.Name = "txtN_EV6_04B"
        Me.txtN_EV6_04B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_04B.TabIndex = 276
        Me.txtN_EV6_04B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_04A
        '
        Me.txtN_EV6_04A.Decimals = 2
        Me.txtN_EV6_04A.DefaultNumber = 0R
        Me.txtN_EV6_04A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_04A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_04A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_04A.Location = New System.Drawing.Point(437, 342)
        Me.txtN_EV6_04A.MandatoryErrorText = Nothing
        Me.txtN_EV6_04A.MaxLength = 64
        Me.txtN_EV6_04A.Name = "txtN_EV6_04A"
        Me.txtN_EV6_04A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_04A.TabIndex = 275
        Me.txtN_EV6_04A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label205
        '
        Label205.AutoSize = True
        Label205.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label205.Location = New System.Drawing.Point(6, 323)
        Label205.Name = "Label205"
        Label205.Size = New System.Drawing.Size(329, 13)
        Label205.TabIndex = 272
        Label205.Text = "4. Socio-ekološki pokazatelji i stepen ugroženosti okoliša"
        '
        'txtN_EV6_04MAX
        '
        Me.txtN_EV6_04MAX.Decimals = 2
        Me.txtN_EV6_04MAX.DefaultNumber = 0R
        Me.txtN_EV6_04MAX.Enabled = False
        Me.txtN_EV6_04MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_04MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_04MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_04MAX.Location = New System.Drawing.Point(369, 320)
        Me.txtN_EV6_04MAX.MandatoryErrorText = Nothing
        Me.txtN_EV6_04MAX.MaxLength = 64
        Me.txtN_EV6_04MAX.Name = "txtN_EV6_04MAX"
        Me.txtN_EV6_04MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_04MAX.TabIndex = 273
        Me.txtN_EV6_04MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label206
        '
        Label206.AutoSize = True
        Label206.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label206.Location = New System.Drawing.Point(39, 296)
        Label206.Name = "Label206"
        Label206.Size = New System.Drawing.Size(341, 13)
        Label206.TabIndex = 271
        Label206.Text = "3.e Kvalitet ponuđene ideje, kvalitet ponuđenog tehnološkog rješenja"
        '
        'txtN_EV6_03E
        '
        Me.txtN_EV6_03E.Decimals = 2
        Me.txtN_EV6_03E.DefaultNumber = 0R
        Me.txtN_EV6_03E.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_03E.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_03E.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_03E.Location = New System.Drawing.Point(437, 293)
        Me.txtN_EV6_03E.MandatoryErrorText = Nothing
        Me.txtN_EV6_03E.MaxLength = 64
        Me.txtN_EV6_03E.Name = "txtN_EV6_03E"
        Me.txtN_EV6_03E.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_03E.TabIndex = 270
        Me.txtN_EV6_03E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_03BODOVI
        '
        Me.txtN_EV6_03BODOVI.Decimals = 2
        Me.txtN_EV6_03BODOVI.DefaultNumber = 0R
        Me.txtN_EV6_03BODOVI.Enabled = False
        Me.txtN_EV6_03BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_03BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_03BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_03BODOVI.Location = New System.Drawing.Point(505, 187)
        Me.txtN_EV6_03BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV6_03BODOVI.MaxLength = 64
        Me.txtN_EV6_03BODOVI.Name = "txtN_EV6_03BODOVI"
        Me.txtN_EV6_03BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_03BODOVI.TabIndex = 269
        Me.txtN_EV6_03BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_03PROS
        '
        Me.txtN_EV6_03PROS.Decimals = 2
        Me.txtN_EV6_03PROS.DefaultNumber = 0R
        Me.txtN_EV6_03PROS.Enabled = False
        Me.txtN_EV6_03PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_03PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_03PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_03PROS.Location = New System.Drawing.Point(437, 187)
        Me.txtN_EV6_03PROS.MandatoryErrorText = Nothing
        Me.txtN_EV6_03PROS.MaxLength = 64
        Me.txtN_EV6_03PROS.Name = "txtN_EV6_03PROS"
        Me.txtN_EV6_03PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_03PROS.TabIndex = 268
        Me.txtN_EV6_03PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label207
        '
        Label207.AutoSize = True
        Label207.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label207.Location = New System.Drawing.Point(39, 275)
        Label207.Name = "Label207"
        Label207.Size = New System.Drawing.Size(396, 13)
        Label207.TabIndex = 267
        Label207.Text = "3.d Ispunjenje međunarodnih obaveza/stepen prioriteta iz programa zaštite okol."
        '
        'txtN_EV6_03D
        '
        Me.txtN_EV6_03D.Decimals = 2
        Me.txtN_EV6_03D.DefaultNumber = 0R
        Me.txtN_EV6_03D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_03D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_03D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_03D.Location = New System.Drawing.Point(437, 272)
        Me.txtN_EV6_03D.MandatoryErrorText = Nothing
        Me.txtN_EV6_03D.MaxLength = 64
        Me.txtN_EV6_03D.Name = "txtN_EV6_03D"
        Me.txtN_EV6_03D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_03D.TabIndex = 266
        Me.txtN_EV6_03D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label208
        '
        Label208.AutoSize = True
        Label208.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label208.Location = New System.Drawing.Point(39, 254)
        Label208.Name = "Label208"
        Label208.Size = New System.Drawing.Size(366, 13)
        Label208.TabIndex = 265
        Label208.Text = "3.c Projekt je dio većeg okolišnog projekta sa dokazanim budućim razvojem"
        '
        'Label209
        '
        Label209.AutoSize = True
        Label209.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label209.Location = New System.Drawing.Point(39, 233)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(379, 13)
        Label209.TabIndex = 264
        Label209.Text = "3.b Cjelovit pristup aplikanta u rješavanju pojedinih pitanja zaštite okoliša i E" &
    "E"
        '
        'Label210
        '
        Label210.AutoSize = True
        Label210.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label210.Location = New System.Drawing.Point(39, 212)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(285, 13)
        Label210.TabIndex = 260
        Label210.Text = "3.a Održivi razvoj i očekivano poboljšanje kvaliteta okoliša"
        '
        'txtN_EV6_03C
        '
        Me.txtN_EV6_03C.Decimals = 2
        Me.txtN_EV6_03C.DefaultNumber = 0R
        Me.txtN_EV6_03C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_03C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_03C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_03C.Location = New System.Drawing.Point(437, 251)
        Me.txtN_EV6_03C.MandatoryErrorText = Nothing
        Me.txtN_EV6_03C.MaxLength = 64
        Me.txtN_EV6_03C.Name = "txtN_EV6_03C"
        Me.txtN_EV6_03C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_03C.TabIndex = 263
        Me.txtN_EV6_03C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_03B
        '
        Me.txtN_EV6_03B.Decimals = 2
        Me.txtN_EV6_03B.DefaultNumber = 0R
        Me.txtN_EV6_03B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_03B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_03B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_03B.Location = New System.Drawing.Point(437, 230)
        Me.txtN_EV6_03B.MandatoryErrorText = Nothing
        Me.txtN_EV6_03B.MaxLength = 64
        Me.txtN_EV6_03B.Name = "txtN_EV6_03B"
        Me.txtN_EV6_03B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_03B.TabIndex = 262
        Me.txtN_EV6_03B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_03A
        '
        Me.txtN_EV6_03A.Decimals = 2
        Me.txtN_EV6_03A.DefaultNumber = 0R
        Me.txtN_EV6_03A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_03A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_03A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_03A.Location = New System.Drawing.Point(437, 209)
        Me.txtN_EV6_03A.MandatoryErrorText = Nothing
        Me.txtN_EV6_03A.MaxLength = 64
        Me.txtN_EV6_03A.Name = "txtN_EV6_03A"
        Me.txtN_EV6_03A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_03A.TabIndex = 261
        Me.txtN_EV6_03A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label211
        '
        Label211.AutoSize = True
        Label211.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label211.Location = New System.Drawing.Point(6, 190)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(355, 13)
        Label211.TabIndex = 258
        Label211.Text = "3. Stepen povoljnog uticaja na okoliš i održivost projekta         "
        '
        'txtN_EV6_03MAX
        '
        Me.txtN_EV6_03MAX.Decimals = 2
        Me.txtN_EV6_03MAX.DefaultNumber = 0R
        Me.txtN_EV6_03MAX.Enabled = False
        Me.txtN_EV6_03MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_03MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_03MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_03MAX.Location = New System.Drawing.Point(369, 187)
        Me.txtN_EV6_03MAX.MandatoryErrorText = Nothing
        Me.txtN_EV6_03MAX.MaxLength = 64
        Me.txtN_EV6_03MAX.Name = "txtN_EV6_03MAX"
        Me.txtN_EV6_03MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_03MAX.TabIndex = 259
        Me.txtN_EV6_03MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_02BODOVI
        '
        Me.txtN_EV6_02BODOVI.Decimals = 2
        Me.txtN_EV6_02BODOVI.DefaultNumber = 0R
        Me.txtN_EV6_02BODOVI.Enabled = False
        Me.txtN_EV6_02BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_02BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_02BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_02BODOVI.Location = New System.Drawing.Point(505, 117)
        Me.txtN_EV6_02BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV6_02BODOVI.MaxLength = 64
        Me.txtN_EV6_02BODOVI.Name = "txtN_EV6_02BODOVI"
        Me.txtN_EV6_02BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_02BODOVI.TabIndex = 257
        Me.txtN_EV6_02BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_02PROS
        '
        Me.txtN_EV6_02PROS.Decimals = 2
        Me.txtN_EV6_02PROS.DefaultNumber = 0R
        Me.txtN_EV6_02PROS.Enabled = False
        Me.txtN_EV6_02PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_02PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_02PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_02PROS.Location = New System.Drawing.Point(437, 117)
        Me.txtN_EV6_02PROS.MandatoryErrorText = Nothing
        Me.txtN_EV6_02PROS.MaxLength = 64
        Me.txtN_EV6_02PROS.Name = "txtN_EV6_02PROS"
        Me.txtN_EV6_02PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_02PROS.TabIndex = 256
        Me.txtN_EV6_02PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label212
        '
        Label212.AutoSize = True
        Label212.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label212.Location = New System.Drawing.Point(39, 163)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(374, 13)
        Label212.TabIndex = 255
        Label212.Text = "2.b Referense aplikanta i navedenih partnera u pogledu realizacije projekata"
        '
        'Label213
        '
        Label213.AutoSize = True
        Label213.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label213.Location = New System.Drawing.Point(39, 142)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(370, 13)
        Label213.TabIndex = 252
        Label213.Text = "2.a Ocjena kadrovskih resursa aplikanta predviđenih za projekat - stručnost"
        '
        'txtN_EV6_02B
        '
        Me.txtN_EV6_02B.Decimals = 2
        Me.txtN_EV6_02B.DefaultNumber = 0R
        Me.txtN_EV6_02B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_02B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_02B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_02B.Location = New System.Drawing.Point(437, 160)
        Me.txtN_EV6_02B.MandatoryErrorText = Nothing
        Me.txtN_EV6_02B.MaxLength = 64
        Me.txtN_EV6_02B.Name = "txtN_EV6_02B"
        Me.txtN_EV6_02B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_02B.TabIndex = 254
        Me.txtN_EV6_02B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_02A
        '
        Me.txtN_EV6_02A.Decimals = 2
        Me.txtN_EV6_02A.DefaultNumber = 0R
        Me.txtN_EV6_02A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_02A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_02A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_02A.Location = New System.Drawing.Point(437, 139)
        Me.txtN_EV6_02A.MandatoryErrorText = Nothing
        Me.txtN_EV6_02A.MaxLength = 64
        Me.txtN_EV6_02A.Name = "txtN_EV6_02A"
        Me.txtN_EV6_02A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_02A.TabIndex = 253
        Me.txtN_EV6_02A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label214
        '
        Label214.AutoSize = True
        Label214.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Label214.Location = New System.Drawing.Point(6, 120)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(352, 13)
        Label214.TabIndex = 250
        Label214.Text = "2. Kapaciteti aplikanta koji podnosi zahtjev za real. projekta  "
        '
        'txtN_EV6_02MAX
        '
        Me.txtN_EV6_02MAX.Decimals = 2
        Me.txtN_EV6_02MAX.DefaultNumber = 0R
        Me.txtN_EV6_02MAX.Enabled = False
        Me.txtN_EV6_02MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_02MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_02MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_02MAX.Location = New System.Drawing.Point(369, 117)
        Me.txtN_EV6_02MAX.MandatoryErrorText = Nothing
        Me.txtN_EV6_02MAX.MaxLength = 64
        Me.txtN_EV6_02MAX.Name = "txtN_EV6_02MAX"
        Me.txtN_EV6_02MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_02MAX.TabIndex = 251
        Me.txtN_EV6_02MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_01BODOVI
        '
        Me.txtN_EV6_01BODOVI.Decimals = 2
        Me.txtN_EV6_01BODOVI.DefaultNumber = 0R
        Me.txtN_EV6_01BODOVI.Enabled = False
        Me.txtN_EV6_01BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_01BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_01BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_01BODOVI.Location = New System.Drawing.Point(505, 5)
        Me.txtN_EV6_01BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV6_01BODOVI.MaxLength = 64
        Me.txtN_EV6_01BODOVI.Name = "txtN_EV6_01BODOVI"
        Me.txtN_EV6_01BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_01BODOVI.TabIndex = 249
        Me.txtN_EV6_01BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV6_01PROS
        '
        Me.txtN_EV6_01PROS.Decimals = 2
        Me.txtN_EV6_01PROS.DefaultNumber = 0R
        Me.txtN_EV6_01PROS.Enabled = False
        Me.txtN_EV6_01PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV6_01PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV6_01PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV6_01PROS.Location = New System.Drawing.Point(437, 5)
        Me.txtN_EV6_01PROS.MandatoryErrorText = Nothing
        Me.txtN_EV6_01PROS.MaxLength = 64
        Me.txtN_EV6_01PROS.Name = "txtN_EV6_01PROS"
        Me.txtN_EV6_01PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV6_01PROS.TabIndex = 248
        Me.txtN_EV6_01PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label215
        '
        Label215.AutoSize = True
    End Sub

End Class
