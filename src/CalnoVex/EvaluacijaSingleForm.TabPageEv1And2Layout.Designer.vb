Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.txtN_EV1_05MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_05MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_05MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_05MAX.Location = New System.Drawing.Point(369, 393)
        Me.txtN_EV1_05MAX.MandatoryErrorText = Nothing
        Me.txtN_EV1_05MAX.MaxLength = 64
        Me.txtN_EV1_05MAX.Name = "txtN_EV1_05MAX"
        Me.txtN_EV1_05MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_05MAX.TabIndex = 58
        Me.txtN_EV1_05MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_04BODOVI
        '
        Me.txtN_EV1_04BODOVI.Decimals = 2
        Me.txtN_EV1_04BODOVI.DefaultNumber = 0R
        Me.txtN_EV1_04BODOVI.Enabled = False
        Me.txtN_EV1_04BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_04BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_04BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_04BODOVI.Location = New System.Drawing.Point(505, 322)
        Me.txtN_EV1_04BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV1_04BODOVI.MaxLength = 64
        Me.txtN_EV1_04BODOVI.Name = "txtN_EV1_04BODOVI"
        Me.txtN_EV1_04BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_04BODOVI.TabIndex = 56
        Me.txtN_EV1_04BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_04PROS
        '
        Me.txtN_EV1_04PROS.Decimals = 2
        Me.txtN_EV1_04PROS.DefaultNumber = 0R
        Me.txtN_EV1_04PROS.Enabled = False
        Me.txtN_EV1_04PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_04PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_04PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_04PROS.Location = New System.Drawing.Point(437, 322)
        Me.txtN_EV1_04PROS.MandatoryErrorText = Nothing
        Me.txtN_EV1_04PROS.MaxLength = 64
        Me.txtN_EV1_04PROS.Name = "txtN_EV1_04PROS"
        Me.txtN_EV1_04PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_04PROS.TabIndex = 55
        Me.txtN_EV1_04PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label85.Location = New System.Drawing.Point(39, 368)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(394, 13)
        Me.Label85.TabIndex = 54
        Me.Label85.Text = "4.b Poboljšanje sanitarno – okolišnih uvjeta područja doprinos poboljšanju kvalit." & _
    ""
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label86.Location = New System.Drawing.Point(39, 347)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(398, 13)
        Me.Label86.TabIndex = 51
        Me.Label86.Text = "4.a Zaštićena područja, zaštićene biljne i životinjske vrste, ekološki značajna po" & _
    "d."
        '
        'txtN_EV1_04B
        '
        Me.txtN_EV1_04B.Decimals = 2
        Me.txtN_EV1_04B.DefaultNumber = 0R
        Me.txtN_EV1_04B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_04B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_04B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_04B.Location = New System.Drawing.Point(437, 365)
        Me.txtN_EV1_04B.MandatoryErrorText = Nothing
        Me.txtN_EV1_04B.MaxLength = 64
        Me.txtN_EV1_04B.Name = "txtN_EV1_04B"
        Me.txtN_EV1_04B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_04B.TabIndex = 53
        Me.txtN_EV1_04B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_04A
        '
        Me.txtN_EV1_04A.Decimals = 2
        Me.txtN_EV1_04A.DefaultNumber = 0R
        Me.txtN_EV1_04A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_04A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_04A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_04A.Location = New System.Drawing.Point(437, 344)
        Me.txtN_EV1_04A.MandatoryErrorText = Nothing
        Me.txtN_EV1_04A.MaxLength = 64
        Me.txtN_EV1_04A.Name = "txtN_EV1_04A"
        Me.txtN_EV1_04A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_04A.TabIndex = 52
        Me.txtN_EV1_04A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label87.Location = New System.Drawing.Point(6, 325)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(329, 13)
        Me.Label87.TabIndex = 49
        Me.Label87.Text = "4. Socio-ekološki pokazatelji i stepen ugroženosti okoliša"
        '
        'txtN_EV1_04MAX
        '
        Me.txtN_EV1_04MAX.Decimals = 2
        Me.txtN_EV1_04MAX.DefaultNumber = 0R
        Me.txtN_EV1_04MAX.Enabled = False
        Me.txtN_EV1_04MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_04MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_04MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_04MAX.Location = New System.Drawing.Point(369, 322)
        Me.txtN_EV1_04MAX.MandatoryErrorText = Nothing
        Me.txtN_EV1_04MAX.MaxLength = 64
        Me.txtN_EV1_04MAX.Name = "txtN_EV1_04MAX"
        Me.txtN_EV1_04MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_04MAX.TabIndex = 50
        Me.txtN_EV1_04MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label84.Location = New System.Drawing.Point(39, 298)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(341, 13)
        Me.Label84.TabIndex = 48
        Me.Label84.Text = "3.e Kvalitet ponuđene ideje, kvalitet ponuđenog tehnološkog rješenja"
        '
        'txtN_EV1_03E
        '
        Me.txtN_EV1_03E.Decimals = 2
        Me.txtN_EV1_03E.DefaultNumber = 0R
        Me.txtN_EV1_03E.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_03E.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_03E.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_03E.Location = New System.Drawing.Point(437, 295)
        Me.txtN_EV1_03E.MandatoryErrorText = Nothing
        Me.txtN_EV1_03E.MaxLength = 64
        Me.txtN_EV1_03E.Name = "txtN_EV1_03E"
        Me.txtN_EV1_03E.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_03E.TabIndex = 47
        Me.txtN_EV1_03E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_03BODOVI
        '
        Me.txtN_EV1_03BODOVI.Decimals = 2
        Me.txtN_EV1_03BODOVI.DefaultNumber = 0R
        Me.txtN_EV1_03BODOVI.Enabled = False
        Me.txtN_EV1_03BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_03BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_03BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_03BODOVI.Location = New System.Drawing.Point(505, 189)
        Me.txtN_EV1_03BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV1_03BODOVI.MaxLength = 64
        Me.txtN_EV1_03BODOVI.Name = "txtN_EV1_03BODOVI"
        Me.txtN_EV1_03BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_03BODOVI.TabIndex = 46
        Me.txtN_EV1_03BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_03PROS
        '
        Me.txtN_EV1_03PROS.Decimals = 2
        Me.txtN_EV1_03PROS.DefaultNumber = 0R
        Me.txtN_EV1_03PROS.Enabled = False
        Me.txtN_EV1_03PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_03PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_03PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_03PROS.Location = New System.Drawing.Point(437, 189)
        Me.txtN_EV1_03PROS.MandatoryErrorText = Nothing
        Me.txtN_EV1_03PROS.MaxLength = 64
        Me.txtN_EV1_03PROS.Name = "txtN_EV1_03PROS"
        Me.txtN_EV1_03PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_03PROS.TabIndex = 45
        Me.txtN_EV1_03PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label79.Location = New System.Drawing.Point(39, 277)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(396, 13)
        Me.Label79.TabIndex = 44
        Me.Label79.Text = "3.d Ispunjenje međunarodnih obaveza/stepen prioriteta iz programa zaštite okol." & _
    ""
        '
        'txtN_EV1_03D
        '
        Me.txtN_EV1_03D.Decimals = 2
        Me.txtN_EV1_03D.DefaultNumber = 0R
        Me.txtN_EV1_03D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_03D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_03D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_03D.Location = New System.Drawing.Point(437, 274)
        Me.txtN_EV1_03D.MandatoryErrorText = Nothing
        Me.txtN_EV1_03D.MaxLength = 64
        Me.txtN_EV1_03D.Name = "txtN_EV1_03D"
        Me.txtN_EV1_03D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_03D.TabIndex = 43
        Me.txtN_EV1_03D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label80.Location = New System.Drawing.Point(39, 256)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(366, 13)
        Me.Label80.TabIndex = 42
        Me.Label80.Text = "3.c Projekt je dio većeg okolišnog projekta sa dokazanim budućim razvojem"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label81.Location = New System.Drawing.Point(39, 235)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(379, 13)
        Me.Label81.TabIndex = 41
        Me.Label81.Text = "3.b Cjelovit pristup aplikanta u rješavanju pojedinih pitanja zaštite okoliša i E" & _
    "E"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label82.Location = New System.Drawing.Point(39, 214)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(285, 13)
        Me.Label82.TabIndex = 37
        Me.Label82.Text = "3.a Održivi razvoj i očekivano poboljšanje kvaliteta okoliša"
        '
        'txtN_EV1_03C
        '
        Me.txtN_EV1_03C.Decimals = 2
        Me.txtN_EV1_03C.DefaultNumber = 0R
        Me.txtN_EV1_03C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_03C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_03C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_03C.Location = New System.Drawing.Point(437, 253)
        Me.txtN_EV1_03C.MandatoryErrorText = Nothing
        Me.txtN_EV1_03C.MaxLength = 64
        Me.txtN_EV1_03C.Name = "txtN_EV1_03C"
        Me.txtN_EV1_03C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_03C.TabIndex = 40
        Me.txtN_EV1_03C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_03B
        '
        Me.txtN_EV1_03B.Decimals = 2
        Me.txtN_EV1_03B.DefaultNumber = 0R
        Me.txtN_EV1_03B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_03B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_03B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_03B.Location = New System.Drawing.Point(437, 232)
        Me.txtN_EV1_03B.MandatoryErrorText = Nothing
        Me.txtN_EV1_03B.MaxLength = 64
        Me.txtN_EV1_03B.Name = "txtN_EV1_03B"
        Me.txtN_EV1_03B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_03B.TabIndex = 39
        Me.txtN_EV1_03B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_03A
        '
        Me.txtN_EV1_03A.Decimals = 2
        Me.txtN_EV1_03A.DefaultNumber = 0R
        Me.txtN_EV1_03A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_03A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_03A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_03A.Location = New System.Drawing.Point(437, 211)
        Me.txtN_EV1_03A.MandatoryErrorText = Nothing
        Me.txtN_EV1_03A.MaxLength = 64
        Me.txtN_EV1_03A.Name = "txtN_EV1_03A"
        Me.txtN_EV1_03A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_03A.TabIndex = 38
        Me.txtN_EV1_03A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label83.Location = New System.Drawing.Point(6, 192)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(355, 13)
        Me.Label83.TabIndex = 35
        Me.Label83.Text = "3. Stepen povoljnog uticaja na okoliš i održivost projekta         "
        '
        'txtN_EV1_03MAX
        '
        Me.txtN_EV1_03MAX.Decimals = 2
        Me.txtN_EV1_03MAX.DefaultNumber = 0R
        Me.txtN_EV1_03MAX.Enabled = False
        Me.txtN_EV1_03MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_03MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_03MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_03MAX.Location = New System.Drawing.Point(369, 189)
        Me.txtN_EV1_03MAX.MandatoryErrorText = Nothing
        Me.txtN_EV1_03MAX.MaxLength = 64
        Me.txtN_EV1_03MAX.Name = "txtN_EV1_03MAX"
        Me.txtN_EV1_03MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_03MAX.TabIndex = 36
        Me.txtN_EV1_03MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_02BODOVI
        '
        Me.txtN_EV1_02BODOVI.Decimals = 2
        Me.txtN_EV1_02BODOVI.DefaultNumber = 0R
        Me.txtN_EV1_02BODOVI.Enabled = False
        Me.txtN_EV1_02BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_02BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_02BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_02BODOVI.Location = New System.Drawing.Point(505, 119)
        Me.txtN_EV1_02BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV1_02BODOVI.MaxLength = 64
        Me.txtN_EV1_02BODOVI.Name = "txtN_EV1_02BODOVI"
        Me.txtN_EV1_02BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_02BODOVI.TabIndex = 34
        Me.txtN_EV1_02BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_02PROS
        '
        Me.txtN_EV1_02PROS.Decimals = 2
        Me.txtN_EV1_02PROS.DefaultNumber = 0R
        Me.txtN_EV1_02PROS.Enabled = False
        Me.txtN_EV1_02PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_02PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_02PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_02PROS.Location = New System.Drawing.Point(437, 119)
        Me.txtN_EV1_02PROS.MandatoryErrorText = Nothing
        Me.txtN_EV1_02PROS.MaxLength = 64
        Me.txtN_EV1_02PROS.Name = "txtN_EV1_02PROS"
        Me.txtN_EV1_02PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_02PROS.TabIndex = 33
        Me.txtN_EV1_02PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label76.Location = New System.Drawing.Point(39, 165)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(374, 13)
        Me.Label76.TabIndex = 32
        Me.Label76.Text = "2.b Referense aplikanta i navedenih partnera u pogledu realizacije projekata"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label77.Location = New System.Drawing.Point(39, 144)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(370, 13)
        Me.Label77.TabIndex = 29
        Me.Label77.Text = "2.a Ocjena kadrovskih resursa aplikanta predviđenih za projekat - stručnost"
        '
        'txtN_EV1_02B
        '
        Me.txtN_EV1_02B.Decimals = 2
        Me.txtN_EV1_02B.DefaultNumber = 0R
        Me.txtN_EV1_02B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_02B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_02B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_02B.Location = New System.Drawing.Point(437, 162)
        Me.txtN_EV1_02B.MandatoryErrorText = Nothing
        Me.txtN_EV1_02B.MaxLength = 64
        Me.txtN_EV1_02B.Name = "txtN_EV1_02B"
        Me.txtN_EV1_02B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_02B.TabIndex = 31
        Me.txtN_EV1_02B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_02A
        '
        Me.txtN_EV1_02A.Decimals = 2
        Me.txtN_EV1_02A.DefaultNumber = 0R
        Me.txtN_EV1_02A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_02A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_02A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_02A.Location = New System.Drawing.Point(437, 141)
        Me.txtN_EV1_02A.MandatoryErrorText = Nothing
        Me.txtN_EV1_02A.MaxLength = 64
        Me.txtN_EV1_02A.Name = "txtN_EV1_02A"
        Me.txtN_EV1_02A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_02A.TabIndex = 30
        Me.txtN_EV1_02A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label78.Location = New System.Drawing.Point(6, 122)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(352, 13)
        Me.Label78.TabIndex = 27
        Me.Label78.Text = "2. Kapaciteti aplikanta koji podnosi zahtjev za real. projekta  "
        '
        'txtN_EV1_02MAX
        '
        Me.txtN_EV1_02MAX.Decimals = 2
        Me.txtN_EV1_02MAX.DefaultNumber = 0R
        Me.txtN_EV1_02MAX.Enabled = False
        Me.txtN_EV1_02MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_02MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_02MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_02MAX.Location = New System.Drawing.Point(369, 119)
        Me.txtN_EV1_02MAX.MandatoryErrorText = Nothing
        Me.txtN_EV1_02MAX.MaxLength = 64
        Me.txtN_EV1_02MAX.Name = "txtN_EV1_02MAX"
        Me.txtN_EV1_02MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_02MAX.TabIndex = 28
        Me.txtN_EV1_02MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_01BODOVI
        '
        Me.txtN_EV1_01BODOVI.Decimals = 2
        Me.txtN_EV1_01BODOVI.DefaultNumber = 0R
        Me.txtN_EV1_01BODOVI.Enabled = False
        Me.txtN_EV1_01BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_01BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_01BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_01BODOVI.Location = New System.Drawing.Point(505, 7)
        Me.txtN_EV1_01BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV1_01BODOVI.MaxLength = 64
        Me.txtN_EV1_01BODOVI.Name = "txtN_EV1_01BODOVI"
        Me.txtN_EV1_01BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_01BODOVI.TabIndex = 26
        Me.txtN_EV1_01BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_01PROS
        '
        Me.txtN_EV1_01PROS.Decimals = 2
        Me.txtN_EV1_01PROS.DefaultNumber = 0R
        Me.txtN_EV1_01PROS.Enabled = False
        Me.txtN_EV1_01PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_01PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_01PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_01PROS.Location = New System.Drawing.Point(437, 7)
        Me.txtN_EV1_01PROS.MandatoryErrorText = Nothing
        Me.txtN_EV1_01PROS.MaxLength = 64
        Me.txtN_EV1_01PROS.Name = "txtN_EV1_01PROS"
        Me.txtN_EV1_01PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_01PROS.TabIndex = 25
        Me.txtN_EV1_01PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label75.Location = New System.Drawing.Point(39, 95)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(391, 13)
        Me.Label75.TabIndex = 24
        Me.Label75.Text = "1.d Jasno definirani očekivani rezultati i efekti projekta, te ciljevi i krajnji k" & _
    "orisnici"
        '
        'txtN_EV1_01D
        '
        Me.txtN_EV1_01D.Decimals = 2
        Me.txtN_EV1_01D.DefaultNumber = 0R
        Me.txtN_EV1_01D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_01D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_01D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_01D.Location = New System.Drawing.Point(437, 92)
        Me.txtN_EV1_01D.MandatoryErrorText = Nothing
        Me.txtN_EV1_01D.MaxLength = 64
        Me.txtN_EV1_01D.Name = "txtN_EV1_01D"
        Me.txtN_EV1_01D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_01D.TabIndex = 23
        Me.txtN_EV1_01D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label72.Location = New System.Drawing.Point(39, 74)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(336, 13)
        Me.Label72.TabIndex = 22
        Me.Label72.Text = "1.c Usklađenost sa relevantnim strategijama i prioritetnim područjima"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label73.Location = New System.Drawing.Point(39, 53)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(210, 13)
        Me.Label73.TabIndex = 21
        Me.Label73.Text = "1.b Stepen spremnosti za početak radova "
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label74.Location = New System.Drawing.Point(39, 32)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(317, 13)
        Me.Label74.TabIndex = 17
        Me.Label74.Text = "1.a Usklađena i dobro definirana stručna priroda projekta/ plana "
        '
        'txtN_EV1_01C
        '
        Me.txtN_EV1_01C.Decimals = 2
        Me.txtN_EV1_01C.DefaultNumber = 0R
        Me.txtN_EV1_01C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_01C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_01C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_01C.Location = New System.Drawing.Point(437, 71)
        Me.txtN_EV1_01C.MandatoryErrorText = Nothing
        Me.txtN_EV1_01C.MaxLength = 64
        Me.txtN_EV1_01C.Name = "txtN_EV1_01C"
        Me.txtN_EV1_01C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_01C.TabIndex = 20
        Me.txtN_EV1_01C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_01B
        '
        Me.txtN_EV1_01B.Decimals = 2
        Me.txtN_EV1_01B.DefaultNumber = 0R
        Me.txtN_EV1_01B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_01B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_01B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_01B.Location = New System.Drawing.Point(437, 50)
        Me.txtN_EV1_01B.MandatoryErrorText = Nothing
        Me.txtN_EV1_01B.MaxLength = 64
        Me.txtN_EV1_01B.Name = "txtN_EV1_01B"
        Me.txtN_EV1_01B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_01B.TabIndex = 19
        Me.txtN_EV1_01B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV1_01A
        '
        Me.txtN_EV1_01A.Decimals = 2
        Me.txtN_EV1_01A.DefaultNumber = 0R
        Me.txtN_EV1_01A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_01A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_01A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_01A.Location = New System.Drawing.Point(437, 29)
        Me.txtN_EV1_01A.MandatoryErrorText = Nothing
        Me.txtN_EV1_01A.MaxLength = 64
        Me.txtN_EV1_01A.Name = "txtN_EV1_01A"
        Me.txtN_EV1_01A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_01A.TabIndex = 18
        Me.txtN_EV1_01A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label71.Location = New System.Drawing.Point(6, 10)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(295, 13)
        Me.Label71.TabIndex = 11
        Me.Label71.Text = "1. Kvalitet i relevantnost projekta (pripremljenost)"
        '
        'txtN_EV1_01MAX
        '
        Me.txtN_EV1_01MAX.BackColor = System.Drawing.Color.White
        Me.txtN_EV1_01MAX.Decimals = 2
        Me.txtN_EV1_01MAX.DefaultNumber = 0R
        Me.txtN_EV1_01MAX.Enabled = False
        Me.txtN_EV1_01MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV1_01MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV1_01MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV1_01MAX.Location = New System.Drawing.Point(369, 7)
        Me.txtN_EV1_01MAX.MandatoryErrorText = Nothing
        Me.txtN_EV1_01MAX.MaxLength = 64
        Me.txtN_EV1_01MAX.Name = "txtN_EV1_01MAX"
        Me.txtN_EV1_01MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV1_01MAX.TabIndex = 12
        Me.txtN_EV1_01MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageEv2
        '
        Me.TabPageEv2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_IME)
        Me.TabPageEv2.Controls.Add(Me.Label169)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_NAPOMENA)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_BODOVI)
        Me.TabPageEv2.Controls.Add(Me.Label93)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_05BODOVI)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_05PROS)
        Me.TabPageEv2.Controls.Add(Me.Label94)
        Me.TabPageEv2.Controls.Add(Me.Label95)
        Me.TabPageEv2.Controls.Add(Me.Label96)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_05C)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_05B)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_05A)
        Me.TabPageEv2.Controls.Add(Me.Label97)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_05MAX)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_04BODOVI)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_04PROS)
        Me.TabPageEv2.Controls.Add(Me.Label98)
        Me.TabPageEv2.Controls.Add(Me.Label99)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_04B)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_04A)
        Me.TabPageEv2.Controls.Add(Me.Label100)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_04MAX)
        Me.TabPageEv2.Controls.Add(Me.Label101)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_03E)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_03BODOVI)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_03PROS)
        Me.TabPageEv2.Controls.Add(Me.Label102)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_03D)
        Me.TabPageEv2.Controls.Add(Me.Label103)
        Me.TabPageEv2.Controls.Add(Me.Label104)
        Me.TabPageEv2.Controls.Add(Me.Label105)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_03C)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_03B)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_03A)
        Me.TabPageEv2.Controls.Add(Me.Label106)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_03MAX)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_02BODOVI)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_02PROS)
        Me.TabPageEv2.Controls.Add(Me.Label107)
        Me.TabPageEv2.Controls.Add(Me.Label108)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_02B)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_02A)
        Me.TabPageEv2.Controls.Add(Me.Label109)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_02MAX)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_01BODOVI)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_01PROS)
        Me.TabPageEv2.Controls.Add(Me.Label110)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_01D)
        Me.TabPageEv2.Controls.Add(Me.Label111)
        Me.TabPageEv2.Controls.Add(Me.Label112)
        Me.TabPageEv2.Controls.Add(Me.Label113)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_01C)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_01B)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_01A)
        Me.TabPageEv2.Controls.Add(Me.Label114)
        Me.TabPageEv2.Controls.Add(Me.txtN_EV2_01MAX)
        Me.TabPageEv2.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEv2.Name = "TabPageEv2"
        Me.TabPageEv2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEv2.Size = New System.Drawing.Size(573, 560)
        Me.TabPageEv2.TabIndex = 1
        Me.TabPageEv2.Text = "Evaluator 2"
        '
        'txtN_EV2_IME
        '
        Me.txtN_EV2_IME.BackColor = System.Drawing.Color.White
        Me.txtN_EV2_IME.DefaultNumber = 0R
        Me.txtN_EV2_IME.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_IME.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV2_IME.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_IME.Location = New System.Drawing.Point(95, 483)
        Me.txtN_EV2_IME.MandatoryErrorText = Nothing
        Me.txtN_EV2_IME.MaxLength = 64
        Me.txtN_EV2_IME.Name = "txtN_EV2_IME"
        Me.txtN_EV2_IME.Size = New System.Drawing.Size(218, 21)
        Me.txtN_EV2_IME.TabIndex = 118
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label169.Location = New System.Drawing.Point(6, 486)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(86, 13)
        Me.Label169.TabIndex = 125
        Me.Label169.Text = "EVALUATOR 2:"
        '
        'txtN_EV2_NAPOMENA
        '
        Me.txtN_EV2_NAPOMENA.DefaultNumber = 0R
        Me.txtN_EV2_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV2_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_NAPOMENA.Location = New System.Drawing.Point(9, 510)
        Me.txtN_EV2_NAPOMENA.MandatoryErrorText = Nothing
        Me.txtN_EV2_NAPOMENA.MaxLength = 4000
        Me.txtN_EV2_NAPOMENA.Multiline = True
        Me.txtN_EV2_NAPOMENA.Name = "txtN_EV2_NAPOMENA"
        Me.txtN_EV2_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtN_EV2_NAPOMENA.Size = New System.Drawing.Size(558, 45)
        Me.txtN_EV2_NAPOMENA.TabIndex = 119
        '
        'txtN_EV2_BODOVI
        '
        Me.txtN_EV2_BODOVI.Decimals = 2
        Me.txtN_EV2_BODOVI.DefaultNumber = 0R
        Me.txtN_EV2_BODOVI.Enabled = False
        Me.txtN_EV2_BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_BODOVI.Location = New System.Drawing.Point(505, 483)
        Me.txtN_EV2_BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV2_BODOVI.MaxLength = 64
        Me.txtN_EV2_BODOVI.Name = "txtN_EV2_BODOVI"
        Me.txtN_EV2_BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_BODOVI.TabIndex = 123
        Me.txtN_EV2_BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label93.Location = New System.Drawing.Point(363, 486)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(136, 13)
        Me.Label93.TabIndex = 122
        Me.Label93.Text = "UKUPAN BROJ BODOVA:"
        '
        'txtN_EV2_05BODOVI
        '
        Me.txtN_EV2_05BODOVI.Decimals = 2
        Me.txtN_EV2_05BODOVI.DefaultNumber = 0R
        Me.txtN_EV2_05BODOVI.Enabled = False
        Me.txtN_EV2_05BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_05BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_05BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_05BODOVI.Location = New System.Drawing.Point(505, 391)
        Me.txtN_EV2_05BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV2_05BODOVI.MaxLength = 64
        Me.txtN_EV2_05BODOVI.Name = "txtN_EV2_05BODOVI"
        Me.txtN_EV2_05BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_05BODOVI.TabIndex = 121
        Me.txtN_EV2_05BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_05PROS
        '
        Me.txtN_EV2_05PROS.Decimals = 2
        Me.txtN_EV2_05PROS.DefaultNumber = 0R
        Me.txtN_EV2_05PROS.Enabled = False
        Me.txtN_EV2_05PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_05PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_05PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_05PROS.Location = New System.Drawing.Point(437, 391)
        Me.txtN_EV2_05PROS.MandatoryErrorText = Nothing
        Me.txtN_EV2_05PROS.MaxLength = 64
        Me.txtN_EV2_05PROS.Name = "txtN_EV2_05PROS"
        Me.txtN_EV2_05PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_05PROS.TabIndex = 120
        Me.txtN_EV2_05PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label94.Location = New System.Drawing.Point(39, 458)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(233, 13)
        Me.Label94.TabIndex = 119
        Me.Label94.Text = "5.c Dokazi o zatvaranju finansijske konstrukcije"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label95.Location = New System.Drawing.Point(39, 437)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(335, 13)
        Me.Label95.TabIndex = 118
        Me.Label95.Text = "5.b Detaljna struktura troškova i dokaziva realna vrijednost projekta"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label96.Location = New System.Drawing.Point(39, 416)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(285, 13)
        Me.Label96.TabIndex = 114
        Me.Label96.Text = "5.a Dokazi o izvedivosti projekta – detaljan finansijski plan"
        '
        'txtN_EV2_05C
        '
        Me.txtN_EV2_05C.Decimals = 2
        Me.txtN_EV2_05C.DefaultNumber = 0R
        Me.txtN_EV2_05C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_05C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_05C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_05C.Location = New System.Drawing.Point(437, 455)
        Me.txtN_EV2_05C.MandatoryErrorText = Nothing
        Me.txtN_EV2_05C.MaxLength = 64
        Me.txtN_EV2_05C.Name = "txtN_EV2_05C"
        Me.txtN_EV2_05C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_05C.TabIndex = 117
        Me.txtN_EV2_05C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_05B
        '
        Me.txtN_EV2_05B.Decimals = 2
        Me.txtN_EV2_05B.DefaultNumber = 0R
        Me.txtN_EV2_05B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_05B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_05B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_05B.Location = New System.Drawing.Point(437, 434)
        Me.txtN_EV2_05B.MandatoryErrorText = Nothing
        Me.txtN_EV2_05B.MaxLength = 64
        Me.txtN_EV2_05B.Name = "txtN_EV2_05B"
        Me.txtN_EV2_05B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_05B.TabIndex = 116
        Me.txtN_EV2_05B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_05A
        '
        Me.txtN_EV2_05A.Decimals = 2
        Me.txtN_EV2_05A.DefaultNumber = 0R
        Me.txtN_EV2_05A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_05A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_05A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_05A.Location = New System.Drawing.Point(437, 413)
        Me.txtN_EV2_05A.MandatoryErrorText = Nothing
        Me.txtN_EV2_05A.MaxLength = 64
        Me.txtN_EV2_05A.Name = "txtN_EV2_05A"
        Me.txtN_EV2_05A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_05A.TabIndex = 115
        Me.txtN_EV2_05A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label97.Location = New System.Drawing.Point(6, 394)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(176, 13)
        Me.Label97.TabIndex = 112
        Me.Label97.Text = "5. Finansijska ocjena projekta"
        '
        'txtN_EV2_05MAX
        '
        Me.txtN_EV2_05MAX.Decimals = 2
        Me.txtN_EV2_05MAX.DefaultNumber = 0R
        Me.txtN_EV2_05MAX.Enabled = False
        Me.txtN_EV2_05MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_05MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_05MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_05MAX.Location = New System.Drawing.Point(369, 391)
        Me.txtN_EV2_05MAX.MandatoryErrorText = Nothing
        Me.txtN_EV2_05MAX.MaxLength = 64
        Me.txtN_EV2_05MAX.Name = "txtN_EV2_05MAX"
        Me.txtN_EV2_05MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_05MAX.TabIndex = 113
        Me.txtN_EV2_05MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_04BODOVI
        '
        Me.txtN_EV2_04BODOVI.Decimals = 2
        Me.txtN_EV2_04BODOVI.DefaultNumber = 0R
        Me.txtN_EV2_04BODOVI.Enabled = False
        Me.txtN_EV2_04BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_04BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_04BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_04BODOVI.Location = New System.Drawing.Point(505, 320)
        Me.txtN_EV2_04BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV2_04BODOVI.MaxLength = 64
        Me.txtN_EV2_04BODOVI.Name = "txtN_EV2_04BODOVI"
        Me.txtN_EV2_04BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_04BODOVI.TabIndex = 111
        Me.txtN_EV2_04BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_04PROS
        '
        Me.txtN_EV2_04PROS.Decimals = 2
        Me.txtN_EV2_04PROS.DefaultNumber = 0R
        Me.txtN_EV2_04PROS.Enabled = False
        Me.txtN_EV2_04PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_04PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_04PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_04PROS.Location = New System.Drawing.Point(437, 320)
        Me.txtN_EV2_04PROS.MandatoryErrorText = Nothing
        Me.txtN_EV2_04PROS.MaxLength = 64
        Me.txtN_EV2_04PROS.Name = "txtN_EV2_04PROS"
        Me.txtN_EV2_04PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_04PROS.TabIndex = 110
        Me.txtN_EV2_04PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label98.Location = New System.Drawing.Point(39, 366)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(394, 13)
        Me.Label98.TabIndex = 109
        Me.Label98.Text = "4.b Poboljšanje sanitarno – okolišnih uvjeta područja doprinos poboljšanju kvalit." & _
    ""
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label99.Location = New System.Drawing.Point(39, 345)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(398, 13)
        Me.Label99.TabIndex = 106
        Me.Label99.Text = "4.a Zaštićena područja, zaštićene biljne i životinjske vrste, ekološki značajna po" & _
    "d."
        '
        'txtN_EV2_04B
        '
        Me.txtN_EV2_04B.Decimals = 2
        Me.txtN_EV2_04B.DefaultNumber = 0R
        Me.txtN_EV2_04B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_04B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_04B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_04B.Location = New System.Drawing.Point(437, 363)
        Me.txtN_EV2_04B.MandatoryErrorText = Nothing
        Me.txtN_EV2_04B.MaxLength = 64
        Me.txtN_EV2_04B.Name = "txtN_EV2_04B"
        Me.txtN_EV2_04B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_04B.TabIndex = 108
        Me.txtN_EV2_04B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_04A
        '
        Me.txtN_EV2_04A.Decimals = 2
        Me.txtN_EV2_04A.DefaultNumber = 0R
        Me.txtN_EV2_04A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_04A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_04A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_04A.Location = New System.Drawing.Point(437, 342)
        Me.txtN_EV2_04A.MandatoryErrorText = Nothing
        Me.txtN_EV2_04A.MaxLength = 64
        Me.txtN_EV2_04A.Name = "txtN_EV2_04A"
        Me.txtN_EV2_04A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_04A.TabIndex = 107
        Me.txtN_EV2_04A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label100.Location = New System.Drawing.Point(6, 323)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(329, 13)
        Me.Label100.TabIndex = 104
        Me.Label100.Text = "4. Socio-ekološki pokazatelji i stepen ugroženosti okoliša"
        '
        'txtN_EV2_04MAX
        '
        Me.txtN_EV2_04MAX.Decimals = 2
        Me.txtN_EV2_04MAX.DefaultNumber = 0R
        Me.txtN_EV2_04MAX.Enabled = False
        Me.txtN_EV2_04MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_04MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_04MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_04MAX.Location = New System.Drawing.Point(369, 320)
        Me.txtN_EV2_04MAX.MandatoryErrorText = Nothing
        Me.txtN_EV2_04MAX.MaxLength = 64
        Me.txtN_EV2_04MAX.Name = "txtN_EV2_04MAX"
        Me.txtN_EV2_04MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_04MAX.TabIndex = 105
        Me.txtN_EV2_04MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label101.Location = New System.Drawing.Point(39, 296)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(341, 13)
        Me.Label101.TabIndex = 103
        Me.Label101.Text = "3.e Kvalitet ponuđene ideje, kvalitet ponuđenog tehnološkog rješenja"
        '
        'txtN_EV2_03E
        '
        Me.txtN_EV2_03E.Decimals = 2
        Me.txtN_EV2_03E.DefaultNumber = 0R
        Me.txtN_EV2_03E.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_03E.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_03E.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_03E.Location = New System.Drawing.Point(437, 293)
        Me.txtN_EV2_03E.MandatoryErrorText = Nothing
        Me.txtN_EV2_03E.MaxLength = 64
        Me.txtN_EV2_03E.Name = "txtN_EV2_03E"
        Me.txtN_EV2_03E.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_03E.TabIndex = 102
        Me.txtN_EV2_03E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_03BODOVI
        '
        Me.txtN_EV2_03BODOVI.Decimals = 2
        Me.txtN_EV2_03BODOVI.DefaultNumber = 0R
        Me.txtN_EV2_03BODOVI.Enabled = False
        Me.txtN_EV2_03BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_03BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_03BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_03BODOVI.Location = New System.Drawing.Point(505, 187)
        Me.txtN_EV2_03BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV2_03BODOVI.MaxLength = 64
        Me.txtN_EV2_03BODOVI.Name = "txtN_EV2_03BODOVI"
        Me.txtN_EV2_03BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_03BODOVI.TabIndex = 101
        Me.txtN_EV2_03BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_03PROS
        '
        Me.txtN_EV2_03PROS.Decimals = 2
        Me.txtN_EV2_03PROS.DefaultNumber = 0R
        Me.txtN_EV2_03PROS.Enabled = False
        Me.txtN_EV2_03PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_03PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_03PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_03PROS.Location = New System.Drawing.Point(437, 187)
        Me.txtN_EV2_03PROS.MandatoryErrorText = Nothing
        Me.txtN_EV2_03PROS.MaxLength = 64
        Me.txtN_EV2_03PROS.Name = "txtN_EV2_03PROS"
        Me.txtN_EV2_03PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_03PROS.TabIndex = 100
        Me.txtN_EV2_03PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label102.Location = New System.Drawing.Point(39, 275)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(396, 13)
        Me.Label102.TabIndex = 99
        Me.Label102.Text = "3.d Ispunjenje međunarodnih obaveza/stepen prioriteta iz programa zaštite okol." & _
    ""
        '
        'txtN_EV2_03D
        '
        Me.txtN_EV2_03D.Decimals = 2
        Me.txtN_EV2_03D.DefaultNumber = 0R
        Me.txtN_EV2_03D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_03D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_03D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_03D.Location = New System.Drawing.Point(437, 272)
        Me.txtN_EV2_03D.MandatoryErrorText = Nothing
        Me.txtN_EV2_03D.MaxLength = 64
        Me.txtN_EV2_03D.Name = "txtN_EV2_03D"
        Me.txtN_EV2_03D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_03D.TabIndex = 98
        Me.txtN_EV2_03D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label103.Location = New System.Drawing.Point(39, 254)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(366, 13)
        Me.Label103.TabIndex = 97
        Me.Label103.Text = "3.c Projekt je dio većeg okolišnog projekta sa dokazanim budućim razvojem"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label104.Location = New System.Drawing.Point(39, 233)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(379, 13)
        Me.Label104.TabIndex = 96
        Me.Label104.Text = "3.b Cjelovit pristup aplikanta u rješavanju pojedinih pitanja zaštite okoliša i E" & _
    "E"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label105.Location = New System.Drawing.Point(39, 212)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(285, 13)
        Me.Label105.TabIndex = 92
        Me.Label105.Text = "3.a Održivi razvoj i očekivano poboljšanje kvaliteta okoliša"
        '
        'txtN_EV2_03C
        '
        Me.txtN_EV2_03C.Decimals = 2
        Me.txtN_EV2_03C.DefaultNumber = 0R
        Me.txtN_EV2_03C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_03C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_03C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_03C.Location = New System.Drawing.Point(437, 251)
        Me.txtN_EV2_03C.MandatoryErrorText = Nothing
        Me.txtN_EV2_03C.MaxLength = 64
        Me.txtN_EV2_03C.Name = "txtN_EV2_03C"
        Me.txtN_EV2_03C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_03C.TabIndex = 95
        Me.txtN_EV2_03C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_03B
        '
        Me.txtN_EV2_03B.Decimals = 2
        Me.txtN_EV2_03B.DefaultNumber = 0R
        Me.txtN_EV2_03B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_03B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_03B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_03B.Location = New System.Drawing.Point(437, 230)
        Me.txtN_EV2_03B.MandatoryErrorText = Nothing
        Me.txtN_EV2_03B.MaxLength = 64
        Me.txtN_EV2_03B.Name = "txtN_EV2_03B"
        Me.txtN_EV2_03B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_03B.TabIndex = 94
        Me.txtN_EV2_03B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_03A
        '
        Me.txtN_EV2_03A.Decimals = 2
        Me.txtN_EV2_03A.DefaultNumber = 0R
        Me.txtN_EV2_03A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_03A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_03A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_03A.Location = New System.Drawing.Point(437, 209)
        Me.txtN_EV2_03A.MandatoryErrorText = Nothing
        Me.txtN_EV2_03A.MaxLength = 64
        Me.txtN_EV2_03A.Name = "txtN_EV2_03A"
        Me.txtN_EV2_03A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_03A.TabIndex = 93
        Me.txtN_EV2_03A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label106.Location = New System.Drawing.Point(6, 190)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(355, 13)
        Me.Label106.TabIndex = 90
        Me.Label106.Text = "3. Stepen povoljnog uticaja na okoliš i održivost projekta         "
        '
        'txtN_EV2_03MAX
        '
        Me.txtN_EV2_03MAX.Decimals = 2
        Me.txtN_EV2_03MAX.DefaultNumber = 0R
        Me.txtN_EV2_03MAX.Enabled = False
        Me.txtN_EV2_03MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_03MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_03MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_03MAX.Location = New System.Drawing.Point(369, 187)
        Me.txtN_EV2_03MAX.MandatoryErrorText = Nothing
        Me.txtN_EV2_03MAX.MaxLength = 64
        Me.txtN_EV2_03MAX.Name = "txtN_EV2_03MAX"
        Me.txtN_EV2_03MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_03MAX.TabIndex = 91
        Me.txtN_EV2_03MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_02BODOVI
        '
        Me.txtN_EV2_02BODOVI.Decimals = 2
        Me.txtN_EV2_02BODOVI.DefaultNumber = 0R
        Me.txtN_EV2_02BODOVI.Enabled = False
        Me.txtN_EV2_02BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_02BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_02BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_02BODOVI.Location = New System.Drawing.Point(505, 117)
        Me.txtN_EV2_02BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV2_02BODOVI.MaxLength = 64
        Me.txtN_EV2_02BODOVI.Name = "txtN_EV2_02BODOVI"
        Me.txtN_EV2_02BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_02BODOVI.TabIndex = 89
        Me.txtN_EV2_02BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_02PROS
        '
        Me.txtN_EV2_02PROS.Decimals = 2
        Me.txtN_EV2_02PROS.DefaultNumber = 0R
        Me.txtN_EV2_02PROS.Enabled = False
        Me.txtN_EV2_02PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_02PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_02PROS.LeaveFocusColor = System.Drawing.Color.White
    End Sub

End Class
