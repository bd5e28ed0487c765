Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        '
        'txtIII_02_03_K
        '
        Me.txtIII_02_03_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_03_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_K.Location = New System.Drawing.Point(386, 302)
        Me.txtIII_02_03_K.MandatoryErrorText = Nothing
        Me.txtIII_02_03_K.MaxLength = 50
        Me.txtIII_02_03_K.Name = "txtIII_02_03_K"
        Me.txtIII_02_03_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_03_K.TabIndex = 29
        Me.txtIII_02_03_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_03_J
        '
        Me.txtIII_02_03_J.DefaultNumber = 0R
        Me.txtIII_02_03_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_03_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_J.Location = New System.Drawing.Point(348, 302)
        Me.txtIII_02_03_J.MandatoryErrorText = Nothing
        Me.txtIII_02_03_J.MaxLength = 2
        Me.txtIII_02_03_J.Name = "txtIII_02_03_J"
        Me.txtIII_02_03_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_03_J.TabIndex = 28
        Me.txtIII_02_03_J.Text = "kg"
        Me.txtIII_02_03_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbnIII_02_02_S
        '
        Me.lbnIII_02_02_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_02_S.DefaultNumber = 0R
        Me.lbnIII_02_02_S.Enabled = False
        Me.lbnIII_02_02_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_02_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_02_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_02_S.Location = New System.Drawing.Point(136, 236)
        Me.lbnIII_02_02_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_02_S.MaxLength = 100
        Me.lbnIII_02_02_S.Name = "lbnIII_02_02_S"
        Me.lbnIII_02_02_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_02_S.TabIndex = 17
        '
        'txtIII_02_02_S
        '
        Me.txtIII_02_02_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_02_S.DefaultNumber = 0R
        Me.txtIII_02_02_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_02_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_S.Location = New System.Drawing.Point(51, 236)
        Me.txtIII_02_02_S.MandatoryErrorText = Nothing
        Me.txtIII_02_02_S.MaxLength = 100
        Me.txtIII_02_02_S.Name = "txtIII_02_02_S"
        Me.txtIII_02_02_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_02_S.TabIndex = 16
        '
        'txtIII_02_02_K
        '
        Me.txtIII_02_02_K.Decimals = 2
        Me.txtIII_02_02_K.DefaultNumber = 0R
        Me.txtIII_02_02_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_02_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_K.Location = New System.Drawing.Point(386, 236)
        Me.txtIII_02_02_K.MandatoryErrorText = Nothing
        Me.txtIII_02_02_K.MaxLength = 50
        Me.txtIII_02_02_K.Name = "txtIII_02_02_K"
        Me.txtIII_02_02_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_02_K.TabIndex = 19
        Me.txtIII_02_02_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_02_J
        '
        Me.txtIII_02_02_J.DefaultNumber = 0R
        Me.txtIII_02_02_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_02_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_J.Location = New System.Drawing.Point(348, 236)
        Me.txtIII_02_02_J.MandatoryErrorText = Nothing
        Me.txtIII_02_02_J.MaxLength = 2
        Me.txtIII_02_02_J.Name = "txtIII_02_02_J"
        Me.txtIII_02_02_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_02_J.TabIndex = 18
        Me.txtIII_02_02_J.Text = "kg"
        Me.txtIII_02_02_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbnIII_02_01_S
        '
        Me.lbnIII_02_01_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_01_S.DefaultNumber = 0R
        Me.lbnIII_02_01_S.Enabled = False
        Me.lbnIII_02_01_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_01_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_01_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_01_S.Location = New System.Drawing.Point(136, 170)
        Me.lbnIII_02_01_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_01_S.MaxLength = 100
        Me.lbnIII_02_01_S.Name = "lbnIII_02_01_S"
        Me.lbnIII_02_01_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_01_S.TabIndex = 7
        '
        'txtIII_02_01_S
        '
        Me.txtIII_02_01_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_01_S.DefaultNumber = 0R
        Me.txtIII_02_01_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_01_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_S.Location = New System.Drawing.Point(51, 170)
        Me.txtIII_02_01_S.MandatoryErrorText = Nothing
        Me.txtIII_02_01_S.MaxLength = 100
        Me.txtIII_02_01_S.Name = "txtIII_02_01_S"
        Me.txtIII_02_01_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_01_S.TabIndex = 6
        '
        'txtIII_02_01_K
        '
        Me.txtIII_02_01_K.Decimals = 2
        Me.txtIII_02_01_K.DefaultNumber = 0R
        Me.txtIII_02_01_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_01_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_K.Location = New System.Drawing.Point(386, 170)
        Me.txtIII_02_01_K.MandatoryErrorText = Nothing
        Me.txtIII_02_01_K.MaxLength = 50
        Me.txtIII_02_01_K.Name = "txtIII_02_01_K"
        Me.txtIII_02_01_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_01_K.TabIndex = 9
        Me.txtIII_02_01_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_01_J
        '
        Me.txtIII_02_01_J.DefaultNumber = 0R
        Me.txtIII_02_01_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_01_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_J.Location = New System.Drawing.Point(348, 170)
        Me.txtIII_02_01_J.MandatoryErrorText = Nothing
        Me.txtIII_02_01_J.MaxLength = 2
        Me.txtIII_02_01_J.Name = "txtIII_02_01_J"
        Me.txtIII_02_01_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_01_J.TabIndex = 8
        Me.txtIII_02_01_J.Text = "kg"
        Me.txtIII_02_01_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_01_04
        '
        Me.txtIII_01_04.BackColor = System.Drawing.Color.White
        Me.txtIII_01_04.DefaultNumber = 0R
        Me.txtIII_01_04.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_01_04.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_01_04.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_01_04.Location = New System.Drawing.Point(410, 120)
        Me.txtIII_01_04.MandatoryErrorText = Nothing
        Me.txtIII_01_04.MaxLength = 100
        Me.txtIII_01_04.Name = "txtIII_01_04"
        Me.txtIII_01_04.Size = New System.Drawing.Size(302, 20)
        Me.txtIII_01_04.TabIndex = 5
        '
        'txtIII_01_03
        '
        Me.txtIII_01_03.BackColor = System.Drawing.Color.White
        Me.txtIII_01_03.DefaultNumber = 0R
        Me.txtIII_01_03.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_01_03.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_01_03.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_01_03.Location = New System.Drawing.Point(410, 94)
        Me.txtIII_01_03.MandatoryErrorText = Nothing
        Me.txtIII_01_03.MaxLength = 100
        Me.txtIII_01_03.Name = "txtIII_01_03"
        Me.txtIII_01_03.Size = New System.Drawing.Size(302, 20)
        Me.txtIII_01_03.TabIndex = 4
        '
        'txtIII_01_02
        '
        Me.txtIII_01_02.BackColor = System.Drawing.Color.White
        Me.txtIII_01_02.DefaultNumber = 0R
        Me.txtIII_01_02.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_01_02.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_01_02.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_01_02.Location = New System.Drawing.Point(410, 68)
        Me.txtIII_01_02.MandatoryErrorText = Nothing
        Me.txtIII_01_02.MaxLength = 100
        Me.txtIII_01_02.Name = "txtIII_01_02"
        Me.txtIII_01_02.Size = New System.Drawing.Size(302, 20)
        Me.txtIII_01_02.TabIndex = 3
        '
        'txtIII_01_01
        '
        Me.txtIII_01_01.BackColor = System.Drawing.Color.White
        Me.txtIII_01_01.DefaultNumber = 0R
        Me.txtIII_01_01.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_01_01.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_01_01.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_01_01.Location = New System.Drawing.Point(410, 42)
        Me.txtIII_01_01.MandatoryErrorText = Nothing
        Me.txtIII_01_01.MaxLength = 100
        Me.txtIII_01_01.Name = "txtIII_01_01"
        Me.txtIII_01_01.Size = New System.Drawing.Size(302, 20)
        Me.txtIII_01_01.TabIndex = 2
        '
        'txtIII_01_00
        '
        Me.txtIII_01_00.BackColor = System.Drawing.Color.White
        Me.txtIII_01_00.DefaultNumber = 0R
        Me.txtIII_01_00.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_01_00.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_01_00.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_01_00.Location = New System.Drawing.Point(410, 16)
        Me.txtIII_01_00.MandatoryErrorText = Nothing
        Me.txtIII_01_00.MaxLength = 100
        Me.txtIII_01_00.Name = "txtIII_01_00"
        Me.txtIII_01_00.Size = New System.Drawing.Size(302, 20)
        Me.txtIII_01_00.TabIndex = 1
        '
        'TP3A
        '
        Me.TP3A.BackColor = System.Drawing.SystemColors.Control
        Me.TP3A.Controls.Add(Me.txtIII_02_16_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_16_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_16_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_16_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_16_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_16_A_K)
        Me.TP3A.Controls.Add(Me.Label157)
        Me.TP3A.Controls.Add(Me.lbnIII_02_16_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_16_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_16_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_16_J)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_A_K)
        Me.TP3A.Controls.Add(Me.Label156)
        Me.TP3A.Controls.Add(Me.lbnIII_02_15_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_15_J)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_A_K)
        Me.TP3A.Controls.Add(Me.Label155)
        Me.TP3A.Controls.Add(Me.lbnIII_02_14_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_14_J)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_A_K)
        Me.TP3A.Controls.Add(Me.Label154)
        Me.TP3A.Controls.Add(Me.lbnIII_02_13_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_13_J)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_A_K)
        Me.TP3A.Controls.Add(Me.Label153)
        Me.TP3A.Controls.Add(Me.lbnIII_02_12_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_12_J)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_A_K)
        Me.TP3A.Controls.Add(Me.Label152)
        Me.TP3A.Controls.Add(Me.lbnIII_02_11_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_11_J)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_A_K)
        Me.TP3A.Controls.Add(Me.Label151)
        Me.TP3A.Controls.Add(Me.lbnIII_02_10_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_10_J)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_A_K)
        Me.TP3A.Controls.Add(Me.Label150)
        Me.TP3A.Controls.Add(Me.lbnIII_02_09_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_09_J)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_C_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_C_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_B_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_B_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_A_P)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_A_K)
        Me.TP3A.Controls.Add(Me.Label149)
        Me.TP3A.Controls.Add(Me.lbnIII_02_08_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_S)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_K)
        Me.TP3A.Controls.Add(Me.txtIII_02_08_J)
        Me.TP3A.Location = New System.Drawing.Point(4, 22)
        Me.TP3A.Name = "TP3A"
        Me.TP3A.Padding = New System.Windows.Forms.Padding(3)
        Me.TP3A.Size = New System.Drawing.Size(734, 643)
        Me.TP3A.TabIndex = 8
        Me.TP3A.Text = "Obrazac IIIA"
        '
        'txtIII_02_16_C_P
        '
        Me.txtIII_02_16_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_16_C_P.DefaultNumber = 0R
        Me.txtIII_02_16_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_16_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_C_P.Location = New System.Drawing.Point(552, 581)
        Me.txtIII_02_16_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_16_C_P.MaxLength = 100
        Me.txtIII_02_16_C_P.Name = "txtIII_02_16_C_P"
        Me.txtIII_02_16_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_16_C_P.TabIndex = 90
        '
        'txtIII_02_16_C_K
        '
        Me.txtIII_02_16_C_K.Decimals = 2
        Me.txtIII_02_16_C_K.DefaultNumber = 0R
        Me.txtIII_02_16_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_16_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_C_K.Location = New System.Drawing.Point(468, 581)
        Me.txtIII_02_16_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_16_C_K.MaxLength = 50
        Me.txtIII_02_16_C_K.Name = "txtIII_02_16_C_K"
        Me.txtIII_02_16_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_16_C_K.TabIndex = 89
        Me.txtIII_02_16_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_16_B_P
        '
        Me.txtIII_02_16_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_16_B_P.DefaultNumber = 0R
        Me.txtIII_02_16_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_16_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_B_P.Location = New System.Drawing.Point(552, 561)
        Me.txtIII_02_16_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_16_B_P.MaxLength = 100
        Me.txtIII_02_16_B_P.Name = "txtIII_02_16_B_P"
        Me.txtIII_02_16_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_16_B_P.TabIndex = 88
        '
        'txtIII_02_16_B_K
        '
        Me.txtIII_02_16_B_K.Decimals = 2
        Me.txtIII_02_16_B_K.DefaultNumber = 0R
        Me.txtIII_02_16_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_16_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_B_K.Location = New System.Drawing.Point(468, 561)
        Me.txtIII_02_16_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_16_B_K.MaxLength = 50
        Me.txtIII_02_16_B_K.Name = "txtIII_02_16_B_K"
        Me.txtIII_02_16_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_16_B_K.TabIndex = 87
        Me.txtIII_02_16_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_16_A_P
        '
        Me.txtIII_02_16_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_16_A_P.DefaultNumber = 0R
        Me.txtIII_02_16_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_16_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_A_P.Location = New System.Drawing.Point(552, 541)
        Me.txtIII_02_16_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_16_A_P.MaxLength = 100
        Me.txtIII_02_16_A_P.Name = "txtIII_02_16_A_P"
        Me.txtIII_02_16_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_16_A_P.TabIndex = 86
        '
        'txtIII_02_16_A_K
        '
        Me.txtIII_02_16_A_K.Decimals = 2
        Me.txtIII_02_16_A_K.DefaultNumber = 0R
        Me.txtIII_02_16_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_16_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_A_K.Location = New System.Drawing.Point(468, 541)
        Me.txtIII_02_16_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_16_A_K.MaxLength = 50
        Me.txtIII_02_16_A_K.Name = "txtIII_02_16_A_K"
        Me.txtIII_02_16_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_16_A_K.TabIndex = 85
        Me.txtIII_02_16_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(18, 544)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(31, 13)
        Me.Label157.TabIndex = 371
        Me.Label157.Text = "2.16."
        '
        'lbnIII_02_16_S
        '
        Me.lbnIII_02_16_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_16_S.DefaultNumber = 0R
        Me.lbnIII_02_16_S.Enabled = False
        Me.lbnIII_02_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_16_S.Location = New System.Drawing.Point(134, 541)
        Me.lbnIII_02_16_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_16_S.MaxLength = 100
        Me.lbnIII_02_16_S.Name = "lbnIII_02_16_S"
        Me.lbnIII_02_16_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_16_S.TabIndex = 82
        '
        'txtIII_02_16_S
        '
        Me.txtIII_02_16_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_16_S.DefaultNumber = 0R
        Me.txtIII_02_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_S.Location = New System.Drawing.Point(49, 541)
        Me.txtIII_02_16_S.MandatoryErrorText = Nothing
        Me.txtIII_02_16_S.MaxLength = 100
        Me.txtIII_02_16_S.Name = "txtIII_02_16_S"
        Me.txtIII_02_16_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_16_S.TabIndex = 81
        '
        'txtIII_02_16_K
        '
        Me.txtIII_02_16_K.Decimals = 2
        Me.txtIII_02_16_K.DefaultNumber = 0R
        Me.txtIII_02_16_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_16_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_K.Location = New System.Drawing.Point(384, 541)
        Me.txtIII_02_16_K.MandatoryErrorText = Nothing
        Me.txtIII_02_16_K.MaxLength = 50
        Me.txtIII_02_16_K.Name = "txtIII_02_16_K"
        Me.txtIII_02_16_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_16_K.TabIndex = 84
        Me.txtIII_02_16_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_16_J
        '
        Me.txtIII_02_16_J.DefaultNumber = 0R
        Me.txtIII_02_16_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_16_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_16_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_16_J.Location = New System.Drawing.Point(346, 541)
        Me.txtIII_02_16_J.MandatoryErrorText = Nothing
        Me.txtIII_02_16_J.MaxLength = 2
        Me.txtIII_02_16_J.Name = "txtIII_02_16_J"
        Me.txtIII_02_16_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_16_J.TabIndex = 83
        Me.txtIII_02_16_J.Text = "kg"
        Me.txtIII_02_16_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_15_C_P
        '
        Me.txtIII_02_15_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_15_C_P.DefaultNumber = 0R
        Me.txtIII_02_15_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_15_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_C_P.Location = New System.Drawing.Point(552, 516)
        Me.txtIII_02_15_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_15_C_P.MaxLength = 100
        Me.txtIII_02_15_C_P.Name = "txtIII_02_15_C_P"
        Me.txtIII_02_15_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_15_C_P.TabIndex = 80
        '
        'txtIII_02_15_C_K
        '
        Me.txtIII_02_15_C_K.Decimals = 2
        Me.txtIII_02_15_C_K.DefaultNumber = 0R
        Me.txtIII_02_15_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_15_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_C_K.Location = New System.Drawing.Point(468, 516)
        Me.txtIII_02_15_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_15_C_K.MaxLength = 50
        Me.txtIII_02_15_C_K.Name = "txtIII_02_15_C_K"
        Me.txtIII_02_15_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_15_C_K.TabIndex = 79
        Me.txtIII_02_15_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_15_B_P
        '
        Me.txtIII_02_15_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_15_B_P.DefaultNumber = 0R
        Me.txtIII_02_15_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_15_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_B_P.Location = New System.Drawing.Point(552, 496)
        Me.txtIII_02_15_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_15_B_P.MaxLength = 100
        Me.txtIII_02_15_B_P.Name = "txtIII_02_15_B_P"
        Me.txtIII_02_15_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_15_B_P.TabIndex = 78
        '
        'txtIII_02_15_B_K
        '
        Me.txtIII_02_15_B_K.Decimals = 2
        Me.txtIII_02_15_B_K.DefaultNumber = 0R
        Me.txtIII_02_15_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_15_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_B_K.Location = New System.Drawing.Point(468, 496)
        Me.txtIII_02_15_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_15_B_K.MaxLength = 50
        Me.txtIII_02_15_B_K.Name = "txtIII_02_15_B_K"
        Me.txtIII_02_15_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_15_B_K.TabIndex = 77
        Me.txtIII_02_15_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_15_A_P
        '
        Me.txtIII_02_15_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_15_A_P.DefaultNumber = 0R
        Me.txtIII_02_15_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_15_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_A_P.Location = New System.Drawing.Point(552, 476)
        Me.txtIII_02_15_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_15_A_P.MaxLength = 100
        Me.txtIII_02_15_A_P.Name = "txtIII_02_15_A_P"
        Me.txtIII_02_15_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_15_A_P.TabIndex = 76
        '
        'txtIII_02_15_A_K
        '
        Me.txtIII_02_15_A_K.Decimals = 2
        Me.txtIII_02_15_A_K.DefaultNumber = 0R
        Me.txtIII_02_15_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_15_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_A_K.Location = New System.Drawing.Point(468, 476)
        Me.txtIII_02_15_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_15_A_K.MaxLength = 50
        Me.txtIII_02_15_A_K.Name = "txtIII_02_15_A_K"
        Me.txtIII_02_15_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_15_A_K.TabIndex = 75
        Me.txtIII_02_15_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(18, 479)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(31, 13)
        Me.Label156.TabIndex = 360
        Me.Label156.Text = "2.15."
        '
        'lbnIII_02_15_S
        '
        Me.lbnIII_02_15_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_15_S.DefaultNumber = 0R
        Me.lbnIII_02_15_S.Enabled = False
        Me.lbnIII_02_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_15_S.Location = New System.Drawing.Point(134, 476)
        Me.lbnIII_02_15_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_15_S.MaxLength = 100
        Me.lbnIII_02_15_S.Name = "lbnIII_02_15_S"
        Me.lbnIII_02_15_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_15_S.TabIndex = 72
        '
        'txtIII_02_15_S
        '
        Me.txtIII_02_15_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_15_S.DefaultNumber = 0R
        Me.txtIII_02_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_S.Location = New System.Drawing.Point(49, 476)
        Me.txtIII_02_15_S.MandatoryErrorText = Nothing
        Me.txtIII_02_15_S.MaxLength = 100
        Me.txtIII_02_15_S.Name = "txtIII_02_15_S"
        Me.txtIII_02_15_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_15_S.TabIndex = 71
        '
        'txtIII_02_15_K
        '
        Me.txtIII_02_15_K.Decimals = 2
        Me.txtIII_02_15_K.DefaultNumber = 0R
        Me.txtIII_02_15_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_15_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_K.Location = New System.Drawing.Point(384, 476)
        Me.txtIII_02_15_K.MandatoryErrorText = Nothing
        Me.txtIII_02_15_K.MaxLength = 50
        Me.txtIII_02_15_K.Name = "txtIII_02_15_K"
        Me.txtIII_02_15_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_15_K.TabIndex = 74
        Me.txtIII_02_15_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_15_J
        '
        Me.txtIII_02_15_J.DefaultNumber = 0R
        Me.txtIII_02_15_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_15_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_15_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_15_J.Location = New System.Drawing.Point(346, 476)
        Me.txtIII_02_15_J.MandatoryErrorText = Nothing
        Me.txtIII_02_15_J.MaxLength = 2
        Me.txtIII_02_15_J.Name = "txtIII_02_15_J"
        Me.txtIII_02_15_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_15_J.TabIndex = 73
        Me.txtIII_02_15_J.Text = "kg"
        Me.txtIII_02_15_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_14_C_P
        '
        Me.txtIII_02_14_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_14_C_P.DefaultNumber = 0R
        Me.txtIII_02_14_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_14_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_C_P.Location = New System.Drawing.Point(552, 451)
        Me.txtIII_02_14_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_14_C_P.MaxLength = 100
        Me.txtIII_02_14_C_P.Name = "txtIII_02_14_C_P"
        Me.txtIII_02_14_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_14_C_P.TabIndex = 70
        '
        'txtIII_02_14_C_K
        '
        Me.txtIII_02_14_C_K.Decimals = 2
        Me.txtIII_02_14_C_K.DefaultNumber = 0R
        Me.txtIII_02_14_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_14_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_C_K.Location = New System.Drawing.Point(468, 451)
        Me.txtIII_02_14_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_14_C_K.MaxLength = 50
        Me.txtIII_02_14_C_K.Name = "txtIII_02_14_C_K"
        Me.txtIII_02_14_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_14_C_K.TabIndex = 69
        Me.txtIII_02_14_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_14_B_P
        '
        Me.txtIII_02_14_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_14_B_P.DefaultNumber = 0R
        Me.txtIII_02_14_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_14_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_B_P.Location = New System.Drawing.Point(552, 431)
        Me.txtIII_02_14_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_14_B_P.MaxLength = 100
        Me.txtIII_02_14_B_P.Name = "txtIII_02_14_B_P"
        Me.txtIII_02_14_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_14_B_P.TabIndex = 68
        '
        'txtIII_02_14_B_K
        '
        Me.txtIII_02_14_B_K.Decimals = 2
        Me.txtIII_02_14_B_K.DefaultNumber = 0R
        Me.txtIII_02_14_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_14_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_B_K.Location = New System.Drawing.Point(468, 431)
        Me.txtIII_02_14_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_14_B_K.MaxLength = 50
        Me.txtIII_02_14_B_K.Name = "txtIII_02_14_B_K"
        Me.txtIII_02_14_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_14_B_K.TabIndex = 67
        Me.txtIII_02_14_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_14_A_P
        '
        Me.txtIII_02_14_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_14_A_P.DefaultNumber = 0R
        Me.txtIII_02_14_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_14_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_A_P.Location = New System.Drawing.Point(552, 411)
        Me.txtIII_02_14_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_14_A_P.MaxLength = 100
        Me.txtIII_02_14_A_P.Name = "txtIII_02_14_A_P"
        Me.txtIII_02_14_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_14_A_P.TabIndex = 66
        '
        'txtIII_02_14_A_K
        '
        Me.txtIII_02_14_A_K.Decimals = 2
        Me.txtIII_02_14_A_K.DefaultNumber = 0R
        Me.txtIII_02_14_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_14_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_A_K.Location = New System.Drawing.Point(468, 411)
        Me.txtIII_02_14_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_14_A_K.MaxLength = 50
        Me.txtIII_02_14_A_K.Name = "txtIII_02_14_A_K"
        Me.txtIII_02_14_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_14_A_K.TabIndex = 65
        Me.txtIII_02_14_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(18, 414)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(31, 13)
        Me.Label155.TabIndex = 349
        Me.Label155.Text = "2.14."
        '
        'lbnIII_02_14_S
        '
        Me.lbnIII_02_14_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_14_S.DefaultNumber = 0R
        Me.lbnIII_02_14_S.Enabled = False
        Me.lbnIII_02_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_14_S.Location = New System.Drawing.Point(134, 411)
        Me.lbnIII_02_14_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_14_S.MaxLength = 100
        Me.lbnIII_02_14_S.Name = "lbnIII_02_14_S"
        Me.lbnIII_02_14_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_14_S.TabIndex = 62
        '
        'txtIII_02_14_S
        '
        Me.txtIII_02_14_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_14_S.DefaultNumber = 0R
        Me.txtIII_02_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_S.Location = New System.Drawing.Point(49, 411)
        Me.txtIII_02_14_S.MandatoryErrorText = Nothing
        Me.txtIII_02_14_S.MaxLength = 100
        Me.txtIII_02_14_S.Name = "txtIII_02_14_S"
        Me.txtIII_02_14_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_14_S.TabIndex = 61
        '
        'txtIII_02_14_K
        '
        Me.txtIII_02_14_K.Decimals = 2
        Me.txtIII_02_14_K.DefaultNumber = 0R
        Me.txtIII_02_14_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_14_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_K.Location = New System.Drawing.Point(384, 411)
        Me.txtIII_02_14_K.MandatoryErrorText = Nothing
        Me.txtIII_02_14_K.MaxLength = 50
        Me.txtIII_02_14_K.Name = "txtIII_02_14_K"
        Me.txtIII_02_14_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_14_K.TabIndex = 64
        Me.txtIII_02_14_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_14_J
        '
        Me.txtIII_02_14_J.DefaultNumber = 0R
        Me.txtIII_02_14_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_14_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_14_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_14_J.Location = New System.Drawing.Point(346, 411)
        Me.txtIII_02_14_J.MandatoryErrorText = Nothing
        Me.txtIII_02_14_J.MaxLength = 2
        Me.txtIII_02_14_J.Name = "txtIII_02_14_J"
        Me.txtIII_02_14_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_14_J.TabIndex = 63
        Me.txtIII_02_14_J.Text = "kg"
        Me.txtIII_02_14_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_13_C_P
        '
        Me.txtIII_02_13_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_13_C_P.DefaultNumber = 0R
        Me.txtIII_02_13_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_13_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_C_P.Location = New System.Drawing.Point(552, 386)
        Me.txtIII_02_13_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_13_C_P.MaxLength = 100
        Me.txtIII_02_13_C_P.Name = "txtIII_02_13_C_P"
        Me.txtIII_02_13_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_13_C_P.TabIndex = 60
        '
        'txtIII_02_13_C_K
        '
        Me.txtIII_02_13_C_K.Decimals = 2
        Me.txtIII_02_13_C_K.DefaultNumber = 0R
        Me.txtIII_02_13_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_13_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_C_K.Location = New System.Drawing.Point(468, 386)
        Me.txtIII_02_13_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_13_C_K.MaxLength = 50
        Me.txtIII_02_13_C_K.Name = "txtIII_02_13_C_K"
        Me.txtIII_02_13_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_13_C_K.TabIndex = 59
        Me.txtIII_02_13_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_13_B_P
        '
        Me.txtIII_02_13_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_13_B_P.DefaultNumber = 0R
        Me.txtIII_02_13_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_13_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_B_P.Location = New System.Drawing.Point(552, 366)
        Me.txtIII_02_13_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_13_B_P.MaxLength = 100
        Me.txtIII_02_13_B_P.Name = "txtIII_02_13_B_P"
        Me.txtIII_02_13_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_13_B_P.TabIndex = 58
        '
        'txtIII_02_13_B_K
        '
        Me.txtIII_02_13_B_K.Decimals = 2
        Me.txtIII_02_13_B_K.DefaultNumber = 0R
        Me.txtIII_02_13_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_13_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_B_K.Location = New System.Drawing.Point(468, 366)
        Me.txtIII_02_13_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_13_B_K.MaxLength = 50
        Me.txtIII_02_13_B_K.Name = "txtIII_02_13_B_K"
        Me.txtIII_02_13_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_13_B_K.TabIndex = 57
        Me.txtIII_02_13_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_13_A_P
        '
        Me.txtIII_02_13_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_13_A_P.DefaultNumber = 0R
        Me.txtIII_02_13_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_13_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_A_P.Location = New System.Drawing.Point(552, 346)
        Me.txtIII_02_13_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_13_A_P.MaxLength = 100
        Me.txtIII_02_13_A_P.Name = "txtIII_02_13_A_P"
        Me.txtIII_02_13_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_13_A_P.TabIndex = 56
        '
        'txtIII_02_13_A_K
        '
        Me.txtIII_02_13_A_K.Decimals = 2
        Me.txtIII_02_13_A_K.DefaultNumber = 0R
        Me.txtIII_02_13_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_13_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_A_K.Location = New System.Drawing.Point(468, 346)
        Me.txtIII_02_13_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_13_A_K.MaxLength = 50
        Me.txtIII_02_13_A_K.Name = "txtIII_02_13_A_K"
        Me.txtIII_02_13_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_13_A_K.TabIndex = 55
        Me.txtIII_02_13_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(18, 349)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(31, 13)
        Me.Label154.TabIndex = 338
        Me.Label154.Text = "2.13."
        '
        'lbnIII_02_13_S
        '
        Me.lbnIII_02_13_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_13_S.DefaultNumber = 0R
        Me.lbnIII_02_13_S.Enabled = False
        Me.lbnIII_02_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_13_S.Location = New System.Drawing.Point(134, 346)
        Me.lbnIII_02_13_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_13_S.MaxLength = 100
        Me.lbnIII_02_13_S.Name = "lbnIII_02_13_S"
        Me.lbnIII_02_13_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_13_S.TabIndex = 52
        '
        'txtIII_02_13_S
        '
        Me.txtIII_02_13_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_13_S.DefaultNumber = 0R
        Me.txtIII_02_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_S.Location = New System.Drawing.Point(49, 346)
        Me.txtIII_02_13_S.MandatoryErrorText = Nothing
        Me.txtIII_02_13_S.MaxLength = 100
        Me.txtIII_02_13_S.Name = "txtIII_02_13_S"
        Me.txtIII_02_13_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_13_S.TabIndex = 51
        '
        'txtIII_02_13_K
        '
        Me.txtIII_02_13_K.Decimals = 2
        Me.txtIII_02_13_K.DefaultNumber = 0R
        Me.txtIII_02_13_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_13_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_K.Location = New System.Drawing.Point(384, 346)
        Me.txtIII_02_13_K.MandatoryErrorText = Nothing
        Me.txtIII_02_13_K.MaxLength = 50
        Me.txtIII_02_13_K.Name = "txtIII_02_13_K"
        Me.txtIII_02_13_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_13_K.TabIndex = 54
        Me.txtIII_02_13_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_13_J
        '
        Me.txtIII_02_13_J.DefaultNumber = 0R
        Me.txtIII_02_13_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_13_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_13_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_13_J.Location = New System.Drawing.Point(346, 346)
        Me.txtIII_02_13_J.MandatoryErrorText = Nothing
        Me.txtIII_02_13_J.MaxLength = 2
        Me.txtIII_02_13_J.Name = "txtIII_02_13_J"
        Me.txtIII_02_13_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_13_J.TabIndex = 53
        Me.txtIII_02_13_J.Text = "kg"
        Me.txtIII_02_13_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIII_02_12_C_P
        '
        Me.txtIII_02_12_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_12_C_P.DefaultNumber = 0R
        Me.txtIII_02_12_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_12_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_12_C_P.Location = New System.Drawing.Point(552, 320)
        Me.txtIII_02_12_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_12_C_P.MaxLength = 100
        Me.txtIII_02_12_C_P.Name = "txtIII_02_12_C_P"
        Me.txtIII_02_12_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_12_C_P.TabIndex = 50
        '
        'txtIII_02_12_C_K
        '
        Me.txtIII_02_12_C_K.Decimals = 2
        Me.txtIII_02_12_C_K.DefaultNumber = 0R
        Me.txtIII_02_12_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_12_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_12_C_K.Location = New System.Drawing.Point(468, 320)
        Me.txtIII_02_12_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_12_C_K.MaxLength = 50
        Me.txtIII_02_12_C_K.Name = "txtIII_02_12_C_K"
        Me.txtIII_02_12_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_12_C_K.TabIndex = 49
        Me.txtIII_02_12_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_12_B_P
        '
        Me.txtIII_02_12_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_12_B_P.DefaultNumber = 0R
        Me.txtIII_02_12_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_12_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_12_B_P.Location = New System.Drawing.Point(552, 300)
        Me.txtIII_02_12_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_12_B_P.MaxLength = 100
        Me.txtIII_02_12_B_P.Name = "txtIII_02_12_B_P"
        Me.txtIII_02_12_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_12_B_P.TabIndex = 48
        '
        'txtIII_02_12_B_K
        '
        Me.txtIII_02_12_B_K.Decimals = 2
        Me.txtIII_02_12_B_K.DefaultNumber = 0R
        Me.txtIII_02_12_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_12_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_12_B_K.Location = New System.Drawing.Point(468, 300)
        Me.txtIII_02_12_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_12_B_K.MaxLength = 50
        Me.txtIII_02_12_B_K.Name = "txtIII_02_12_B_K"
        Me.txtIII_02_12_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_12_B_K.TabIndex = 47
        Me.txtIII_02_12_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_12_A_P
        '
        Me.txtIII_02_12_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_12_A_P.DefaultNumber = 0R
        Me.txtIII_02_12_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_12_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_12_A_P.Location = New System.Drawing.Point(552, 280)
        Me.txtIII_02_12_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_12_A_P.MaxLength = 100
        Me.txtIII_02_12_A_P.Name = "txtIII_02_12_A_P"
        Me.txtIII_02_12_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_12_A_P.TabIndex = 46
        '
        'txtIII_02_12_A_K
        '
        Me.txtIII_02_12_A_K.Decimals = 2
        Me.txtIII_02_12_A_K.DefaultNumber = 0R
        Me.txtIII_02_12_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_12_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_12_A_K.Location = New System.Drawing.Point(468, 280)
        Me.txtIII_02_12_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_12_A_K.MaxLength = 50
        Me.txtIII_02_12_A_K.Name = "txtIII_02_12_A_K"
        Me.txtIII_02_12_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_12_A_K.TabIndex = 45
        Me.txtIII_02_12_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(18, 283)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(31, 13)
        Me.Label153.TabIndex = 327
        Me.Label153.Text = "2.12."
        '
        'lbnIII_02_12_S
        '
        Me.lbnIII_02_12_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_12_S.DefaultNumber = 0R
        Me.lbnIII_02_12_S.Enabled = False
        Me.lbnIII_02_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_12_S.Location = New System.Drawing.Point(134, 280)
        Me.lbnIII_02_12_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_12_S.MaxLength = 100
        Me.lbnIII_02_12_S.Name = "lbnIII_02_12_S"
        Me.lbnIII_02_12_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_12_S.TabIndex = 42
        '
        'txtIII_02_12_S
        '
        Me.txtIII_02_12_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_12_S.DefaultNumber = 0R
        Me.txtIII_02_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_12_S.Location = New System.Drawing.Point(49, 280)
        Me.txtIII_02_12_S.MandatoryErrorText = Nothing
        Me.txtIII_02_12_S.MaxLength = 100
        Me.txtIII_02_12_S.Name = "txtIII_02_12_S"
        Me.txtIII_02_12_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_12_S.TabIndex = 41
        '
        'txtIII_02_12_K
        '
        Me.txtIII_02_12_K.Decimals = 2
        Me.txtIII_02_12_K.DefaultNumber = 0R
        Me.txtIII_02_12_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_12_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_12_K.Location = New System.Drawing.Point(384, 280)
        Me.txtIII_02_12_K.MandatoryErrorText = Nothing
        Me.txtIII_02_12_K.MaxLength = 50
        Me.txtIII_02_12_K.Name = "txtIII_02_12_K"
        Me.txtIII_02_12_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_12_K.TabIndex = 44
        Me.txtIII_02_12_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_12_J
        '
        Me.txtIII_02_12_J.DefaultNumber = 0R
        Me.txtIII_02_12_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_12_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_12_J.LeaveFocusColor = System.Drawing.Color.White
    End Sub

End Class
