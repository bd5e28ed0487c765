Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.txtN_EV2_02PROS.Location = New System.Drawing.Point(437, 117)
        Me.txtN_EV2_02PROS.MandatoryErrorText = Nothing
        Me.txtN_EV2_02PROS.MaxLength = 64
        Me.txtN_EV2_02PROS.Name = "txtN_EV2_02PROS"
        Me.txtN_EV2_02PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_02PROS.TabIndex = 88
        Me.txtN_EV2_02PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label107.Location = New System.Drawing.Point(39, 163)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(374, 13)
        Me.Label107.TabIndex = 87
        Me.Label107.Text = "2.b Referense aplikanta i navedenih partnera u pogledu realizacije projekata"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label108.Location = New System.Drawing.Point(39, 142)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(370, 13)
        Me.Label108.TabIndex = 84
        Me.Label108.Text = "2.a Ocjena kadrovskih resursa aplikanta predviđenih za projekat - stručnost"
        '
        'txtN_EV2_02B
        '
        Me.txtN_EV2_02B.Decimals = 2
        Me.txtN_EV2_02B.DefaultNumber = 0.0R
        Me.txtN_EV2_02B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_02B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_02B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_02B.Location = New System.Drawing.Point(437, 160)
        Me.txtN_EV2_02B.MandatoryErrorText = Nothing
        Me.txtN_EV2_02B.MaxLength = 64
        Me.txtN_EV2_02B.Name = "txtN_EV2_02B"
        Me.txtN_EV2_02B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_02B.TabIndex = 86
        Me.txtN_EV2_02B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_02A
        '
        Me.txtN_EV2_02A.Decimals = 2
        Me.txtN_EV2_02A.DefaultNumber = 0.0R
        Me.txtN_EV2_02A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_02A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_02A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_02A.Location = New System.Drawing.Point(437, 139)
        Me.txtN_EV2_02A.MandatoryErrorText = Nothing
        Me.txtN_EV2_02A.MaxLength = 64
        Me.txtN_EV2_02A.Name = "txtN_EV2_02A"
        Me.txtN_EV2_02A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_02A.TabIndex = 85
        Me.txtN_EV2_02A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label109.Location = New System.Drawing.Point(6, 120)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(352, 13)
        Me.Label109.TabIndex = 82
        Me.Label109.Text = "2. Kapaciteti aplikanta koji podnosi zahtjev za real. projekta  "
        '
        'txtN_EV2_02MAX
        '
        Me.txtN_EV2_02MAX.Decimals = 2
        Me.txtN_EV2_02MAX.DefaultNumber = 0.0R
        Me.txtN_EV2_02MAX.Enabled = False
        Me.txtN_EV2_02MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_02MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_02MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_02MAX.Location = New System.Drawing.Point(369, 117)
        Me.txtN_EV2_02MAX.MandatoryErrorText = Nothing
        Me.txtN_EV2_02MAX.MaxLength = 64
        Me.txtN_EV2_02MAX.Name = "txtN_EV2_02MAX"
        Me.txtN_EV2_02MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_02MAX.TabIndex = 83
        Me.txtN_EV2_02MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_01BODOVI
        '
        Me.txtN_EV2_01BODOVI.Decimals = 2
        Me.txtN_EV2_01BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV2_01BODOVI.Enabled = False
        Me.txtN_EV2_01BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_01BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_01BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_01BODOVI.Location = New System.Drawing.Point(505, 5)
        Me.txtN_EV2_01BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV2_01BODOVI.MaxLength = 64
        Me.txtN_EV2_01BODOVI.Name = "txtN_EV2_01BODOVI"
        Me.txtN_EV2_01BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_01BODOVI.TabIndex = 81
        Me.txtN_EV2_01BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_01PROS
        '
        Me.txtN_EV2_01PROS.Decimals = 2
        Me.txtN_EV2_01PROS.DefaultNumber = 0.0R
        Me.txtN_EV2_01PROS.Enabled = False
        Me.txtN_EV2_01PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_01PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_01PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_01PROS.Location = New System.Drawing.Point(437, 5)
        Me.txtN_EV2_01PROS.MandatoryErrorText = Nothing
        Me.txtN_EV2_01PROS.MaxLength = 64
        Me.txtN_EV2_01PROS.Name = "txtN_EV2_01PROS"
        Me.txtN_EV2_01PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_01PROS.TabIndex = 80
        Me.txtN_EV2_01PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label110.Location = New System.Drawing.Point(39, 93)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(391, 13)
        Me.Label110.TabIndex = 79
        Me.Label110.Text = "1.d Jasno definirani očekivani rezultati i efekti projekta, te ciljevi i krajnji k" & _
            "orisnici"
        '
        'txtN_EV2_01D
        '
        Me.txtN_EV2_01D.Decimals = 2
        Me.txtN_EV2_01D.DefaultNumber = 0.0R
        Me.txtN_EV2_01D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_01D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_01D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_01D.Location = New System.Drawing.Point(437, 90)
        Me.txtN_EV2_01D.MandatoryErrorText = Nothing
        Me.txtN_EV2_01D.MaxLength = 64
        Me.txtN_EV2_01D.Name = "txtN_EV2_01D"
        Me.txtN_EV2_01D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_01D.TabIndex = 78
        Me.txtN_EV2_01D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label111.Location = New System.Drawing.Point(39, 72)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(336, 13)
        Me.Label111.TabIndex = 77
        Me.Label111.Text = "1.c Usklađenost sa relevantnim strategijama i prioritetnim područjima"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label112.Location = New System.Drawing.Point(39, 51)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(210, 13)
        Me.Label112.TabIndex = 76
        Me.Label112.Text = "1.b Stepen spremnosti za početak radova "
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label113.Location = New System.Drawing.Point(39, 30)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(317, 13)
        Me.Label113.TabIndex = 72
        Me.Label113.Text = "1.a Usklađena i dobro definirana stručna priroda projekta/ plana "
        '
        'txtN_EV2_01C
        '
        Me.txtN_EV2_01C.Decimals = 2
        Me.txtN_EV2_01C.DefaultNumber = 0.0R
        Me.txtN_EV2_01C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_01C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_01C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_01C.Location = New System.Drawing.Point(437, 69)
        Me.txtN_EV2_01C.MandatoryErrorText = Nothing
        Me.txtN_EV2_01C.MaxLength = 64
        Me.txtN_EV2_01C.Name = "txtN_EV2_01C"
        Me.txtN_EV2_01C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_01C.TabIndex = 75
        Me.txtN_EV2_01C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_01B
        '
        Me.txtN_EV2_01B.Decimals = 2
        Me.txtN_EV2_01B.DefaultNumber = 0.0R
        Me.txtN_EV2_01B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_01B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_01B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_01B.Location = New System.Drawing.Point(437, 48)
        Me.txtN_EV2_01B.MandatoryErrorText = Nothing
        Me.txtN_EV2_01B.MaxLength = 64
        Me.txtN_EV2_01B.Name = "txtN_EV2_01B"
        Me.txtN_EV2_01B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_01B.TabIndex = 74
        Me.txtN_EV2_01B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV2_01A
        '
        Me.txtN_EV2_01A.Decimals = 2
        Me.txtN_EV2_01A.DefaultNumber = 0.0R
        Me.txtN_EV2_01A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_01A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_01A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_01A.Location = New System.Drawing.Point(437, 27)
        Me.txtN_EV2_01A.MandatoryErrorText = Nothing
        Me.txtN_EV2_01A.MaxLength = 64
        Me.txtN_EV2_01A.Name = "txtN_EV2_01A"
        Me.txtN_EV2_01A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_01A.TabIndex = 73
        Me.txtN_EV2_01A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label114.Location = New System.Drawing.Point(6, 8)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(295, 13)
        Me.Label114.TabIndex = 70
        Me.Label114.Text = "1. Kvalitet i relevantnost projekta (pripremljenost)"
        '
        'txtN_EV2_01MAX
        '
        Me.txtN_EV2_01MAX.BackColor = System.Drawing.Color.White
        Me.txtN_EV2_01MAX.Decimals = 2
        Me.txtN_EV2_01MAX.DefaultNumber = 0.0R
        Me.txtN_EV2_01MAX.Enabled = False
        Me.txtN_EV2_01MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV2_01MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV2_01MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV2_01MAX.Location = New System.Drawing.Point(369, 5)
        Me.txtN_EV2_01MAX.MandatoryErrorText = Nothing
        Me.txtN_EV2_01MAX.MaxLength = 64
        Me.txtN_EV2_01MAX.Name = "txtN_EV2_01MAX"
        Me.txtN_EV2_01MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV2_01MAX.TabIndex = 71
        Me.txtN_EV2_01MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageEv3
        '
        Me.TabPageEv3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_IME)
        Me.TabPageEv3.Controls.Add(Me.Label170)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_NAPOMENA)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_BODOVI)
        Me.TabPageEv3.Controls.Add(Me.Label115)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_05BODOVI)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_05PROS)
        Me.TabPageEv3.Controls.Add(Me.Label116)
        Me.TabPageEv3.Controls.Add(Me.Label117)
        Me.TabPageEv3.Controls.Add(Me.Label118)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_05C)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_05B)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_05A)
        Me.TabPageEv3.Controls.Add(Me.Label119)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_05MAX)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_04BODOVI)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_04PROS)
        Me.TabPageEv3.Controls.Add(Me.Label120)
        Me.TabPageEv3.Controls.Add(Me.Label121)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_04B)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_04A)
        Me.TabPageEv3.Controls.Add(Me.Label122)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_04MAX)
        Me.TabPageEv3.Controls.Add(Me.Label123)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_03E)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_03BODOVI)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_03PROS)
        Me.TabPageEv3.Controls.Add(Me.Label124)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_03D)
        Me.TabPageEv3.Controls.Add(Me.Label125)
        Me.TabPageEv3.Controls.Add(Me.Label126)
        Me.TabPageEv3.Controls.Add(Me.Label127)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_03C)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_03B)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_03A)
        Me.TabPageEv3.Controls.Add(Me.Label128)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_03MAX)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_02BODOVI)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_02PROS)
        Me.TabPageEv3.Controls.Add(Me.Label129)
        Me.TabPageEv3.Controls.Add(Me.Label130)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_02B)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_02A)
        Me.TabPageEv3.Controls.Add(Me.Label131)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_02MAX)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_01BODOVI)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_01PROS)
        Me.TabPageEv3.Controls.Add(Me.Label132)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_01D)
        Me.TabPageEv3.Controls.Add(Me.Label133)
        Me.TabPageEv3.Controls.Add(Me.Label134)
        Me.TabPageEv3.Controls.Add(Me.Label135)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_01C)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_01B)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_01A)
        Me.TabPageEv3.Controls.Add(Me.Label136)
        Me.TabPageEv3.Controls.Add(Me.txtN_EV3_01MAX)
        Me.TabPageEv3.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEv3.Name = "TabPageEv3"
        Me.TabPageEv3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEv3.Size = New System.Drawing.Size(573, 560)
        Me.TabPageEv3.TabIndex = 2
        Me.TabPageEv3.Text = "Evaluator 3"
        '
        'txtN_EV3_IME
        '
        Me.txtN_EV3_IME.BackColor = System.Drawing.Color.White
        Me.txtN_EV3_IME.DefaultNumber = 0.0R
        Me.txtN_EV3_IME.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_IME.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV3_IME.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_IME.Location = New System.Drawing.Point(95, 483)
        Me.txtN_EV3_IME.MandatoryErrorText = Nothing
        Me.txtN_EV3_IME.MaxLength = 64
        Me.txtN_EV3_IME.Name = "txtN_EV3_IME"
        Me.txtN_EV3_IME.Size = New System.Drawing.Size(218, 21)
        Me.txtN_EV3_IME.TabIndex = 118
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label170.Location = New System.Drawing.Point(6, 486)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(86, 13)
        Me.Label170.TabIndex = 125
        Me.Label170.Text = "EVALUATOR 3:"
        '
        'txtN_EV3_NAPOMENA
        '
        Me.txtN_EV3_NAPOMENA.DefaultNumber = 0.0R
        Me.txtN_EV3_NAPOMENA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_NAPOMENA.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtN_EV3_NAPOMENA.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_NAPOMENA.Location = New System.Drawing.Point(9, 510)
        Me.txtN_EV3_NAPOMENA.MandatoryErrorText = Nothing
        Me.txtN_EV3_NAPOMENA.MaxLength = 4000
        Me.txtN_EV3_NAPOMENA.Multiline = True
        Me.txtN_EV3_NAPOMENA.Name = "txtN_EV3_NAPOMENA"
        Me.txtN_EV3_NAPOMENA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtN_EV3_NAPOMENA.Size = New System.Drawing.Size(558, 45)
        Me.txtN_EV3_NAPOMENA.TabIndex = 119
        '
        'txtN_EV3_BODOVI
        '
        Me.txtN_EV3_BODOVI.Decimals = 2
        Me.txtN_EV3_BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV3_BODOVI.Enabled = False
        Me.txtN_EV3_BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_BODOVI.Location = New System.Drawing.Point(505, 483)
        Me.txtN_EV3_BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV3_BODOVI.MaxLength = 64
        Me.txtN_EV3_BODOVI.Name = "txtN_EV3_BODOVI"
        Me.txtN_EV3_BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_BODOVI.TabIndex = 123
        Me.txtN_EV3_BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label115.Location = New System.Drawing.Point(363, 486)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(136, 13)
        Me.Label115.TabIndex = 122
        Me.Label115.Text = "UKUPAN BROJ BODOVA:"
        '
        'txtN_EV3_05BODOVI
        '
        Me.txtN_EV3_05BODOVI.Decimals = 2
        Me.txtN_EV3_05BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV3_05BODOVI.Enabled = False
        Me.txtN_EV3_05BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_05BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_05BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_05BODOVI.Location = New System.Drawing.Point(505, 391)
        Me.txtN_EV3_05BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV3_05BODOVI.MaxLength = 64
        Me.txtN_EV3_05BODOVI.Name = "txtN_EV3_05BODOVI"
        Me.txtN_EV3_05BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_05BODOVI.TabIndex = 121
        Me.txtN_EV3_05BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_05PROS
        '
        Me.txtN_EV3_05PROS.Decimals = 2
        Me.txtN_EV3_05PROS.DefaultNumber = 0.0R
        Me.txtN_EV3_05PROS.Enabled = False
        Me.txtN_EV3_05PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_05PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_05PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_05PROS.Location = New System.Drawing.Point(437, 391)
        Me.txtN_EV3_05PROS.MandatoryErrorText = Nothing
        Me.txtN_EV3_05PROS.MaxLength = 64
        Me.txtN_EV3_05PROS.Name = "txtN_EV3_05PROS"
        Me.txtN_EV3_05PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_05PROS.TabIndex = 120
        Me.txtN_EV3_05PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label116.Location = New System.Drawing.Point(39, 458)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(233, 13)
        Me.Label116.TabIndex = 119
        Me.Label116.Text = "5.c Dokazi o zatvaranju finansijske konstrukcije"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label117.Location = New System.Drawing.Point(39, 437)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(335, 13)
        Me.Label117.TabIndex = 118
        Me.Label117.Text = "5.b Detaljna struktura troškova i dokaziva realna vrijednost projekta"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label118.Location = New System.Drawing.Point(39, 416)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(285, 13)
        Me.Label118.TabIndex = 114
        Me.Label118.Text = "5.a Dokazi o izvedivosti projekta – detaljan finansijski plan"
        '
        'txtN_EV3_05C
        '
        Me.txtN_EV3_05C.Decimals = 2
        Me.txtN_EV3_05C.DefaultNumber = 0.0R
        Me.txtN_EV3_05C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_05C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_05C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_05C.Location = New System.Drawing.Point(437, 455)
        Me.txtN_EV3_05C.MandatoryErrorText = Nothing
        Me.txtN_EV3_05C.MaxLength = 64
        Me.txtN_EV3_05C.Name = "txtN_EV3_05C"
        Me.txtN_EV3_05C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_05C.TabIndex = 117
        Me.txtN_EV3_05C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_05B
        '
        Me.txtN_EV3_05B.Decimals = 2
        Me.txtN_EV3_05B.DefaultNumber = 0.0R
        Me.txtN_EV3_05B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_05B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_05B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_05B.Location = New System.Drawing.Point(437, 434)
        Me.txtN_EV3_05B.MandatoryErrorText = Nothing
        Me.txtN_EV3_05B.MaxLength = 64
        Me.txtN_EV3_05B.Name = "txtN_EV3_05B"
        Me.txtN_EV3_05B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_05B.TabIndex = 116
        Me.txtN_EV3_05B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_05A
        '
        Me.txtN_EV3_05A.Decimals = 2
        Me.txtN_EV3_05A.DefaultNumber = 0.0R
        Me.txtN_EV3_05A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_05A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_05A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_05A.Location = New System.Drawing.Point(437, 413)
        Me.txtN_EV3_05A.MandatoryErrorText = Nothing
        Me.txtN_EV3_05A.MaxLength = 64
        Me.txtN_EV3_05A.Name = "txtN_EV3_05A"
        Me.txtN_EV3_05A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_05A.TabIndex = 115
        Me.txtN_EV3_05A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label119.Location = New System.Drawing.Point(6, 394)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(176, 13)
        Me.Label119.TabIndex = 112
        Me.Label119.Text = "5. Finansijska ocjena projekta"
        '
        'txtN_EV3_05MAX
        '
        Me.txtN_EV3_05MAX.Decimals = 2
        Me.txtN_EV3_05MAX.DefaultNumber = 0.0R
        Me.txtN_EV3_05MAX.Enabled = False
        Me.txtN_EV3_05MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_05MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_05MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_05MAX.Location = New System.Drawing.Point(369, 391)
        Me.txtN_EV3_05MAX.MandatoryErrorText = Nothing
        Me.txtN_EV3_05MAX.MaxLength = 64
        Me.txtN_EV3_05MAX.Name = "txtN_EV3_05MAX"
        Me.txtN_EV3_05MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_05MAX.TabIndex = 113
        Me.txtN_EV3_05MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_04BODOVI
        '
        Me.txtN_EV3_04BODOVI.Decimals = 2
        Me.txtN_EV3_04BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV3_04BODOVI.Enabled = False
        Me.txtN_EV3_04BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_04BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_04BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_04BODOVI.Location = New System.Drawing.Point(505, 320)
        Me.txtN_EV3_04BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV3_04BODOVI.MaxLength = 64
        Me.txtN_EV3_04BODOVI.Name = "txtN_EV3_04BODOVI"
        Me.txtN_EV3_04BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_04BODOVI.TabIndex = 111
        Me.txtN_EV3_04BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_04PROS
        '
        Me.txtN_EV3_04PROS.Decimals = 2
        Me.txtN_EV3_04PROS.DefaultNumber = 0.0R
        Me.txtN_EV3_04PROS.Enabled = False
        Me.txtN_EV3_04PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_04PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_04PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_04PROS.Location = New System.Drawing.Point(437, 320)
        Me.txtN_EV3_04PROS.MandatoryErrorText = Nothing
        Me.txtN_EV3_04PROS.MaxLength = 64
        Me.txtN_EV3_04PROS.Name = "txtN_EV3_04PROS"
        Me.txtN_EV3_04PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_04PROS.TabIndex = 110
        Me.txtN_EV3_04PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label120.Location = New System.Drawing.Point(39, 366)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(394, 13)
        Me.Label120.TabIndex = 109
        Me.Label120.Text = "4.b Poboljšanje sanitarno – okolišnih uvjeta područja doprinos poboljšanju kvalit" & _
            "."
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label121.Location = New System.Drawing.Point(39, 345)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(398, 13)
        Me.Label121.TabIndex = 106
        Me.Label121.Text = "4.a Zaštićena područja, zaštićene biljne i životinjske vrste, ekološki značajna p" & _
            "od."
        '
        'txtN_EV3_04B
        '
        Me.txtN_EV3_04B.Decimals = 2
        Me.txtN_EV3_04B.DefaultNumber = 0.0R
        Me.txtN_EV3_04B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_04B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_04B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_04B.Location = New System.Drawing.Point(437, 363)
        Me.txtN_EV3_04B.MandatoryErrorText = Nothing
        Me.txtN_EV3_04B.MaxLength = 64
        Me.txtN_EV3_04B.Name = "txtN_EV3_04B"
        Me.txtN_EV3_04B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_04B.TabIndex = 108
        Me.txtN_EV3_04B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_04A
        '
        Me.txtN_EV3_04A.Decimals = 2
        Me.txtN_EV3_04A.DefaultNumber = 0.0R
        Me.txtN_EV3_04A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_04A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_04A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_04A.Location = New System.Drawing.Point(437, 342)
        Me.txtN_EV3_04A.MandatoryErrorText = Nothing
        Me.txtN_EV3_04A.MaxLength = 64
        Me.txtN_EV3_04A.Name = "txtN_EV3_04A"
        Me.txtN_EV3_04A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_04A.TabIndex = 107
        Me.txtN_EV3_04A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label122.Location = New System.Drawing.Point(6, 323)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(329, 13)
        Me.Label122.TabIndex = 104
        Me.Label122.Text = "4. Socio-ekološki pokazatelji i stepen ugroženosti okoliša"
        '
        'txtN_EV3_04MAX
        '
        Me.txtN_EV3_04MAX.Decimals = 2
        Me.txtN_EV3_04MAX.DefaultNumber = 0.0R
        Me.txtN_EV3_04MAX.Enabled = False
        Me.txtN_EV3_04MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_04MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_04MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_04MAX.Location = New System.Drawing.Point(369, 320)
        Me.txtN_EV3_04MAX.MandatoryErrorText = Nothing
        Me.txtN_EV3_04MAX.MaxLength = 64
        Me.txtN_EV3_04MAX.Name = "txtN_EV3_04MAX"
        Me.txtN_EV3_04MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_04MAX.TabIndex = 105
        Me.txtN_EV3_04MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label123.Location = New System.Drawing.Point(39, 296)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(341, 13)
        Me.Label123.TabIndex = 103
        Me.Label123.Text = "3.e Kvalitet ponuđene ideje, kvalitet ponuđenog tehnološkog rješenja"
        '
        'txtN_EV3_03E
        '
        Me.txtN_EV3_03E.Decimals = 2
        Me.txtN_EV3_03E.DefaultNumber = 0.0R
        Me.txtN_EV3_03E.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_03E.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_03E.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_03E.Location = New System.Drawing.Point(437, 293)
        Me.txtN_EV3_03E.MandatoryErrorText = Nothing
        Me.txtN_EV3_03E.MaxLength = 64
        Me.txtN_EV3_03E.Name = "txtN_EV3_03E"
        Me.txtN_EV3_03E.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_03E.TabIndex = 102
        Me.txtN_EV3_03E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_03BODOVI
        '
        Me.txtN_EV3_03BODOVI.Decimals = 2
        Me.txtN_EV3_03BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV3_03BODOVI.Enabled = False
        Me.txtN_EV3_03BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_03BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_03BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_03BODOVI.Location = New System.Drawing.Point(505, 187)
        Me.txtN_EV3_03BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV3_03BODOVI.MaxLength = 64
        Me.txtN_EV3_03BODOVI.Name = "txtN_EV3_03BODOVI"
        Me.txtN_EV3_03BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_03BODOVI.TabIndex = 101
        Me.txtN_EV3_03BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_03PROS
        '
        Me.txtN_EV3_03PROS.Decimals = 2
        Me.txtN_EV3_03PROS.DefaultNumber = 0.0R
        Me.txtN_EV3_03PROS.Enabled = False
        Me.txtN_EV3_03PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_03PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_03PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_03PROS.Location = New System.Drawing.Point(437, 187)
        Me.txtN_EV3_03PROS.MandatoryErrorText = Nothing
        Me.txtN_EV3_03PROS.MaxLength = 64
        Me.txtN_EV3_03PROS.Name = "txtN_EV3_03PROS"
        Me.txtN_EV3_03PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_03PROS.TabIndex = 100
        Me.txtN_EV3_03PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label124.Location = New System.Drawing.Point(39, 275)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(396, 13)
        Me.Label124.TabIndex = 99
        Me.Label124.Text = "3.d Ispunjenje međunarodnih obaveza/stepen prioriteta iz programa zaštite okol."
        '
        'txtN_EV3_03D
        '
        Me.txtN_EV3_03D.Decimals = 2
        Me.txtN_EV3_03D.DefaultNumber = 0.0R
        Me.txtN_EV3_03D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_03D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_03D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_03D.Location = New System.Drawing.Point(437, 272)
        Me.txtN_EV3_03D.MandatoryErrorText = Nothing
        Me.txtN_EV3_03D.MaxLength = 64
        Me.txtN_EV3_03D.Name = "txtN_EV3_03D"
        Me.txtN_EV3_03D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_03D.TabIndex = 98
        Me.txtN_EV3_03D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label125.Location = New System.Drawing.Point(39, 254)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(366, 13)
        Me.Label125.TabIndex = 97
        Me.Label125.Text = "3.c Projekt je dio većeg okolišnog projekta sa dokazanim budućim razvojem"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label126.Location = New System.Drawing.Point(39, 233)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(379, 13)
        Me.Label126.TabIndex = 96
        Me.Label126.Text = "3.b Cjelovit pristup aplikanta u rješavanju pojedinih pitanja zaštite okoliša i E" & _
            "E"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label127.Location = New System.Drawing.Point(39, 212)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(285, 13)
        Me.Label127.TabIndex = 92
        Me.Label127.Text = "3.a Održivi razvoj i očekivano poboljšanje kvaliteta okoliša"
        '
        'txtN_EV3_03C
        '
        Me.txtN_EV3_03C.Decimals = 2
        Me.txtN_EV3_03C.DefaultNumber = 0.0R
        Me.txtN_EV3_03C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_03C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_03C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_03C.Location = New System.Drawing.Point(437, 251)
        Me.txtN_EV3_03C.MandatoryErrorText = Nothing
        Me.txtN_EV3_03C.MaxLength = 64
        Me.txtN_EV3_03C.Name = "txtN_EV3_03C"
        Me.txtN_EV3_03C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_03C.TabIndex = 95
        Me.txtN_EV3_03C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_03B
        '
        Me.txtN_EV3_03B.Decimals = 2
        Me.txtN_EV3_03B.DefaultNumber = 0.0R
        Me.txtN_EV3_03B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_03B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_03B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_03B.Location = New System.Drawing.Point(437, 230)
        Me.txtN_EV3_03B.MandatoryErrorText = Nothing
        Me.txtN_EV3_03B.MaxLength = 64
        Me.txtN_EV3_03B.Name = "txtN_EV3_03B"
        Me.txtN_EV3_03B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_03B.TabIndex = 94
        Me.txtN_EV3_03B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_03A
        '
        Me.txtN_EV3_03A.Decimals = 2
        Me.txtN_EV3_03A.DefaultNumber = 0.0R
        Me.txtN_EV3_03A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_03A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_03A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_03A.Location = New System.Drawing.Point(437, 209)
        Me.txtN_EV3_03A.MandatoryErrorText = Nothing
        Me.txtN_EV3_03A.MaxLength = 64
        Me.txtN_EV3_03A.Name = "txtN_EV3_03A"
        Me.txtN_EV3_03A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_03A.TabIndex = 93
        Me.txtN_EV3_03A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label128.Location = New System.Drawing.Point(6, 190)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(355, 13)
        Me.Label128.TabIndex = 90
        Me.Label128.Text = "3. Stepen povoljnog uticaja na okoliš i održivost projekta         "
        '
        'txtN_EV3_03MAX
        '
        Me.txtN_EV3_03MAX.Decimals = 2
        Me.txtN_EV3_03MAX.DefaultNumber = 0.0R
        Me.txtN_EV3_03MAX.Enabled = False
        Me.txtN_EV3_03MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_03MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_03MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_03MAX.Location = New System.Drawing.Point(369, 187)
        Me.txtN_EV3_03MAX.MandatoryErrorText = Nothing
        Me.txtN_EV3_03MAX.MaxLength = 64
        Me.txtN_EV3_03MAX.Name = "txtN_EV3_03MAX"
        Me.txtN_EV3_03MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_03MAX.TabIndex = 91
        Me.txtN_EV3_03MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_02BODOVI
        '
        Me.txtN_EV3_02BODOVI.Decimals = 2
        Me.txtN_EV3_02BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV3_02BODOVI.Enabled = False
        Me.txtN_EV3_02BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_02BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_02BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_02BODOVI.Location = New System.Drawing.Point(505, 117)
        Me.txtN_EV3_02BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV3_02BODOVI.MaxLength = 64
        Me.txtN_EV3_02BODOVI.Name = "txtN_EV3_02BODOVI"
        Me.txtN_EV3_02BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_02BODOVI.TabIndex = 89
        Me.txtN_EV3_02BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_02PROS
        '
        Me.txtN_EV3_02PROS.Decimals = 2
        Me.txtN_EV3_02PROS.DefaultNumber = 0.0R
        Me.txtN_EV3_02PROS.Enabled = False
        Me.txtN_EV3_02PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_02PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_02PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_02PROS.Location = New System.Drawing.Point(437, 117)
        Me.txtN_EV3_02PROS.MandatoryErrorText = Nothing
        Me.txtN_EV3_02PROS.MaxLength = 64
        Me.txtN_EV3_02PROS.Name = "txtN_EV3_02PROS"
        Me.txtN_EV3_02PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_02PROS.TabIndex = 88
        Me.txtN_EV3_02PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label129.Location = New System.Drawing.Point(39, 163)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(374, 13)
        Me.Label129.TabIndex = 87
        Me.Label129.Text = "2.b Referense aplikanta i navedenih partnera u pogledu realizacije projekata"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label130.Location = New System.Drawing.Point(39, 142)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(370, 13)
        Me.Label130.TabIndex = 84
        Me.Label130.Text = "2.a Ocjena kadrovskih resursa aplikanta predviđenih za projekat - stručnost"
        '
        'txtN_EV3_02B
        '
        Me.txtN_EV3_02B.Decimals = 2
        Me.txtN_EV3_02B.DefaultNumber = 0.0R
        Me.txtN_EV3_02B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_02B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_02B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_02B.Location = New System.Drawing.Point(437, 160)
        Me.txtN_EV3_02B.MandatoryErrorText = Nothing
        Me.txtN_EV3_02B.MaxLength = 64
        Me.txtN_EV3_02B.Name = "txtN_EV3_02B"
        Me.txtN_EV3_02B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_02B.TabIndex = 86
        Me.txtN_EV3_02B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_02A
        '
        Me.txtN_EV3_02A.Decimals = 2
        Me.txtN_EV3_02A.DefaultNumber = 0.0R
        Me.txtN_EV3_02A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_02A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_02A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_02A.Location = New System.Drawing.Point(437, 139)
        Me.txtN_EV3_02A.MandatoryErrorText = Nothing
        Me.txtN_EV3_02A.MaxLength = 64
        Me.txtN_EV3_02A.Name = "txtN_EV3_02A"
        Me.txtN_EV3_02A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_02A.TabIndex = 85
        Me.txtN_EV3_02A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label131.Location = New System.Drawing.Point(6, 120)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(352, 13)
        Me.Label131.TabIndex = 82
        Me.Label131.Text = "2. Kapaciteti aplikanta koji podnosi zahtjev za real. projekta  "
        '
        'txtN_EV3_02MAX
        '
        Me.txtN_EV3_02MAX.Decimals = 2
        Me.txtN_EV3_02MAX.DefaultNumber = 0.0R
        Me.txtN_EV3_02MAX.Enabled = False
        Me.txtN_EV3_02MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_02MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_02MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_02MAX.Location = New System.Drawing.Point(369, 117)
        Me.txtN_EV3_02MAX.MandatoryErrorText = Nothing
        Me.txtN_EV3_02MAX.MaxLength = 64
        Me.txtN_EV3_02MAX.Name = "txtN_EV3_02MAX"
        Me.txtN_EV3_02MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_02MAX.TabIndex = 83
        Me.txtN_EV3_02MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_01BODOVI
        '
        Me.txtN_EV3_01BODOVI.Decimals = 2
        Me.txtN_EV3_01BODOVI.DefaultNumber = 0.0R
        Me.txtN_EV3_01BODOVI.Enabled = False
        Me.txtN_EV3_01BODOVI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_01BODOVI.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_01BODOVI.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_01BODOVI.Location = New System.Drawing.Point(505, 5)
        Me.txtN_EV3_01BODOVI.MandatoryErrorText = Nothing
        Me.txtN_EV3_01BODOVI.MaxLength = 64
        Me.txtN_EV3_01BODOVI.Name = "txtN_EV3_01BODOVI"
        Me.txtN_EV3_01BODOVI.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_01BODOVI.TabIndex = 81
        Me.txtN_EV3_01BODOVI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_01PROS
        '
        Me.txtN_EV3_01PROS.Decimals = 2
        Me.txtN_EV3_01PROS.DefaultNumber = 0.0R
        Me.txtN_EV3_01PROS.Enabled = False
        Me.txtN_EV3_01PROS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_01PROS.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_01PROS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_01PROS.Location = New System.Drawing.Point(437, 5)
        Me.txtN_EV3_01PROS.MandatoryErrorText = Nothing
        Me.txtN_EV3_01PROS.MaxLength = 64
        Me.txtN_EV3_01PROS.Name = "txtN_EV3_01PROS"
        Me.txtN_EV3_01PROS.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_01PROS.TabIndex = 80
        Me.txtN_EV3_01PROS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label132.Location = New System.Drawing.Point(39, 93)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(391, 13)
        Me.Label132.TabIndex = 79
        Me.Label132.Text = "1.d Jasno definirani očekivani rezultati i efekti projekta, te ciljevi i krajnji k" & _
            "orisnici"
        '
        'txtN_EV3_01D
        '
        Me.txtN_EV3_01D.Decimals = 2
        Me.txtN_EV3_01D.DefaultNumber = 0.0R
        Me.txtN_EV3_01D.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_01D.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_01D.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_01D.Location = New System.Drawing.Point(437, 90)
        Me.txtN_EV3_01D.MandatoryErrorText = Nothing
        Me.txtN_EV3_01D.MaxLength = 64
        Me.txtN_EV3_01D.Name = "txtN_EV3_01D"
        Me.txtN_EV3_01D.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_01D.TabIndex = 78
        Me.txtN_EV3_01D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label133.Location = New System.Drawing.Point(39, 72)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(336, 13)
        Me.Label133.TabIndex = 77
        Me.Label133.Text = "1.c Usklađenost sa relevantnim strategijama i prioritetnim područjima"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label134.Location = New System.Drawing.Point(39, 51)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(210, 13)
        Me.Label134.TabIndex = 76
        Me.Label134.Text = "1.b Stepen spremnosti za početak radova "
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label135.Location = New System.Drawing.Point(39, 30)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(317, 13)
        Me.Label135.TabIndex = 72
        Me.Label135.Text = "1.a Usklađena i dobro definirana stručna priroda projekta/ plana "
        '
        'txtN_EV3_01C
        '
        Me.txtN_EV3_01C.Decimals = 2
        Me.txtN_EV3_01C.DefaultNumber = 0.0R
        Me.txtN_EV3_01C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_01C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_01C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_01C.Location = New System.Drawing.Point(437, 69)
        Me.txtN_EV3_01C.MandatoryErrorText = Nothing
        Me.txtN_EV3_01C.MaxLength = 64
        Me.txtN_EV3_01C.Name = "txtN_EV3_01C"
        Me.txtN_EV3_01C.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_01C.TabIndex = 75
        Me.txtN_EV3_01C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_01B
        '
        Me.txtN_EV3_01B.Decimals = 2
        Me.txtN_EV3_01B.DefaultNumber = 0.0R
        Me.txtN_EV3_01B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_01B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_01B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_01B.Location = New System.Drawing.Point(437, 48)
        Me.txtN_EV3_01B.MandatoryErrorText = Nothing
        Me.txtN_EV3_01B.MaxLength = 64
        Me.txtN_EV3_01B.Name = "txtN_EV3_01B"
        Me.txtN_EV3_01B.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_01B.TabIndex = 74
        Me.txtN_EV3_01B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtN_EV3_01A
        '
        Me.txtN_EV3_01A.Decimals = 2
        Me.txtN_EV3_01A.DefaultNumber = 0.0R
        Me.txtN_EV3_01A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_01A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_01A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_01A.Location = New System.Drawing.Point(437, 27)
        Me.txtN_EV3_01A.MandatoryErrorText = Nothing
        Me.txtN_EV3_01A.MaxLength = 64
        Me.txtN_EV3_01A.Name = "txtN_EV3_01A"
        Me.txtN_EV3_01A.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_01A.TabIndex = 73
        Me.txtN_EV3_01A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label136.Location = New System.Drawing.Point(6, 8)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(295, 13)
        Me.Label136.TabIndex = 70
        Me.Label136.Text = "1. Kvalitet i relevantnost projekta (pripremljenost)"
        '
        'txtN_EV3_01MAX
        '
        Me.txtN_EV3_01MAX.BackColor = System.Drawing.Color.White
        Me.txtN_EV3_01MAX.Decimals = 2
        Me.txtN_EV3_01MAX.DefaultNumber = 0.0R
        Me.txtN_EV3_01MAX.Enabled = False
        Me.txtN_EV3_01MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtN_EV3_01MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtN_EV3_01MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtN_EV3_01MAX.Location = New System.Drawing.Point(369, 5)
        Me.txtN_EV3_01MAX.MandatoryErrorText = Nothing
        Me.txtN_EV3_01MAX.MaxLength = 64
        Me.txtN_EV3_01MAX.Name = "txtN_EV3_01MAX"
        Me.txtN_EV3_01MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtN_EV3_01MAX.TabIndex = 71
        Me.txtN_EV3_01MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageEv4
        '
        Me.TabPageEv4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_IME)
        Me.TabPageEv4.Controls.Add(Me.Label171)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_NAPOMENA)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_BODOVI)
        Me.TabPageEv4.Controls.Add(Me.Label137)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_05BODOVI)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_05PROS)
        Me.TabPageEv4.Controls.Add(Me.Label138)
        Me.TabPageEv4.Controls.Add(Me.Label139)
        Me.TabPageEv4.Controls.Add(Me.Label140)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_05C)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_05B)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_05A)
        Me.TabPageEv4.Controls.Add(Me.Label141)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_05MAX)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_04BODOVI)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_04PROS)
        Me.TabPageEv4.Controls.Add(Me.Label142)
        Me.TabPageEv4.Controls.Add(Me.Label143)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_04B)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_04A)
        Me.TabPageEv4.Controls.Add(Me.Label144)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_04MAX)
        Me.TabPageEv4.Controls.Add(Me.Label145)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_03E)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_03BODOVI)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_03PROS)
        Me.TabPageEv4.Controls.Add(Me.Label146)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_03D)
        Me.TabPageEv4.Controls.Add(Me.Label147)
        Me.TabPageEv4.Controls.Add(Me.Label148)
        Me.TabPageEv4.Controls.Add(Me.Label149)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_03C)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_03B)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_03A)
        Me.TabPageEv4.Controls.Add(Me.Label150)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_03MAX)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_02BODOVI)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_02PROS)
        Me.TabPageEv4.Controls.Add(Me.Label151)
        Me.TabPageEv4.Controls.Add(Me.Label152)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_02B)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_02A)
        Me.TabPageEv4.Controls.Add(Me.Label153)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_02MAX)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_01BODOVI)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_01PROS)
        Me.TabPageEv4.Controls.Add(Me.Label154)
        Me.TabPageEv4.Controls.Add(Me.txtN_EV4_01D)
        Me.TabPageEv4.Controls.Add(Me.Label155)
    End Sub

End Class
