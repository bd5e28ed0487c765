Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        '
        'txtIII_02_12_J
        '
        Me.txtIII_02_12_J.Location = New System.Drawing.Point(346, 280)
        Me.txtIII_02_12_J.MandatoryErrorText = Nothing
        Me.txtIII_02_12_J.MaxLength = 2
        Me.txtIII_02_12_J.Name = "txtIII_02_12_J"
        Me.txtIII_02_12_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_12_J.TabIndex = 43
        Me.txtIII_02_12_J.Text = "kg"
        Me.txtIII_02_12_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_11_C_P
        '
        Me.txtIII_02_11_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_11_C_P.DefaultNumber = 0R
        Me.txtIII_02_11_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_11_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_C_P.Location = New System.Drawing.Point(552, 254)
        Me.txtIII_02_11_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_11_C_P.MaxLength = 100
        Me.txtIII_02_11_C_P.Name = "txtIII_02_11_C_P"
        Me.txtIII_02_11_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_11_C_P.TabIndex = 40
        '
        'txtIII_02_11_C_K
        '
        Me.txtIII_02_11_C_K.Decimals = 2
        Me.txtIII_02_11_C_K.DefaultNumber = 0R
        Me.txtIII_02_11_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_11_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_C_K.Location = New System.Drawing.Point(468, 254)
        Me.txtIII_02_11_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_11_C_K.MaxLength = 50
        Me.txtIII_02_11_C_K.Name = "txtIII_02_11_C_K"
        Me.txtIII_02_11_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_11_C_K.TabIndex = 39
        Me.txtIII_02_11_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_11_B_P
        '
        Me.txtIII_02_11_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_11_B_P.DefaultNumber = 0R
        Me.txtIII_02_11_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_11_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_B_P.Location = New System.Drawing.Point(552, 234)
        Me.txtIII_02_11_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_11_B_P.MaxLength = 100
        Me.txtIII_02_11_B_P.Name = "txtIII_02_11_B_P"
        Me.txtIII_02_11_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_11_B_P.TabIndex = 38
        '
        'txtIII_02_11_B_K
        '
        Me.txtIII_02_11_B_K.Decimals = 2
        Me.txtIII_02_11_B_K.DefaultNumber = 0R
        Me.txtIII_02_11_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_11_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_B_K.Location = New System.Drawing.Point(468, 234)
        Me.txtIII_02_11_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_11_B_K.MaxLength = 50
        Me.txtIII_02_11_B_K.Name = "txtIII_02_11_B_K"
        Me.txtIII_02_11_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_11_B_K.TabIndex = 37
        Me.txtIII_02_11_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_11_A_P
        '
        Me.txtIII_02_11_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_11_A_P.DefaultNumber = 0R
        Me.txtIII_02_11_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_11_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_A_P.Location = New System.Drawing.Point(552, 214)
        Me.txtIII_02_11_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_11_A_P.MaxLength = 100
        Me.txtIII_02_11_A_P.Name = "txtIII_02_11_A_P"
        Me.txtIII_02_11_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_11_A_P.TabIndex = 36
        '
        'txtIII_02_11_A_K
        '
        Me.txtIII_02_11_A_K.Decimals = 2
        Me.txtIII_02_11_A_K.DefaultNumber = 0R
        Me.txtIII_02_11_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_11_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_A_K.Location = New System.Drawing.Point(468, 214)
        Me.txtIII_02_11_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_11_A_K.MaxLength = 50
        Me.txtIII_02_11_A_K.Name = "txtIII_02_11_A_K"
        Me.txtIII_02_11_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_11_A_K.TabIndex = 35
        Me.txtIII_02_11_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(18, 217)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(31, 13)
        Me.Label152.TabIndex = 316
        Me.Label152.Text = "2.11."
        '
        'lbnIII_02_11_S
        '
        Me.lbnIII_02_11_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_11_S.DefaultNumber = 0R
        Me.lbnIII_02_11_S.Enabled = False
        Me.lbnIII_02_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_11_S.Location = New System.Drawing.Point(134, 214)
        Me.lbnIII_02_11_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_11_S.MaxLength = 100
        Me.lbnIII_02_11_S.Name = "lbnIII_02_11_S"
        Me.lbnIII_02_11_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_11_S.TabIndex = 32
        '
        'txtIII_02_11_S
        '
        Me.txtIII_02_11_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_11_S.DefaultNumber = 0R
        Me.txtIII_02_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_S.Location = New System.Drawing.Point(49, 214)
        Me.txtIII_02_11_S.MandatoryErrorText = Nothing
        Me.txtIII_02_11_S.MaxLength = 100
        Me.txtIII_02_11_S.Name = "txtIII_02_11_S"
        Me.txtIII_02_11_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_11_S.TabIndex = 31
        '
        'txtIII_02_11_K
        '
        Me.txtIII_02_11_K.Decimals = 2
        Me.txtIII_02_11_K.DefaultNumber = 0R
        Me.txtIII_02_11_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_11_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_K.Location = New System.Drawing.Point(384, 214)
        Me.txtIII_02_11_K.MandatoryErrorText = Nothing
        Me.txtIII_02_11_K.MaxLength = 50
        Me.txtIII_02_11_K.Name = "txtIII_02_11_K"
        Me.txtIII_02_11_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_11_K.TabIndex = 34
        Me.txtIII_02_11_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_11_J
        '
        Me.txtIII_02_11_J.DefaultNumber = 0R
        Me.txtIII_02_11_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_11_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_11_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_11_J.Location = New System.Drawing.Point(346, 214)
        Me.txtIII_02_11_J.MandatoryErrorText = Nothing
        Me.txtIII_02_11_J.MaxLength = 2
        Me.txtIII_02_11_J.Name = "txtIII_02_11_J"
        Me.txtIII_02_11_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_11_J.TabIndex = 33
        Me.txtIII_02_11_J.Text = "kg"
        Me.txtIII_02_11_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_10_C_P
        '
        Me.txtIII_02_10_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_10_C_P.DefaultNumber = 0R
        Me.txtIII_02_10_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_10_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_C_P.Location = New System.Drawing.Point(552, 188)
        Me.txtIII_02_10_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_10_C_P.MaxLength = 100
        Me.txtIII_02_10_C_P.Name = "txtIII_02_10_C_P"
        Me.txtIII_02_10_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_10_C_P.TabIndex = 30
        '
        'txtIII_02_10_C_K
        '
        Me.txtIII_02_10_C_K.Decimals = 2
        Me.txtIII_02_10_C_K.DefaultNumber = 0R
        Me.txtIII_02_10_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_10_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_C_K.Location = New System.Drawing.Point(468, 188)
        Me.txtIII_02_10_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_10_C_K.MaxLength = 50
        Me.txtIII_02_10_C_K.Name = "txtIII_02_10_C_K"
        Me.txtIII_02_10_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_10_C_K.TabIndex = 29
        Me.txtIII_02_10_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_10_B_P
        '
        Me.txtIII_02_10_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_10_B_P.DefaultNumber = 0R
        Me.txtIII_02_10_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_10_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_B_P.Location = New System.Drawing.Point(552, 168)
        Me.txtIII_02_10_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_10_B_P.MaxLength = 100
        Me.txtIII_02_10_B_P.Name = "txtIII_02_10_B_P"
        Me.txtIII_02_10_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_10_B_P.TabIndex = 28
        '
        'txtIII_02_10_B_K
        '
        Me.txtIII_02_10_B_K.Decimals = 2
        Me.txtIII_02_10_B_K.DefaultNumber = 0R
        Me.txtIII_02_10_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_10_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_B_K.Location = New System.Drawing.Point(468, 168)
        Me.txtIII_02_10_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_10_B_K.MaxLength = 50
        Me.txtIII_02_10_B_K.Name = "txtIII_02_10_B_K"
        Me.txtIII_02_10_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_10_B_K.TabIndex = 27
        Me.txtIII_02_10_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_10_A_P
        '
        Me.txtIII_02_10_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_10_A_P.DefaultNumber = 0R
        Me.txtIII_02_10_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_10_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_A_P.Location = New System.Drawing.Point(552, 148)
        Me.txtIII_02_10_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_10_A_P.MaxLength = 100
        Me.txtIII_02_10_A_P.Name = "txtIII_02_10_A_P"
        Me.txtIII_02_10_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_10_A_P.TabIndex = 26
        '
        'txtIII_02_10_A_K
        '
        Me.txtIII_02_10_A_K.Decimals = 2
        Me.txtIII_02_10_A_K.DefaultNumber = 0R
        Me.txtIII_02_10_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_10_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_A_K.Location = New System.Drawing.Point(468, 148)
        Me.txtIII_02_10_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_10_A_K.MaxLength = 50
        Me.txtIII_02_10_A_K.Name = "txtIII_02_10_A_K"
        Me.txtIII_02_10_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_10_A_K.TabIndex = 25
        Me.txtIII_02_10_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(18, 151)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(31, 13)
        Me.Label151.TabIndex = 305
        Me.Label151.Text = "2.10."
        '
        'lbnIII_02_10_S
        '
        Me.lbnIII_02_10_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_10_S.DefaultNumber = 0R
        Me.lbnIII_02_10_S.Enabled = False
        Me.lbnIII_02_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_10_S.Location = New System.Drawing.Point(134, 148)
        Me.lbnIII_02_10_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_10_S.MaxLength = 100
        Me.lbnIII_02_10_S.Name = "lbnIII_02_10_S"
        Me.lbnIII_02_10_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_10_S.TabIndex = 22
        '
        'txtIII_02_10_S
        '
        Me.txtIII_02_10_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_10_S.DefaultNumber = 0R
        Me.txtIII_02_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_S.Location = New System.Drawing.Point(49, 148)
        Me.txtIII_02_10_S.MandatoryErrorText = Nothing
        Me.txtIII_02_10_S.MaxLength = 100
        Me.txtIII_02_10_S.Name = "txtIII_02_10_S"
        Me.txtIII_02_10_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_10_S.TabIndex = 21
        '
        'txtIII_02_10_K
        '
        Me.txtIII_02_10_K.Decimals = 2
        Me.txtIII_02_10_K.DefaultNumber = 0R
        Me.txtIII_02_10_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_10_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_K.Location = New System.Drawing.Point(384, 148)
        Me.txtIII_02_10_K.MandatoryErrorText = Nothing
        Me.txtIII_02_10_K.MaxLength = 50
        Me.txtIII_02_10_K.Name = "txtIII_02_10_K"
        Me.txtIII_02_10_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_10_K.TabIndex = 24
        Me.txtIII_02_10_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_10_J
        '
        Me.txtIII_02_10_J.DefaultNumber = 0R
        Me.txtIII_02_10_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_10_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_10_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_10_J.Location = New System.Drawing.Point(346, 148)
        Me.txtIII_02_10_J.MandatoryErrorText = Nothing
        Me.txtIII_02_10_J.MaxLength = 2
        Me.txtIII_02_10_J.Name = "txtIII_02_10_J"
        Me.txtIII_02_10_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_10_J.TabIndex = 23
        Me.txtIII_02_10_J.Text = "kg"
        Me.txtIII_02_10_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_09_C_P
        '
        Me.txtIII_02_09_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_09_C_P.DefaultNumber = 0R
        Me.txtIII_02_09_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_09_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_C_P.Location = New System.Drawing.Point(552, 122)
        Me.txtIII_02_09_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_09_C_P.MaxLength = 100
        Me.txtIII_02_09_C_P.Name = "txtIII_02_09_C_P"
        Me.txtIII_02_09_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_09_C_P.TabIndex = 20
        '
        'txtIII_02_09_C_K
        '
        Me.txtIII_02_09_C_K.Decimals = 2
        Me.txtIII_02_09_C_K.DefaultNumber = 0R
        Me.txtIII_02_09_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_09_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_C_K.Location = New System.Drawing.Point(468, 122)
        Me.txtIII_02_09_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_09_C_K.MaxLength = 50
        Me.txtIII_02_09_C_K.Name = "txtIII_02_09_C_K"
        Me.txtIII_02_09_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_09_C_K.TabIndex = 19
        Me.txtIII_02_09_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_09_B_P
        '
        Me.txtIII_02_09_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_09_B_P.DefaultNumber = 0R
        Me.txtIII_02_09_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_09_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_B_P.Location = New System.Drawing.Point(552, 102)
        Me.txtIII_02_09_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_09_B_P.MaxLength = 100
        Me.txtIII_02_09_B_P.Name = "txtIII_02_09_B_P"
        Me.txtIII_02_09_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_09_B_P.TabIndex = 18
        '
        'txtIII_02_09_B_K
        '
        Me.txtIII_02_09_B_K.Decimals = 2
        Me.txtIII_02_09_B_K.DefaultNumber = 0R
        Me.txtIII_02_09_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_09_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_B_K.Location = New System.Drawing.Point(468, 102)
        Me.txtIII_02_09_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_09_B_K.MaxLength = 50
        Me.txtIII_02_09_B_K.Name = "txtIII_02_09_B_K"
        Me.txtIII_02_09_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_09_B_K.TabIndex = 17
        Me.txtIII_02_09_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_09_A_P
        '
        Me.txtIII_02_09_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_09_A_P.DefaultNumber = 0R
        Me.txtIII_02_09_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_09_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_A_P.Location = New System.Drawing.Point(552, 82)
        Me.txtIII_02_09_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_09_A_P.MaxLength = 100
        Me.txtIII_02_09_A_P.Name = "txtIII_02_09_A_P"
        Me.txtIII_02_09_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_09_A_P.TabIndex = 16
        '
        'txtIII_02_09_A_K
        '
        Me.txtIII_02_09_A_K.Decimals = 2
        Me.txtIII_02_09_A_K.DefaultNumber = 0R
        Me.txtIII_02_09_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_09_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_A_K.Location = New System.Drawing.Point(468, 82)
        Me.txtIII_02_09_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_09_A_K.MaxLength = 50
        Me.txtIII_02_09_A_K.Name = "txtIII_02_09_A_K"
        Me.txtIII_02_09_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_09_A_K.TabIndex = 15
        Me.txtIII_02_09_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(18, 85)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(25, 13)
        Me.Label150.TabIndex = 294
        Me.Label150.Text = "2.9."
        '
        'lbnIII_02_09_S
        '
        Me.lbnIII_02_09_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_09_S.DefaultNumber = 0R
        Me.lbnIII_02_09_S.Enabled = False
        Me.lbnIII_02_09_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_09_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_09_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_09_S.Location = New System.Drawing.Point(134, 82)
        Me.lbnIII_02_09_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_09_S.MaxLength = 100
        Me.lbnIII_02_09_S.Name = "lbnIII_02_09_S"
        Me.lbnIII_02_09_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_09_S.TabIndex = 12
        '
        'txtIII_02_09_S
        '
        Me.txtIII_02_09_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_09_S.DefaultNumber = 0R
        Me.txtIII_02_09_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_09_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_S.Location = New System.Drawing.Point(49, 82)
        Me.txtIII_02_09_S.MandatoryErrorText = Nothing
        Me.txtIII_02_09_S.MaxLength = 100
        Me.txtIII_02_09_S.Name = "txtIII_02_09_S"
        Me.txtIII_02_09_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_09_S.TabIndex = 11
        '
        'txtIII_02_09_K
        '
        Me.txtIII_02_09_K.Decimals = 2
        Me.txtIII_02_09_K.DefaultNumber = 0R
        Me.txtIII_02_09_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_09_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_K.Location = New System.Drawing.Point(384, 82)
        Me.txtIII_02_09_K.MandatoryErrorText = Nothing
        Me.txtIII_02_09_K.MaxLength = 50
        Me.txtIII_02_09_K.Name = "txtIII_02_09_K"
        Me.txtIII_02_09_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_09_K.TabIndex = 14
        Me.txtIII_02_09_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_09_J
        '
        Me.txtIII_02_09_J.DefaultNumber = 0R
        Me.txtIII_02_09_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_09_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_09_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_09_J.Location = New System.Drawing.Point(346, 82)
        Me.txtIII_02_09_J.MandatoryErrorText = Nothing
        Me.txtIII_02_09_J.MaxLength = 2
        Me.txtIII_02_09_J.Name = "txtIII_02_09_J"
        Me.txtIII_02_09_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_09_J.TabIndex = 13
        Me.txtIII_02_09_J.Text = "kg"
        Me.txtIII_02_09_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_08_C_P
        '
        Me.txtIII_02_08_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_08_C_P.DefaultNumber = 0R
        Me.txtIII_02_08_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_08_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_C_P.Location = New System.Drawing.Point(552, 56)
        Me.txtIII_02_08_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_08_C_P.MaxLength = 100
        Me.txtIII_02_08_C_P.Name = "txtIII_02_08_C_P"
        Me.txtIII_02_08_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_08_C_P.TabIndex = 10
        '
        'txtIII_02_08_C_K
        '
        Me.txtIII_02_08_C_K.Decimals = 2
        Me.txtIII_02_08_C_K.DefaultNumber = 0R
        Me.txtIII_02_08_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_08_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_C_K.Location = New System.Drawing.Point(468, 56)
        Me.txtIII_02_08_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_08_C_K.MaxLength = 50
        Me.txtIII_02_08_C_K.Name = "txtIII_02_08_C_K"
        Me.txtIII_02_08_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_08_C_K.TabIndex = 9
        Me.txtIII_02_08_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_08_B_P
        '
        Me.txtIII_02_08_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_08_B_P.DefaultNumber = 0R
        Me.txtIII_02_08_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_08_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_B_P.Location = New System.Drawing.Point(552, 36)
        Me.txtIII_02_08_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_08_B_P.MaxLength = 100
        Me.txtIII_02_08_B_P.Name = "txtIII_02_08_B_P"
        Me.txtIII_02_08_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_08_B_P.TabIndex = 8
        '
        'txtIII_02_08_B_K
        '
        Me.txtIII_02_08_B_K.Decimals = 2
        Me.txtIII_02_08_B_K.DefaultNumber = 0R
        Me.txtIII_02_08_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_08_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_B_K.Location = New System.Drawing.Point(468, 36)
        Me.txtIII_02_08_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_08_B_K.MaxLength = 50
        Me.txtIII_02_08_B_K.Name = "txtIII_02_08_B_K"
        Me.txtIII_02_08_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_08_B_K.TabIndex = 7
        Me.txtIII_02_08_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_08_A_P
        '
        Me.txtIII_02_08_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_08_A_P.DefaultNumber = 0R
        Me.txtIII_02_08_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_08_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_A_P.Location = New System.Drawing.Point(552, 16)
        Me.txtIII_02_08_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_08_A_P.MaxLength = 100
        Me.txtIII_02_08_A_P.Name = "txtIII_02_08_A_P"
        Me.txtIII_02_08_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_08_A_P.TabIndex = 6
        '
        'txtIII_02_08_A_K
        '
        Me.txtIII_02_08_A_K.Decimals = 2
        Me.txtIII_02_08_A_K.DefaultNumber = 0R
        Me.txtIII_02_08_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_08_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_A_K.Location = New System.Drawing.Point(468, 16)
        Me.txtIII_02_08_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_08_A_K.MaxLength = 50
        Me.txtIII_02_08_A_K.Name = "txtIII_02_08_A_K"
        Me.txtIII_02_08_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_08_A_K.TabIndex = 5
        Me.txtIII_02_08_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(18, 19)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(25, 13)
        Me.Label149.TabIndex = 283
        Me.Label149.Text = "2.8."
        '
        'lbnIII_02_08_S
        '
        Me.lbnIII_02_08_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_08_S.DefaultNumber = 0R
        Me.lbnIII_02_08_S.Enabled = False
        Me.lbnIII_02_08_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_08_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_08_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_08_S.Location = New System.Drawing.Point(134, 16)
        Me.lbnIII_02_08_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_08_S.MaxLength = 100
        Me.lbnIII_02_08_S.Name = "lbnIII_02_08_S"
        Me.lbnIII_02_08_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_08_S.TabIndex = 2
        '
        'txtIII_02_08_S
        '
        Me.txtIII_02_08_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_08_S.DefaultNumber = 0R
        Me.txtIII_02_08_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_08_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_S.Location = New System.Drawing.Point(49, 16)
        Me.txtIII_02_08_S.MandatoryErrorText = Nothing
        Me.txtIII_02_08_S.MaxLength = 100
        Me.txtIII_02_08_S.Name = "txtIII_02_08_S"
        Me.txtIII_02_08_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_08_S.TabIndex = 1
        '
        'txtIII_02_08_K
        '
        Me.txtIII_02_08_K.Decimals = 2
        Me.txtIII_02_08_K.DefaultNumber = 0R
        Me.txtIII_02_08_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_08_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_K.Location = New System.Drawing.Point(384, 16)
        Me.txtIII_02_08_K.MandatoryErrorText = Nothing
        Me.txtIII_02_08_K.MaxLength = 50
        Me.txtIII_02_08_K.Name = "txtIII_02_08_K"
        Me.txtIII_02_08_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_08_K.TabIndex = 4
        Me.txtIII_02_08_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_08_J
        '
        Me.txtIII_02_08_J.DefaultNumber = 0R
        Me.txtIII_02_08_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_08_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_08_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_08_J.Location = New System.Drawing.Point(346, 16)
        Me.txtIII_02_08_J.MandatoryErrorText = Nothing
        Me.txtIII_02_08_J.MaxLength = 2
        Me.txtIII_02_08_J.Name = "txtIII_02_08_J"
        Me.txtIII_02_08_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_08_J.TabIndex = 3
        Me.txtIII_02_08_J.Text = "kg"
        Me.txtIII_02_08_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TP3B
        '
        Me.TP3B.BackColor = System.Drawing.SystemColors.Control
        Me.TP3B.Controls.Add(Me.txtIII_02_25_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_25_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_25_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_25_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_25_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_25_A_K)
        Me.TP3B.Controls.Add(Me.Label168)
        Me.TP3B.Controls.Add(Me.lbnIII_02_25_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_25_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_25_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_25_J)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_A_K)
        Me.TP3B.Controls.Add(Me.Label167)
        Me.TP3B.Controls.Add(Me.lbnIII_02_24_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_24_J)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_A_K)
        Me.TP3B.Controls.Add(Me.Label166)
        Me.TP3B.Controls.Add(Me.lbnIII_02_23_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_23_J)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_A_K)
        Me.TP3B.Controls.Add(Me.Label165)
        Me.TP3B.Controls.Add(Me.lbnIII_02_22_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_22_J)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_A_K)
        Me.TP3B.Controls.Add(Me.Label164)
        Me.TP3B.Controls.Add(Me.lbnIII_02_21_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_21_J)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_A_K)
        Me.TP3B.Controls.Add(Me.Label158)
        Me.TP3B.Controls.Add(Me.lbnIII_02_20_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_20_J)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_A_K)
        Me.TP3B.Controls.Add(Me.Label159)
        Me.TP3B.Controls.Add(Me.lbnIII_02_19_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_19_J)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_A_K)
        Me.TP3B.Controls.Add(Me.Label160)
        Me.TP3B.Controls.Add(Me.lbnIII_02_18_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_18_J)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_C_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_C_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_B_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_B_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_A_P)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_A_K)
        Me.TP3B.Controls.Add(Me.Label161)
        Me.TP3B.Controls.Add(Me.lbnIII_02_17_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_S)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_K)
        Me.TP3B.Controls.Add(Me.txtIII_02_17_J)
        Me.TP3B.Location = New System.Drawing.Point(4, 22)
        Me.TP3B.Name = "TP3B"
        Me.TP3B.Padding = New System.Windows.Forms.Padding(3)
        Me.TP3B.Size = New System.Drawing.Size(734, 643)
        Me.TP3B.TabIndex = 9
        Me.TP3B.Text = "Obrazac IIIB"
        '
        'txtIII_02_25_C_P
        '
        Me.txtIII_02_25_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_25_C_P.DefaultNumber = 0R
        Me.txtIII_02_25_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_25_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_C_P.Location = New System.Drawing.Point(550, 583)
        Me.txtIII_02_25_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_25_C_P.MaxLength = 100
        Me.txtIII_02_25_C_P.Name = "txtIII_02_25_C_P"
        Me.txtIII_02_25_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_25_C_P.TabIndex = 90
        '
        'txtIII_02_25_C_K
        '
        Me.txtIII_02_25_C_K.Decimals = 2
        Me.txtIII_02_25_C_K.DefaultNumber = 0R
        Me.txtIII_02_25_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_25_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_C_K.Location = New System.Drawing.Point(466, 583)
        Me.txtIII_02_25_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_25_C_K.MaxLength = 50
        Me.txtIII_02_25_C_K.Name = "txtIII_02_25_C_K"
        Me.txtIII_02_25_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_25_C_K.TabIndex = 89
        Me.txtIII_02_25_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_25_B_P
        '
        Me.txtIII_02_25_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_25_B_P.DefaultNumber = 0R
        Me.txtIII_02_25_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_25_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_B_P.Location = New System.Drawing.Point(550, 563)
        Me.txtIII_02_25_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_25_B_P.MaxLength = 100
        Me.txtIII_02_25_B_P.Name = "txtIII_02_25_B_P"
        Me.txtIII_02_25_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_25_B_P.TabIndex = 88
        '
        'txtIII_02_25_B_K
        '
        Me.txtIII_02_25_B_K.Decimals = 2
        Me.txtIII_02_25_B_K.DefaultNumber = 0R
        Me.txtIII_02_25_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_25_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_B_K.Location = New System.Drawing.Point(466, 563)
        Me.txtIII_02_25_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_25_B_K.MaxLength = 50
        Me.txtIII_02_25_B_K.Name = "txtIII_02_25_B_K"
        Me.txtIII_02_25_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_25_B_K.TabIndex = 87
        Me.txtIII_02_25_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_25_A_P
        '
        Me.txtIII_02_25_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_25_A_P.DefaultNumber = 0R
        Me.txtIII_02_25_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_25_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_A_P.Location = New System.Drawing.Point(550, 543)
        Me.txtIII_02_25_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_25_A_P.MaxLength = 100
        Me.txtIII_02_25_A_P.Name = "txtIII_02_25_A_P"
        Me.txtIII_02_25_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_25_A_P.TabIndex = 86
        '
        'txtIII_02_25_A_K
        '
        Me.txtIII_02_25_A_K.Decimals = 2
        Me.txtIII_02_25_A_K.DefaultNumber = 0R
        Me.txtIII_02_25_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_25_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_A_K.Location = New System.Drawing.Point(466, 543)
        Me.txtIII_02_25_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_25_A_K.MaxLength = 50
        Me.txtIII_02_25_A_K.Name = "txtIII_02_25_A_K"
        Me.txtIII_02_25_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_25_A_K.TabIndex = 85
        Me.txtIII_02_25_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(16, 546)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(31, 13)
        Me.Label168.TabIndex = 470
        Me.Label168.Text = "2.25."
        '
        'lbnIII_02_25_S
        '
        Me.lbnIII_02_25_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_25_S.DefaultNumber = 0R
        Me.lbnIII_02_25_S.Enabled = False
        Me.lbnIII_02_25_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_25_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_25_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_25_S.Location = New System.Drawing.Point(132, 543)
        Me.lbnIII_02_25_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_25_S.MaxLength = 100
        Me.lbnIII_02_25_S.Name = "lbnIII_02_25_S"
        Me.lbnIII_02_25_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_25_S.TabIndex = 82
        '
        'txtIII_02_25_S
        '
        Me.txtIII_02_25_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_25_S.DefaultNumber = 0R
        Me.txtIII_02_25_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_25_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_S.Location = New System.Drawing.Point(47, 543)
        Me.txtIII_02_25_S.MandatoryErrorText = Nothing
        Me.txtIII_02_25_S.MaxLength = 100
        Me.txtIII_02_25_S.Name = "txtIII_02_25_S"
        Me.txtIII_02_25_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_25_S.TabIndex = 81
        '
        'txtIII_02_25_K
        '
        Me.txtIII_02_25_K.Decimals = 2
        Me.txtIII_02_25_K.DefaultNumber = 0R
        Me.txtIII_02_25_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_25_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_K.Location = New System.Drawing.Point(382, 543)
        Me.txtIII_02_25_K.MandatoryErrorText = Nothing
        Me.txtIII_02_25_K.MaxLength = 50
        Me.txtIII_02_25_K.Name = "txtIII_02_25_K"
        Me.txtIII_02_25_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_25_K.TabIndex = 84
        Me.txtIII_02_25_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_25_J
        '
        Me.txtIII_02_25_J.DefaultNumber = 0R
        Me.txtIII_02_25_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_25_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_25_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_25_J.Location = New System.Drawing.Point(344, 543)
        Me.txtIII_02_25_J.MandatoryErrorText = Nothing
        Me.txtIII_02_25_J.MaxLength = 2
        Me.txtIII_02_25_J.Name = "txtIII_02_25_J"
        Me.txtIII_02_25_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_25_J.TabIndex = 83
        Me.txtIII_02_25_J.Text = "kg"
        Me.txtIII_02_25_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_24_C_P
        '
        Me.txtIII_02_24_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_24_C_P.DefaultNumber = 0R
        Me.txtIII_02_24_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_24_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_C_P.Location = New System.Drawing.Point(550, 517)
        Me.txtIII_02_24_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_24_C_P.MaxLength = 100
        Me.txtIII_02_24_C_P.Name = "txtIII_02_24_C_P"
        Me.txtIII_02_24_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_24_C_P.TabIndex = 80
        '
        'txtIII_02_24_C_K
        '
        Me.txtIII_02_24_C_K.Decimals = 2
        Me.txtIII_02_24_C_K.DefaultNumber = 0R
        Me.txtIII_02_24_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_24_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_C_K.Location = New System.Drawing.Point(466, 517)
        Me.txtIII_02_24_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_24_C_K.MaxLength = 50
        Me.txtIII_02_24_C_K.Name = "txtIII_02_24_C_K"
        Me.txtIII_02_24_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_24_C_K.TabIndex = 79
        Me.txtIII_02_24_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_24_B_P
        '
        Me.txtIII_02_24_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_24_B_P.DefaultNumber = 0R
        Me.txtIII_02_24_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_24_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_B_P.Location = New System.Drawing.Point(550, 497)
        Me.txtIII_02_24_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_24_B_P.MaxLength = 100
        Me.txtIII_02_24_B_P.Name = "txtIII_02_24_B_P"
        Me.txtIII_02_24_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_24_B_P.TabIndex = 78
        '
        'txtIII_02_24_B_K
        '
        Me.txtIII_02_24_B_K.Decimals = 2
        Me.txtIII_02_24_B_K.DefaultNumber = 0R
        Me.txtIII_02_24_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_24_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_B_K.Location = New System.Drawing.Point(466, 497)
        Me.txtIII_02_24_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_24_B_K.MaxLength = 50
        Me.txtIII_02_24_B_K.Name = "txtIII_02_24_B_K"
        Me.txtIII_02_24_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_24_B_K.TabIndex = 77
        Me.txtIII_02_24_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_24_A_P
        '
        Me.txtIII_02_24_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_24_A_P.DefaultNumber = 0R
        Me.txtIII_02_24_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_24_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_A_P.Location = New System.Drawing.Point(550, 477)
        Me.txtIII_02_24_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_24_A_P.MaxLength = 100
        Me.txtIII_02_24_A_P.Name = "txtIII_02_24_A_P"
        Me.txtIII_02_24_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_24_A_P.TabIndex = 76
        '
        'txtIII_02_24_A_K
        '
        Me.txtIII_02_24_A_K.Decimals = 2
        Me.txtIII_02_24_A_K.DefaultNumber = 0R
        Me.txtIII_02_24_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_24_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_A_K.Location = New System.Drawing.Point(466, 477)
        Me.txtIII_02_24_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_24_A_K.MaxLength = 50
        Me.txtIII_02_24_A_K.Name = "txtIII_02_24_A_K"
        Me.txtIII_02_24_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_24_A_K.TabIndex = 75
        Me.txtIII_02_24_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(16, 480)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(31, 13)
        Me.Label167.TabIndex = 459
        Me.Label167.Text = "2.24."
        '
        'lbnIII_02_24_S
        '
        Me.lbnIII_02_24_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_24_S.DefaultNumber = 0R
        Me.lbnIII_02_24_S.Enabled = False
        Me.lbnIII_02_24_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_24_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_24_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_24_S.Location = New System.Drawing.Point(132, 477)
        Me.lbnIII_02_24_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_24_S.MaxLength = 100
        Me.lbnIII_02_24_S.Name = "lbnIII_02_24_S"
        Me.lbnIII_02_24_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_24_S.TabIndex = 72
        '
        'txtIII_02_24_S
        '
        Me.txtIII_02_24_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_24_S.DefaultNumber = 0R
        Me.txtIII_02_24_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_24_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_S.Location = New System.Drawing.Point(47, 477)
        Me.txtIII_02_24_S.MandatoryErrorText = Nothing
        Me.txtIII_02_24_S.MaxLength = 100
        Me.txtIII_02_24_S.Name = "txtIII_02_24_S"
        Me.txtIII_02_24_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_24_S.TabIndex = 71
        '
        'txtIII_02_24_K
        '
        Me.txtIII_02_24_K.Decimals = 2
        Me.txtIII_02_24_K.DefaultNumber = 0R
        Me.txtIII_02_24_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_24_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_K.Location = New System.Drawing.Point(382, 477)
        Me.txtIII_02_24_K.MandatoryErrorText = Nothing
        Me.txtIII_02_24_K.MaxLength = 50
        Me.txtIII_02_24_K.Name = "txtIII_02_24_K"
        Me.txtIII_02_24_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_24_K.TabIndex = 74
        Me.txtIII_02_24_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_24_J
        '
        Me.txtIII_02_24_J.DefaultNumber = 0R
        Me.txtIII_02_24_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_24_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_24_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_24_J.Location = New System.Drawing.Point(344, 477)
        Me.txtIII_02_24_J.MandatoryErrorText = Nothing
        Me.txtIII_02_24_J.MaxLength = 2
        Me.txtIII_02_24_J.Name = "txtIII_02_24_J"
        Me.txtIII_02_24_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_24_J.TabIndex = 73
        Me.txtIII_02_24_J.Text = "kg"
        Me.txtIII_02_24_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_23_C_P
        '
        Me.txtIII_02_23_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_23_C_P.DefaultNumber = 0R
        Me.txtIII_02_23_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_23_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_C_P.Location = New System.Drawing.Point(550, 453)
        Me.txtIII_02_23_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_23_C_P.MaxLength = 100
        Me.txtIII_02_23_C_P.Name = "txtIII_02_23_C_P"
        Me.txtIII_02_23_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_23_C_P.TabIndex = 70
        '
        'txtIII_02_23_C_K
        '
        Me.txtIII_02_23_C_K.Decimals = 2
        Me.txtIII_02_23_C_K.DefaultNumber = 0R
        Me.txtIII_02_23_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_23_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_C_K.Location = New System.Drawing.Point(466, 453)
        Me.txtIII_02_23_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_23_C_K.MaxLength = 50
        Me.txtIII_02_23_C_K.Name = "txtIII_02_23_C_K"
        Me.txtIII_02_23_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_23_C_K.TabIndex = 69
        Me.txtIII_02_23_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_23_B_P
        '
        Me.txtIII_02_23_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_23_B_P.DefaultNumber = 0R
        Me.txtIII_02_23_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_23_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_B_P.Location = New System.Drawing.Point(550, 433)
        Me.txtIII_02_23_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_23_B_P.MaxLength = 100
    End Sub

End Class
