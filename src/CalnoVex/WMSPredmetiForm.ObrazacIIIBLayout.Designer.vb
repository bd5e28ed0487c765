Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.txtIII_02_23_B_P.Name = "txtIII_02_23_B_P"
        Me.txtIII_02_23_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_23_B_P.TabIndex = 68
        '
        'txtIII_02_23_B_K
        '
        Me.txtIII_02_23_B_K.Decimals = 2
        Me.txtIII_02_23_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_23_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_23_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_B_K.Location = New System.Drawing.Point(466, 433)
        Me.txtIII_02_23_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_23_B_K.MaxLength = 50
        Me.txtIII_02_23_B_K.Name = "txtIII_02_23_B_K"
        Me.txtIII_02_23_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_23_B_K.TabIndex = 67
        Me.txtIII_02_23_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_23_A_P
        '
        Me.txtIII_02_23_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_23_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_23_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_23_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_A_P.Location = New System.Drawing.Point(550, 413)
        Me.txtIII_02_23_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_23_A_P.MaxLength = 100
        Me.txtIII_02_23_A_P.Name = "txtIII_02_23_A_P"
        Me.txtIII_02_23_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_23_A_P.TabIndex = 66
        '
        'txtIII_02_23_A_K
        '
        Me.txtIII_02_23_A_K.Decimals = 2
        Me.txtIII_02_23_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_23_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_23_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_A_K.Location = New System.Drawing.Point(466, 413)
        Me.txtIII_02_23_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_23_A_K.MaxLength = 50
        Me.txtIII_02_23_A_K.Name = "txtIII_02_23_A_K"
        Me.txtIII_02_23_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_23_A_K.TabIndex = 65
        Me.txtIII_02_23_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(16, 416)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(31, 13)
        Me.Label166.TabIndex = 448
        Me.Label166.Text = "2.23."
        '
        'lbnIII_02_23_S
        '
        Me.lbnIII_02_23_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_23_S.DefaultNumber = 0.0R
        Me.lbnIII_02_23_S.Enabled = False
        Me.lbnIII_02_23_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_23_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_23_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_23_S.Location = New System.Drawing.Point(132, 413)
        Me.lbnIII_02_23_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_23_S.MaxLength = 100
        Me.lbnIII_02_23_S.Name = "lbnIII_02_23_S"
        Me.lbnIII_02_23_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_23_S.TabIndex = 62
        '
        'txtIII_02_23_S
        '
        Me.txtIII_02_23_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_23_S.DefaultNumber = 0.0R
        Me.txtIII_02_23_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_23_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_S.Location = New System.Drawing.Point(47, 413)
        Me.txtIII_02_23_S.MandatoryErrorText = Nothing
        Me.txtIII_02_23_S.MaxLength = 100
        Me.txtIII_02_23_S.Name = "txtIII_02_23_S"
        Me.txtIII_02_23_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_23_S.TabIndex = 61
        '
        'txtIII_02_23_K
        '
        Me.txtIII_02_23_K.Decimals = 2
        Me.txtIII_02_23_K.DefaultNumber = 0.0R
        Me.txtIII_02_23_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_23_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_K.Location = New System.Drawing.Point(382, 413)
        Me.txtIII_02_23_K.MandatoryErrorText = Nothing
        Me.txtIII_02_23_K.MaxLength = 50
        Me.txtIII_02_23_K.Name = "txtIII_02_23_K"
        Me.txtIII_02_23_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_23_K.TabIndex = 64
        Me.txtIII_02_23_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_23_J
        '
        Me.txtIII_02_23_J.DefaultNumber = 0.0R
        Me.txtIII_02_23_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_23_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_23_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_23_J.Location = New System.Drawing.Point(344, 413)
        Me.txtIII_02_23_J.MandatoryErrorText = Nothing
        Me.txtIII_02_23_J.MaxLength = 2
        Me.txtIII_02_23_J.Name = "txtIII_02_23_J"
        Me.txtIII_02_23_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_23_J.TabIndex = 63
        Me.txtIII_02_23_J.Text = "kg"
        Me.txtIII_02_23_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_22_C_P
        '
        Me.txtIII_02_22_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_22_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_22_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_22_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_C_P.Location = New System.Drawing.Point(550, 387)
        Me.txtIII_02_22_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_22_C_P.MaxLength = 100
        Me.txtIII_02_22_C_P.Name = "txtIII_02_22_C_P"
        Me.txtIII_02_22_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_22_C_P.TabIndex = 60
        '
        'txtIII_02_22_C_K
        '
        Me.txtIII_02_22_C_K.Decimals = 2
        Me.txtIII_02_22_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_22_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_22_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_C_K.Location = New System.Drawing.Point(466, 387)
        Me.txtIII_02_22_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_22_C_K.MaxLength = 50
        Me.txtIII_02_22_C_K.Name = "txtIII_02_22_C_K"
        Me.txtIII_02_22_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_22_C_K.TabIndex = 59
        Me.txtIII_02_22_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_22_B_P
        '
        Me.txtIII_02_22_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_22_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_22_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_22_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_B_P.Location = New System.Drawing.Point(550, 367)
        Me.txtIII_02_22_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_22_B_P.MaxLength = 100
        Me.txtIII_02_22_B_P.Name = "txtIII_02_22_B_P"
        Me.txtIII_02_22_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_22_B_P.TabIndex = 58
        '
        'txtIII_02_22_B_K
        '
        Me.txtIII_02_22_B_K.Decimals = 2
        Me.txtIII_02_22_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_22_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_22_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_B_K.Location = New System.Drawing.Point(466, 367)
        Me.txtIII_02_22_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_22_B_K.MaxLength = 50
        Me.txtIII_02_22_B_K.Name = "txtIII_02_22_B_K"
        Me.txtIII_02_22_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_22_B_K.TabIndex = 57
        Me.txtIII_02_22_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_22_A_P
        '
        Me.txtIII_02_22_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_22_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_22_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_22_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_A_P.Location = New System.Drawing.Point(550, 347)
        Me.txtIII_02_22_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_22_A_P.MaxLength = 100
        Me.txtIII_02_22_A_P.Name = "txtIII_02_22_A_P"
        Me.txtIII_02_22_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_22_A_P.TabIndex = 56
        '
        'txtIII_02_22_A_K
        '
        Me.txtIII_02_22_A_K.Decimals = 2
        Me.txtIII_02_22_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_22_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_22_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_A_K.Location = New System.Drawing.Point(466, 347)
        Me.txtIII_02_22_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_22_A_K.MaxLength = 50
        Me.txtIII_02_22_A_K.Name = "txtIII_02_22_A_K"
        Me.txtIII_02_22_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_22_A_K.TabIndex = 55
        Me.txtIII_02_22_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(16, 350)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(31, 13)
        Me.Label165.TabIndex = 437
        Me.Label165.Text = "2.22."
        '
        'lbnIII_02_22_S
        '
        Me.lbnIII_02_22_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_22_S.DefaultNumber = 0.0R
        Me.lbnIII_02_22_S.Enabled = False
        Me.lbnIII_02_22_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_22_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_22_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_22_S.Location = New System.Drawing.Point(132, 347)
        Me.lbnIII_02_22_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_22_S.MaxLength = 100
        Me.lbnIII_02_22_S.Name = "lbnIII_02_22_S"
        Me.lbnIII_02_22_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_22_S.TabIndex = 52
        '
        'txtIII_02_22_S
        '
        Me.txtIII_02_22_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_22_S.DefaultNumber = 0.0R
        Me.txtIII_02_22_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_22_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_S.Location = New System.Drawing.Point(47, 347)
        Me.txtIII_02_22_S.MandatoryErrorText = Nothing
        Me.txtIII_02_22_S.MaxLength = 100
        Me.txtIII_02_22_S.Name = "txtIII_02_22_S"
        Me.txtIII_02_22_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_22_S.TabIndex = 51
        '
        'txtIII_02_22_K
        '
        Me.txtIII_02_22_K.Decimals = 2
        Me.txtIII_02_22_K.DefaultNumber = 0.0R
        Me.txtIII_02_22_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_22_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_K.Location = New System.Drawing.Point(382, 347)
        Me.txtIII_02_22_K.MandatoryErrorText = Nothing
        Me.txtIII_02_22_K.MaxLength = 50
        Me.txtIII_02_22_K.Name = "txtIII_02_22_K"
        Me.txtIII_02_22_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_22_K.TabIndex = 54
        Me.txtIII_02_22_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_22_J
        '
        Me.txtIII_02_22_J.DefaultNumber = 0.0R
        Me.txtIII_02_22_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_22_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_22_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_22_J.Location = New System.Drawing.Point(344, 347)
        Me.txtIII_02_22_J.MandatoryErrorText = Nothing
        Me.txtIII_02_22_J.MaxLength = 2
        Me.txtIII_02_22_J.Name = "txtIII_02_22_J"
        Me.txtIII_02_22_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_22_J.TabIndex = 53
        Me.txtIII_02_22_J.Text = "kg"
        Me.txtIII_02_22_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_21_C_P
        '
        Me.txtIII_02_21_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_21_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_21_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_21_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_C_P.Location = New System.Drawing.Point(550, 321)
        Me.txtIII_02_21_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_21_C_P.MaxLength = 100
        Me.txtIII_02_21_C_P.Name = "txtIII_02_21_C_P"
        Me.txtIII_02_21_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_21_C_P.TabIndex = 50
        '
        'txtIII_02_21_C_K
        '
        Me.txtIII_02_21_C_K.Decimals = 2
        Me.txtIII_02_21_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_21_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_21_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_C_K.Location = New System.Drawing.Point(466, 321)
        Me.txtIII_02_21_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_21_C_K.MaxLength = 50
        Me.txtIII_02_21_C_K.Name = "txtIII_02_21_C_K"
        Me.txtIII_02_21_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_21_C_K.TabIndex = 49
        Me.txtIII_02_21_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_21_B_P
        '
        Me.txtIII_02_21_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_21_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_21_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_21_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_B_P.Location = New System.Drawing.Point(550, 301)
        Me.txtIII_02_21_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_21_B_P.MaxLength = 100
        Me.txtIII_02_21_B_P.Name = "txtIII_02_21_B_P"
        Me.txtIII_02_21_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_21_B_P.TabIndex = 48
        '
        'txtIII_02_21_B_K
        '
        Me.txtIII_02_21_B_K.Decimals = 2
        Me.txtIII_02_21_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_21_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_21_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_B_K.Location = New System.Drawing.Point(466, 301)
        Me.txtIII_02_21_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_21_B_K.MaxLength = 50
        Me.txtIII_02_21_B_K.Name = "txtIII_02_21_B_K"
        Me.txtIII_02_21_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_21_B_K.TabIndex = 47
        Me.txtIII_02_21_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_21_A_P
        '
        Me.txtIII_02_21_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_21_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_21_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_21_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_A_P.Location = New System.Drawing.Point(550, 281)
        Me.txtIII_02_21_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_21_A_P.MaxLength = 100
        Me.txtIII_02_21_A_P.Name = "txtIII_02_21_A_P"
        Me.txtIII_02_21_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_21_A_P.TabIndex = 46
        '
        'txtIII_02_21_A_K
        '
        Me.txtIII_02_21_A_K.Decimals = 2
        Me.txtIII_02_21_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_21_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_21_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_A_K.Location = New System.Drawing.Point(466, 281)
        Me.txtIII_02_21_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_21_A_K.MaxLength = 50
        Me.txtIII_02_21_A_K.Name = "txtIII_02_21_A_K"
        Me.txtIII_02_21_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_21_A_K.TabIndex = 45
        Me.txtIII_02_21_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(16, 284)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(31, 13)
        Me.Label164.TabIndex = 426
        Me.Label164.Text = "2.21."
        '
        'lbnIII_02_21_S
        '
        Me.lbnIII_02_21_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_21_S.DefaultNumber = 0.0R
        Me.lbnIII_02_21_S.Enabled = False
        Me.lbnIII_02_21_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_21_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_21_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_21_S.Location = New System.Drawing.Point(132, 281)
        Me.lbnIII_02_21_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_21_S.MaxLength = 100
        Me.lbnIII_02_21_S.Name = "lbnIII_02_21_S"
        Me.lbnIII_02_21_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_21_S.TabIndex = 42
        '
        'txtIII_02_21_S
        '
        Me.txtIII_02_21_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_21_S.DefaultNumber = 0.0R
        Me.txtIII_02_21_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_21_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_S.Location = New System.Drawing.Point(47, 281)
        Me.txtIII_02_21_S.MandatoryErrorText = Nothing
        Me.txtIII_02_21_S.MaxLength = 100
        Me.txtIII_02_21_S.Name = "txtIII_02_21_S"
        Me.txtIII_02_21_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_21_S.TabIndex = 41
        '
        'txtIII_02_21_K
        '
        Me.txtIII_02_21_K.Decimals = 2
        Me.txtIII_02_21_K.DefaultNumber = 0.0R
        Me.txtIII_02_21_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_21_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_K.Location = New System.Drawing.Point(382, 281)
        Me.txtIII_02_21_K.MandatoryErrorText = Nothing
        Me.txtIII_02_21_K.MaxLength = 50
        Me.txtIII_02_21_K.Name = "txtIII_02_21_K"
        Me.txtIII_02_21_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_21_K.TabIndex = 44
        Me.txtIII_02_21_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_21_J
        '
        Me.txtIII_02_21_J.DefaultNumber = 0.0R
        Me.txtIII_02_21_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_21_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_21_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_21_J.Location = New System.Drawing.Point(344, 281)
        Me.txtIII_02_21_J.MandatoryErrorText = Nothing
        Me.txtIII_02_21_J.MaxLength = 2
        Me.txtIII_02_21_J.Name = "txtIII_02_21_J"
        Me.txtIII_02_21_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_21_J.TabIndex = 43
        Me.txtIII_02_21_J.Text = "kg"
        Me.txtIII_02_21_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_20_C_P
        '
        Me.txtIII_02_20_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_20_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_20_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_20_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_C_P.Location = New System.Drawing.Point(550, 255)
        Me.txtIII_02_20_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_20_C_P.MaxLength = 100
        Me.txtIII_02_20_C_P.Name = "txtIII_02_20_C_P"
        Me.txtIII_02_20_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_20_C_P.TabIndex = 40
        '
        'txtIII_02_20_C_K
        '
        Me.txtIII_02_20_C_K.Decimals = 2
        Me.txtIII_02_20_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_20_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_20_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_C_K.Location = New System.Drawing.Point(466, 255)
        Me.txtIII_02_20_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_20_C_K.MaxLength = 50
        Me.txtIII_02_20_C_K.Name = "txtIII_02_20_C_K"
        Me.txtIII_02_20_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_20_C_K.TabIndex = 39
        Me.txtIII_02_20_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_20_B_P
        '
        Me.txtIII_02_20_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_20_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_20_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_20_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_B_P.Location = New System.Drawing.Point(550, 235)
        Me.txtIII_02_20_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_20_B_P.MaxLength = 100
        Me.txtIII_02_20_B_P.Name = "txtIII_02_20_B_P"
        Me.txtIII_02_20_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_20_B_P.TabIndex = 38
        '
        'txtIII_02_20_B_K
        '
        Me.txtIII_02_20_B_K.Decimals = 2
        Me.txtIII_02_20_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_20_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_20_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_B_K.Location = New System.Drawing.Point(466, 235)
        Me.txtIII_02_20_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_20_B_K.MaxLength = 50
        Me.txtIII_02_20_B_K.Name = "txtIII_02_20_B_K"
        Me.txtIII_02_20_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_20_B_K.TabIndex = 37
        Me.txtIII_02_20_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_20_A_P
        '
        Me.txtIII_02_20_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_20_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_20_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_20_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_A_P.Location = New System.Drawing.Point(550, 215)
        Me.txtIII_02_20_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_20_A_P.MaxLength = 100
        Me.txtIII_02_20_A_P.Name = "txtIII_02_20_A_P"
        Me.txtIII_02_20_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_20_A_P.TabIndex = 36
        '
        'txtIII_02_20_A_K
        '
        Me.txtIII_02_20_A_K.Decimals = 2
        Me.txtIII_02_20_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_20_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_20_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_A_K.Location = New System.Drawing.Point(466, 215)
        Me.txtIII_02_20_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_20_A_K.MaxLength = 50
        Me.txtIII_02_20_A_K.Name = "txtIII_02_20_A_K"
        Me.txtIII_02_20_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_20_A_K.TabIndex = 35
        Me.txtIII_02_20_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(16, 218)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(31, 13)
        Me.Label158.TabIndex = 415
        Me.Label158.Text = "2.20."
        '
        'lbnIII_02_20_S
        '
        Me.lbnIII_02_20_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_20_S.DefaultNumber = 0.0R
        Me.lbnIII_02_20_S.Enabled = False
        Me.lbnIII_02_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_20_S.Location = New System.Drawing.Point(132, 215)
        Me.lbnIII_02_20_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_20_S.MaxLength = 100
        Me.lbnIII_02_20_S.Name = "lbnIII_02_20_S"
        Me.lbnIII_02_20_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_20_S.TabIndex = 32
        '
        'txtIII_02_20_S
        '
        Me.txtIII_02_20_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_20_S.DefaultNumber = 0.0R
        Me.txtIII_02_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_S.Location = New System.Drawing.Point(47, 215)
        Me.txtIII_02_20_S.MandatoryErrorText = Nothing
        Me.txtIII_02_20_S.MaxLength = 100
        Me.txtIII_02_20_S.Name = "txtIII_02_20_S"
        Me.txtIII_02_20_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_20_S.TabIndex = 31
        '
        'txtIII_02_20_K
        '
        Me.txtIII_02_20_K.Decimals = 2
        Me.txtIII_02_20_K.DefaultNumber = 0.0R
        Me.txtIII_02_20_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_20_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_K.Location = New System.Drawing.Point(382, 215)
        Me.txtIII_02_20_K.MandatoryErrorText = Nothing
        Me.txtIII_02_20_K.MaxLength = 50
        Me.txtIII_02_20_K.Name = "txtIII_02_20_K"
        Me.txtIII_02_20_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_20_K.TabIndex = 34
        Me.txtIII_02_20_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_20_J
        '
        Me.txtIII_02_20_J.DefaultNumber = 0.0R
        Me.txtIII_02_20_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_20_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_20_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_20_J.Location = New System.Drawing.Point(344, 215)
        Me.txtIII_02_20_J.MandatoryErrorText = Nothing
        Me.txtIII_02_20_J.MaxLength = 2
        Me.txtIII_02_20_J.Name = "txtIII_02_20_J"
        Me.txtIII_02_20_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_20_J.TabIndex = 33
        Me.txtIII_02_20_J.Text = "kg"
        Me.txtIII_02_20_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_19_C_P
        '
        Me.txtIII_02_19_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_19_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_19_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_19_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_C_P.Location = New System.Drawing.Point(550, 190)
        Me.txtIII_02_19_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_19_C_P.MaxLength = 100
        Me.txtIII_02_19_C_P.Name = "txtIII_02_19_C_P"
        Me.txtIII_02_19_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_19_C_P.TabIndex = 30
        '
        'txtIII_02_19_C_K
        '
        Me.txtIII_02_19_C_K.Decimals = 2
        Me.txtIII_02_19_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_19_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_19_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_C_K.Location = New System.Drawing.Point(466, 190)
        Me.txtIII_02_19_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_19_C_K.MaxLength = 50
        Me.txtIII_02_19_C_K.Name = "txtIII_02_19_C_K"
        Me.txtIII_02_19_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_19_C_K.TabIndex = 29
        Me.txtIII_02_19_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_19_B_P
        '
        Me.txtIII_02_19_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_19_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_19_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_19_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_B_P.Location = New System.Drawing.Point(550, 170)
        Me.txtIII_02_19_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_19_B_P.MaxLength = 100
        Me.txtIII_02_19_B_P.Name = "txtIII_02_19_B_P"
        Me.txtIII_02_19_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_19_B_P.TabIndex = 28
        '
        'txtIII_02_19_B_K
        '
        Me.txtIII_02_19_B_K.Decimals = 2
        Me.txtIII_02_19_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_19_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_19_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_B_K.Location = New System.Drawing.Point(466, 170)
        Me.txtIII_02_19_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_19_B_K.MaxLength = 50
        Me.txtIII_02_19_B_K.Name = "txtIII_02_19_B_K"
        Me.txtIII_02_19_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_19_B_K.TabIndex = 27
        Me.txtIII_02_19_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_19_A_P
        '
        Me.txtIII_02_19_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_19_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_19_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_19_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_A_P.Location = New System.Drawing.Point(550, 150)
        Me.txtIII_02_19_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_19_A_P.MaxLength = 100
        Me.txtIII_02_19_A_P.Name = "txtIII_02_19_A_P"
        Me.txtIII_02_19_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_19_A_P.TabIndex = 26
        '
        'txtIII_02_19_A_K
        '
        Me.txtIII_02_19_A_K.Decimals = 2
        Me.txtIII_02_19_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_19_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_19_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_A_K.Location = New System.Drawing.Point(466, 150)
        Me.txtIII_02_19_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_19_A_K.MaxLength = 50
        Me.txtIII_02_19_A_K.Name = "txtIII_02_19_A_K"
        Me.txtIII_02_19_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_19_A_K.TabIndex = 25
        Me.txtIII_02_19_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(16, 153)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(31, 13)
        Me.Label159.TabIndex = 414
        Me.Label159.Text = "2.19."
        '
        'lbnIII_02_19_S
        '
        Me.lbnIII_02_19_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_19_S.DefaultNumber = 0.0R
        Me.lbnIII_02_19_S.Enabled = False
        Me.lbnIII_02_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_19_S.Location = New System.Drawing.Point(132, 150)
        Me.lbnIII_02_19_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_19_S.MaxLength = 100
        Me.lbnIII_02_19_S.Name = "lbnIII_02_19_S"
        Me.lbnIII_02_19_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_19_S.TabIndex = 22
        '
        'txtIII_02_19_S
        '
        Me.txtIII_02_19_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_19_S.DefaultNumber = 0.0R
        Me.txtIII_02_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_S.Location = New System.Drawing.Point(47, 150)
        Me.txtIII_02_19_S.MandatoryErrorText = Nothing
        Me.txtIII_02_19_S.MaxLength = 100
        Me.txtIII_02_19_S.Name = "txtIII_02_19_S"
        Me.txtIII_02_19_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_19_S.TabIndex = 21
        '
        'txtIII_02_19_K
        '
        Me.txtIII_02_19_K.Decimals = 2
        Me.txtIII_02_19_K.DefaultNumber = 0.0R
        Me.txtIII_02_19_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_19_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_K.Location = New System.Drawing.Point(382, 150)
        Me.txtIII_02_19_K.MandatoryErrorText = Nothing
        Me.txtIII_02_19_K.MaxLength = 50
        Me.txtIII_02_19_K.Name = "txtIII_02_19_K"
        Me.txtIII_02_19_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_19_K.TabIndex = 24
        Me.txtIII_02_19_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_19_J
        '
        Me.txtIII_02_19_J.DefaultNumber = 0.0R
        Me.txtIII_02_19_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_19_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_19_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_19_J.Location = New System.Drawing.Point(344, 150)
        Me.txtIII_02_19_J.MandatoryErrorText = Nothing
        Me.txtIII_02_19_J.MaxLength = 2
        Me.txtIII_02_19_J.Name = "txtIII_02_19_J"
        Me.txtIII_02_19_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_19_J.TabIndex = 23
        Me.txtIII_02_19_J.Text = "kg"
        Me.txtIII_02_19_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_18_C_P
        '
        Me.txtIII_02_18_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_18_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_18_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_18_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_C_P.Location = New System.Drawing.Point(550, 125)
        Me.txtIII_02_18_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_18_C_P.MaxLength = 100
        Me.txtIII_02_18_C_P.Name = "txtIII_02_18_C_P"
        Me.txtIII_02_18_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_18_C_P.TabIndex = 20
        '
        'txtIII_02_18_C_K
        '
        Me.txtIII_02_18_C_K.Decimals = 2
        Me.txtIII_02_18_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_18_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_18_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_C_K.Location = New System.Drawing.Point(466, 125)
        Me.txtIII_02_18_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_18_C_K.MaxLength = 50
        Me.txtIII_02_18_C_K.Name = "txtIII_02_18_C_K"
        Me.txtIII_02_18_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_18_C_K.TabIndex = 19
        Me.txtIII_02_18_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_18_B_P
        '
        Me.txtIII_02_18_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_18_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_18_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_18_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_B_P.Location = New System.Drawing.Point(550, 105)
        Me.txtIII_02_18_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_18_B_P.MaxLength = 100
        Me.txtIII_02_18_B_P.Name = "txtIII_02_18_B_P"
        Me.txtIII_02_18_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_18_B_P.TabIndex = 18
        '
        'txtIII_02_18_B_K
        '
        Me.txtIII_02_18_B_K.Decimals = 2
        Me.txtIII_02_18_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_18_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_18_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_B_K.Location = New System.Drawing.Point(466, 105)
        Me.txtIII_02_18_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_18_B_K.MaxLength = 50
        Me.txtIII_02_18_B_K.Name = "txtIII_02_18_B_K"
        Me.txtIII_02_18_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_18_B_K.TabIndex = 17
        Me.txtIII_02_18_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_18_A_P
        '
        Me.txtIII_02_18_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_18_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_18_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_18_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_A_P.Location = New System.Drawing.Point(550, 85)
        Me.txtIII_02_18_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_18_A_P.MaxLength = 100
        Me.txtIII_02_18_A_P.Name = "txtIII_02_18_A_P"
        Me.txtIII_02_18_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_18_A_P.TabIndex = 16
        '
        'txtIII_02_18_A_K
        '
        Me.txtIII_02_18_A_K.Decimals = 2
        Me.txtIII_02_18_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_18_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_18_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_A_K.Location = New System.Drawing.Point(466, 85)
        Me.txtIII_02_18_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_18_A_K.MaxLength = 50
        Me.txtIII_02_18_A_K.Name = "txtIII_02_18_A_K"
        Me.txtIII_02_18_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_18_A_K.TabIndex = 15
        Me.txtIII_02_18_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(16, 88)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(31, 13)
        Me.Label160.TabIndex = 413
        Me.Label160.Text = "2.18."
        '
        'lbnIII_02_18_S
        '
        Me.lbnIII_02_18_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_18_S.DefaultNumber = 0.0R
        Me.lbnIII_02_18_S.Enabled = False
        Me.lbnIII_02_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_18_S.Location = New System.Drawing.Point(132, 85)
        Me.lbnIII_02_18_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_18_S.MaxLength = 100
        Me.lbnIII_02_18_S.Name = "lbnIII_02_18_S"
        Me.lbnIII_02_18_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_18_S.TabIndex = 12
        '
        'txtIII_02_18_S
        '
        Me.txtIII_02_18_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_18_S.DefaultNumber = 0.0R
        Me.txtIII_02_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_S.Location = New System.Drawing.Point(47, 85)
        Me.txtIII_02_18_S.MandatoryErrorText = Nothing
        Me.txtIII_02_18_S.MaxLength = 100
        Me.txtIII_02_18_S.Name = "txtIII_02_18_S"
        Me.txtIII_02_18_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_18_S.TabIndex = 11
        '
        'txtIII_02_18_K
        '
        Me.txtIII_02_18_K.Decimals = 2
        Me.txtIII_02_18_K.DefaultNumber = 0.0R
        Me.txtIII_02_18_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_18_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_K.Location = New System.Drawing.Point(382, 85)
        Me.txtIII_02_18_K.MandatoryErrorText = Nothing
        Me.txtIII_02_18_K.MaxLength = 50
        Me.txtIII_02_18_K.Name = "txtIII_02_18_K"
        Me.txtIII_02_18_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_18_K.TabIndex = 14
        Me.txtIII_02_18_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_18_J
        '
        Me.txtIII_02_18_J.DefaultNumber = 0.0R
        Me.txtIII_02_18_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_18_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_18_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_18_J.Location = New System.Drawing.Point(344, 85)
        Me.txtIII_02_18_J.MandatoryErrorText = Nothing
        Me.txtIII_02_18_J.MaxLength = 2
        Me.txtIII_02_18_J.Name = "txtIII_02_18_J"
        Me.txtIII_02_18_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_18_J.TabIndex = 13
        Me.txtIII_02_18_J.Text = "kg"
        Me.txtIII_02_18_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_17_C_P
        '
        Me.txtIII_02_17_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_17_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_17_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_17_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_C_P.Location = New System.Drawing.Point(550, 60)
        Me.txtIII_02_17_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_17_C_P.MaxLength = 100
        Me.txtIII_02_17_C_P.Name = "txtIII_02_17_C_P"
        Me.txtIII_02_17_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_17_C_P.TabIndex = 10
        '
        'txtIII_02_17_C_K
        '
        Me.txtIII_02_17_C_K.Decimals = 2
        Me.txtIII_02_17_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_17_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_17_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_C_K.Location = New System.Drawing.Point(466, 60)
        Me.txtIII_02_17_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_17_C_K.MaxLength = 50
        Me.txtIII_02_17_C_K.Name = "txtIII_02_17_C_K"
        Me.txtIII_02_17_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_17_C_K.TabIndex = 9
        Me.txtIII_02_17_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_17_B_P
        '
        Me.txtIII_02_17_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_17_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_17_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_17_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_B_P.Location = New System.Drawing.Point(550, 40)
        Me.txtIII_02_17_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_17_B_P.MaxLength = 100
        Me.txtIII_02_17_B_P.Name = "txtIII_02_17_B_P"
        Me.txtIII_02_17_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_17_B_P.TabIndex = 8
        '
        'txtIII_02_17_B_K
        '
        Me.txtIII_02_17_B_K.Decimals = 2
        Me.txtIII_02_17_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_17_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_17_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_B_K.Location = New System.Drawing.Point(466, 40)
        Me.txtIII_02_17_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_17_B_K.MaxLength = 50
        Me.txtIII_02_17_B_K.Name = "txtIII_02_17_B_K"
        Me.txtIII_02_17_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_17_B_K.TabIndex = 7
        Me.txtIII_02_17_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_17_A_P
        '
        Me.txtIII_02_17_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_17_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_17_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_17_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_A_P.Location = New System.Drawing.Point(550, 20)
        Me.txtIII_02_17_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_17_A_P.MaxLength = 100
        Me.txtIII_02_17_A_P.Name = "txtIII_02_17_A_P"
        Me.txtIII_02_17_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_17_A_P.TabIndex = 6
        '
        'txtIII_02_17_A_K
        '
        Me.txtIII_02_17_A_K.Decimals = 2
        Me.txtIII_02_17_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_17_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_17_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_A_K.Location = New System.Drawing.Point(466, 20)
        Me.txtIII_02_17_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_17_A_K.MaxLength = 50
        Me.txtIII_02_17_A_K.Name = "txtIII_02_17_A_K"
        Me.txtIII_02_17_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_17_A_K.TabIndex = 5
        Me.txtIII_02_17_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(16, 23)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(31, 13)
        Me.Label161.TabIndex = 412
        Me.Label161.Text = "2.17."
        '
        'lbnIII_02_17_S
        '
        Me.lbnIII_02_17_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_17_S.DefaultNumber = 0.0R
        Me.lbnIII_02_17_S.Enabled = False
        Me.lbnIII_02_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_17_S.Location = New System.Drawing.Point(132, 20)
        Me.lbnIII_02_17_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_17_S.MaxLength = 100
        Me.lbnIII_02_17_S.Name = "lbnIII_02_17_S"
        Me.lbnIII_02_17_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_17_S.TabIndex = 2
        '
        'txtIII_02_17_S
        '
        Me.txtIII_02_17_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_17_S.DefaultNumber = 0.0R
        Me.txtIII_02_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_S.Location = New System.Drawing.Point(47, 20)
        Me.txtIII_02_17_S.MandatoryErrorText = Nothing
        Me.txtIII_02_17_S.MaxLength = 100
        Me.txtIII_02_17_S.Name = "txtIII_02_17_S"
        Me.txtIII_02_17_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_17_S.TabIndex = 1
        '
        'txtIII_02_17_K
        '
        Me.txtIII_02_17_K.Decimals = 2
        Me.txtIII_02_17_K.DefaultNumber = 0.0R
        Me.txtIII_02_17_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_17_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_K.Location = New System.Drawing.Point(382, 20)
        Me.txtIII_02_17_K.MandatoryErrorText = Nothing
        Me.txtIII_02_17_K.MaxLength = 50
        Me.txtIII_02_17_K.Name = "txtIII_02_17_K"
        Me.txtIII_02_17_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_17_K.TabIndex = 4
        Me.txtIII_02_17_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_17_J
        '
        Me.txtIII_02_17_J.DefaultNumber = 0.0R
        Me.txtIII_02_17_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_17_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_17_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_17_J.Location = New System.Drawing.Point(344, 20)
        Me.txtIII_02_17_J.MandatoryErrorText = Nothing
        Me.txtIII_02_17_J.MaxLength = 2
        Me.txtIII_02_17_J.Name = "txtIII_02_17_J"
        Me.txtIII_02_17_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_17_J.TabIndex = 3
        Me.txtIII_02_17_J.Text = "kg"
        Me.txtIII_02_17_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboGodinaFilter
        '
        Me.cboGodinaFilter.DropDownHeight = 200
        Me.cboGodinaFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodinaFilter.DropDownWidth = 200
        Me.cboGodinaFilter.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGodinaFilter.FormattingEnabled = True
        Me.cboGodinaFilter.IntegralHeight = False
        Me.cboGodinaFilter.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGodinaFilter.Location = New System.Drawing.Point(12, 12)
        Me.cboGodinaFilter.MaxDropDownItems = 17
        Me.cboGodinaFilter.Name = "cboGodinaFilter"
        Me.cboGodinaFilter.Size = New System.Drawing.Size(104, 21)
        Me.cboGodinaFilter.TabIndex = 216
        '
        'WMSPredmetiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 693)
        Me.Controls.Add(PNL)
        Me.Controls.Add(txtFilter)
        Me.Controls.Add(cboGodinaFilter)
        Me.Controls.Add(PictureBox1)
        Me.Controls.Add(cmdExit)
        Me.Controls.Add(cmdDelete)
        Me.Controls.Add(cmdModify)
        Me.Controls.Add(cmdNew)
        Me.Controls.Add(LV)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WMSPredmetiForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WMS - Upravljanje Otpadom"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PNL.ResumeLayout(False)
        Me.TP0.ResumeLayout(False)
        Me.TP0.PerformLayout()
        Me.TP1.ResumeLayout(False)
        Me.TP1.PerformLayout()
        Me.TP1A.ResumeLayout(False)
        Me.TP1A.PerformLayout()
        Me.TP1B.ResumeLayout(False)
        Me.TP1B.PerformLayout()
        Me.TP1C.ResumeLayout(False)
        Me.TP1C.PerformLayout()
        Me.TP1D.ResumeLayout(False)
        Me.TP1D.PerformLayout()
        Me.TP2.ResumeLayout(False)
        Me.TP2.PerformLayout()
        Me.TP3.ResumeLayout(False)
        Me.TP3.PerformLayout()
        Me.TP3A.ResumeLayout(False)
        Me.TP3A.PerformLayout()
        Me.TP3B.ResumeLayout(False)
        Me.TP3B.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
