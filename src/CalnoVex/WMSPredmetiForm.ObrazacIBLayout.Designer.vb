Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Me.txtI_3_2_15_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_14_S
        '
        Me.lbnI_3_2_14_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_14_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_14_S.Enabled = False
        Me.lbnI_3_2_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_14_S.Location = New System.Drawing.Point(133, 370)
        Me.lbnI_3_2_14_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_14_S.MaxLength = 100
        Me.lbnI_3_2_14_S.Name = "lbnI_3_2_14_S"
        Me.lbnI_3_2_14_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_14_S.TabIndex = 53
        '
        'txtI_3_2_14_S
        '
        Me.txtI_3_2_14_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_14_S.DefaultNumber = 0.0R
        Me.txtI_3_2_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_14_S.Location = New System.Drawing.Point(48, 370)
        Me.txtI_3_2_14_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_14_S.MaxLength = 100
        Me.txtI_3_2_14_S.Name = "txtI_3_2_14_S"
        Me.txtI_3_2_14_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_14_S.TabIndex = 52
        '
        'txtI_3_2_14_K
        '
        Me.txtI_3_2_14_K.Decimals = 2
        Me.txtI_3_2_14_K.DefaultNumber = 0.0R
        Me.txtI_3_2_14_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_14_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_14_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_14_K.Location = New System.Drawing.Point(605, 370)
        Me.txtI_3_2_14_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_14_K.MaxLength = 50
        Me.txtI_3_2_14_K.Name = "txtI_3_2_14_K"
        Me.txtI_3_2_14_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_14_K.TabIndex = 55
        Me.txtI_3_2_14_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_13_S
        '
        Me.lbnI_3_2_13_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_13_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_13_S.Enabled = False
        Me.lbnI_3_2_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_13_S.Location = New System.Drawing.Point(133, 344)
        Me.lbnI_3_2_13_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_13_S.MaxLength = 100
        Me.lbnI_3_2_13_S.Name = "lbnI_3_2_13_S"
        Me.lbnI_3_2_13_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_13_S.TabIndex = 49
        '
        'txtI_3_2_13_S
        '
        Me.txtI_3_2_13_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_13_S.DefaultNumber = 0.0R
        Me.txtI_3_2_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_13_S.Location = New System.Drawing.Point(48, 344)
        Me.txtI_3_2_13_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_13_S.MaxLength = 100
        Me.txtI_3_2_13_S.Name = "txtI_3_2_13_S"
        Me.txtI_3_2_13_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_13_S.TabIndex = 48
        '
        'txtI_3_2_13_K
        '
        Me.txtI_3_2_13_K.Decimals = 2
        Me.txtI_3_2_13_K.DefaultNumber = 0.0R
        Me.txtI_3_2_13_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_13_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_13_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_13_K.Location = New System.Drawing.Point(605, 344)
        Me.txtI_3_2_13_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_13_K.MaxLength = 50
        Me.txtI_3_2_13_K.Name = "txtI_3_2_13_K"
        Me.txtI_3_2_13_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_13_K.TabIndex = 51
        Me.txtI_3_2_13_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_12_S
        '
        Me.lbnI_3_2_12_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_12_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_12_S.Enabled = False
        Me.lbnI_3_2_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_12_S.Location = New System.Drawing.Point(133, 318)
        Me.lbnI_3_2_12_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_12_S.MaxLength = 100
        Me.lbnI_3_2_12_S.Name = "lbnI_3_2_12_S"
        Me.lbnI_3_2_12_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_12_S.TabIndex = 45
        '
        'txtI_3_2_12_S
        '
        Me.txtI_3_2_12_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_12_S.DefaultNumber = 0.0R
        Me.txtI_3_2_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_12_S.Location = New System.Drawing.Point(48, 318)
        Me.txtI_3_2_12_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_12_S.MaxLength = 100
        Me.txtI_3_2_12_S.Name = "txtI_3_2_12_S"
        Me.txtI_3_2_12_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_12_S.TabIndex = 44
        '
        'txtI_3_2_12_K
        '
        Me.txtI_3_2_12_K.Decimals = 2
        Me.txtI_3_2_12_K.DefaultNumber = 0.0R
        Me.txtI_3_2_12_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_12_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_12_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_12_K.Location = New System.Drawing.Point(605, 318)
        Me.txtI_3_2_12_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_12_K.MaxLength = 50
        Me.txtI_3_2_12_K.Name = "txtI_3_2_12_K"
        Me.txtI_3_2_12_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_12_K.TabIndex = 47
        Me.txtI_3_2_12_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_11_S
        '
        Me.lbnI_3_2_11_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_11_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_11_S.Enabled = False
        Me.lbnI_3_2_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_11_S.Location = New System.Drawing.Point(133, 292)
        Me.lbnI_3_2_11_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_11_S.MaxLength = 100
        Me.lbnI_3_2_11_S.Name = "lbnI_3_2_11_S"
        Me.lbnI_3_2_11_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_11_S.TabIndex = 41
        '
        'txtI_3_2_11_S
        '
        Me.txtI_3_2_11_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_11_S.DefaultNumber = 0.0R
        Me.txtI_3_2_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_11_S.Location = New System.Drawing.Point(48, 292)
        Me.txtI_3_2_11_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_11_S.MaxLength = 100
        Me.txtI_3_2_11_S.Name = "txtI_3_2_11_S"
        Me.txtI_3_2_11_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_11_S.TabIndex = 40
        '
        'txtI_3_2_11_K
        '
        Me.txtI_3_2_11_K.Decimals = 2
        Me.txtI_3_2_11_K.DefaultNumber = 0.0R
        Me.txtI_3_2_11_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_11_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_11_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_11_K.Location = New System.Drawing.Point(605, 292)
        Me.txtI_3_2_11_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_11_K.MaxLength = 50
        Me.txtI_3_2_11_K.Name = "txtI_3_2_11_K"
        Me.txtI_3_2_11_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_11_K.TabIndex = 43
        Me.txtI_3_2_11_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_2_10_A
        '
        Me.txtI_3_2_10_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_10_A.DefaultNumber = 0.0R
        Me.txtI_3_2_10_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_10_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_10_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_10_A.Location = New System.Drawing.Point(562, 266)
        Me.txtI_3_2_10_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_10_A.MaxLength = 2
        Me.txtI_3_2_10_A.Name = "txtI_3_2_10_A"
        Me.txtI_3_2_10_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_10_A.TabIndex = 38
        '
        'txtI_3_2_9_A
        '
        Me.txtI_3_2_9_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_9_A.DefaultNumber = 0.0R
        Me.txtI_3_2_9_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_9_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_9_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_9_A.Location = New System.Drawing.Point(562, 240)
        Me.txtI_3_2_9_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_9_A.MaxLength = 2
        Me.txtI_3_2_9_A.Name = "txtI_3_2_9_A"
        Me.txtI_3_2_9_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_9_A.TabIndex = 34
        '
        'txtI_3_2_8_A
        '
        Me.txtI_3_2_8_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_8_A.DefaultNumber = 0.0R
        Me.txtI_3_2_8_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_8_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_8_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_8_A.Location = New System.Drawing.Point(562, 214)
        Me.txtI_3_2_8_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_8_A.MaxLength = 2
        Me.txtI_3_2_8_A.Name = "txtI_3_2_8_A"
        Me.txtI_3_2_8_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_8_A.TabIndex = 30
        '
        'txtI_3_2_7_A
        '
        Me.txtI_3_2_7_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_7_A.DefaultNumber = 0.0R
        Me.txtI_3_2_7_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_7_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_7_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_7_A.Location = New System.Drawing.Point(562, 188)
        Me.txtI_3_2_7_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_7_A.MaxLength = 2
        Me.txtI_3_2_7_A.Name = "txtI_3_2_7_A"
        Me.txtI_3_2_7_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_7_A.TabIndex = 26
        '
        'txtI_3_2_6_A
        '
        Me.txtI_3_2_6_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_6_A.DefaultNumber = 0.0R
        Me.txtI_3_2_6_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_6_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_6_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_6_A.Location = New System.Drawing.Point(562, 162)
        Me.txtI_3_2_6_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_6_A.MaxLength = 2
        Me.txtI_3_2_6_A.Name = "txtI_3_2_6_A"
        Me.txtI_3_2_6_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_6_A.TabIndex = 22
        '
        'lbnI_3_2_10_S
        '
        Me.lbnI_3_2_10_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_10_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_10_S.Enabled = False
        Me.lbnI_3_2_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_10_S.Location = New System.Drawing.Point(133, 266)
        Me.lbnI_3_2_10_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_10_S.MaxLength = 100
        Me.lbnI_3_2_10_S.Name = "lbnI_3_2_10_S"
        Me.lbnI_3_2_10_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_10_S.TabIndex = 37
        '
        'txtI_3_2_10_S
        '
        Me.txtI_3_2_10_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_10_S.DefaultNumber = 0.0R
        Me.txtI_3_2_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_10_S.Location = New System.Drawing.Point(48, 266)
        Me.txtI_3_2_10_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_10_S.MaxLength = 100
        Me.txtI_3_2_10_S.Name = "txtI_3_2_10_S"
        Me.txtI_3_2_10_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_10_S.TabIndex = 36
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(8, 269)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(40, 13)
        Me.Label104.TabIndex = 444
        Me.Label104.Text = "3.2.10."
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(8, 243)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(34, 13)
        Me.Label105.TabIndex = 443
        Me.Label105.Text = "3.2.9."
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(8, 217)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(34, 13)
        Me.Label106.TabIndex = 442
        Me.Label106.Text = "3.2.8."
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(8, 191)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(34, 13)
        Me.Label107.TabIndex = 441
        Me.Label107.Text = "3.2.7."
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(8, 165)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(34, 13)
        Me.Label108.TabIndex = 440
        Me.Label108.Text = "3.2.6."
        '
        'txtI_3_2_10_K
        '
        Me.txtI_3_2_10_K.Decimals = 2
        Me.txtI_3_2_10_K.DefaultNumber = 0.0R
        Me.txtI_3_2_10_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_10_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_10_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_10_K.Location = New System.Drawing.Point(605, 266)
        Me.txtI_3_2_10_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_10_K.MaxLength = 50
        Me.txtI_3_2_10_K.Name = "txtI_3_2_10_K"
        Me.txtI_3_2_10_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_10_K.TabIndex = 39
        Me.txtI_3_2_10_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_9_S
        '
        Me.lbnI_3_2_9_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_9_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_9_S.Enabled = False
        Me.lbnI_3_2_9_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_9_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_9_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_9_S.Location = New System.Drawing.Point(133, 240)
        Me.lbnI_3_2_9_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_9_S.MaxLength = 100
        Me.lbnI_3_2_9_S.Name = "lbnI_3_2_9_S"
        Me.lbnI_3_2_9_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_9_S.TabIndex = 33
        '
        'txtI_3_2_9_S
        '
        Me.txtI_3_2_9_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_9_S.DefaultNumber = 0.0R
        Me.txtI_3_2_9_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_9_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_9_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_9_S.Location = New System.Drawing.Point(48, 240)
        Me.txtI_3_2_9_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_9_S.MaxLength = 100
        Me.txtI_3_2_9_S.Name = "txtI_3_2_9_S"
        Me.txtI_3_2_9_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_9_S.TabIndex = 32
        '
        'txtI_3_2_9_K
        '
        Me.txtI_3_2_9_K.Decimals = 2
        Me.txtI_3_2_9_K.DefaultNumber = 0.0R
        Me.txtI_3_2_9_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_9_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_9_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_9_K.Location = New System.Drawing.Point(605, 240)
        Me.txtI_3_2_9_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_9_K.MaxLength = 50
        Me.txtI_3_2_9_K.Name = "txtI_3_2_9_K"
        Me.txtI_3_2_9_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_9_K.TabIndex = 35
        Me.txtI_3_2_9_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_8_S
        '
        Me.lbnI_3_2_8_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_8_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_8_S.Enabled = False
        Me.lbnI_3_2_8_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_8_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_8_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_8_S.Location = New System.Drawing.Point(133, 214)
        Me.lbnI_3_2_8_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_8_S.MaxLength = 100
        Me.lbnI_3_2_8_S.Name = "lbnI_3_2_8_S"
        Me.lbnI_3_2_8_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_8_S.TabIndex = 29
        '
        'txtI_3_2_8_S
        '
        Me.txtI_3_2_8_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_8_S.DefaultNumber = 0.0R
        Me.txtI_3_2_8_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_8_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_8_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_8_S.Location = New System.Drawing.Point(48, 214)
        Me.txtI_3_2_8_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_8_S.MaxLength = 100
        Me.txtI_3_2_8_S.Name = "txtI_3_2_8_S"
        Me.txtI_3_2_8_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_8_S.TabIndex = 28
        '
        'txtI_3_2_8_K
        '
        Me.txtI_3_2_8_K.Decimals = 2
        Me.txtI_3_2_8_K.DefaultNumber = 0.0R
        Me.txtI_3_2_8_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_8_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_8_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_8_K.Location = New System.Drawing.Point(605, 214)
        Me.txtI_3_2_8_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_8_K.MaxLength = 50
        Me.txtI_3_2_8_K.Name = "txtI_3_2_8_K"
        Me.txtI_3_2_8_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_8_K.TabIndex = 31
        Me.txtI_3_2_8_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_7_S
        '
        Me.lbnI_3_2_7_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_7_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_7_S.Enabled = False
        Me.lbnI_3_2_7_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_7_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_7_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_7_S.Location = New System.Drawing.Point(133, 188)
        Me.lbnI_3_2_7_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_7_S.MaxLength = 100
        Me.lbnI_3_2_7_S.Name = "lbnI_3_2_7_S"
        Me.lbnI_3_2_7_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_7_S.TabIndex = 25
        '
        'txtI_3_2_7_S
        '
        Me.txtI_3_2_7_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_7_S.DefaultNumber = 0.0R
        Me.txtI_3_2_7_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_7_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_7_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_7_S.Location = New System.Drawing.Point(48, 188)
        Me.txtI_3_2_7_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_7_S.MaxLength = 100
        Me.txtI_3_2_7_S.Name = "txtI_3_2_7_S"
        Me.txtI_3_2_7_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_7_S.TabIndex = 24
        '
        'txtI_3_2_7_K
        '
        Me.txtI_3_2_7_K.Decimals = 2
        Me.txtI_3_2_7_K.DefaultNumber = 0.0R
        Me.txtI_3_2_7_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_7_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_7_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_7_K.Location = New System.Drawing.Point(605, 188)
        Me.txtI_3_2_7_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_7_K.MaxLength = 50
        Me.txtI_3_2_7_K.Name = "txtI_3_2_7_K"
        Me.txtI_3_2_7_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_7_K.TabIndex = 27
        Me.txtI_3_2_7_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_6_S
        '
        Me.lbnI_3_2_6_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_6_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_6_S.Enabled = False
        Me.lbnI_3_2_6_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_6_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_6_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_6_S.Location = New System.Drawing.Point(133, 162)
        Me.lbnI_3_2_6_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_6_S.MaxLength = 100
        Me.lbnI_3_2_6_S.Name = "lbnI_3_2_6_S"
        Me.lbnI_3_2_6_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_6_S.TabIndex = 21
        '
        'txtI_3_2_6_S
        '
        Me.txtI_3_2_6_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_6_S.DefaultNumber = 0.0R
        Me.txtI_3_2_6_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_6_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_6_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_6_S.Location = New System.Drawing.Point(48, 162)
        Me.txtI_3_2_6_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_6_S.MaxLength = 100
        Me.txtI_3_2_6_S.Name = "txtI_3_2_6_S"
        Me.txtI_3_2_6_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_6_S.TabIndex = 20
        '
        'txtI_3_2_6_K
        '
        Me.txtI_3_2_6_K.Decimals = 2
        Me.txtI_3_2_6_K.DefaultNumber = 0.0R
        Me.txtI_3_2_6_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_6_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_6_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_6_K.Location = New System.Drawing.Point(605, 162)
        Me.txtI_3_2_6_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_6_K.MaxLength = 50
        Me.txtI_3_2_6_K.Name = "txtI_3_2_6_K"
        Me.txtI_3_2_6_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_6_K.TabIndex = 23
        Me.txtI_3_2_6_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(555, 14)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(51, 13)
        Me.Label84.TabIndex = 419
        Me.Label84.Text = "Aktivnost"
        '
        'txtI_3_2_5_A
        '
        Me.txtI_3_2_5_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_5_A.DefaultNumber = 0.0R
        Me.txtI_3_2_5_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_5_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_5_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_5_A.Location = New System.Drawing.Point(562, 136)
        Me.txtI_3_2_5_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_5_A.MaxLength = 2
        Me.txtI_3_2_5_A.Name = "txtI_3_2_5_A"
        Me.txtI_3_2_5_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_5_A.TabIndex = 18
        '
        'txtI_3_2_4_A
        '
        Me.txtI_3_2_4_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_4_A.DefaultNumber = 0.0R
        Me.txtI_3_2_4_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_4_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_4_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_4_A.Location = New System.Drawing.Point(562, 110)
        Me.txtI_3_2_4_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_4_A.MaxLength = 2
        Me.txtI_3_2_4_A.Name = "txtI_3_2_4_A"
        Me.txtI_3_2_4_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_4_A.TabIndex = 14
        '
        'txtI_3_2_3_A
        '
        Me.txtI_3_2_3_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_3_A.DefaultNumber = 0.0R
        Me.txtI_3_2_3_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_3_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_3_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_3_A.Location = New System.Drawing.Point(562, 84)
        Me.txtI_3_2_3_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_3_A.MaxLength = 2
        Me.txtI_3_2_3_A.Name = "txtI_3_2_3_A"
        Me.txtI_3_2_3_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_3_A.TabIndex = 10
        '
        'txtI_3_2_2_A
        '
        Me.txtI_3_2_2_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_2_A.DefaultNumber = 0.0R
        Me.txtI_3_2_2_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_2_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_2_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_2_A.Location = New System.Drawing.Point(562, 58)
        Me.txtI_3_2_2_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_2_A.MaxLength = 2
        Me.txtI_3_2_2_A.Name = "txtI_3_2_2_A"
        Me.txtI_3_2_2_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_2_A.TabIndex = 6
        '
        'txtI_3_2_1_A
        '
        Me.txtI_3_2_1_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_1_A.DefaultNumber = 0.0R
        Me.txtI_3_2_1_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_1_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_1_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_1_A.Location = New System.Drawing.Point(562, 32)
        Me.txtI_3_2_1_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_1_A.MaxLength = 2
        Me.txtI_3_2_1_A.Name = "txtI_3_2_1_A"
        Me.txtI_3_2_1_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_1_A.TabIndex = 2
        '
        'lbnI_3_2_5_S
        '
        Me.lbnI_3_2_5_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_5_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_5_S.Enabled = False
        Me.lbnI_3_2_5_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_5_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_5_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_5_S.Location = New System.Drawing.Point(133, 136)
        Me.lbnI_3_2_5_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_5_S.MaxLength = 100
        Me.lbnI_3_2_5_S.Name = "lbnI_3_2_5_S"
        Me.lbnI_3_2_5_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_5_S.TabIndex = 17
        '
        'txtI_3_2_5_S
        '
        Me.txtI_3_2_5_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_5_S.DefaultNumber = 0.0R
        Me.txtI_3_2_5_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_5_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_5_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_5_S.Location = New System.Drawing.Point(48, 136)
        Me.txtI_3_2_5_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_5_S.MaxLength = 100
        Me.txtI_3_2_5_S.Name = "txtI_3_2_5_S"
        Me.txtI_3_2_5_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_5_S.TabIndex = 16
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 139)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(34, 13)
        Me.Label58.TabIndex = 413
        Me.Label58.Text = "3.2.5."
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 113)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(34, 13)
        Me.Label59.TabIndex = 412
        Me.Label59.Text = "3.2.4."
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 87)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 13)
        Me.Label60.TabIndex = 411
        Me.Label60.Text = "3.2.3."
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 61)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(34, 13)
        Me.Label61.TabIndex = 410
        Me.Label61.Text = "3.2.2."
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(665, 14)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(44, 13)
        Me.Label62.TabIndex = 409
        Me.Label62.Text = "Količina"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(130, 14)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(249, 13)
        Me.Label63.TabIndex = 408
        Me.Label63.Text = "Naziv Otpada (POSEBNE KATEGORIJE OTPADA)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 35)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(34, 13)
        Me.Label64.TabIndex = 407
        Me.Label64.Text = "3.2.1."
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(45, 14)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(69, 13)
        Me.Label65.TabIndex = 406
        Me.Label65.Text = "Vrsta Otpada"
        '
        'txtI_3_2_5_K
        '
        Me.txtI_3_2_5_K.Decimals = 2
        Me.txtI_3_2_5_K.DefaultNumber = 0.0R
        Me.txtI_3_2_5_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_5_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_5_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_5_K.Location = New System.Drawing.Point(605, 136)
        Me.txtI_3_2_5_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_5_K.MaxLength = 50
        Me.txtI_3_2_5_K.Name = "txtI_3_2_5_K"
        Me.txtI_3_2_5_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_5_K.TabIndex = 19
        Me.txtI_3_2_5_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_4_S
        '
        Me.lbnI_3_2_4_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_4_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_4_S.Enabled = False
        Me.lbnI_3_2_4_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_4_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_4_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_4_S.Location = New System.Drawing.Point(133, 110)
        Me.lbnI_3_2_4_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_4_S.MaxLength = 100
        Me.lbnI_3_2_4_S.Name = "lbnI_3_2_4_S"
        Me.lbnI_3_2_4_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_4_S.TabIndex = 13
        '
        'txtI_3_2_4_S
        '
        Me.txtI_3_2_4_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_4_S.DefaultNumber = 0.0R
        Me.txtI_3_2_4_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_4_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_4_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_4_S.Location = New System.Drawing.Point(48, 110)
        Me.txtI_3_2_4_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_4_S.MaxLength = 100
        Me.txtI_3_2_4_S.Name = "txtI_3_2_4_S"
        Me.txtI_3_2_4_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_4_S.TabIndex = 12
        '
        'txtI_3_2_4_K
        '
        Me.txtI_3_2_4_K.Decimals = 2
        Me.txtI_3_2_4_K.DefaultNumber = 0.0R
        Me.txtI_3_2_4_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_4_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_4_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_4_K.Location = New System.Drawing.Point(605, 110)
        Me.txtI_3_2_4_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_4_K.MaxLength = 50
        Me.txtI_3_2_4_K.Name = "txtI_3_2_4_K"
        Me.txtI_3_2_4_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_4_K.TabIndex = 15
        Me.txtI_3_2_4_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_3_S
        '
        Me.lbnI_3_2_3_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_3_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_3_S.Enabled = False
        Me.lbnI_3_2_3_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_3_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_3_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_3_S.Location = New System.Drawing.Point(133, 84)
        Me.lbnI_3_2_3_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_3_S.MaxLength = 100
        Me.lbnI_3_2_3_S.Name = "lbnI_3_2_3_S"
        Me.lbnI_3_2_3_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_3_S.TabIndex = 9
        '
        'txtI_3_2_3_S
        '
        Me.txtI_3_2_3_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_3_S.DefaultNumber = 0.0R
        Me.txtI_3_2_3_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_3_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_3_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_3_S.Location = New System.Drawing.Point(48, 84)
        Me.txtI_3_2_3_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_3_S.MaxLength = 100
        Me.txtI_3_2_3_S.Name = "txtI_3_2_3_S"
        Me.txtI_3_2_3_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_3_S.TabIndex = 8
        '
        'txtI_3_2_3_K
        '
        Me.txtI_3_2_3_K.Decimals = 2
        Me.txtI_3_2_3_K.DefaultNumber = 0.0R
        Me.txtI_3_2_3_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_3_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_3_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_3_K.Location = New System.Drawing.Point(605, 84)
        Me.txtI_3_2_3_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_3_K.MaxLength = 50
        Me.txtI_3_2_3_K.Name = "txtI_3_2_3_K"
        Me.txtI_3_2_3_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_3_K.TabIndex = 11
        Me.txtI_3_2_3_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_2_S
        '
        Me.lbnI_3_2_2_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_2_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_2_S.Enabled = False
        Me.lbnI_3_2_2_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_2_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_2_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_2_S.Location = New System.Drawing.Point(133, 58)
        Me.lbnI_3_2_2_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_2_S.MaxLength = 100
        Me.lbnI_3_2_2_S.Name = "lbnI_3_2_2_S"
        Me.lbnI_3_2_2_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_2_S.TabIndex = 5
        '
        'txtI_3_2_2_S
        '
        Me.txtI_3_2_2_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_2_S.DefaultNumber = 0.0R
        Me.txtI_3_2_2_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_2_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_2_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_2_S.Location = New System.Drawing.Point(48, 58)
        Me.txtI_3_2_2_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_2_S.MaxLength = 100
        Me.txtI_3_2_2_S.Name = "txtI_3_2_2_S"
        Me.txtI_3_2_2_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_2_S.TabIndex = 4
        '
        'txtI_3_2_2_K
        '
        Me.txtI_3_2_2_K.Decimals = 2
        Me.txtI_3_2_2_K.DefaultNumber = 0.0R
        Me.txtI_3_2_2_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_2_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_2_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_2_K.Location = New System.Drawing.Point(605, 58)
        Me.txtI_3_2_2_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_2_K.MaxLength = 50
        Me.txtI_3_2_2_K.Name = "txtI_3_2_2_K"
        Me.txtI_3_2_2_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_2_K.TabIndex = 7
        Me.txtI_3_2_2_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_1_S
        '
        Me.lbnI_3_2_1_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_1_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_1_S.Enabled = False
        Me.lbnI_3_2_1_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_1_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_1_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_1_S.Location = New System.Drawing.Point(133, 32)
        Me.lbnI_3_2_1_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_1_S.MaxLength = 100
        Me.lbnI_3_2_1_S.Name = "lbnI_3_2_1_S"
        Me.lbnI_3_2_1_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_1_S.TabIndex = 1
        '
        'txtI_3_2_1_S
        '
        Me.txtI_3_2_1_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_1_S.DefaultNumber = 0.0R
        Me.txtI_3_2_1_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_1_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_1_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_1_S.Location = New System.Drawing.Point(48, 32)
        Me.txtI_3_2_1_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_1_S.MaxLength = 100
        Me.txtI_3_2_1_S.Name = "txtI_3_2_1_S"
        Me.txtI_3_2_1_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_1_S.TabIndex = 0
        '
        'txtI_3_2_1_K
        '
        Me.txtI_3_2_1_K.Decimals = 2
        Me.txtI_3_2_1_K.DefaultNumber = 0.0R
        Me.txtI_3_2_1_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_1_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_1_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_1_K.Location = New System.Drawing.Point(605, 32)
        Me.txtI_3_2_1_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_1_K.MaxLength = 50
        Me.txtI_3_2_1_K.Name = "txtI_3_2_1_K"
        Me.txtI_3_2_1_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_1_K.TabIndex = 3
        Me.txtI_3_2_1_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TP1C
        '
        Me.TP1C.BackColor = System.Drawing.SystemColors.Control
        Me.TP1C.Controls.Add(Me.txtI_3_3_20_A)
        Me.TP1C.Controls.Add(Me.Label124)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_20_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_20_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_20_K)
        Me.TP1C.Controls.Add(Me.txtI_3_3_19_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_18_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_17_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_16_A)
        Me.TP1C.Controls.Add(Me.Label125)
        Me.TP1C.Controls.Add(Me.Label126)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_19_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_19_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_19_K)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_18_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_18_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_18_K)
        Me.TP1C.Controls.Add(Me.Label127)
        Me.TP1C.Controls.Add(Me.Label128)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_17_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_17_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_17_K)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_16_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_16_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_16_K)
        Me.TP1C.Controls.Add(Me.txtI_3_3_15_A)
        Me.TP1C.Controls.Add(Me.Label129)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_15_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_15_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_15_K)
        Me.TP1C.Controls.Add(Me.txtI_3_3_14_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_13_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_12_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_11_A)
        Me.TP1C.Controls.Add(Me.Label131)
        Me.TP1C.Controls.Add(Me.Label132)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_14_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_14_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_14_K)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_13_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_13_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_13_K)
        Me.TP1C.Controls.Add(Me.Label133)
        Me.TP1C.Controls.Add(Me.Label136)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_12_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_12_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_12_K)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_11_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_11_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_11_K)
        Me.TP1C.Controls.Add(Me.txtI_3_3_10_A)
        Me.TP1C.Controls.Add(Me.Label119)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_10_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_10_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_10_K)
        Me.TP1C.Controls.Add(Me.txtI_3_3_9_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_8_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_7_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_6_A)
        Me.TP1C.Controls.Add(Me.Label120)
        Me.TP1C.Controls.Add(Me.Label121)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_9_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_9_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_9_K)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_8_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_8_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_8_K)
        Me.TP1C.Controls.Add(Me.Label122)
        Me.TP1C.Controls.Add(Me.Label123)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_7_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_7_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_7_K)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_6_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_6_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_6_K)
        Me.TP1C.Controls.Add(Me.txtI_3_3_5_A)
        Me.TP1C.Controls.Add(Me.Label88)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_5_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_5_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_5_K)
        Me.TP1C.Controls.Add(Me.Label85)
        Me.TP1C.Controls.Add(Me.txtI_3_3_4_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_3_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_2_A)
        Me.TP1C.Controls.Add(Me.txtI_3_3_1_A)
        Me.TP1C.Controls.Add(Me.Label79)
        Me.TP1C.Controls.Add(Me.Label80)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_4_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_4_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_4_K)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_3_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_3_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_3_K)
        Me.TP1C.Controls.Add(Me.Label66)
        Me.TP1C.Controls.Add(Me.Label67)
        Me.TP1C.Controls.Add(Me.Label68)
        Me.TP1C.Controls.Add(Me.Label69)
        Me.TP1C.Controls.Add(Me.Label70)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_2_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_2_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_2_K)
        Me.TP1C.Controls.Add(Me.lbnI_3_3_1_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_1_S)
        Me.TP1C.Controls.Add(Me.txtI_3_3_1_K)
        Me.TP1C.Location = New System.Drawing.Point(4, 22)
        Me.TP1C.Name = "TP1C"
        Me.TP1C.Padding = New System.Windows.Forms.Padding(3)
        Me.TP1C.Size = New System.Drawing.Size(734, 643)
        Me.TP1C.TabIndex = 6
        Me.TP1C.Text = "Obrazac IC"
        '
        'txtI_3_3_20_A
        '
        Me.txtI_3_3_20_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_20_A.DefaultNumber = 0.0R
        Me.txtI_3_3_20_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_20_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_20_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_20_A.Location = New System.Drawing.Point(561, 526)
        Me.txtI_3_3_20_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_20_A.MaxLength = 2
        Me.txtI_3_3_20_A.Name = "txtI_3_3_20_A"
        Me.txtI_3_3_20_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_20_A.TabIndex = 78
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(7, 529)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(40, 13)
        Me.Label124.TabIndex = 499
        Me.Label124.Text = "3.3.20."
        '
        'lbnI_3_3_20_S
        '
        Me.lbnI_3_3_20_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_20_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_20_S.Enabled = False
        Me.lbnI_3_3_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_20_S.Location = New System.Drawing.Point(132, 526)
        Me.lbnI_3_3_20_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_20_S.MaxLength = 100
        Me.lbnI_3_3_20_S.Name = "lbnI_3_3_20_S"
        Me.lbnI_3_3_20_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_20_S.TabIndex = 77
        '
        'txtI_3_3_20_S
        '
        Me.txtI_3_3_20_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_20_S.DefaultNumber = 0.0R
        Me.txtI_3_3_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_20_S.Location = New System.Drawing.Point(47, 526)
        Me.txtI_3_3_20_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_20_S.MaxLength = 100
        Me.txtI_3_3_20_S.Name = "txtI_3_3_20_S"
        Me.txtI_3_3_20_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_20_S.TabIndex = 76
        '
        'txtI_3_3_20_K
        '
        Me.txtI_3_3_20_K.Decimals = 2
        Me.txtI_3_3_20_K.DefaultNumber = 0.0R
        Me.txtI_3_3_20_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_20_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_20_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_20_K.Location = New System.Drawing.Point(604, 526)
        Me.txtI_3_3_20_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_20_K.MaxLength = 50
        Me.txtI_3_3_20_K.Name = "txtI_3_3_20_K"
        Me.txtI_3_3_20_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_20_K.TabIndex = 79
        Me.txtI_3_3_20_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_3_19_A
        '
        Me.txtI_3_3_19_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_19_A.DefaultNumber = 0.0R
        Me.txtI_3_3_19_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_19_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_19_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_19_A.Location = New System.Drawing.Point(561, 500)
        Me.txtI_3_3_19_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_19_A.MaxLength = 2
        Me.txtI_3_3_19_A.Name = "txtI_3_3_19_A"
        Me.txtI_3_3_19_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_19_A.TabIndex = 74
        '
        'txtI_3_3_18_A
        '
        Me.txtI_3_3_18_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_18_A.DefaultNumber = 0.0R
        Me.txtI_3_3_18_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_18_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_18_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_18_A.Location = New System.Drawing.Point(561, 474)
        Me.txtI_3_3_18_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_18_A.MaxLength = 2
        Me.txtI_3_3_18_A.Name = "txtI_3_3_18_A"
        Me.txtI_3_3_18_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_18_A.TabIndex = 70
        '
        'txtI_3_3_17_A
        '
        Me.txtI_3_3_17_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_17_A.DefaultNumber = 0.0R
        Me.txtI_3_3_17_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_17_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_17_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_17_A.Location = New System.Drawing.Point(561, 448)
        Me.txtI_3_3_17_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_17_A.MaxLength = 2
        Me.txtI_3_3_17_A.Name = "txtI_3_3_17_A"
        Me.txtI_3_3_17_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_17_A.TabIndex = 66
        '
        'txtI_3_3_16_A
        '
        Me.txtI_3_3_16_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_16_A.DefaultNumber = 0.0R
        Me.txtI_3_3_16_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_16_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_16_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_16_A.Location = New System.Drawing.Point(561, 422)
        Me.txtI_3_3_16_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_16_A.MaxLength = 2
        Me.txtI_3_3_16_A.Name = "txtI_3_3_16_A"
        Me.txtI_3_3_16_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_16_A.TabIndex = 62
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(7, 503)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(40, 13)
        Me.Label125.TabIndex = 498
        Me.Label125.Text = "3.3.19."
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(7, 477)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(40, 13)
        Me.Label126.TabIndex = 497
        Me.Label126.Text = "3.3.18."
        '
        'lbnI_3_3_19_S
        '
        Me.lbnI_3_3_19_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_19_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_19_S.Enabled = False
        Me.lbnI_3_3_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_19_S.Location = New System.Drawing.Point(132, 500)
        Me.lbnI_3_3_19_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_19_S.MaxLength = 100
        Me.lbnI_3_3_19_S.Name = "lbnI_3_3_19_S"
        Me.lbnI_3_3_19_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_19_S.TabIndex = 73
        '
        'txtI_3_3_19_S
        '
        Me.txtI_3_3_19_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_19_S.DefaultNumber = 0.0R
        Me.txtI_3_3_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_19_S.Location = New System.Drawing.Point(47, 500)
        Me.txtI_3_3_19_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_19_S.MaxLength = 100
        Me.txtI_3_3_19_S.Name = "txtI_3_3_19_S"
        Me.txtI_3_3_19_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_19_S.TabIndex = 72
        '
        'txtI_3_3_19_K
        '
        Me.txtI_3_3_19_K.Decimals = 2
        Me.txtI_3_3_19_K.DefaultNumber = 0.0R
        Me.txtI_3_3_19_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_19_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_19_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_19_K.Location = New System.Drawing.Point(604, 500)
        Me.txtI_3_3_19_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_19_K.MaxLength = 50
    End Sub

End Class
