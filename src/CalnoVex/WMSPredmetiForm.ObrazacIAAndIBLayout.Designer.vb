Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.txtI_3_1_9_K.Decimals = 2
        Me.txtI_3_1_9_K.DefaultNumber = 0.0R
        Me.txtI_3_1_9_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_9_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_9_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_9_K.Location = New System.Drawing.Point(604, 240)
        Me.txtI_3_1_9_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_9_K.MaxLength = 50
        Me.txtI_3_1_9_K.Name = "txtI_3_1_9_K"
        Me.txtI_3_1_9_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_9_K.TabIndex = 35
        Me.txtI_3_1_9_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(2, 217)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(34, 13)
        Me.Label91.TabIndex = 404
        Me.Label91.Text = "3.1.8."
        '
        'txtI_3_1_8_A
        '
        Me.txtI_3_1_8_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_8_A.DefaultNumber = 0.0R
        Me.txtI_3_1_8_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_8_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_8_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_8_A.Location = New System.Drawing.Point(561, 214)
        Me.txtI_3_1_8_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_8_A.MaxLength = 2
        Me.txtI_3_1_8_A.Name = "txtI_3_1_8_A"
        Me.txtI_3_1_8_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_8_A.TabIndex = 30
        '
        'lbnI_3_1_8_S
        '
        Me.lbnI_3_1_8_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_8_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_8_S.Enabled = False
        Me.lbnI_3_1_8_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_8_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_8_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_8_S.Location = New System.Drawing.Point(132, 214)
        Me.lbnI_3_1_8_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_8_S.MaxLength = 100
        Me.lbnI_3_1_8_S.Name = "lbnI_3_1_8_S"
        Me.lbnI_3_1_8_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_8_S.TabIndex = 29
        '
        'txtI_3_1_8_S
        '
        Me.txtI_3_1_8_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_8_S.DefaultNumber = 0.0R
        Me.txtI_3_1_8_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_8_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_8_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_8_S.Location = New System.Drawing.Point(47, 214)
        Me.txtI_3_1_8_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_8_S.MaxLength = 100
        Me.txtI_3_1_8_S.Name = "txtI_3_1_8_S"
        Me.txtI_3_1_8_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_8_S.TabIndex = 28
        '
        'txtI_3_1_8_K
        '
        Me.txtI_3_1_8_K.Decimals = 2
        Me.txtI_3_1_8_K.DefaultNumber = 0.0R
        Me.txtI_3_1_8_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_8_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_8_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_8_K.Location = New System.Drawing.Point(604, 214)
        Me.txtI_3_1_8_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_8_K.MaxLength = 50
        Me.txtI_3_1_8_K.Name = "txtI_3_1_8_K"
        Me.txtI_3_1_8_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_8_K.TabIndex = 31
        Me.txtI_3_1_8_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(2, 191)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(34, 13)
        Me.Label90.TabIndex = 399
        Me.Label90.Text = "3.1.7."
        '
        'txtI_3_1_7_A
        '
        Me.txtI_3_1_7_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_7_A.DefaultNumber = 0.0R
        Me.txtI_3_1_7_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_7_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_7_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_7_A.Location = New System.Drawing.Point(561, 188)
        Me.txtI_3_1_7_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_7_A.MaxLength = 2
        Me.txtI_3_1_7_A.Name = "txtI_3_1_7_A"
        Me.txtI_3_1_7_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_7_A.TabIndex = 26
        '
        'lbnI_3_1_7_S
        '
        Me.lbnI_3_1_7_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_7_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_7_S.Enabled = False
        Me.lbnI_3_1_7_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_7_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_7_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_7_S.Location = New System.Drawing.Point(132, 188)
        Me.lbnI_3_1_7_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_7_S.MaxLength = 100
        Me.lbnI_3_1_7_S.Name = "lbnI_3_1_7_S"
        Me.lbnI_3_1_7_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_7_S.TabIndex = 25
        '
        'txtI_3_1_7_S
        '
        Me.txtI_3_1_7_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_7_S.DefaultNumber = 0.0R
        Me.txtI_3_1_7_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_7_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_7_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_7_S.Location = New System.Drawing.Point(47, 188)
        Me.txtI_3_1_7_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_7_S.MaxLength = 100
        Me.txtI_3_1_7_S.Name = "txtI_3_1_7_S"
        Me.txtI_3_1_7_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_7_S.TabIndex = 24
        '
        'txtI_3_1_7_K
        '
        Me.txtI_3_1_7_K.Decimals = 2
        Me.txtI_3_1_7_K.DefaultNumber = 0.0R
        Me.txtI_3_1_7_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_7_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_7_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_7_K.Location = New System.Drawing.Point(604, 188)
        Me.txtI_3_1_7_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_7_K.MaxLength = 50
        Me.txtI_3_1_7_K.Name = "txtI_3_1_7_K"
        Me.txtI_3_1_7_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_7_K.TabIndex = 27
        Me.txtI_3_1_7_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(2, 165)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(34, 13)
        Me.Label89.TabIndex = 394
        Me.Label89.Text = "3.1.6."
        '
        'txtI_3_1_6_A
        '
        Me.txtI_3_1_6_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_6_A.DefaultNumber = 0.0R
        Me.txtI_3_1_6_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_6_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_6_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_6_A.Location = New System.Drawing.Point(561, 162)
        Me.txtI_3_1_6_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_6_A.MaxLength = 2
        Me.txtI_3_1_6_A.Name = "txtI_3_1_6_A"
        Me.txtI_3_1_6_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_6_A.TabIndex = 22
        '
        'lbnI_3_1_6_S
        '
        Me.lbnI_3_1_6_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_6_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_6_S.Enabled = False
        Me.lbnI_3_1_6_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_6_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_6_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_6_S.Location = New System.Drawing.Point(132, 162)
        Me.lbnI_3_1_6_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_6_S.MaxLength = 100
        Me.lbnI_3_1_6_S.Name = "lbnI_3_1_6_S"
        Me.lbnI_3_1_6_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_6_S.TabIndex = 21
        '
        'txtI_3_1_6_S
        '
        Me.txtI_3_1_6_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_6_S.DefaultNumber = 0.0R
        Me.txtI_3_1_6_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_6_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_6_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_6_S.Location = New System.Drawing.Point(47, 162)
        Me.txtI_3_1_6_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_6_S.MaxLength = 100
        Me.txtI_3_1_6_S.Name = "txtI_3_1_6_S"
        Me.txtI_3_1_6_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_6_S.TabIndex = 20
        '
        'txtI_3_1_6_K
        '
        Me.txtI_3_1_6_K.Decimals = 2
        Me.txtI_3_1_6_K.DefaultNumber = 0.0R
        Me.txtI_3_1_6_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_6_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_6_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_6_K.Location = New System.Drawing.Point(604, 162)
        Me.txtI_3_1_6_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_6_K.MaxLength = 50
        Me.txtI_3_1_6_K.Name = "txtI_3_1_6_K"
        Me.txtI_3_1_6_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_6_K.TabIndex = 23
        Me.txtI_3_1_6_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(554, 14)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(51, 13)
        Me.Label83.TabIndex = 389
        Me.Label83.Text = "Aktivnost"
        '
        'txtI_3_1_5_A
        '
        Me.txtI_3_1_5_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_5_A.DefaultNumber = 0.0R
        Me.txtI_3_1_5_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_5_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_5_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_5_A.Location = New System.Drawing.Point(561, 136)
        Me.txtI_3_1_5_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_5_A.MaxLength = 2
        Me.txtI_3_1_5_A.Name = "txtI_3_1_5_A"
        Me.txtI_3_1_5_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_5_A.TabIndex = 18
        '
        'txtI_3_1_4_A
        '
        Me.txtI_3_1_4_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_4_A.DefaultNumber = 0.0R
        Me.txtI_3_1_4_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_4_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_4_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_4_A.Location = New System.Drawing.Point(561, 110)
        Me.txtI_3_1_4_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_4_A.MaxLength = 2
        Me.txtI_3_1_4_A.Name = "txtI_3_1_4_A"
        Me.txtI_3_1_4_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_4_A.TabIndex = 14
        '
        'txtI_3_1_3_A
        '
        Me.txtI_3_1_3_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_3_A.DefaultNumber = 0.0R
        Me.txtI_3_1_3_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_3_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_3_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_3_A.Location = New System.Drawing.Point(561, 84)
        Me.txtI_3_1_3_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_3_A.MaxLength = 2
        Me.txtI_3_1_3_A.Name = "txtI_3_1_3_A"
        Me.txtI_3_1_3_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_3_A.TabIndex = 10
        '
        'txtI_3_1_2_A
        '
        Me.txtI_3_1_2_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_2_A.DefaultNumber = 0.0R
        Me.txtI_3_1_2_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_2_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_2_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_2_A.Location = New System.Drawing.Point(561, 58)
        Me.txtI_3_1_2_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_2_A.MaxLength = 2
        Me.txtI_3_1_2_A.Name = "txtI_3_1_2_A"
        Me.txtI_3_1_2_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_2_A.TabIndex = 6
        '
        'txtI_3_1_1_A
        '
        Me.txtI_3_1_1_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_1_A.DefaultNumber = 0.0R
        Me.txtI_3_1_1_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_1_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_1_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_1_A.Location = New System.Drawing.Point(561, 32)
        Me.txtI_3_1_1_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_1_A.MaxLength = 2
        Me.txtI_3_1_1_A.Name = "txtI_3_1_1_A"
        Me.txtI_3_1_1_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_1_A.TabIndex = 2
        '
        'lbnI_3_1_5_S
        '
        Me.lbnI_3_1_5_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_5_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_5_S.Enabled = False
        Me.lbnI_3_1_5_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_5_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_5_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_5_S.Location = New System.Drawing.Point(132, 136)
        Me.lbnI_3_1_5_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_5_S.MaxLength = 100
        Me.lbnI_3_1_5_S.Name = "lbnI_3_1_5_S"
        Me.lbnI_3_1_5_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_5_S.TabIndex = 17
        '
        'txtI_3_1_5_S
        '
        Me.txtI_3_1_5_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_5_S.DefaultNumber = 0.0R
        Me.txtI_3_1_5_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_5_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_5_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_5_S.Location = New System.Drawing.Point(47, 136)
        Me.txtI_3_1_5_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_5_S.MaxLength = 100
        Me.txtI_3_1_5_S.Name = "txtI_3_1_5_S"
        Me.txtI_3_1_5_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_5_S.TabIndex = 16
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(2, 139)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(34, 13)
        Me.Label57.TabIndex = 309
        Me.Label57.Text = "3.1.5."
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(2, 113)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(34, 13)
        Me.Label56.TabIndex = 305
        Me.Label56.Text = "3.1.4."
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(2, 87)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(34, 13)
        Me.Label55.TabIndex = 301
        Me.Label55.Text = "3.1.3."
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(2, 61)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(34, 13)
        Me.Label54.TabIndex = 297
        Me.Label54.Text = "3.1.2."
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(664, 14)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(44, 13)
        Me.Label53.TabIndex = 293
        Me.Label53.Text = "Količina"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(129, 14)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(234, 13)
        Me.Label52.TabIndex = 292
        Me.Label52.Text = "Naziv Otpada (KOMUNALNI MJEŠANI OTPAD)"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(2, 35)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 13)
        Me.Label50.TabIndex = 247
        Me.Label50.Text = "3.1.1."
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(44, 14)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(69, 13)
        Me.Label51.TabIndex = 246
        Me.Label51.Text = "Vrsta Otpada"
        '
        'txtI_3_1_5_K
        '
        Me.txtI_3_1_5_K.Decimals = 2
        Me.txtI_3_1_5_K.DefaultNumber = 0.0R
        Me.txtI_3_1_5_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_5_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_5_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_5_K.Location = New System.Drawing.Point(604, 136)
        Me.txtI_3_1_5_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_5_K.MaxLength = 50
        Me.txtI_3_1_5_K.Name = "txtI_3_1_5_K"
        Me.txtI_3_1_5_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_5_K.TabIndex = 19
        Me.txtI_3_1_5_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_1_4_S
        '
        Me.lbnI_3_1_4_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_4_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_4_S.Enabled = False
        Me.lbnI_3_1_4_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_4_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_4_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_4_S.Location = New System.Drawing.Point(132, 110)
        Me.lbnI_3_1_4_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_4_S.MaxLength = 100
        Me.lbnI_3_1_4_S.Name = "lbnI_3_1_4_S"
        Me.lbnI_3_1_4_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_4_S.TabIndex = 13
        '
        'txtI_3_1_4_S
        '
        Me.txtI_3_1_4_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_4_S.DefaultNumber = 0.0R
        Me.txtI_3_1_4_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_4_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_4_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_4_S.Location = New System.Drawing.Point(47, 110)
        Me.txtI_3_1_4_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_4_S.MaxLength = 100
        Me.txtI_3_1_4_S.Name = "txtI_3_1_4_S"
        Me.txtI_3_1_4_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_4_S.TabIndex = 12
        '
        'txtI_3_1_4_K
        '
        Me.txtI_3_1_4_K.Decimals = 2
        Me.txtI_3_1_4_K.DefaultNumber = 0.0R
        Me.txtI_3_1_4_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_4_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_4_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_4_K.Location = New System.Drawing.Point(604, 110)
        Me.txtI_3_1_4_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_4_K.MaxLength = 50
        Me.txtI_3_1_4_K.Name = "txtI_3_1_4_K"
        Me.txtI_3_1_4_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_4_K.TabIndex = 15
        Me.txtI_3_1_4_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_1_3_S
        '
        Me.lbnI_3_1_3_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_3_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_3_S.Enabled = False
        Me.lbnI_3_1_3_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_3_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_3_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_3_S.Location = New System.Drawing.Point(132, 84)
        Me.lbnI_3_1_3_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_3_S.MaxLength = 100
        Me.lbnI_3_1_3_S.Name = "lbnI_3_1_3_S"
        Me.lbnI_3_1_3_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_3_S.TabIndex = 9
        '
        'txtI_3_1_3_S
        '
        Me.txtI_3_1_3_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_3_S.DefaultNumber = 0.0R
        Me.txtI_3_1_3_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_3_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_3_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_3_S.Location = New System.Drawing.Point(47, 84)
        Me.txtI_3_1_3_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_3_S.MaxLength = 100
        Me.txtI_3_1_3_S.Name = "txtI_3_1_3_S"
        Me.txtI_3_1_3_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_3_S.TabIndex = 8
        '
        'txtI_3_1_3_K
        '
        Me.txtI_3_1_3_K.Decimals = 2
        Me.txtI_3_1_3_K.DefaultNumber = 0.0R
        Me.txtI_3_1_3_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_3_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_3_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_3_K.Location = New System.Drawing.Point(604, 84)
        Me.txtI_3_1_3_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_3_K.MaxLength = 50
        Me.txtI_3_1_3_K.Name = "txtI_3_1_3_K"
        Me.txtI_3_1_3_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_3_K.TabIndex = 11
        Me.txtI_3_1_3_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_1_2_S
        '
        Me.lbnI_3_1_2_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_2_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_2_S.Enabled = False
        Me.lbnI_3_1_2_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_2_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_2_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_2_S.Location = New System.Drawing.Point(132, 58)
        Me.lbnI_3_1_2_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_2_S.MaxLength = 100
        Me.lbnI_3_1_2_S.Name = "lbnI_3_1_2_S"
        Me.lbnI_3_1_2_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_2_S.TabIndex = 5
        '
        'txtI_3_1_2_S
        '
        Me.txtI_3_1_2_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_2_S.DefaultNumber = 0.0R
        Me.txtI_3_1_2_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_2_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_2_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_2_S.Location = New System.Drawing.Point(47, 58)
        Me.txtI_3_1_2_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_2_S.MaxLength = 100
        Me.txtI_3_1_2_S.Name = "txtI_3_1_2_S"
        Me.txtI_3_1_2_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_2_S.TabIndex = 4
        '
        'txtI_3_1_2_K
        '
        Me.txtI_3_1_2_K.Decimals = 2
        Me.txtI_3_1_2_K.DefaultNumber = 0.0R
        Me.txtI_3_1_2_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_2_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_2_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_2_K.Location = New System.Drawing.Point(604, 58)
        Me.txtI_3_1_2_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_2_K.MaxLength = 50
        Me.txtI_3_1_2_K.Name = "txtI_3_1_2_K"
        Me.txtI_3_1_2_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_2_K.TabIndex = 7
        Me.txtI_3_1_2_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_1_1_S
        '
        Me.lbnI_3_1_1_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_1_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_1_S.Enabled = False
        Me.lbnI_3_1_1_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_1_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_1_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_1_S.Location = New System.Drawing.Point(132, 32)
        Me.lbnI_3_1_1_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_1_S.MaxLength = 100
        Me.lbnI_3_1_1_S.Name = "lbnI_3_1_1_S"
        Me.lbnI_3_1_1_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_1_S.TabIndex = 1
        '
        'txtI_3_1_1_S
        '
        Me.txtI_3_1_1_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_1_S.DefaultNumber = 0.0R
        Me.txtI_3_1_1_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_1_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_1_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_1_S.Location = New System.Drawing.Point(47, 32)
        Me.txtI_3_1_1_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_1_S.MaxLength = 100
        Me.txtI_3_1_1_S.Name = "txtI_3_1_1_S"
        Me.txtI_3_1_1_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_1_S.TabIndex = 0
        '
        'txtI_3_1_1_K
        '
        Me.txtI_3_1_1_K.Decimals = 2
        Me.txtI_3_1_1_K.DefaultNumber = 0.0R
        Me.txtI_3_1_1_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_1_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_1_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_1_K.Location = New System.Drawing.Point(604, 32)
        Me.txtI_3_1_1_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_1_K.MaxLength = 50
        Me.txtI_3_1_1_K.Name = "txtI_3_1_1_K"
        Me.txtI_3_1_1_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_1_K.TabIndex = 3
        Me.txtI_3_1_1_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TP1B
        '
        Me.TP1B.BackColor = System.Drawing.SystemColors.Control
        Me.TP1B.Controls.Add(Me.txtI_3_2_20_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_19_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_18_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_17_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_16_A)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_20_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_20_S)
        Me.TP1B.Controls.Add(Me.Label114)
        Me.TP1B.Controls.Add(Me.Label115)
        Me.TP1B.Controls.Add(Me.Label116)
        Me.TP1B.Controls.Add(Me.Label117)
        Me.TP1B.Controls.Add(Me.Label118)
        Me.TP1B.Controls.Add(Me.txtI_3_2_20_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_19_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_19_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_19_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_18_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_18_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_18_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_17_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_17_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_17_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_16_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_16_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_16_K)
        Me.TP1B.Controls.Add(Me.txtI_3_2_15_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_14_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_13_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_12_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_11_A)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_15_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_15_S)
        Me.TP1B.Controls.Add(Me.Label109)
        Me.TP1B.Controls.Add(Me.Label110)
        Me.TP1B.Controls.Add(Me.Label111)
        Me.TP1B.Controls.Add(Me.Label112)
        Me.TP1B.Controls.Add(Me.Label113)
        Me.TP1B.Controls.Add(Me.txtI_3_2_15_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_14_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_14_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_14_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_13_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_13_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_13_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_12_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_12_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_12_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_11_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_11_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_11_K)
        Me.TP1B.Controls.Add(Me.txtI_3_2_10_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_9_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_8_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_7_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_6_A)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_10_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_10_S)
        Me.TP1B.Controls.Add(Me.Label104)
        Me.TP1B.Controls.Add(Me.Label105)
        Me.TP1B.Controls.Add(Me.Label106)
        Me.TP1B.Controls.Add(Me.Label107)
        Me.TP1B.Controls.Add(Me.Label108)
        Me.TP1B.Controls.Add(Me.txtI_3_2_10_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_9_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_9_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_9_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_8_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_8_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_8_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_7_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_7_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_7_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_6_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_6_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_6_K)
        Me.TP1B.Controls.Add(Me.Label84)
        Me.TP1B.Controls.Add(Me.txtI_3_2_5_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_4_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_3_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_2_A)
        Me.TP1B.Controls.Add(Me.txtI_3_2_1_A)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_5_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_5_S)
        Me.TP1B.Controls.Add(Me.Label58)
        Me.TP1B.Controls.Add(Me.Label59)
        Me.TP1B.Controls.Add(Me.Label60)
        Me.TP1B.Controls.Add(Me.Label61)
        Me.TP1B.Controls.Add(Me.Label62)
        Me.TP1B.Controls.Add(Me.Label63)
        Me.TP1B.Controls.Add(Me.Label64)
        Me.TP1B.Controls.Add(Me.Label65)
        Me.TP1B.Controls.Add(Me.txtI_3_2_5_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_4_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_4_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_4_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_3_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_3_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_3_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_2_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_2_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_2_K)
        Me.TP1B.Controls.Add(Me.lbnI_3_2_1_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_1_S)
        Me.TP1B.Controls.Add(Me.txtI_3_2_1_K)
        Me.TP1B.Location = New System.Drawing.Point(4, 22)
        Me.TP1B.Name = "TP1B"
        Me.TP1B.Padding = New System.Windows.Forms.Padding(3)
        Me.TP1B.Size = New System.Drawing.Size(734, 643)
        Me.TP1B.TabIndex = 5
        Me.TP1B.Text = "Obrazac IB"
        '
        'txtI_3_2_20_A
        '
        Me.txtI_3_2_20_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_20_A.DefaultNumber = 0.0R
        Me.txtI_3_2_20_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_20_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_20_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_20_A.Location = New System.Drawing.Point(562, 526)
        Me.txtI_3_2_20_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_20_A.MaxLength = 2
        Me.txtI_3_2_20_A.Name = "txtI_3_2_20_A"
        Me.txtI_3_2_20_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_20_A.TabIndex = 78
        '
        'txtI_3_2_19_A
        '
        Me.txtI_3_2_19_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_19_A.DefaultNumber = 0.0R
        Me.txtI_3_2_19_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_19_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_19_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_19_A.Location = New System.Drawing.Point(562, 500)
        Me.txtI_3_2_19_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_19_A.MaxLength = 2
        Me.txtI_3_2_19_A.Name = "txtI_3_2_19_A"
        Me.txtI_3_2_19_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_19_A.TabIndex = 74
        '
        'txtI_3_2_18_A
        '
        Me.txtI_3_2_18_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_18_A.DefaultNumber = 0.0R
        Me.txtI_3_2_18_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_18_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_18_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_18_A.Location = New System.Drawing.Point(562, 474)
        Me.txtI_3_2_18_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_18_A.MaxLength = 2
        Me.txtI_3_2_18_A.Name = "txtI_3_2_18_A"
        Me.txtI_3_2_18_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_18_A.TabIndex = 70
        '
        'txtI_3_2_17_A
        '
        Me.txtI_3_2_17_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_17_A.DefaultNumber = 0.0R
        Me.txtI_3_2_17_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_17_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_17_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_17_A.Location = New System.Drawing.Point(562, 448)
        Me.txtI_3_2_17_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_17_A.MaxLength = 2
        Me.txtI_3_2_17_A.Name = "txtI_3_2_17_A"
        Me.txtI_3_2_17_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_17_A.TabIndex = 66
        '
        'txtI_3_2_16_A
        '
        Me.txtI_3_2_16_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_16_A.DefaultNumber = 0.0R
        Me.txtI_3_2_16_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_16_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_16_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_16_A.Location = New System.Drawing.Point(562, 422)
        Me.txtI_3_2_16_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_16_A.MaxLength = 2
        Me.txtI_3_2_16_A.Name = "txtI_3_2_16_A"
        Me.txtI_3_2_16_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_16_A.TabIndex = 62
        '
        'lbnI_3_2_20_S
        '
        Me.lbnI_3_2_20_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_20_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_20_S.Enabled = False
        Me.lbnI_3_2_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_20_S.Location = New System.Drawing.Point(133, 526)
        Me.lbnI_3_2_20_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_20_S.MaxLength = 100
        Me.lbnI_3_2_20_S.Name = "lbnI_3_2_20_S"
        Me.lbnI_3_2_20_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_20_S.TabIndex = 77
        '
        'txtI_3_2_20_S
        '
        Me.txtI_3_2_20_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_20_S.DefaultNumber = 0.0R
        Me.txtI_3_2_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_20_S.Location = New System.Drawing.Point(48, 526)
        Me.txtI_3_2_20_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_20_S.MaxLength = 100
        Me.txtI_3_2_20_S.Name = "txtI_3_2_20_S"
        Me.txtI_3_2_20_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_20_S.TabIndex = 76
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(8, 529)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(40, 13)
        Me.Label114.TabIndex = 494
        Me.Label114.Text = "3.2.20."
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(8, 503)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(40, 13)
        Me.Label115.TabIndex = 493
        Me.Label115.Text = "3.2.19."
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(8, 477)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(40, 13)
        Me.Label116.TabIndex = 492
        Me.Label116.Text = "3.2.18."
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(8, 451)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(40, 13)
        Me.Label117.TabIndex = 491
        Me.Label117.Text = "3.2.17."
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(8, 425)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(40, 13)
        Me.Label118.TabIndex = 490
        Me.Label118.Text = "3.2.16."
        '
        'txtI_3_2_20_K
        '
        Me.txtI_3_2_20_K.Decimals = 2
        Me.txtI_3_2_20_K.DefaultNumber = 0.0R
        Me.txtI_3_2_20_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_20_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_20_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_20_K.Location = New System.Drawing.Point(605, 526)
        Me.txtI_3_2_20_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_20_K.MaxLength = 50
        Me.txtI_3_2_20_K.Name = "txtI_3_2_20_K"
        Me.txtI_3_2_20_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_20_K.TabIndex = 79
        Me.txtI_3_2_20_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_19_S
        '
        Me.lbnI_3_2_19_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_19_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_19_S.Enabled = False
        Me.lbnI_3_2_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_19_S.Location = New System.Drawing.Point(133, 500)
        Me.lbnI_3_2_19_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_19_S.MaxLength = 100
        Me.lbnI_3_2_19_S.Name = "lbnI_3_2_19_S"
        Me.lbnI_3_2_19_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_19_S.TabIndex = 73
        '
        'txtI_3_2_19_S
        '
        Me.txtI_3_2_19_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_19_S.DefaultNumber = 0.0R
        Me.txtI_3_2_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_19_S.Location = New System.Drawing.Point(48, 500)
        Me.txtI_3_2_19_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_19_S.MaxLength = 100
        Me.txtI_3_2_19_S.Name = "txtI_3_2_19_S"
        Me.txtI_3_2_19_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_19_S.TabIndex = 72
        '
        'txtI_3_2_19_K
        '
        Me.txtI_3_2_19_K.Decimals = 2
        Me.txtI_3_2_19_K.DefaultNumber = 0.0R
        Me.txtI_3_2_19_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_19_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_19_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_19_K.Location = New System.Drawing.Point(605, 500)
        Me.txtI_3_2_19_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_19_K.MaxLength = 50
        Me.txtI_3_2_19_K.Name = "txtI_3_2_19_K"
        Me.txtI_3_2_19_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_19_K.TabIndex = 75
        Me.txtI_3_2_19_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_18_S
        '
        Me.lbnI_3_2_18_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_18_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_18_S.Enabled = False
        Me.lbnI_3_2_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_18_S.Location = New System.Drawing.Point(133, 474)
        Me.lbnI_3_2_18_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_18_S.MaxLength = 100
        Me.lbnI_3_2_18_S.Name = "lbnI_3_2_18_S"
        Me.lbnI_3_2_18_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_18_S.TabIndex = 69
        '
        'txtI_3_2_18_S
        '
        Me.txtI_3_2_18_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_18_S.DefaultNumber = 0.0R
        Me.txtI_3_2_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_18_S.Location = New System.Drawing.Point(48, 474)
        Me.txtI_3_2_18_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_18_S.MaxLength = 100
        Me.txtI_3_2_18_S.Name = "txtI_3_2_18_S"
        Me.txtI_3_2_18_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_18_S.TabIndex = 68
        '
        'txtI_3_2_18_K
        '
        Me.txtI_3_2_18_K.Decimals = 2
        Me.txtI_3_2_18_K.DefaultNumber = 0.0R
        Me.txtI_3_2_18_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_18_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_18_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_18_K.Location = New System.Drawing.Point(605, 474)
        Me.txtI_3_2_18_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_18_K.MaxLength = 50
        Me.txtI_3_2_18_K.Name = "txtI_3_2_18_K"
        Me.txtI_3_2_18_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_18_K.TabIndex = 71
        Me.txtI_3_2_18_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_17_S
        '
        Me.lbnI_3_2_17_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_17_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_17_S.Enabled = False
        Me.lbnI_3_2_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_17_S.Location = New System.Drawing.Point(133, 448)
        Me.lbnI_3_2_17_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_17_S.MaxLength = 100
        Me.lbnI_3_2_17_S.Name = "lbnI_3_2_17_S"
        Me.lbnI_3_2_17_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_17_S.TabIndex = 65
        '
        'txtI_3_2_17_S
        '
        Me.txtI_3_2_17_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_17_S.DefaultNumber = 0.0R
        Me.txtI_3_2_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_17_S.Location = New System.Drawing.Point(48, 448)
        Me.txtI_3_2_17_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_17_S.MaxLength = 100
        Me.txtI_3_2_17_S.Name = "txtI_3_2_17_S"
        Me.txtI_3_2_17_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_17_S.TabIndex = 64
        '
        'txtI_3_2_17_K
        '
        Me.txtI_3_2_17_K.Decimals = 2
        Me.txtI_3_2_17_K.DefaultNumber = 0.0R
        Me.txtI_3_2_17_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_17_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_17_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_17_K.Location = New System.Drawing.Point(605, 448)
        Me.txtI_3_2_17_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_17_K.MaxLength = 50
        Me.txtI_3_2_17_K.Name = "txtI_3_2_17_K"
        Me.txtI_3_2_17_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_17_K.TabIndex = 67
        Me.txtI_3_2_17_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_2_16_S
        '
        Me.lbnI_3_2_16_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_16_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_16_S.Enabled = False
        Me.lbnI_3_2_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_16_S.Location = New System.Drawing.Point(133, 422)
        Me.lbnI_3_2_16_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_16_S.MaxLength = 100
        Me.lbnI_3_2_16_S.Name = "lbnI_3_2_16_S"
        Me.lbnI_3_2_16_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_16_S.TabIndex = 61
        '
        'txtI_3_2_16_S
        '
        Me.txtI_3_2_16_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_16_S.DefaultNumber = 0.0R
        Me.txtI_3_2_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_16_S.Location = New System.Drawing.Point(48, 422)
        Me.txtI_3_2_16_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_16_S.MaxLength = 100
        Me.txtI_3_2_16_S.Name = "txtI_3_2_16_S"
        Me.txtI_3_2_16_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_16_S.TabIndex = 60
        '
        'txtI_3_2_16_K
        '
        Me.txtI_3_2_16_K.Decimals = 2
        Me.txtI_3_2_16_K.DefaultNumber = 0.0R
        Me.txtI_3_2_16_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_16_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_16_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_16_K.Location = New System.Drawing.Point(605, 422)
        Me.txtI_3_2_16_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_16_K.MaxLength = 50
        Me.txtI_3_2_16_K.Name = "txtI_3_2_16_K"
        Me.txtI_3_2_16_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_16_K.TabIndex = 63
        Me.txtI_3_2_16_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_2_15_A
        '
        Me.txtI_3_2_15_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_15_A.DefaultNumber = 0.0R
        Me.txtI_3_2_15_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_15_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_15_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_15_A.Location = New System.Drawing.Point(562, 396)
        Me.txtI_3_2_15_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_15_A.MaxLength = 2
        Me.txtI_3_2_15_A.Name = "txtI_3_2_15_A"
        Me.txtI_3_2_15_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_15_A.TabIndex = 58
        '
        'txtI_3_2_14_A
        '
        Me.txtI_3_2_14_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_14_A.DefaultNumber = 0.0R
        Me.txtI_3_2_14_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_14_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_14_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_14_A.Location = New System.Drawing.Point(562, 370)
        Me.txtI_3_2_14_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_14_A.MaxLength = 2
        Me.txtI_3_2_14_A.Name = "txtI_3_2_14_A"
        Me.txtI_3_2_14_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_14_A.TabIndex = 54
        '
        'txtI_3_2_13_A
        '
        Me.txtI_3_2_13_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_13_A.DefaultNumber = 0.0R
        Me.txtI_3_2_13_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_13_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_13_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_13_A.Location = New System.Drawing.Point(562, 344)
        Me.txtI_3_2_13_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_13_A.MaxLength = 2
        Me.txtI_3_2_13_A.Name = "txtI_3_2_13_A"
        Me.txtI_3_2_13_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_13_A.TabIndex = 50
        '
        'txtI_3_2_12_A
        '
        Me.txtI_3_2_12_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_12_A.DefaultNumber = 0.0R
        Me.txtI_3_2_12_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_12_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_12_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_12_A.Location = New System.Drawing.Point(562, 318)
        Me.txtI_3_2_12_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_12_A.MaxLength = 2
        Me.txtI_3_2_12_A.Name = "txtI_3_2_12_A"
        Me.txtI_3_2_12_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_12_A.TabIndex = 46
        '
        'txtI_3_2_11_A
        '
        Me.txtI_3_2_11_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_11_A.DefaultNumber = 0.0R
        Me.txtI_3_2_11_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_11_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_11_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_11_A.Location = New System.Drawing.Point(562, 292)
        Me.txtI_3_2_11_A.MandatoryErrorText = Nothing
        Me.txtI_3_2_11_A.MaxLength = 2
        Me.txtI_3_2_11_A.Name = "txtI_3_2_11_A"
        Me.txtI_3_2_11_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_2_11_A.TabIndex = 42
        '
        'lbnI_3_2_15_S
        '
        Me.lbnI_3_2_15_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_2_15_S.DefaultNumber = 0.0R
        Me.lbnI_3_2_15_S.Enabled = False
        Me.lbnI_3_2_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_2_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_2_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_2_15_S.Location = New System.Drawing.Point(133, 396)
        Me.lbnI_3_2_15_S.MandatoryErrorText = Nothing
        Me.lbnI_3_2_15_S.MaxLength = 100
        Me.lbnI_3_2_15_S.Name = "lbnI_3_2_15_S"
        Me.lbnI_3_2_15_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_2_15_S.TabIndex = 57
        '
        'txtI_3_2_15_S
        '
        Me.txtI_3_2_15_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_2_15_S.DefaultNumber = 0.0R
        Me.txtI_3_2_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_2_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_15_S.Location = New System.Drawing.Point(48, 396)
        Me.txtI_3_2_15_S.MandatoryErrorText = Nothing
        Me.txtI_3_2_15_S.MaxLength = 100
        Me.txtI_3_2_15_S.Name = "txtI_3_2_15_S"
        Me.txtI_3_2_15_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_2_15_S.TabIndex = 56
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(8, 399)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(40, 13)
        Me.Label109.TabIndex = 469
        Me.Label109.Text = "3.2.15."
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(8, 373)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(40, 13)
        Me.Label110.TabIndex = 468
        Me.Label110.Text = "3.2.14."
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(8, 347)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(40, 13)
        Me.Label111.TabIndex = 467
        Me.Label111.Text = "3.2.13."
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(8, 321)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(40, 13)
        Me.Label112.TabIndex = 466
        Me.Label112.Text = "3.2.12."
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(8, 295)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(40, 13)
        Me.Label113.TabIndex = 465
        Me.Label113.Text = "3.2.11."
        '
        'txtI_3_2_15_K
        '
        Me.txtI_3_2_15_K.Decimals = 2
        Me.txtI_3_2_15_K.DefaultNumber = 0.0R
        Me.txtI_3_2_15_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_2_15_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_2_15_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_2_15_K.Location = New System.Drawing.Point(605, 396)
        Me.txtI_3_2_15_K.MandatoryErrorText = Nothing
        Me.txtI_3_2_15_K.MaxLength = 50
        Me.txtI_3_2_15_K.Name = "txtI_3_2_15_K"
        Me.txtI_3_2_15_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_2_15_K.TabIndex = 59
    End Sub

End Class
