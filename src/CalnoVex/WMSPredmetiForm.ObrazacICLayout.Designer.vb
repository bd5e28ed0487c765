Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.txtI_3_3_19_K.Name = "txtI_3_3_19_K"
        Me.txtI_3_3_19_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_19_K.TabIndex = 75
        Me.txtI_3_3_19_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_3_18_S
        '
        Me.lbnI_3_3_18_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_18_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_18_S.Enabled = False
        Me.lbnI_3_3_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_18_S.Location = New System.Drawing.Point(132, 474)
        Me.lbnI_3_3_18_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_18_S.MaxLength = 100
        Me.lbnI_3_3_18_S.Name = "lbnI_3_3_18_S"
        Me.lbnI_3_3_18_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_18_S.TabIndex = 69
        '
        'txtI_3_3_18_S
        '
        Me.txtI_3_3_18_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_18_S.DefaultNumber = 0.0R
        Me.txtI_3_3_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_18_S.Location = New System.Drawing.Point(47, 474)
        Me.txtI_3_3_18_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_18_S.MaxLength = 100
        Me.txtI_3_3_18_S.Name = "txtI_3_3_18_S"
        Me.txtI_3_3_18_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_18_S.TabIndex = 68
        '
        'txtI_3_3_18_K
        '
        Me.txtI_3_3_18_K.Decimals = 2
        Me.txtI_3_3_18_K.DefaultNumber = 0.0R
        Me.txtI_3_3_18_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_18_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_18_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_18_K.Location = New System.Drawing.Point(604, 474)
        Me.txtI_3_3_18_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_18_K.MaxLength = 50
        Me.txtI_3_3_18_K.Name = "txtI_3_3_18_K"
        Me.txtI_3_3_18_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_18_K.TabIndex = 71
        Me.txtI_3_3_18_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(7, 451)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(40, 13)
        Me.Label127.TabIndex = 496
        Me.Label127.Text = "3.3.17."
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(7, 425)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(40, 13)
        Me.Label128.TabIndex = 495
        Me.Label128.Text = "3.3.16."
        '
        'lbnI_3_3_17_S
        '
        Me.lbnI_3_3_17_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_17_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_17_S.Enabled = False
        Me.lbnI_3_3_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_17_S.Location = New System.Drawing.Point(132, 448)
        Me.lbnI_3_3_17_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_17_S.MaxLength = 100
        Me.lbnI_3_3_17_S.Name = "lbnI_3_3_17_S"
        Me.lbnI_3_3_17_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_17_S.TabIndex = 65
        '
        'txtI_3_3_17_S
        '
        Me.txtI_3_3_17_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_17_S.DefaultNumber = 0.0R
        Me.txtI_3_3_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_17_S.Location = New System.Drawing.Point(47, 448)
        Me.txtI_3_3_17_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_17_S.MaxLength = 100
        Me.txtI_3_3_17_S.Name = "txtI_3_3_17_S"
        Me.txtI_3_3_17_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_17_S.TabIndex = 64
        '
        'txtI_3_3_17_K
        '
        Me.txtI_3_3_17_K.Decimals = 2
        Me.txtI_3_3_17_K.DefaultNumber = 0.0R
        Me.txtI_3_3_17_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_17_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_17_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_17_K.Location = New System.Drawing.Point(604, 448)
        Me.txtI_3_3_17_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_17_K.MaxLength = 50
        Me.txtI_3_3_17_K.Name = "txtI_3_3_17_K"
        Me.txtI_3_3_17_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_17_K.TabIndex = 67
        Me.txtI_3_3_17_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_3_16_S
        '
        Me.lbnI_3_3_16_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_16_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_16_S.Enabled = False
        Me.lbnI_3_3_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_16_S.Location = New System.Drawing.Point(132, 422)
        Me.lbnI_3_3_16_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_16_S.MaxLength = 100
        Me.lbnI_3_3_16_S.Name = "lbnI_3_3_16_S"
        Me.lbnI_3_3_16_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_16_S.TabIndex = 61
        '
        'txtI_3_3_16_S
        '
        Me.txtI_3_3_16_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_16_S.DefaultNumber = 0.0R
        Me.txtI_3_3_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_16_S.Location = New System.Drawing.Point(47, 422)
        Me.txtI_3_3_16_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_16_S.MaxLength = 100
        Me.txtI_3_3_16_S.Name = "txtI_3_3_16_S"
        Me.txtI_3_3_16_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_16_S.TabIndex = 60
        '
        'txtI_3_3_16_K
        '
        Me.txtI_3_3_16_K.Decimals = 2
        Me.txtI_3_3_16_K.DefaultNumber = 0.0R
        Me.txtI_3_3_16_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_16_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_16_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_16_K.Location = New System.Drawing.Point(604, 422)
        Me.txtI_3_3_16_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_16_K.MaxLength = 50
        Me.txtI_3_3_16_K.Name = "txtI_3_3_16_K"
        Me.txtI_3_3_16_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_16_K.TabIndex = 63
        Me.txtI_3_3_16_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_3_15_A
        '
        Me.txtI_3_3_15_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_15_A.DefaultNumber = 0.0R
        Me.txtI_3_3_15_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_15_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_15_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_15_A.Location = New System.Drawing.Point(561, 396)
        Me.txtI_3_3_15_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_15_A.MaxLength = 2
        Me.txtI_3_3_15_A.Name = "txtI_3_3_15_A"
        Me.txtI_3_3_15_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_15_A.TabIndex = 58
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(7, 399)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(40, 13)
        Me.Label129.TabIndex = 474
        Me.Label129.Text = "3.3.15."
        '
        'lbnI_3_3_15_S
        '
        Me.lbnI_3_3_15_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_15_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_15_S.Enabled = False
        Me.lbnI_3_3_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_15_S.Location = New System.Drawing.Point(132, 396)
        Me.lbnI_3_3_15_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_15_S.MaxLength = 100
        Me.lbnI_3_3_15_S.Name = "lbnI_3_3_15_S"
        Me.lbnI_3_3_15_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_15_S.TabIndex = 57
        '
        'txtI_3_3_15_S
        '
        Me.txtI_3_3_15_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_15_S.DefaultNumber = 0.0R
        Me.txtI_3_3_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_15_S.Location = New System.Drawing.Point(47, 396)
        Me.txtI_3_3_15_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_15_S.MaxLength = 100
        Me.txtI_3_3_15_S.Name = "txtI_3_3_15_S"
        Me.txtI_3_3_15_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_15_S.TabIndex = 56
        '
        'txtI_3_3_15_K
        '
        Me.txtI_3_3_15_K.Decimals = 2
        Me.txtI_3_3_15_K.DefaultNumber = 0.0R
        Me.txtI_3_3_15_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_15_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_15_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_15_K.Location = New System.Drawing.Point(604, 396)
        Me.txtI_3_3_15_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_15_K.MaxLength = 50
        Me.txtI_3_3_15_K.Name = "txtI_3_3_15_K"
        Me.txtI_3_3_15_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_15_K.TabIndex = 59
        Me.txtI_3_3_15_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_3_14_A
        '
        Me.txtI_3_3_14_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_14_A.DefaultNumber = 0.0R
        Me.txtI_3_3_14_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_14_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_14_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_14_A.Location = New System.Drawing.Point(561, 370)
        Me.txtI_3_3_14_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_14_A.MaxLength = 2
        Me.txtI_3_3_14_A.Name = "txtI_3_3_14_A"
        Me.txtI_3_3_14_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_14_A.TabIndex = 54
        '
        'txtI_3_3_13_A
        '
        Me.txtI_3_3_13_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_13_A.DefaultNumber = 0.0R
        Me.txtI_3_3_13_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_13_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_13_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_13_A.Location = New System.Drawing.Point(561, 344)
        Me.txtI_3_3_13_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_13_A.MaxLength = 2
        Me.txtI_3_3_13_A.Name = "txtI_3_3_13_A"
        Me.txtI_3_3_13_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_13_A.TabIndex = 50
        '
        'txtI_3_3_12_A
        '
        Me.txtI_3_3_12_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_12_A.DefaultNumber = 0.0R
        Me.txtI_3_3_12_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_12_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_12_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_12_A.Location = New System.Drawing.Point(561, 318)
        Me.txtI_3_3_12_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_12_A.MaxLength = 2
        Me.txtI_3_3_12_A.Name = "txtI_3_3_12_A"
        Me.txtI_3_3_12_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_12_A.TabIndex = 46
        '
        'txtI_3_3_11_A
        '
        Me.txtI_3_3_11_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_11_A.DefaultNumber = 0.0R
        Me.txtI_3_3_11_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_11_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_11_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_11_A.Location = New System.Drawing.Point(561, 292)
        Me.txtI_3_3_11_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_11_A.MaxLength = 2
        Me.txtI_3_3_11_A.Name = "txtI_3_3_11_A"
        Me.txtI_3_3_11_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_11_A.TabIndex = 42
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(7, 373)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(40, 13)
        Me.Label131.TabIndex = 472
        Me.Label131.Text = "3.3.14."
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(7, 347)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(40, 13)
        Me.Label132.TabIndex = 471
        Me.Label132.Text = "3.3.13."
        '
        'lbnI_3_3_14_S
        '
        Me.lbnI_3_3_14_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_14_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_14_S.Enabled = False
        Me.lbnI_3_3_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_14_S.Location = New System.Drawing.Point(132, 370)
        Me.lbnI_3_3_14_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_14_S.MaxLength = 100
        Me.lbnI_3_3_14_S.Name = "lbnI_3_3_14_S"
        Me.lbnI_3_3_14_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_14_S.TabIndex = 53
        '
        'txtI_3_3_14_S
        '
        Me.txtI_3_3_14_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_14_S.DefaultNumber = 0.0R
        Me.txtI_3_3_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_14_S.Location = New System.Drawing.Point(47, 370)
        Me.txtI_3_3_14_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_14_S.MaxLength = 100
        Me.txtI_3_3_14_S.Name = "txtI_3_3_14_S"
        Me.txtI_3_3_14_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_14_S.TabIndex = 52
        '
        'txtI_3_3_14_K
        '
        Me.txtI_3_3_14_K.Decimals = 2
        Me.txtI_3_3_14_K.DefaultNumber = 0.0R
        Me.txtI_3_3_14_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_14_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_14_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_14_K.Location = New System.Drawing.Point(604, 370)
        Me.txtI_3_3_14_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_14_K.MaxLength = 50
        Me.txtI_3_3_14_K.Name = "txtI_3_3_14_K"
        Me.txtI_3_3_14_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_14_K.TabIndex = 55
        Me.txtI_3_3_14_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_3_13_S
        '
        Me.lbnI_3_3_13_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_13_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_13_S.Enabled = False
        Me.lbnI_3_3_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_13_S.Location = New System.Drawing.Point(132, 344)
        Me.lbnI_3_3_13_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_13_S.MaxLength = 100
        Me.lbnI_3_3_13_S.Name = "lbnI_3_3_13_S"
        Me.lbnI_3_3_13_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_13_S.TabIndex = 49
        '
        'txtI_3_3_13_S
        '
        Me.txtI_3_3_13_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_13_S.DefaultNumber = 0.0R
        Me.txtI_3_3_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_13_S.Location = New System.Drawing.Point(47, 344)
        Me.txtI_3_3_13_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_13_S.MaxLength = 100
        Me.txtI_3_3_13_S.Name = "txtI_3_3_13_S"
        Me.txtI_3_3_13_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_13_S.TabIndex = 48
        '
        'txtI_3_3_13_K
        '
        Me.txtI_3_3_13_K.Decimals = 2
        Me.txtI_3_3_13_K.DefaultNumber = 0.0R
        Me.txtI_3_3_13_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_13_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_13_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_13_K.Location = New System.Drawing.Point(604, 344)
        Me.txtI_3_3_13_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_13_K.MaxLength = 50
        Me.txtI_3_3_13_K.Name = "txtI_3_3_13_K"
        Me.txtI_3_3_13_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_13_K.TabIndex = 51
        Me.txtI_3_3_13_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(7, 321)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(40, 13)
        Me.Label133.TabIndex = 470
        Me.Label133.Text = "3.3.12."
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(7, 295)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(40, 13)
        Me.Label136.TabIndex = 467
        Me.Label136.Text = "3.3.11."
        '
        'lbnI_3_3_12_S
        '
        Me.lbnI_3_3_12_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_12_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_12_S.Enabled = False
        Me.lbnI_3_3_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_12_S.Location = New System.Drawing.Point(132, 318)
        Me.lbnI_3_3_12_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_12_S.MaxLength = 100
        Me.lbnI_3_3_12_S.Name = "lbnI_3_3_12_S"
        Me.lbnI_3_3_12_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_12_S.TabIndex = 45
        '
        'txtI_3_3_12_S
        '
        Me.txtI_3_3_12_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_12_S.DefaultNumber = 0.0R
        Me.txtI_3_3_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_12_S.Location = New System.Drawing.Point(47, 318)
        Me.txtI_3_3_12_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_12_S.MaxLength = 100
        Me.txtI_3_3_12_S.Name = "txtI_3_3_12_S"
        Me.txtI_3_3_12_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_12_S.TabIndex = 44
        '
        'txtI_3_3_12_K
        '
        Me.txtI_3_3_12_K.Decimals = 2
        Me.txtI_3_3_12_K.DefaultNumber = 0.0R
        Me.txtI_3_3_12_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_12_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_12_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_12_K.Location = New System.Drawing.Point(604, 318)
        Me.txtI_3_3_12_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_12_K.MaxLength = 50
        Me.txtI_3_3_12_K.Name = "txtI_3_3_12_K"
        Me.txtI_3_3_12_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_12_K.TabIndex = 47
        Me.txtI_3_3_12_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_3_11_S
        '
        Me.lbnI_3_3_11_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_11_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_11_S.Enabled = False
        Me.lbnI_3_3_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_11_S.Location = New System.Drawing.Point(132, 292)
        Me.lbnI_3_3_11_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_11_S.MaxLength = 100
        Me.lbnI_3_3_11_S.Name = "lbnI_3_3_11_S"
        Me.lbnI_3_3_11_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_11_S.TabIndex = 41
        '
        'txtI_3_3_11_S
        '
        Me.txtI_3_3_11_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_11_S.DefaultNumber = 0.0R
        Me.txtI_3_3_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_11_S.Location = New System.Drawing.Point(47, 292)
        Me.txtI_3_3_11_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_11_S.MaxLength = 100
        Me.txtI_3_3_11_S.Name = "txtI_3_3_11_S"
        Me.txtI_3_3_11_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_11_S.TabIndex = 40
        '
        'txtI_3_3_11_K
        '
        Me.txtI_3_3_11_K.Decimals = 2
        Me.txtI_3_3_11_K.DefaultNumber = 0.0R
        Me.txtI_3_3_11_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_11_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_11_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_11_K.Location = New System.Drawing.Point(604, 292)
        Me.txtI_3_3_11_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_11_K.MaxLength = 50
        Me.txtI_3_3_11_K.Name = "txtI_3_3_11_K"
        Me.txtI_3_3_11_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_11_K.TabIndex = 43
        Me.txtI_3_3_11_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_3_10_A
        '
        Me.txtI_3_3_10_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_10_A.DefaultNumber = 0.0R
        Me.txtI_3_3_10_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_10_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_10_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_10_A.Location = New System.Drawing.Point(561, 266)
        Me.txtI_3_3_10_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_10_A.MaxLength = 2
        Me.txtI_3_3_10_A.Name = "txtI_3_3_10_A"
        Me.txtI_3_3_10_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_10_A.TabIndex = 38
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(7, 269)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(40, 13)
        Me.Label119.TabIndex = 445
        Me.Label119.Text = "3.3.10."
        '
        'lbnI_3_3_10_S
        '
        Me.lbnI_3_3_10_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_10_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_10_S.Enabled = False
        Me.lbnI_3_3_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_10_S.Location = New System.Drawing.Point(132, 266)
        Me.lbnI_3_3_10_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_10_S.MaxLength = 100
        Me.lbnI_3_3_10_S.Name = "lbnI_3_3_10_S"
        Me.lbnI_3_3_10_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_10_S.TabIndex = 37
        '
        'txtI_3_3_10_S
        '
        Me.txtI_3_3_10_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_10_S.DefaultNumber = 0.0R
        Me.txtI_3_3_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_10_S.Location = New System.Drawing.Point(47, 266)
        Me.txtI_3_3_10_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_10_S.MaxLength = 100
        Me.txtI_3_3_10_S.Name = "txtI_3_3_10_S"
        Me.txtI_3_3_10_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_10_S.TabIndex = 36
        '
        'txtI_3_3_10_K
        '
        Me.txtI_3_3_10_K.Decimals = 2
        Me.txtI_3_3_10_K.DefaultNumber = 0.0R
        Me.txtI_3_3_10_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_10_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_10_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_10_K.Location = New System.Drawing.Point(604, 266)
        Me.txtI_3_3_10_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_10_K.MaxLength = 50
        Me.txtI_3_3_10_K.Name = "txtI_3_3_10_K"
        Me.txtI_3_3_10_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_10_K.TabIndex = 39
        Me.txtI_3_3_10_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_3_9_A
        '
        Me.txtI_3_3_9_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_9_A.DefaultNumber = 0.0R
        Me.txtI_3_3_9_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_9_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_9_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_9_A.Location = New System.Drawing.Point(561, 240)
        Me.txtI_3_3_9_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_9_A.MaxLength = 2
        Me.txtI_3_3_9_A.Name = "txtI_3_3_9_A"
        Me.txtI_3_3_9_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_9_A.TabIndex = 34
        '
        'txtI_3_3_8_A
        '
        Me.txtI_3_3_8_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_8_A.DefaultNumber = 0.0R
        Me.txtI_3_3_8_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_8_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_8_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_8_A.Location = New System.Drawing.Point(561, 214)
        Me.txtI_3_3_8_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_8_A.MaxLength = 2
        Me.txtI_3_3_8_A.Name = "txtI_3_3_8_A"
        Me.txtI_3_3_8_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_8_A.TabIndex = 30
        '
        'txtI_3_3_7_A
        '
        Me.txtI_3_3_7_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_7_A.DefaultNumber = 0.0R
        Me.txtI_3_3_7_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_7_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_7_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_7_A.Location = New System.Drawing.Point(561, 188)
        Me.txtI_3_3_7_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_7_A.MaxLength = 2
        Me.txtI_3_3_7_A.Name = "txtI_3_3_7_A"
        Me.txtI_3_3_7_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_7_A.TabIndex = 26
        '
        'txtI_3_3_6_A
        '
        Me.txtI_3_3_6_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_6_A.DefaultNumber = 0.0R
        Me.txtI_3_3_6_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_6_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_6_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_6_A.Location = New System.Drawing.Point(561, 162)
        Me.txtI_3_3_6_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_6_A.MaxLength = 2
        Me.txtI_3_3_6_A.Name = "txtI_3_3_6_A"
        Me.txtI_3_3_6_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_6_A.TabIndex = 22
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(7, 243)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(34, 13)
        Me.Label120.TabIndex = 444
        Me.Label120.Text = "3.3.9."
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(7, 217)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(34, 13)
        Me.Label121.TabIndex = 443
        Me.Label121.Text = "3.3.8."
        '
        'lbnI_3_3_9_S
        '
        Me.lbnI_3_3_9_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_9_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_9_S.Enabled = False
        Me.lbnI_3_3_9_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_9_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_9_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_9_S.Location = New System.Drawing.Point(132, 240)
        Me.lbnI_3_3_9_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_9_S.MaxLength = 100
        Me.lbnI_3_3_9_S.Name = "lbnI_3_3_9_S"
        Me.lbnI_3_3_9_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_9_S.TabIndex = 33
        '
        'txtI_3_3_9_S
        '
        Me.txtI_3_3_9_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_9_S.DefaultNumber = 0.0R
        Me.txtI_3_3_9_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_9_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_9_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_9_S.Location = New System.Drawing.Point(47, 240)
        Me.txtI_3_3_9_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_9_S.MaxLength = 100
        Me.txtI_3_3_9_S.Name = "txtI_3_3_9_S"
        Me.txtI_3_3_9_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_9_S.TabIndex = 32
        '
        'txtI_3_3_9_K
        '
        Me.txtI_3_3_9_K.Decimals = 2
        Me.txtI_3_3_9_K.DefaultNumber = 0.0R
        Me.txtI_3_3_9_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_9_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_9_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_9_K.Location = New System.Drawing.Point(604, 240)
        Me.txtI_3_3_9_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_9_K.MaxLength = 50
        Me.txtI_3_3_9_K.Name = "txtI_3_3_9_K"
        Me.txtI_3_3_9_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_9_K.TabIndex = 35
        Me.txtI_3_3_9_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_3_8_S
        '
        Me.lbnI_3_3_8_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_8_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_8_S.Enabled = False
        Me.lbnI_3_3_8_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_8_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_8_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_8_S.Location = New System.Drawing.Point(132, 214)
        Me.lbnI_3_3_8_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_8_S.MaxLength = 100
        Me.lbnI_3_3_8_S.Name = "lbnI_3_3_8_S"
        Me.lbnI_3_3_8_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_8_S.TabIndex = 29
        '
        'txtI_3_3_8_S
        '
        Me.txtI_3_3_8_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_8_S.DefaultNumber = 0.0R
        Me.txtI_3_3_8_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_8_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_8_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_8_S.Location = New System.Drawing.Point(47, 214)
        Me.txtI_3_3_8_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_8_S.MaxLength = 100
        Me.txtI_3_3_8_S.Name = "txtI_3_3_8_S"
        Me.txtI_3_3_8_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_8_S.TabIndex = 28
        '
        'txtI_3_3_8_K
        '
        Me.txtI_3_3_8_K.Decimals = 2
        Me.txtI_3_3_8_K.DefaultNumber = 0.0R
        Me.txtI_3_3_8_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_8_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_8_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_8_K.Location = New System.Drawing.Point(604, 214)
        Me.txtI_3_3_8_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_8_K.MaxLength = 50
        Me.txtI_3_3_8_K.Name = "txtI_3_3_8_K"
        Me.txtI_3_3_8_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_8_K.TabIndex = 31
        Me.txtI_3_3_8_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(7, 191)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(34, 13)
        Me.Label122.TabIndex = 442
        Me.Label122.Text = "3.3.7."
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(7, 165)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(34, 13)
        Me.Label123.TabIndex = 441
        Me.Label123.Text = "3.3.6."
        '
        'lbnI_3_3_7_S
        '
        Me.lbnI_3_3_7_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_7_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_7_S.Enabled = False
        Me.lbnI_3_3_7_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_7_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_7_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_7_S.Location = New System.Drawing.Point(132, 188)
        Me.lbnI_3_3_7_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_7_S.MaxLength = 100
        Me.lbnI_3_3_7_S.Name = "lbnI_3_3_7_S"
        Me.lbnI_3_3_7_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_7_S.TabIndex = 25
        '
        'txtI_3_3_7_S
        '
        Me.txtI_3_3_7_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_7_S.DefaultNumber = 0.0R
        Me.txtI_3_3_7_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_7_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_7_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_7_S.Location = New System.Drawing.Point(47, 188)
        Me.txtI_3_3_7_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_7_S.MaxLength = 100
        Me.txtI_3_3_7_S.Name = "txtI_3_3_7_S"
        Me.txtI_3_3_7_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_7_S.TabIndex = 24
        '
        'txtI_3_3_7_K
        '
        Me.txtI_3_3_7_K.Decimals = 2
        Me.txtI_3_3_7_K.DefaultNumber = 0.0R
        Me.txtI_3_3_7_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_7_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_7_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_7_K.Location = New System.Drawing.Point(604, 188)
        Me.txtI_3_3_7_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_7_K.MaxLength = 50
        Me.txtI_3_3_7_K.Name = "txtI_3_3_7_K"
        Me.txtI_3_3_7_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_7_K.TabIndex = 27
        Me.txtI_3_3_7_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_3_6_S
        '
        Me.lbnI_3_3_6_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_6_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_6_S.Enabled = False
        Me.lbnI_3_3_6_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_6_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_6_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_6_S.Location = New System.Drawing.Point(132, 162)
        Me.lbnI_3_3_6_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_6_S.MaxLength = 100
        Me.lbnI_3_3_6_S.Name = "lbnI_3_3_6_S"
        Me.lbnI_3_3_6_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_6_S.TabIndex = 21
        '
        'txtI_3_3_6_S
        '
        Me.txtI_3_3_6_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_6_S.DefaultNumber = 0.0R
        Me.txtI_3_3_6_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_6_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_6_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_6_S.Location = New System.Drawing.Point(47, 162)
        Me.txtI_3_3_6_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_6_S.MaxLength = 100
        Me.txtI_3_3_6_S.Name = "txtI_3_3_6_S"
        Me.txtI_3_3_6_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_6_S.TabIndex = 20
        '
        'txtI_3_3_6_K
        '
        Me.txtI_3_3_6_K.Decimals = 2
        Me.txtI_3_3_6_K.DefaultNumber = 0.0R
        Me.txtI_3_3_6_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_6_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_6_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_6_K.Location = New System.Drawing.Point(604, 162)
        Me.txtI_3_3_6_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_6_K.MaxLength = 50
        Me.txtI_3_3_6_K.Name = "txtI_3_3_6_K"
        Me.txtI_3_3_6_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_6_K.TabIndex = 23
        Me.txtI_3_3_6_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtI_3_3_5_A
        '
        Me.txtI_3_3_5_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_5_A.DefaultNumber = 0.0R
        Me.txtI_3_3_5_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_5_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_5_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_5_A.Location = New System.Drawing.Point(561, 136)
        Me.txtI_3_3_5_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_5_A.MaxLength = 2
        Me.txtI_3_3_5_A.Name = "txtI_3_3_5_A"
        Me.txtI_3_3_5_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_5_A.TabIndex = 18
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(7, 139)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(34, 13)
        Me.Label88.TabIndex = 420
        Me.Label88.Text = "3.3.5."
        '
        'lbnI_3_3_5_S
        '
        Me.lbnI_3_3_5_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_5_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_5_S.Enabled = False
        Me.lbnI_3_3_5_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_5_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_5_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_5_S.Location = New System.Drawing.Point(132, 136)
        Me.lbnI_3_3_5_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_5_S.MaxLength = 100
        Me.lbnI_3_3_5_S.Name = "lbnI_3_3_5_S"
        Me.lbnI_3_3_5_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_5_S.TabIndex = 17
        '
        'txtI_3_3_5_S
        '
        Me.txtI_3_3_5_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_5_S.DefaultNumber = 0.0R
        Me.txtI_3_3_5_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_5_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_5_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_5_S.Location = New System.Drawing.Point(47, 136)
        Me.txtI_3_3_5_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_5_S.MaxLength = 100
        Me.txtI_3_3_5_S.Name = "txtI_3_3_5_S"
        Me.txtI_3_3_5_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_5_S.TabIndex = 16
        '
        'txtI_3_3_5_K
        '
        Me.txtI_3_3_5_K.Decimals = 2
        Me.txtI_3_3_5_K.DefaultNumber = 0.0R
        Me.txtI_3_3_5_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_5_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_5_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_5_K.Location = New System.Drawing.Point(604, 136)
        Me.txtI_3_3_5_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_5_K.MaxLength = 50
        Me.txtI_3_3_5_K.Name = "txtI_3_3_5_K"
        Me.txtI_3_3_5_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_5_K.TabIndex = 19
        Me.txtI_3_3_5_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(554, 14)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(51, 13)
        Me.Label85.TabIndex = 415
        Me.Label85.Text = "Aktivnost"
        '
        'txtI_3_3_4_A
        '
        Me.txtI_3_3_4_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_4_A.DefaultNumber = 0.0R
        Me.txtI_3_3_4_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_4_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_4_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_4_A.Location = New System.Drawing.Point(561, 110)
        Me.txtI_3_3_4_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_4_A.MaxLength = 2
        Me.txtI_3_3_4_A.Name = "txtI_3_3_4_A"
        Me.txtI_3_3_4_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_4_A.TabIndex = 14
        '
        'txtI_3_3_3_A
        '
        Me.txtI_3_3_3_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_3_A.DefaultNumber = 0.0R
        Me.txtI_3_3_3_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_3_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_3_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_3_A.Location = New System.Drawing.Point(561, 84)
        Me.txtI_3_3_3_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_3_A.MaxLength = 2
        Me.txtI_3_3_3_A.Name = "txtI_3_3_3_A"
        Me.txtI_3_3_3_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_3_A.TabIndex = 10
        '
        'txtI_3_3_2_A
        '
        Me.txtI_3_3_2_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_2_A.DefaultNumber = 0.0R
        Me.txtI_3_3_2_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_2_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_2_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_2_A.Location = New System.Drawing.Point(561, 58)
        Me.txtI_3_3_2_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_2_A.MaxLength = 2
        Me.txtI_3_3_2_A.Name = "txtI_3_3_2_A"
        Me.txtI_3_3_2_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_2_A.TabIndex = 6
        '
        'txtI_3_3_1_A
        '
        Me.txtI_3_3_1_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_1_A.DefaultNumber = 0.0R
        Me.txtI_3_3_1_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_1_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_1_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_1_A.Location = New System.Drawing.Point(561, 32)
        Me.txtI_3_3_1_A.MandatoryErrorText = Nothing
        Me.txtI_3_3_1_A.MaxLength = 2
        Me.txtI_3_3_1_A.Name = "txtI_3_3_1_A"
        Me.txtI_3_3_1_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_3_1_A.TabIndex = 2
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(7, 113)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(34, 13)
        Me.Label79.TabIndex = 410
        Me.Label79.Text = "3.3.4."
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(7, 87)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(34, 13)
        Me.Label80.TabIndex = 409
        Me.Label80.Text = "3.3.3."
        '
        'lbnI_3_3_4_S
        '
        Me.lbnI_3_3_4_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_4_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_4_S.Enabled = False
        Me.lbnI_3_3_4_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_4_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_4_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_4_S.Location = New System.Drawing.Point(132, 110)
        Me.lbnI_3_3_4_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_4_S.MaxLength = 100
        Me.lbnI_3_3_4_S.Name = "lbnI_3_3_4_S"
        Me.lbnI_3_3_4_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_4_S.TabIndex = 13
        '
        'txtI_3_3_4_S
        '
        Me.txtI_3_3_4_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_4_S.DefaultNumber = 0.0R
        Me.txtI_3_3_4_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_4_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_4_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_4_S.Location = New System.Drawing.Point(47, 110)
        Me.txtI_3_3_4_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_4_S.MaxLength = 100
        Me.txtI_3_3_4_S.Name = "txtI_3_3_4_S"
        Me.txtI_3_3_4_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_4_S.TabIndex = 12
        '
        'txtI_3_3_4_K
        '
        Me.txtI_3_3_4_K.Decimals = 2
        Me.txtI_3_3_4_K.DefaultNumber = 0.0R
        Me.txtI_3_3_4_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_4_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_4_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_4_K.Location = New System.Drawing.Point(604, 110)
        Me.txtI_3_3_4_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_4_K.MaxLength = 50
        Me.txtI_3_3_4_K.Name = "txtI_3_3_4_K"
        Me.txtI_3_3_4_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_4_K.TabIndex = 15
        Me.txtI_3_3_4_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_3_3_S
        '
        Me.lbnI_3_3_3_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_3_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_3_S.Enabled = False
        Me.lbnI_3_3_3_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_3_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_3_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_3_S.Location = New System.Drawing.Point(132, 84)
        Me.lbnI_3_3_3_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_3_S.MaxLength = 100
        Me.lbnI_3_3_3_S.Name = "lbnI_3_3_3_S"
        Me.lbnI_3_3_3_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_3_S.TabIndex = 9
        '
        'txtI_3_3_3_S
        '
        Me.txtI_3_3_3_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_3_S.DefaultNumber = 0.0R
        Me.txtI_3_3_3_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_3_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_3_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_3_S.Location = New System.Drawing.Point(47, 84)
        Me.txtI_3_3_3_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_3_S.MaxLength = 100
        Me.txtI_3_3_3_S.Name = "txtI_3_3_3_S"
        Me.txtI_3_3_3_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_3_S.TabIndex = 8
        '
        'txtI_3_3_3_K
        '
        Me.txtI_3_3_3_K.Decimals = 2
        Me.txtI_3_3_3_K.DefaultNumber = 0.0R
        Me.txtI_3_3_3_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_3_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_3_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_3_K.Location = New System.Drawing.Point(604, 84)
        Me.txtI_3_3_3_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_3_K.MaxLength = 50
        Me.txtI_3_3_3_K.Name = "txtI_3_3_3_K"
        Me.txtI_3_3_3_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_3_K.TabIndex = 11
        Me.txtI_3_3_3_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(7, 61)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(34, 13)
        Me.Label66.TabIndex = 408
        Me.Label66.Text = "3.3.2."
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(664, 14)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(44, 13)
        Me.Label67.TabIndex = 407
        Me.Label67.Text = "Količina"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(129, 14)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(253, 13)
        Me.Label68.TabIndex = 406
        Me.Label68.Text = "Naziv Otpada (INDUSTRIJSKI NEOPASNI OTPAD)"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(7, 35)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(34, 13)
        Me.Label69.TabIndex = 405
        Me.Label69.Text = "3.3.1."
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(44, 14)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(69, 13)
        Me.Label70.TabIndex = 404
        Me.Label70.Text = "Vrsta Otpada"
        '
        'lbnI_3_3_2_S
        '
        Me.lbnI_3_3_2_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_2_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_2_S.Enabled = False
        Me.lbnI_3_3_2_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_2_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_2_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_2_S.Location = New System.Drawing.Point(132, 58)
        Me.lbnI_3_3_2_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_2_S.MaxLength = 100
        Me.lbnI_3_3_2_S.Name = "lbnI_3_3_2_S"
        Me.lbnI_3_3_2_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_2_S.TabIndex = 5
        '
        'txtI_3_3_2_S
        '
        Me.txtI_3_3_2_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_2_S.DefaultNumber = 0.0R
        Me.txtI_3_3_2_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_2_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_2_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_2_S.Location = New System.Drawing.Point(47, 58)
        Me.txtI_3_3_2_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_2_S.MaxLength = 100
        Me.txtI_3_3_2_S.Name = "txtI_3_3_2_S"
        Me.txtI_3_3_2_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_2_S.TabIndex = 4
        '
        'txtI_3_3_2_K
        '
        Me.txtI_3_3_2_K.Decimals = 2
        Me.txtI_3_3_2_K.DefaultNumber = 0.0R
        Me.txtI_3_3_2_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_2_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_2_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_2_K.Location = New System.Drawing.Point(604, 58)
        Me.txtI_3_3_2_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_2_K.MaxLength = 50
        Me.txtI_3_3_2_K.Name = "txtI_3_3_2_K"
        Me.txtI_3_3_2_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_2_K.TabIndex = 7
        Me.txtI_3_3_2_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnI_3_3_1_S
        '
        Me.lbnI_3_3_1_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_3_1_S.DefaultNumber = 0.0R
        Me.lbnI_3_3_1_S.Enabled = False
        Me.lbnI_3_3_1_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_3_1_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_3_1_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_3_1_S.Location = New System.Drawing.Point(132, 32)
        Me.lbnI_3_3_1_S.MandatoryErrorText = Nothing
        Me.lbnI_3_3_1_S.MaxLength = 100
        Me.lbnI_3_3_1_S.Name = "lbnI_3_3_1_S"
        Me.lbnI_3_3_1_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_3_1_S.TabIndex = 1
        '
        'txtI_3_3_1_S
        '
        Me.txtI_3_3_1_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_3_1_S.DefaultNumber = 0.0R
        Me.txtI_3_3_1_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_1_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_3_1_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_1_S.Location = New System.Drawing.Point(47, 32)
        Me.txtI_3_3_1_S.MandatoryErrorText = Nothing
        Me.txtI_3_3_1_S.MaxLength = 100
        Me.txtI_3_3_1_S.Name = "txtI_3_3_1_S"
        Me.txtI_3_3_1_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_3_1_S.TabIndex = 0
        '
        'txtI_3_3_1_K
        '
        Me.txtI_3_3_1_K.Decimals = 2
        Me.txtI_3_3_1_K.DefaultNumber = 0.0R
        Me.txtI_3_3_1_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_3_1_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_3_1_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_3_1_K.Location = New System.Drawing.Point(604, 32)
        Me.txtI_3_3_1_K.MandatoryErrorText = Nothing
        Me.txtI_3_3_1_K.MaxLength = 50
        Me.txtI_3_3_1_K.Name = "txtI_3_3_1_K"
        Me.txtI_3_3_1_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_3_1_K.TabIndex = 3
        Me.txtI_3_3_1_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TP1D
        '
        Me.TP1D.BackColor = System.Drawing.SystemColors.Control
        Me.TP1D.Controls.Add(Me.Label139)
        Me.TP1D.Controls.Add(Me.Label140)
        Me.TP1D.Controls.Add(Me.Label141)
        Me.TP1D.Controls.Add(Me.Label142)
        Me.TP1D.Controls.Add(Me.Label143)
        Me.TP1D.Controls.Add(Me.Label144)
        Me.TP1D.Controls.Add(Me.Label145)
        Me.TP1D.Controls.Add(Me.Label146)
        Me.TP1D.Controls.Add(Me.Label147)
        Me.TP1D.Controls.Add(Me.Label148)
        Me.TP1D.Controls.Add(Me.txtI_3_4_20_A)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_20_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_20_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_20_K)
        Me.TP1D.Controls.Add(Me.txtI_3_4_19_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_18_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_17_A)
        Me.TP1D.Controls.Add(Me.txtI_3_4_16_A)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_19_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_19_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_19_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_18_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_18_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_18_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_17_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_17_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_17_K)
        Me.TP1D.Controls.Add(Me.lbnI_3_4_16_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_16_S)
        Me.TP1D.Controls.Add(Me.txtI_3_4_16_K)
    End Sub

End Class
