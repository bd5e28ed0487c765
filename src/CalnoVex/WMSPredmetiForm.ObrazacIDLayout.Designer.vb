Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.TP1D.Controls.Add(Me.txtI_3_4_15_A)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_15_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_15_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_15_K)
        Me.TP1D.Controls.Add(Me.txtI_3_4_14_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_13_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_12_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_11_A)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_14_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_14_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_14_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_13_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_13_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_13_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_12_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_12_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_12_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_11_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_11_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_11_K)
        Me.TP1D.Controls.Add(Me.txtI_3_4_10_A)
        Me.TP1D.Controls.Add(Me.Label130)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_10_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_10_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_10_K)
        Me.TP1D.Controls.Add(Me.txtI_3_4_9_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_8_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_7_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_6_A)
        Me.TP1D.Controls.Add(Me.Label134)
        Me.TP1D.Controls.Add(Me.Label135)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_9_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_9_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_9_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_8_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_8_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_8_K)
        Me.TP1D.Controls.Add(Me.Label137)
        Me.TP1D.Controls.Add(Me.Label138)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_7_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_7_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_7_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_6_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_6_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_6_K)
        Me.TP1D.Controls.Add(Me.txtI_3_4_5_A)
        Me.TP1D.Controls.Add(Me.Label87)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_5_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_5_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_5_K)
        Me.TP1D.Controls.Add(Me.Label86)
        Me.TP1D.Controls.Add(Me.txtI_3_4_4_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_3_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_2_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_1_A)
        Me.TP1D.Controls.Add(Me.Label81)
        Me.TP1D.Controls.Add(Me.Label82)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_4_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_4_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_4_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_3_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_3_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_3_K)
        Me.TP1D.Controls.Add(Me.Label71)
        Me.TP1D.Controls.Add(Me.Label72)
        Me.TP1D.Controls.Add(Me.Label73)
        Me.TP1D.Controls.Add(Me.Label74)
        Me.TP1D.Controls.Add(Me.Label75)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_2_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_2_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_2_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_1_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_1_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_1_K)
        Me.TP1D.Location = New System.Drawing.Point(4, 22)
        Me.TP1D.Name = "TP1D"
        Me.TP1D.Padding = New System.Windows.Forms.Padding(3)
        Me.TP1D.Size = New System.Drawing.Size(734, 643)
        Me.TP1D.TabIndex = 7
        Me.TP1D.Text = "Obrazac 1D"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(5, 527)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(40, 13)
        Me.Label139.TabIndex = 496
        Me.Label139.Text = "3.4.20."
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(5, 501)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(40, 13)
        Me.Label140.TabIndex = 495
        Me.Label140.Text = "3.4.19."
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(5, 475)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(40, 13)
        Me.Label141.TabIndex = 494
        Me.Label141.Text = "3.4.18."
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(5, 449)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(40, 13)
        Me.Label142.TabIndex = 493
        Me.Label142.Text = "3.4.17."
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(5, 423)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(40, 13)
        Me.Label143.TabIndex = 492
        Me.Label143.Text = "3.4.16."
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(5, 397)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(40, 13)
        Me.Label144.TabIndex = 491
        Me.Label144.Text = "3.4.15."
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(5, 371)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(40, 13)
        Me.Label145.TabIndex = 490
        Me.Label145.Text = "3.4.14."
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(5, 345)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(40, 13)
        Me.Label146.TabIndex = 489
        Me.Label146.Text = "3.4.13."
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(5, 319)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(40, 13)
        Me.Label147.TabIndex = 488
        Me.Label147.Text = "3.4.12."
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(5, 293)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(40, 13)
        Me.Label148.TabIndex = 487
        Me.Label148.Text = "3.4.11."
        '
        'txtI_3_4_20_A
        '
        Me.txtI_3_4_20_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_20_A.DefaultNumber = 0.0R
        Me.txtI_3_4_20_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_20_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_20_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_20_A.Location = New System.Drawing.Point(559, 527)
        Me.txtI_3_4_20_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_20_A.MaxLength = 2
        Me.txtI_3_4_20_A.Name = "txtI_3_4_20_A"
        Me.txtI_3_4_20_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_20_A.TabIndex = 78
        '
        'lbnI_3_4_20_S
        '
        Me.lbnI_3_4_20_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_20_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_20_S.Enabled = False
        Me.lbnI_3_4_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_20_S.Location = New System.Drawing.Point(130, 527)
        Me.lbnI_3_4_20_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_20_S.MaxLength = 100
        Me.lbnI_3_4_20_S.Name = "lbnI_3_4_20_S"
        Me.lbnI_3_4_20_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_20_S.TabIndex = 77
        '
        'txtI_3_4_20_S
        '
        Me.txtI_3_4_20_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_20_S.DefaultNumber = 0.0R
        Me.txtI_3_4_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_20_S.Location = New System.Drawing.Point(45, 527)
        Me.txtI_3_4_20_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_20_S.MaxLength = 100
        Me.txtI_3_4_20_S.Name = "txtI_3_4_20_S"
        Me.txtI_3_4_20_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_20_S.TabIndex = 76
        '
        'txtI_3_4_20_K
        '
        Me.txtI_3_4_20_K.Decimals = 2
        Me.txtI_3_4_20_K.DefaultNumber = 0.0R
        Me.txtI_3_4_20_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_20_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_20_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_20_K.Location = New System.Drawing.Point(602, 527)
        Me.txtI_3_4_20_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_20_K.MaxLength = 50
        Me.txtI_3_4_20_K.Name = "txtI_3_4_20_K"
        Me.txtI_3_4_20_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_20_K.TabIndex = 79
        Me.txtI_3_4_20_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_4_19_A
        '
        Me.txtI_3_4_19_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_19_A.DefaultNumber = 0.0R
        Me.txtI_3_4_19_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_19_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_19_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_19_A.Location = New System.Drawing.Point(559, 501)
        Me.txtI_3_4_19_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_19_A.MaxLength = 2
        Me.txtI_3_4_19_A.Name = "txtI_3_4_19_A"
        Me.txtI_3_4_19_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_19_A.TabIndex = 74
        '
        'txtI_3_4_18_A
        '
        Me.txtI_3_4_18_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_18_A.DefaultNumber = 0.0R
        Me.txtI_3_4_18_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_18_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_18_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_18_A.Location = New System.Drawing.Point(559, 475)
        Me.txtI_3_4_18_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_18_A.MaxLength = 2
        Me.txtI_3_4_18_A.Name = "txtI_3_4_18_A"
        Me.txtI_3_4_18_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_18_A.TabIndex = 70
        '
        'txtI_3_4_17_A
        '
        Me.txtI_3_4_17_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_17_A.DefaultNumber = 0.0R
        Me.txtI_3_4_17_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_17_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_17_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_17_A.Location = New System.Drawing.Point(559, 449)
        Me.txtI_3_4_17_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_17_A.MaxLength = 2
        Me.txtI_3_4_17_A.Name = "txtI_3_4_17_A"
        Me.txtI_3_4_17_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_17_A.TabIndex = 66
        '
        'txtI_3_4_16_A
        '
        Me.txtI_3_4_16_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_16_A.DefaultNumber = 0.0R
        Me.txtI_3_4_16_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_16_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_16_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_16_A.Location = New System.Drawing.Point(559, 423)
        Me.txtI_3_4_16_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_16_A.MaxLength = 2
        Me.txtI_3_4_16_A.Name = "txtI_3_4_16_A"
        Me.txtI_3_4_16_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_16_A.TabIndex = 62
        '
        'lbnI_3_4_19_S
        '
        Me.lbnI_3_4_19_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_19_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_19_S.Enabled = False
        Me.lbnI_3_4_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_19_S.Location = New System.Drawing.Point(130, 501)
        Me.lbnI_3_4_19_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_19_S.MaxLength = 100
        Me.lbnI_3_4_19_S.Name = "lbnI_3_4_19_S"
        Me.lbnI_3_4_19_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_19_S.TabIndex = 73
        '
        'txtI_3_4_19_S
        '
        Me.txtI_3_4_19_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_19_S.DefaultNumber = 0.0R
        Me.txtI_3_4_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_19_S.Location = New System.Drawing.Point(45, 501)
        Me.txtI_3_4_19_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_19_S.MaxLength = 100
        Me.txtI_3_4_19_S.Name = "txtI_3_4_19_S"
        Me.txtI_3_4_19_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_19_S.TabIndex = 72
        '
        'txtI_3_4_19_K
        '
        Me.txtI_3_4_19_K.Decimals = 2
        Me.txtI_3_4_19_K.DefaultNumber = 0.0R
        Me.txtI_3_4_19_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_19_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_19_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_19_K.Location = New System.Drawing.Point(602, 501)
        Me.txtI_3_4_19_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_19_K.MaxLength = 50
        Me.txtI_3_4_19_K.Name = "txtI_3_4_19_K"
        Me.txtI_3_4_19_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_19_K.TabIndex = 75
        Me.txtI_3_4_19_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_4_18_S
        '
        Me.lbnI_3_4_18_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_18_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_18_S.Enabled = False
        Me.lbnI_3_4_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_18_S.Location = New System.Drawing.Point(130, 475)
        Me.lbnI_3_4_18_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_18_S.MaxLength = 100
        Me.lbnI_3_4_18_S.Name = "lbnI_3_4_18_S"
        Me.lbnI_3_4_18_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_18_S.TabIndex = 69
        '
        'txtI_3_4_18_S
        '
        Me.txtI_3_4_18_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_18_S.DefaultNumber = 0.0R
        Me.txtI_3_4_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_18_S.Location = New System.Drawing.Point(45, 475)
        Me.txtI_3_4_18_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_18_S.MaxLength = 100
        Me.txtI_3_4_18_S.Name = "txtI_3_4_18_S"
        Me.txtI_3_4_18_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_18_S.TabIndex = 68
        '
        'txtI_3_4_18_K
        '
        Me.txtI_3_4_18_K.Decimals = 2
        Me.txtI_3_4_18_K.DefaultNumber = 0.0R
        Me.txtI_3_4_18_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_18_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_18_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_18_K.Location = New System.Drawing.Point(602, 475)
        Me.txtI_3_4_18_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_18_K.MaxLength = 50
        Me.txtI_3_4_18_K.Name = "txtI_3_4_18_K"
        Me.txtI_3_4_18_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_18_K.TabIndex = 71
        Me.txtI_3_4_18_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_4_17_S
        '
        Me.lbnI_3_4_17_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_17_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_17_S.Enabled = False
        Me.lbnI_3_4_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_17_S.Location = New System.Drawing.Point(130, 449)
        Me.lbnI_3_4_17_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_17_S.MaxLength = 100
        Me.lbnI_3_4_17_S.Name = "lbnI_3_4_17_S"
        Me.lbnI_3_4_17_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_17_S.TabIndex = 65
        '
        'txtI_3_4_17_S
        '
        Me.txtI_3_4_17_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_17_S.DefaultNumber = 0.0R
        Me.txtI_3_4_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_17_S.Location = New System.Drawing.Point(45, 449)
        Me.txtI_3_4_17_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_17_S.MaxLength = 100
        Me.txtI_3_4_17_S.Name = "txtI_3_4_17_S"
        Me.txtI_3_4_17_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_17_S.TabIndex = 64
        '
        'txtI_3_4_17_K
        '
        Me.txtI_3_4_17_K.Decimals = 2
        Me.txtI_3_4_17_K.DefaultNumber = 0.0R
        Me.txtI_3_4_17_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_17_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_17_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_17_K.Location = New System.Drawing.Point(602, 449)
        Me.txtI_3_4_17_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_17_K.MaxLength = 50
        Me.txtI_3_4_17_K.Name = "txtI_3_4_17_K"
        Me.txtI_3_4_17_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_17_K.TabIndex = 67
        Me.txtI_3_4_17_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_4_16_S
        '
        Me.lbnI_3_4_16_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_16_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_16_S.Enabled = False
        Me.lbnI_3_4_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_16_S.Location = New System.Drawing.Point(130, 423)
        Me.lbnI_3_4_16_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_16_S.MaxLength = 100
        Me.lbnI_3_4_16_S.Name = "lbnI_3_4_16_S"
        Me.lbnI_3_4_16_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_16_S.TabIndex = 61
        '
        'txtI_3_4_16_S
        '
        Me.txtI_3_4_16_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_16_S.DefaultNumber = 0.0R
        Me.txtI_3_4_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_16_S.Location = New System.Drawing.Point(45, 423)
        Me.txtI_3_4_16_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_16_S.MaxLength = 100
        Me.txtI_3_4_16_S.Name = "txtI_3_4_16_S"
        Me.txtI_3_4_16_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_16_S.TabIndex = 60
        '
        'txtI_3_4_16_K
        '
        Me.txtI_3_4_16_K.Decimals = 2
        Me.txtI_3_4_16_K.DefaultNumber = 0.0R
        Me.txtI_3_4_16_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_16_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_16_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_16_K.Location = New System.Drawing.Point(602, 423)
        Me.txtI_3_4_16_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_16_K.MaxLength = 50
        Me.txtI_3_4_16_K.Name = "txtI_3_4_16_K"
        Me.txtI_3_4_16_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_16_K.TabIndex = 63
        Me.txtI_3_4_16_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_4_15_A
        '
        Me.txtI_3_4_15_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_15_A.DefaultNumber = 0.0R
        Me.txtI_3_4_15_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_15_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_15_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_15_A.Location = New System.Drawing.Point(559, 397)
        Me.txtI_3_4_15_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_15_A.MaxLength = 2
        Me.txtI_3_4_15_A.Name = "txtI_3_4_15_A"
        Me.txtI_3_4_15_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_15_A.TabIndex = 58
        '
        'lbnI_3_4_15_S
        '
        Me.lbnI_3_4_15_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_15_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_15_S.Enabled = False
        Me.lbnI_3_4_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_15_S.Location = New System.Drawing.Point(130, 397)
        Me.lbnI_3_4_15_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_15_S.MaxLength = 100
        Me.lbnI_3_4_15_S.Name = "lbnI_3_4_15_S"
        Me.lbnI_3_4_15_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_15_S.TabIndex = 57
        '
        'txtI_3_4_15_S
        '
        Me.txtI_3_4_15_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_15_S.DefaultNumber = 0.0R
        Me.txtI_3_4_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_15_S.Location = New System.Drawing.Point(45, 397)
        Me.txtI_3_4_15_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_15_S.MaxLength = 100
        Me.txtI_3_4_15_S.Name = "txtI_3_4_15_S"
        Me.txtI_3_4_15_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_15_S.TabIndex = 56
        '
        'txtI_3_4_15_K
        '
        Me.txtI_3_4_15_K.Decimals = 2
        Me.txtI_3_4_15_K.DefaultNumber = 0.0R
        Me.txtI_3_4_15_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_15_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_15_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_15_K.Location = New System.Drawing.Point(602, 397)
        Me.txtI_3_4_15_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_15_K.MaxLength = 50
        Me.txtI_3_4_15_K.Name = "txtI_3_4_15_K"
        Me.txtI_3_4_15_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_15_K.TabIndex = 59
        Me.txtI_3_4_15_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_4_14_A
        '
        Me.txtI_3_4_14_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_14_A.DefaultNumber = 0.0R
        Me.txtI_3_4_14_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_14_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_14_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_14_A.Location = New System.Drawing.Point(559, 371)
        Me.txtI_3_4_14_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_14_A.MaxLength = 2
        Me.txtI_3_4_14_A.Name = "txtI_3_4_14_A"
        Me.txtI_3_4_14_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_14_A.TabIndex = 54
        '
        'txtI_3_4_13_A
        '
        Me.txtI_3_4_13_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_13_A.DefaultNumber = 0.0R
        Me.txtI_3_4_13_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_13_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_13_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_13_A.Location = New System.Drawing.Point(559, 345)
        Me.txtI_3_4_13_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_13_A.MaxLength = 2
        Me.txtI_3_4_13_A.Name = "txtI_3_4_13_A"
        Me.txtI_3_4_13_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_13_A.TabIndex = 50
        '
        'txtI_3_4_12_A
        '
        Me.txtI_3_4_12_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_12_A.DefaultNumber = 0.0R
        Me.txtI_3_4_12_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_12_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_12_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_12_A.Location = New System.Drawing.Point(559, 319)
        Me.txtI_3_4_12_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_12_A.MaxLength = 2
        Me.txtI_3_4_12_A.Name = "txtI_3_4_12_A"
        Me.txtI_3_4_12_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_12_A.TabIndex = 46
        '
        'txtI_3_4_11_A
        '
        Me.txtI_3_4_11_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_11_A.DefaultNumber = 0.0R
        Me.txtI_3_4_11_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_11_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_11_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_11_A.Location = New System.Drawing.Point(559, 293)
        Me.txtI_3_4_11_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_11_A.MaxLength = 2
        Me.txtI_3_4_11_A.Name = "txtI_3_4_11_A"
        Me.txtI_3_4_11_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_11_A.TabIndex = 42
        '
        'lbnI_3_4_14_S
        '
        Me.lbnI_3_4_14_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_14_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_14_S.Enabled = False
        Me.lbnI_3_4_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_14_S.Location = New System.Drawing.Point(130, 371)
        Me.lbnI_3_4_14_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_14_S.MaxLength = 100
        Me.lbnI_3_4_14_S.Name = "lbnI_3_4_14_S"
        Me.lbnI_3_4_14_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_14_S.TabIndex = 53
        '
        'txtI_3_4_14_S
        '
        Me.txtI_3_4_14_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_14_S.DefaultNumber = 0.0R
        Me.txtI_3_4_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_14_S.Location = New System.Drawing.Point(45, 371)
        Me.txtI_3_4_14_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_14_S.MaxLength = 100
        Me.txtI_3_4_14_S.Name = "txtI_3_4_14_S"
        Me.txtI_3_4_14_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_14_S.TabIndex = 52
        '
        'txtI_3_4_14_K
        '
        Me.txtI_3_4_14_K.Decimals = 2
        Me.txtI_3_4_14_K.DefaultNumber = 0.0R
        Me.txtI_3_4_14_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_14_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_14_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_14_K.Location = New System.Drawing.Point(602, 371)
        Me.txtI_3_4_14_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_14_K.MaxLength = 50
        Me.txtI_3_4_14_K.Name = "txtI_3_4_14_K"
        Me.txtI_3_4_14_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_14_K.TabIndex = 55
        Me.txtI_3_4_14_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_4_13_S
        '
        Me.lbnI_3_4_13_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_13_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_13_S.Enabled = False
        Me.lbnI_3_4_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_13_S.Location = New System.Drawing.Point(130, 345)
        Me.lbnI_3_4_13_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_13_S.MaxLength = 100
        Me.lbnI_3_4_13_S.Name = "lbnI_3_4_13_S"
        Me.lbnI_3_4_13_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_13_S.TabIndex = 49
        '
        'txtI_3_4_13_S
        '
        Me.txtI_3_4_13_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_13_S.DefaultNumber = 0.0R
        Me.txtI_3_4_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_13_S.Location = New System.Drawing.Point(45, 345)
        Me.txtI_3_4_13_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_13_S.MaxLength = 100
        Me.txtI_3_4_13_S.Name = "txtI_3_4_13_S"
        Me.txtI_3_4_13_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_13_S.TabIndex = 48
        '
        'txtI_3_4_13_K
        '
        Me.txtI_3_4_13_K.Decimals = 2
        Me.txtI_3_4_13_K.DefaultNumber = 0.0R
        Me.txtI_3_4_13_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_13_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_13_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_13_K.Location = New System.Drawing.Point(602, 345)
        Me.txtI_3_4_13_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_13_K.MaxLength = 50
        Me.txtI_3_4_13_K.Name = "txtI_3_4_13_K"
        Me.txtI_3_4_13_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_13_K.TabIndex = 51
        Me.txtI_3_4_13_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_4_12_S
        '
        Me.lbnI_3_4_12_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_12_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_12_S.Enabled = False
        Me.lbnI_3_4_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_12_S.Location = New System.Drawing.Point(130, 319)
        Me.lbnI_3_4_12_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_12_S.MaxLength = 100
        Me.lbnI_3_4_12_S.Name = "lbnI_3_4_12_S"
        Me.lbnI_3_4_12_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_12_S.TabIndex = 45
        '
        'txtI_3_4_12_S
        '
        Me.txtI_3_4_12_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_12_S.DefaultNumber = 0.0R
        Me.txtI_3_4_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_12_S.Location = New System.Drawing.Point(45, 319)
        Me.txtI_3_4_12_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_12_S.MaxLength = 100
        Me.txtI_3_4_12_S.Name = "txtI_3_4_12_S"
        Me.txtI_3_4_12_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_12_S.TabIndex = 44
        '
        'txtI_3_4_12_K
        '
        Me.txtI_3_4_12_K.Decimals = 2
        Me.txtI_3_4_12_K.DefaultNumber = 0.0R
        Me.txtI_3_4_12_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_12_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_12_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_12_K.Location = New System.Drawing.Point(602, 319)
        Me.txtI_3_4_12_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_12_K.MaxLength = 50
        Me.txtI_3_4_12_K.Name = "txtI_3_4_12_K"
        Me.txtI_3_4_12_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_12_K.TabIndex = 47
        Me.txtI_3_4_12_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_4_11_S
        '
        Me.lbnI_3_4_11_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_11_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_11_S.Enabled = False
        Me.lbnI_3_4_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_11_S.Location = New System.Drawing.Point(130, 293)
        Me.lbnI_3_4_11_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_11_S.MaxLength = 100
        Me.lbnI_3_4_11_S.Name = "lbnI_3_4_11_S"
        Me.lbnI_3_4_11_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_11_S.TabIndex = 41
        '
        'txtI_3_4_11_S
        '
        Me.txtI_3_4_11_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_11_S.DefaultNumber = 0.0R
        Me.txtI_3_4_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_11_S.Location = New System.Drawing.Point(45, 293)
        Me.txtI_3_4_11_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_11_S.MaxLength = 100
        Me.txtI_3_4_11_S.Name = "txtI_3_4_11_S"
        Me.txtI_3_4_11_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_11_S.TabIndex = 40
        '
        'txtI_3_4_11_K
        '
        Me.txtI_3_4_11_K.Decimals = 2
        Me.txtI_3_4_11_K.DefaultNumber = 0.0R
        Me.txtI_3_4_11_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_11_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_11_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_11_K.Location = New System.Drawing.Point(602, 293)
        Me.txtI_3_4_11_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_11_K.MaxLength = 50
        Me.txtI_3_4_11_K.Name = "txtI_3_4_11_K"
        Me.txtI_3_4_11_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_11_K.TabIndex = 43
        Me.txtI_3_4_11_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_4_10_A
        '
        Me.txtI_3_4_10_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_10_A.DefaultNumber = 0.0R
        Me.txtI_3_4_10_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_10_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_10_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_10_A.Location = New System.Drawing.Point(559, 267)
        Me.txtI_3_4_10_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_10_A.MaxLength = 2
        Me.txtI_3_4_10_A.Name = "txtI_3_4_10_A"
        Me.txtI_3_4_10_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_10_A.TabIndex = 38
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(5, 270)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(40, 13)
        Me.Label130.TabIndex = 446
        Me.Label130.Text = "3.4.10."
        '
        'lbnI_3_4_10_S
        '
        Me.lbnI_3_4_10_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_10_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_10_S.Enabled = False
        Me.lbnI_3_4_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_10_S.Location = New System.Drawing.Point(130, 267)
        Me.lbnI_3_4_10_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_10_S.MaxLength = 100
        Me.lbnI_3_4_10_S.Name = "lbnI_3_4_10_S"
        Me.lbnI_3_4_10_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_10_S.TabIndex = 37
        '
        'txtI_3_4_10_S
        '
        Me.txtI_3_4_10_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_10_S.DefaultNumber = 0.0R
        Me.txtI_3_4_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_10_S.Location = New System.Drawing.Point(45, 267)
        Me.txtI_3_4_10_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_10_S.MaxLength = 100
        Me.txtI_3_4_10_S.Name = "txtI_3_4_10_S"
        Me.txtI_3_4_10_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_10_S.TabIndex = 36
        '
        'txtI_3_4_10_K
        '
        Me.txtI_3_4_10_K.Decimals = 2
        Me.txtI_3_4_10_K.DefaultNumber = 0.0R
        Me.txtI_3_4_10_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_10_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_10_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_10_K.Location = New System.Drawing.Point(602, 267)
        Me.txtI_3_4_10_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_10_K.MaxLength = 50
        Me.txtI_3_4_10_K.Name = "txtI_3_4_10_K"
        Me.txtI_3_4_10_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_10_K.TabIndex = 39
        Me.txtI_3_4_10_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_4_9_A
        '
        Me.txtI_3_4_9_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_9_A.DefaultNumber = 0.0R
        Me.txtI_3_4_9_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_9_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_9_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_9_A.Location = New System.Drawing.Point(559, 241)
        Me.txtI_3_4_9_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_9_A.MaxLength = 2
        Me.txtI_3_4_9_A.Name = "txtI_3_4_9_A"
        Me.txtI_3_4_9_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_9_A.TabIndex = 34
        '
        'txtI_3_4_8_A
        '
        Me.txtI_3_4_8_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_8_A.DefaultNumber = 0.0R
        Me.txtI_3_4_8_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_8_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_8_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_8_A.Location = New System.Drawing.Point(559, 215)
        Me.txtI_3_4_8_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_8_A.MaxLength = 2
        Me.txtI_3_4_8_A.Name = "txtI_3_4_8_A"
        Me.txtI_3_4_8_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_8_A.TabIndex = 30
        '
        'txtI_3_4_7_A
        '
        Me.txtI_3_4_7_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_7_A.DefaultNumber = 0.0R
        Me.txtI_3_4_7_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_7_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_7_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_7_A.Location = New System.Drawing.Point(559, 189)
        Me.txtI_3_4_7_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_7_A.MaxLength = 2
        Me.txtI_3_4_7_A.Name = "txtI_3_4_7_A"
        Me.txtI_3_4_7_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_7_A.TabIndex = 26
        '
        'txtI_3_4_6_A
        '
        Me.txtI_3_4_6_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_6_A.DefaultNumber = 0.0R
        Me.txtI_3_4_6_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_6_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_6_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_6_A.Location = New System.Drawing.Point(559, 163)
        Me.txtI_3_4_6_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_6_A.MaxLength = 2
        Me.txtI_3_4_6_A.Name = "txtI_3_4_6_A"
        Me.txtI_3_4_6_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_6_A.TabIndex = 22
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(5, 244)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(34, 13)
        Me.Label134.TabIndex = 445
        Me.Label134.Text = "3.4.9."
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(5, 218)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(34, 13)
        Me.Label135.TabIndex = 444
        Me.Label135.Text = "3.4.8."
        '
        'lbnI_3_4_9_S
        '
        Me.lbnI_3_4_9_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_9_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_9_S.Enabled = False
        Me.lbnI_3_4_9_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_9_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_9_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_9_S.Location = New System.Drawing.Point(130, 241)
        Me.lbnI_3_4_9_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_9_S.MaxLength = 100
        Me.lbnI_3_4_9_S.Name = "lbnI_3_4_9_S"
        Me.lbnI_3_4_9_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_9_S.TabIndex = 33
        '
        'txtI_3_4_9_S
        '
        Me.txtI_3_4_9_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_9_S.DefaultNumber = 0.0R
        Me.txtI_3_4_9_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_9_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_9_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_9_S.Location = New System.Drawing.Point(45, 241)
        Me.txtI_3_4_9_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_9_S.MaxLength = 100
        Me.txtI_3_4_9_S.Name = "txtI_3_4_9_S"
        Me.txtI_3_4_9_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_9_S.TabIndex = 32
        '
        'txtI_3_4_9_K
        '
        Me.txtI_3_4_9_K.Decimals = 2
        Me.txtI_3_4_9_K.DefaultNumber = 0.0R
        Me.txtI_3_4_9_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_9_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_9_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_9_K.Location = New System.Drawing.Point(602, 241)
        Me.txtI_3_4_9_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_9_K.MaxLength = 50
        Me.txtI_3_4_9_K.Name = "txtI_3_4_9_K"
        Me.txtI_3_4_9_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_9_K.TabIndex = 35
        Me.txtI_3_4_9_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_4_8_S
        '
        Me.lbnI_3_4_8_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_8_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_8_S.Enabled = False
        Me.lbnI_3_4_8_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_8_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_8_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_8_S.Location = New System.Drawing.Point(130, 215)
        Me.lbnI_3_4_8_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_8_S.MaxLength = 100
        Me.lbnI_3_4_8_S.Name = "lbnI_3_4_8_S"
        Me.lbnI_3_4_8_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_8_S.TabIndex = 29
        '
        'txtI_3_4_8_S
        '
        Me.txtI_3_4_8_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_8_S.DefaultNumber = 0.0R
        Me.txtI_3_4_8_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_8_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_8_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_8_S.Location = New System.Drawing.Point(45, 215)
        Me.txtI_3_4_8_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_8_S.MaxLength = 100
        Me.txtI_3_4_8_S.Name = "txtI_3_4_8_S"
        Me.txtI_3_4_8_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_8_S.TabIndex = 28
        '
        'txtI_3_4_8_K
        '
        Me.txtI_3_4_8_K.Decimals = 2
        Me.txtI_3_4_8_K.DefaultNumber = 0.0R
        Me.txtI_3_4_8_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_8_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_8_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_8_K.Location = New System.Drawing.Point(602, 215)
        Me.txtI_3_4_8_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_8_K.MaxLength = 50
        Me.txtI_3_4_8_K.Name = "txtI_3_4_8_K"
        Me.txtI_3_4_8_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_8_K.TabIndex = 31
        Me.txtI_3_4_8_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(5, 192)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(34, 13)
        Me.Label137.TabIndex = 443
        Me.Label137.Text = "3.4.7."
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(5, 166)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(34, 13)
        Me.Label138.TabIndex = 442
        Me.Label138.Text = "3.4.6."
        '
        'lbnI_3_4_7_S
        '
        Me.lbnI_3_4_7_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_7_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_7_S.Enabled = False
        Me.lbnI_3_4_7_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_7_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_7_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_7_S.Location = New System.Drawing.Point(130, 189)
        Me.lbnI_3_4_7_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_7_S.MaxLength = 100
        Me.lbnI_3_4_7_S.Name = "lbnI_3_4_7_S"
        Me.lbnI_3_4_7_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_7_S.TabIndex = 25
        '
        'txtI_3_4_7_S
        '
        Me.txtI_3_4_7_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_7_S.DefaultNumber = 0.0R
        Me.txtI_3_4_7_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_7_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_7_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_7_S.Location = New System.Drawing.Point(45, 189)
        Me.txtI_3_4_7_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_7_S.MaxLength = 100
        Me.txtI_3_4_7_S.Name = "txtI_3_4_7_S"
        Me.txtI_3_4_7_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_7_S.TabIndex = 24
        '
        'txtI_3_4_7_K
        '
        Me.txtI_3_4_7_K.Decimals = 2
        Me.txtI_3_4_7_K.DefaultNumber = 0.0R
        Me.txtI_3_4_7_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_7_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_7_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_7_K.Location = New System.Drawing.Point(602, 189)
        Me.txtI_3_4_7_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_7_K.MaxLength = 50
        Me.txtI_3_4_7_K.Name = "txtI_3_4_7_K"
        Me.txtI_3_4_7_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_7_K.TabIndex = 27
        Me.txtI_3_4_7_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_4_6_S
        '
        Me.lbnI_3_4_6_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_6_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_6_S.Enabled = False
        Me.lbnI_3_4_6_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_6_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_6_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_6_S.Location = New System.Drawing.Point(130, 163)
        Me.lbnI_3_4_6_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_6_S.MaxLength = 100
        Me.lbnI_3_4_6_S.Name = "lbnI_3_4_6_S"
        Me.lbnI_3_4_6_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_6_S.TabIndex = 21
        '
        'txtI_3_4_6_S
        '
        Me.txtI_3_4_6_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_6_S.DefaultNumber = 0.0R
        Me.txtI_3_4_6_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_6_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_6_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_6_S.Location = New System.Drawing.Point(45, 163)
        Me.txtI_3_4_6_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_6_S.MaxLength = 100
        Me.txtI_3_4_6_S.Name = "txtI_3_4_6_S"
        Me.txtI_3_4_6_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_6_S.TabIndex = 20
        '
        'txtI_3_4_6_K
        '
        Me.txtI_3_4_6_K.Decimals = 2
        Me.txtI_3_4_6_K.DefaultNumber = 0.0R
        Me.txtI_3_4_6_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_6_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_6_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_6_K.Location = New System.Drawing.Point(602, 163)
        Me.txtI_3_4_6_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_6_K.MaxLength = 50
        Me.txtI_3_4_6_K.Name = "txtI_3_4_6_K"
        Me.txtI_3_4_6_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_6_K.TabIndex = 23
        Me.txtI_3_4_6_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_4_5_A
        '
        Me.txtI_3_4_5_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_5_A.DefaultNumber = 0.0R
        Me.txtI_3_4_5_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_5_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_5_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_5_A.Location = New System.Drawing.Point(559, 137)
        Me.txtI_3_4_5_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_5_A.MaxLength = 2
        Me.txtI_3_4_5_A.Name = "txtI_3_4_5_A"
        Me.txtI_3_4_5_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_5_A.TabIndex = 18
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(5, 140)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(34, 13)
        Me.Label87.TabIndex = 421
        Me.Label87.Text = "3.4.5."
        '
        'lbnI_3_4_5_S
        '
        Me.lbnI_3_4_5_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_5_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_5_S.Enabled = False
        Me.lbnI_3_4_5_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_5_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_5_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_5_S.Location = New System.Drawing.Point(130, 137)
        Me.lbnI_3_4_5_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_5_S.MaxLength = 100
        Me.lbnI_3_4_5_S.Name = "lbnI_3_4_5_S"
        Me.lbnI_3_4_5_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_5_S.TabIndex = 17
        '
        'txtI_3_4_5_S
        '
        Me.txtI_3_4_5_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_5_S.DefaultNumber = 0.0R
        Me.txtI_3_4_5_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_5_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_5_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_5_S.Location = New System.Drawing.Point(45, 137)
        Me.txtI_3_4_5_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_5_S.MaxLength = 100
        Me.txtI_3_4_5_S.Name = "txtI_3_4_5_S"
        Me.txtI_3_4_5_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_5_S.TabIndex = 16
        '
        'txtI_3_4_5_K
        '
        Me.txtI_3_4_5_K.Decimals = 2
        Me.txtI_3_4_5_K.DefaultNumber = 0.0R
        Me.txtI_3_4_5_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_5_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_5_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_5_K.Location = New System.Drawing.Point(602, 137)
        Me.txtI_3_4_5_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_5_K.MaxLength = 50
        Me.txtI_3_4_5_K.Name = "txtI_3_4_5_K"
        Me.txtI_3_4_5_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_5_K.TabIndex = 19
        Me.txtI_3_4_5_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(552, 15)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(51, 13)
        Me.Label86.TabIndex = 416
        Me.Label86.Text = "Aktivnost"
        '
        'txtI_3_4_4_A
        '
        Me.txtI_3_4_4_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_4_A.DefaultNumber = 0.0R
        Me.txtI_3_4_4_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_4_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_4_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_4_A.Location = New System.Drawing.Point(559, 111)
        Me.txtI_3_4_4_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_4_A.MaxLength = 2
        Me.txtI_3_4_4_A.Name = "txtI_3_4_4_A"
        Me.txtI_3_4_4_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_4_A.TabIndex = 14
        '
        'txtI_3_4_3_A
        '
        Me.txtI_3_4_3_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_3_A.DefaultNumber = 0.0R
        Me.txtI_3_4_3_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_3_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_3_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_3_A.Location = New System.Drawing.Point(559, 85)
        Me.txtI_3_4_3_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_3_A.MaxLength = 2
        Me.txtI_3_4_3_A.Name = "txtI_3_4_3_A"
        Me.txtI_3_4_3_A.Size = New System.Drawing.Size(37, 20)
    End Sub

End Class
