Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.TP3.Controls.Add(Me.txtIII_02_04_C_K)
        Me.TP3.Controls.Add(Me.txtIII_02_04_B_P)
        Me.TP3.Controls.Add(Me.txtIII_02_04_B_K)
        Me.TP3.Controls.Add(Me.txtIII_02_04_A_P)
        Me.TP3.Controls.Add(Me.txtIII_02_04_A_K)
        Me.TP3.Controls.Add(Me.txtIII_02_03_C_P)
        Me.TP3.Controls.Add(Me.txtIII_02_03_C_K)
        Me.TP3.Controls.Add(Me.txtIII_02_03_B_P)
        Me.TP3.Controls.Add(Me.txtIII_02_03_B_K)
        Me.TP3.Controls.Add(Me.txtIII_02_03_A_P)
        Me.TP3.Controls.Add(Me.txtIII_02_03_A_K)
        Me.TP3.Controls.Add(Me.txtIII_02_02_C_P)
        Me.TP3.Controls.Add(Me.txtIII_02_02_C_K)
        Me.TP3.Controls.Add(Me.txtIII_02_02_B_P)
        Me.TP3.Controls.Add(Me.txtIII_02_02_B_K)
        Me.TP3.Controls.Add(Me.txtIII_02_02_A_P)
        Me.TP3.Controls.Add(Me.txtIII_02_02_A_K)
        Me.TP3.Controls.Add(Me.txtIII_02_01_C_P)
        Me.TP3.Controls.Add(Me.txtIII_02_01_C_K)
        Me.TP3.Controls.Add(Me.txtIII_02_01_B_P)
        Me.TP3.Controls.Add(Me.txtIII_02_01_B_K)
        Me.TP3.Controls.Add(Me.Label38)
        Me.TP3.Controls.Add(Me.Label37)
        Me.TP3.Controls.Add(Me.Label36)
        Me.TP3.Controls.Add(Me.Label32)
        Me.TP3.Controls.Add(Me.Label31)
        Me.TP3.Controls.Add(Me.Label30)
        Me.TP3.Controls.Add(Me.Label29)
        Me.TP3.Controls.Add(Me.Label28)
        Me.TP3.Controls.Add(Me.Label27)
        Me.TP3.Controls.Add(Me.Label26)
        Me.TP3.Controls.Add(Me.Label23)
        Me.TP3.Controls.Add(Me.Label24)
        Me.TP3.Controls.Add(Me.Label25)
        Me.TP3.Controls.Add(Me.Label22)
        Me.TP3.Controls.Add(Me.Label21)
        Me.TP3.Controls.Add(Me.Label20)
        Me.TP3.Controls.Add(Me.Label19)
        Me.TP3.Controls.Add(Me.Label18)
        Me.TP3.Controls.Add(Me.txtIII_02_01_A_P)
        Me.TP3.Controls.Add(Me.txtIII_02_01_A_K)
        Me.TP3.Controls.Add(Me.lbnIII_02_07_S)
        Me.TP3.Controls.Add(Me.txtIII_02_07_S)
        Me.TP3.Controls.Add(Me.txtIII_02_07_K)
        Me.TP3.Controls.Add(Me.txtIII_02_07_J)
        Me.TP3.Controls.Add(Me.lbnIII_02_06_S)
        Me.TP3.Controls.Add(Me.txtIII_02_06_S)
        Me.TP3.Controls.Add(Me.txtIII_02_06_K)
        Me.TP3.Controls.Add(Me.txtIII_02_06_J)
        Me.TP3.Controls.Add(Me.lbnIII_02_05_S)
        Me.TP3.Controls.Add(Me.txtIII_02_05_S)
        Me.TP3.Controls.Add(Me.txtIII_02_05_K)
        Me.TP3.Controls.Add(Me.txtIII_02_05_J)
        Me.TP3.Controls.Add(Me.lbnIII_02_04_S)
        Me.TP3.Controls.Add(Me.txtIII_02_04_S)
        Me.TP3.Controls.Add(Me.txtIII_02_04_K)
        Me.TP3.Controls.Add(Me.txtIII_02_04_J)
        Me.TP3.Controls.Add(Me.lbnIII_02_03_S)
        Me.TP3.Controls.Add(Me.txtIII_02_03_S)
        Me.TP3.Controls.Add(Me.txtIII_02_03_K)
        Me.TP3.Controls.Add(Me.txtIII_02_03_J)
        Me.TP3.Controls.Add(Me.lbnIII_02_02_S)
        Me.TP3.Controls.Add(Me.txtIII_02_02_S)
        Me.TP3.Controls.Add(Me.txtIII_02_02_K)
        Me.TP3.Controls.Add(Me.txtIII_02_02_J)
        Me.TP3.Controls.Add(Me.lbnIII_02_01_S)
        Me.TP3.Controls.Add(Me.txtIII_02_01_S)
        Me.TP3.Controls.Add(Me.txtIII_02_01_K)
        Me.TP3.Controls.Add(Me.txtIII_02_01_J)
        Me.TP3.Controls.Add(Me.txtIII_01_04)
        Me.TP3.Controls.Add(Me.txtIII_01_03)
        Me.TP3.Controls.Add(Me.txtIII_01_02)
        Me.TP3.Controls.Add(Me.txtIII_01_01)
        Me.TP3.Controls.Add(Me.txtIII_01_00)
        Me.TP3.Location = New System.Drawing.Point(4, 22)
        Me.TP3.Name = "TP3"
        Me.TP3.Padding = New System.Windows.Forms.Padding(3)
        Me.TP3.Size = New System.Drawing.Size(734, 643)
        Me.TP3.TabIndex = 3
        Me.TP3.Text = "Obrazac III"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(20, 595)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(30, 13)
        Me.Label78.TabIndex = 294
        Me.Label78.Text = "Nap."
        '
        'txtIII_Napomena
        '
        Me.txtIII_Napomena.DefaultNumber = 0.0R
        Me.txtIII_Napomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_Napomena.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_Napomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_Napomena.Location = New System.Drawing.Point(51, 592)
        Me.txtIII_Napomena.MandatoryErrorText = Nothing
        Me.txtIII_Napomena.MaxLength = 2000
        Me.txtIII_Napomena.Multiline = True
        Me.txtIII_Napomena.Name = "txtIII_Napomena"
        Me.txtIII_Napomena.Size = New System.Drawing.Size(413, 45)
        Me.txtIII_Napomena.TabIndex = 76
        '
        'txtIII_02_07_C_P
        '
        Me.txtIII_02_07_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_07_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_07_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_07_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_C_P.Location = New System.Drawing.Point(554, 606)
        Me.txtIII_02_07_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_07_C_P.MaxLength = 100
        Me.txtIII_02_07_C_P.Name = "txtIII_02_07_C_P"
        Me.txtIII_02_07_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_07_C_P.TabIndex = 75
        '
        'txtIII_02_07_C_K
        '
        Me.txtIII_02_07_C_K.Decimals = 2
        Me.txtIII_02_07_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_07_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_07_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_C_K.Location = New System.Drawing.Point(470, 606)
        Me.txtIII_02_07_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_07_C_K.MaxLength = 50
        Me.txtIII_02_07_C_K.Name = "txtIII_02_07_C_K"
        Me.txtIII_02_07_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_07_C_K.TabIndex = 74
        Me.txtIII_02_07_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_07_B_P
        '
        Me.txtIII_02_07_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_07_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_07_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_07_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_B_P.Location = New System.Drawing.Point(554, 586)
        Me.txtIII_02_07_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_07_B_P.MaxLength = 100
        Me.txtIII_02_07_B_P.Name = "txtIII_02_07_B_P"
        Me.txtIII_02_07_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_07_B_P.TabIndex = 73
        '
        'txtIII_02_07_B_K
        '
        Me.txtIII_02_07_B_K.Decimals = 2
        Me.txtIII_02_07_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_07_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_07_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_B_K.Location = New System.Drawing.Point(470, 586)
        Me.txtIII_02_07_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_07_B_K.MaxLength = 50
        Me.txtIII_02_07_B_K.Name = "txtIII_02_07_B_K"
        Me.txtIII_02_07_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_07_B_K.TabIndex = 72
        Me.txtIII_02_07_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_07_A_P
        '
        Me.txtIII_02_07_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_07_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_07_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_07_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_A_P.Location = New System.Drawing.Point(554, 566)
        Me.txtIII_02_07_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_07_A_P.MaxLength = 100
        Me.txtIII_02_07_A_P.Name = "txtIII_02_07_A_P"
        Me.txtIII_02_07_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_07_A_P.TabIndex = 71
        '
        'txtIII_02_07_A_K
        '
        Me.txtIII_02_07_A_K.Decimals = 2
        Me.txtIII_02_07_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_07_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_07_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_A_K.Location = New System.Drawing.Point(470, 566)
        Me.txtIII_02_07_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_07_A_K.MaxLength = 50
        Me.txtIII_02_07_A_K.Name = "txtIII_02_07_A_K"
        Me.txtIII_02_07_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_07_A_K.TabIndex = 70
        Me.txtIII_02_07_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_06_C_P
        '
        Me.txtIII_02_06_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_06_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_06_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_06_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_C_P.Location = New System.Drawing.Point(554, 540)
        Me.txtIII_02_06_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_06_C_P.MaxLength = 100
        Me.txtIII_02_06_C_P.Name = "txtIII_02_06_C_P"
        Me.txtIII_02_06_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_06_C_P.TabIndex = 65
        '
        'txtIII_02_06_C_K
        '
        Me.txtIII_02_06_C_K.Decimals = 2
        Me.txtIII_02_06_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_06_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_06_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_C_K.Location = New System.Drawing.Point(470, 540)
        Me.txtIII_02_06_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_06_C_K.MaxLength = 50
        Me.txtIII_02_06_C_K.Name = "txtIII_02_06_C_K"
        Me.txtIII_02_06_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_06_C_K.TabIndex = 64
        Me.txtIII_02_06_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_06_B_P
        '
        Me.txtIII_02_06_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_06_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_06_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_06_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_B_P.Location = New System.Drawing.Point(554, 520)
        Me.txtIII_02_06_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_06_B_P.MaxLength = 100
        Me.txtIII_02_06_B_P.Name = "txtIII_02_06_B_P"
        Me.txtIII_02_06_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_06_B_P.TabIndex = 63
        '
        'txtIII_02_06_B_K
        '
        Me.txtIII_02_06_B_K.Decimals = 2
        Me.txtIII_02_06_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_06_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_06_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_B_K.Location = New System.Drawing.Point(470, 520)
        Me.txtIII_02_06_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_06_B_K.MaxLength = 50
        Me.txtIII_02_06_B_K.Name = "txtIII_02_06_B_K"
        Me.txtIII_02_06_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_06_B_K.TabIndex = 62
        Me.txtIII_02_06_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_06_A_P
        '
        Me.txtIII_02_06_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_06_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_06_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_06_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_A_P.Location = New System.Drawing.Point(554, 500)
        Me.txtIII_02_06_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_06_A_P.MaxLength = 100
        Me.txtIII_02_06_A_P.Name = "txtIII_02_06_A_P"
        Me.txtIII_02_06_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_06_A_P.TabIndex = 61
        '
        'txtIII_02_06_A_K
        '
        Me.txtIII_02_06_A_K.Decimals = 2
        Me.txtIII_02_06_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_06_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_06_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_A_K.Location = New System.Drawing.Point(470, 500)
        Me.txtIII_02_06_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_06_A_K.MaxLength = 50
        Me.txtIII_02_06_A_K.Name = "txtIII_02_06_A_K"
        Me.txtIII_02_06_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_06_A_K.TabIndex = 60
        Me.txtIII_02_06_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_05_C_P
        '
        Me.txtIII_02_05_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_05_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_05_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_05_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_C_P.Location = New System.Drawing.Point(554, 474)
        Me.txtIII_02_05_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_05_C_P.MaxLength = 100
        Me.txtIII_02_05_C_P.Name = "txtIII_02_05_C_P"
        Me.txtIII_02_05_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_05_C_P.TabIndex = 55
        '
        'txtIII_02_05_C_K
        '
        Me.txtIII_02_05_C_K.Decimals = 2
        Me.txtIII_02_05_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_05_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_05_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_C_K.Location = New System.Drawing.Point(470, 474)
        Me.txtIII_02_05_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_05_C_K.MaxLength = 50
        Me.txtIII_02_05_C_K.Name = "txtIII_02_05_C_K"
        Me.txtIII_02_05_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_05_C_K.TabIndex = 54
        Me.txtIII_02_05_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_05_B_P
        '
        Me.txtIII_02_05_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_05_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_05_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_05_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_B_P.Location = New System.Drawing.Point(554, 454)
        Me.txtIII_02_05_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_05_B_P.MaxLength = 100
        Me.txtIII_02_05_B_P.Name = "txtIII_02_05_B_P"
        Me.txtIII_02_05_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_05_B_P.TabIndex = 53
        '
        'txtIII_02_05_B_K
        '
        Me.txtIII_02_05_B_K.Decimals = 2
        Me.txtIII_02_05_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_05_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_05_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_B_K.Location = New System.Drawing.Point(470, 454)
        Me.txtIII_02_05_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_05_B_K.MaxLength = 50
        Me.txtIII_02_05_B_K.Name = "txtIII_02_05_B_K"
        Me.txtIII_02_05_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_05_B_K.TabIndex = 52
        Me.txtIII_02_05_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_05_A_P
        '
        Me.txtIII_02_05_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_05_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_05_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_05_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_A_P.Location = New System.Drawing.Point(554, 434)
        Me.txtIII_02_05_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_05_A_P.MaxLength = 100
        Me.txtIII_02_05_A_P.Name = "txtIII_02_05_A_P"
        Me.txtIII_02_05_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_05_A_P.TabIndex = 51
        '
        'txtIII_02_05_A_K
        '
        Me.txtIII_02_05_A_K.Decimals = 2
        Me.txtIII_02_05_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_05_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_05_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_A_K.Location = New System.Drawing.Point(470, 434)
        Me.txtIII_02_05_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_05_A_K.MaxLength = 50
        Me.txtIII_02_05_A_K.Name = "txtIII_02_05_A_K"
        Me.txtIII_02_05_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_05_A_K.TabIndex = 50
        Me.txtIII_02_05_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_04_C_P
        '
        Me.txtIII_02_04_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_04_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_04_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_04_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_C_P.Location = New System.Drawing.Point(554, 408)
        Me.txtIII_02_04_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_04_C_P.MaxLength = 100
        Me.txtIII_02_04_C_P.Name = "txtIII_02_04_C_P"
        Me.txtIII_02_04_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_04_C_P.TabIndex = 45
        '
        'txtIII_02_04_C_K
        '
        Me.txtIII_02_04_C_K.Decimals = 2
        Me.txtIII_02_04_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_04_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_04_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_C_K.Location = New System.Drawing.Point(470, 408)
        Me.txtIII_02_04_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_04_C_K.MaxLength = 50
        Me.txtIII_02_04_C_K.Name = "txtIII_02_04_C_K"
        Me.txtIII_02_04_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_04_C_K.TabIndex = 44
        Me.txtIII_02_04_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_04_B_P
        '
        Me.txtIII_02_04_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_04_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_04_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_04_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_B_P.Location = New System.Drawing.Point(554, 388)
        Me.txtIII_02_04_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_04_B_P.MaxLength = 100
        Me.txtIII_02_04_B_P.Name = "txtIII_02_04_B_P"
        Me.txtIII_02_04_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_04_B_P.TabIndex = 43
        '
        'txtIII_02_04_B_K
        '
        Me.txtIII_02_04_B_K.Decimals = 2
        Me.txtIII_02_04_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_04_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_04_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_B_K.Location = New System.Drawing.Point(470, 388)
        Me.txtIII_02_04_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_04_B_K.MaxLength = 50
        Me.txtIII_02_04_B_K.Name = "txtIII_02_04_B_K"
        Me.txtIII_02_04_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_04_B_K.TabIndex = 42
        Me.txtIII_02_04_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_04_A_P
        '
        Me.txtIII_02_04_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_04_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_04_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_04_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_A_P.Location = New System.Drawing.Point(554, 368)
        Me.txtIII_02_04_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_04_A_P.MaxLength = 100
        Me.txtIII_02_04_A_P.Name = "txtIII_02_04_A_P"
        Me.txtIII_02_04_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_04_A_P.TabIndex = 41
        '
        'txtIII_02_04_A_K
        '
        Me.txtIII_02_04_A_K.Decimals = 2
        Me.txtIII_02_04_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_04_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_04_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_A_K.Location = New System.Drawing.Point(470, 368)
        Me.txtIII_02_04_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_04_A_K.MaxLength = 50
        Me.txtIII_02_04_A_K.Name = "txtIII_02_04_A_K"
        Me.txtIII_02_04_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_04_A_K.TabIndex = 40
        Me.txtIII_02_04_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_03_C_P
        '
        Me.txtIII_02_03_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_03_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_03_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_03_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_C_P.Location = New System.Drawing.Point(554, 342)
        Me.txtIII_02_03_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_03_C_P.MaxLength = 100
        Me.txtIII_02_03_C_P.Name = "txtIII_02_03_C_P"
        Me.txtIII_02_03_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_03_C_P.TabIndex = 35
        '
        'txtIII_02_03_C_K
        '
        Me.txtIII_02_03_C_K.Decimals = 2
        Me.txtIII_02_03_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_03_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_03_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_C_K.Location = New System.Drawing.Point(470, 342)
        Me.txtIII_02_03_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_03_C_K.MaxLength = 50
        Me.txtIII_02_03_C_K.Name = "txtIII_02_03_C_K"
        Me.txtIII_02_03_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_03_C_K.TabIndex = 34
        Me.txtIII_02_03_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_03_B_P
        '
        Me.txtIII_02_03_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_03_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_03_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_03_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_B_P.Location = New System.Drawing.Point(554, 322)
        Me.txtIII_02_03_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_03_B_P.MaxLength = 100
        Me.txtIII_02_03_B_P.Name = "txtIII_02_03_B_P"
        Me.txtIII_02_03_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_03_B_P.TabIndex = 33
        '
        'txtIII_02_03_B_K
        '
        Me.txtIII_02_03_B_K.Decimals = 2
        Me.txtIII_02_03_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_03_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_03_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_B_K.Location = New System.Drawing.Point(470, 322)
        Me.txtIII_02_03_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_03_B_K.MaxLength = 50
        Me.txtIII_02_03_B_K.Name = "txtIII_02_03_B_K"
        Me.txtIII_02_03_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_03_B_K.TabIndex = 32
        Me.txtIII_02_03_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_03_A_P
        '
        Me.txtIII_02_03_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_03_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_03_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_03_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_A_P.Location = New System.Drawing.Point(554, 302)
        Me.txtIII_02_03_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_03_A_P.MaxLength = 100
        Me.txtIII_02_03_A_P.Name = "txtIII_02_03_A_P"
        Me.txtIII_02_03_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_03_A_P.TabIndex = 31
        '
        'txtIII_02_03_A_K
        '
        Me.txtIII_02_03_A_K.Decimals = 2
        Me.txtIII_02_03_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_03_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_03_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_A_K.Location = New System.Drawing.Point(470, 302)
        Me.txtIII_02_03_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_03_A_K.MaxLength = 50
        Me.txtIII_02_03_A_K.Name = "txtIII_02_03_A_K"
        Me.txtIII_02_03_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_03_A_K.TabIndex = 30
        Me.txtIII_02_03_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_02_C_P
        '
        Me.txtIII_02_02_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_02_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_02_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_02_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_C_P.Location = New System.Drawing.Point(554, 276)
        Me.txtIII_02_02_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_02_C_P.MaxLength = 100
        Me.txtIII_02_02_C_P.Name = "txtIII_02_02_C_P"
        Me.txtIII_02_02_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_02_C_P.TabIndex = 25
        '
        'txtIII_02_02_C_K
        '
        Me.txtIII_02_02_C_K.Decimals = 2
        Me.txtIII_02_02_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_02_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_02_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_C_K.Location = New System.Drawing.Point(470, 276)
        Me.txtIII_02_02_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_02_C_K.MaxLength = 50
        Me.txtIII_02_02_C_K.Name = "txtIII_02_02_C_K"
        Me.txtIII_02_02_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_02_C_K.TabIndex = 24
        Me.txtIII_02_02_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_02_B_P
        '
        Me.txtIII_02_02_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_02_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_02_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_02_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_B_P.Location = New System.Drawing.Point(554, 256)
        Me.txtIII_02_02_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_02_B_P.MaxLength = 100
        Me.txtIII_02_02_B_P.Name = "txtIII_02_02_B_P"
        Me.txtIII_02_02_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_02_B_P.TabIndex = 23
        '
        'txtIII_02_02_B_K
        '
        Me.txtIII_02_02_B_K.Decimals = 2
        Me.txtIII_02_02_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_02_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_02_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_B_K.Location = New System.Drawing.Point(470, 256)
        Me.txtIII_02_02_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_02_B_K.MaxLength = 50
        Me.txtIII_02_02_B_K.Name = "txtIII_02_02_B_K"
        Me.txtIII_02_02_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_02_B_K.TabIndex = 22
        Me.txtIII_02_02_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_02_A_P
        '
        Me.txtIII_02_02_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_02_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_02_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_02_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_A_P.Location = New System.Drawing.Point(554, 236)
        Me.txtIII_02_02_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_02_A_P.MaxLength = 100
        Me.txtIII_02_02_A_P.Name = "txtIII_02_02_A_P"
        Me.txtIII_02_02_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_02_A_P.TabIndex = 21
        '
        'txtIII_02_02_A_K
        '
        Me.txtIII_02_02_A_K.Decimals = 2
        Me.txtIII_02_02_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_02_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_02_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_02_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_02_A_K.Location = New System.Drawing.Point(470, 236)
        Me.txtIII_02_02_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_02_A_K.MaxLength = 50
        Me.txtIII_02_02_A_K.Name = "txtIII_02_02_A_K"
        Me.txtIII_02_02_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_02_A_K.TabIndex = 20
        Me.txtIII_02_02_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_01_C_P
        '
        Me.txtIII_02_01_C_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_01_C_P.DefaultNumber = 0.0R
        Me.txtIII_02_01_C_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_C_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_01_C_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_C_P.Location = New System.Drawing.Point(554, 210)
        Me.txtIII_02_01_C_P.MandatoryErrorText = Nothing
        Me.txtIII_02_01_C_P.MaxLength = 100
        Me.txtIII_02_01_C_P.Name = "txtIII_02_01_C_P"
        Me.txtIII_02_01_C_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_01_C_P.TabIndex = 15
        '
        'txtIII_02_01_C_K
        '
        Me.txtIII_02_01_C_K.Decimals = 2
        Me.txtIII_02_01_C_K.DefaultNumber = 0.0R
        Me.txtIII_02_01_C_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_C_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_01_C_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_C_K.Location = New System.Drawing.Point(470, 210)
        Me.txtIII_02_01_C_K.MandatoryErrorText = Nothing
        Me.txtIII_02_01_C_K.MaxLength = 50
        Me.txtIII_02_01_C_K.Name = "txtIII_02_01_C_K"
        Me.txtIII_02_01_C_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_01_C_K.TabIndex = 14
        Me.txtIII_02_01_C_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_01_B_P
        '
        Me.txtIII_02_01_B_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_01_B_P.DefaultNumber = 0.0R
        Me.txtIII_02_01_B_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_B_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_01_B_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_B_P.Location = New System.Drawing.Point(554, 190)
        Me.txtIII_02_01_B_P.MandatoryErrorText = Nothing
        Me.txtIII_02_01_B_P.MaxLength = 100
        Me.txtIII_02_01_B_P.Name = "txtIII_02_01_B_P"
        Me.txtIII_02_01_B_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_01_B_P.TabIndex = 13
        '
        'txtIII_02_01_B_K
        '
        Me.txtIII_02_01_B_K.Decimals = 2
        Me.txtIII_02_01_B_K.DefaultNumber = 0.0R
        Me.txtIII_02_01_B_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_B_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_01_B_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_B_K.Location = New System.Drawing.Point(470, 190)
        Me.txtIII_02_01_B_K.MandatoryErrorText = Nothing
        Me.txtIII_02_01_B_K.MaxLength = 50
        Me.txtIII_02_01_B_K.Name = "txtIII_02_01_B_K"
        Me.txtIII_02_01_B_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_01_B_K.TabIndex = 12
        Me.txtIII_02_01_B_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(554, 152)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 13)
        Me.Label38.TabIndex = 292
        Me.Label38.Text = "Predato Firma"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(133, 152)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 13)
        Me.Label37.TabIndex = 291
        Me.Label37.Text = "Naziv Otpada"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(486, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(62, 13)
        Me.Label36.TabIndex = 290
        Me.Label36.Text = "Predato Kol"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 569)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(25, 13)
        Me.Label32.TabIndex = 272
        Me.Label32.Text = "2.7."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 503)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(25, 13)
        Me.Label31.TabIndex = 267
        Me.Label31.Text = "2.6."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(20, 437)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(25, 13)
        Me.Label30.TabIndex = 262
        Me.Label30.Text = "2.5."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 371)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 13)
        Me.Label29.TabIndex = 257
        Me.Label29.Text = "2.4."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 305)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 13)
        Me.Label28.TabIndex = 252
        Me.Label28.Text = "2.3."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 239)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 13)
        Me.Label27.TabIndex = 247
        Me.Label27.Text = "2.2."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 173)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(25, 13)
        Me.Label26.TabIndex = 242
        Me.Label26.Text = "2.1."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(420, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 13)
        Me.Label23.TabIndex = 239
        Me.Label23.Text = "Količina"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(352, 152)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(21, 13)
        Me.Label24.TabIndex = 238
        Me.Label24.Text = "JM"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(48, 152)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 13)
        Me.Label25.TabIndex = 237
        Me.Label25.Text = "Vrsta Otpada"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 123)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(240, 13)
        Me.Label22.TabIndex = 236
        Me.Label22.Text = "1.4. Organ koji je odorio plan upravljanja otpadom"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 97)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(203, 13)
        Me.Label21.TabIndex = 235
        Me.Label21.Text = "1.3. Organ koji je izdao okolinsku dozvolu"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 71)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(364, 13)
        Me.Label20.TabIndex = 234
        Me.Label20.Text = "1.2. Plan upravljanja otpadom (ukoliko ga posjeduje) - broj i datum usvajanja"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 45)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(377, 13)
        Me.Label19.TabIndex = 233
        Me.Label19.Text = "1.1. Okolinska dozvola (ukoliko je obveznik posjeduje) - broj i datum izdavanja "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(252, 13)
        Me.Label18.TabIndex = 227
        Me.Label18.Text = "1. Osnovna djelatnost privrednog subjekta/ obrtnika"
        '
        'txtIII_02_01_A_P
        '
        Me.txtIII_02_01_A_P.BackColor = System.Drawing.Color.White
        Me.txtIII_02_01_A_P.DefaultNumber = 0.0R
        Me.txtIII_02_01_A_P.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_A_P.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_01_A_P.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_A_P.Location = New System.Drawing.Point(554, 170)
        Me.txtIII_02_01_A_P.MandatoryErrorText = Nothing
        Me.txtIII_02_01_A_P.MaxLength = 100
        Me.txtIII_02_01_A_P.Name = "txtIII_02_01_A_P"
        Me.txtIII_02_01_A_P.Size = New System.Drawing.Size(158, 20)
        Me.txtIII_02_01_A_P.TabIndex = 11
        '
        'txtIII_02_01_A_K
        '
        Me.txtIII_02_01_A_K.Decimals = 2
        Me.txtIII_02_01_A_K.DefaultNumber = 0.0R
        Me.txtIII_02_01_A_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_01_A_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_01_A_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_01_A_K.Location = New System.Drawing.Point(470, 170)
        Me.txtIII_02_01_A_K.MandatoryErrorText = Nothing
        Me.txtIII_02_01_A_K.MaxLength = 50
        Me.txtIII_02_01_A_K.Name = "txtIII_02_01_A_K"
        Me.txtIII_02_01_A_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_01_A_K.TabIndex = 10
        Me.txtIII_02_01_A_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbnIII_02_07_S
        '
        Me.lbnIII_02_07_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_07_S.DefaultNumber = 0.0R
        Me.lbnIII_02_07_S.Enabled = False
        Me.lbnIII_02_07_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_07_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_07_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_07_S.Location = New System.Drawing.Point(136, 566)
        Me.lbnIII_02_07_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_07_S.MaxLength = 100
        Me.lbnIII_02_07_S.Name = "lbnIII_02_07_S"
        Me.lbnIII_02_07_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_07_S.TabIndex = 67
        '
        'txtIII_02_07_S
        '
        Me.txtIII_02_07_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_07_S.DefaultNumber = 0.0R
        Me.txtIII_02_07_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_07_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_S.Location = New System.Drawing.Point(51, 566)
        Me.txtIII_02_07_S.MandatoryErrorText = Nothing
        Me.txtIII_02_07_S.MaxLength = 100
        Me.txtIII_02_07_S.Name = "txtIII_02_07_S"
        Me.txtIII_02_07_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_07_S.TabIndex = 66
        '
        'txtIII_02_07_K
        '
        Me.txtIII_02_07_K.Decimals = 2
        Me.txtIII_02_07_K.DefaultNumber = 0.0R
        Me.txtIII_02_07_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_07_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_K.Location = New System.Drawing.Point(386, 566)
        Me.txtIII_02_07_K.MandatoryErrorText = Nothing
        Me.txtIII_02_07_K.MaxLength = 50
        Me.txtIII_02_07_K.Name = "txtIII_02_07_K"
        Me.txtIII_02_07_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_07_K.TabIndex = 69
        Me.txtIII_02_07_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_07_J
        '
        Me.txtIII_02_07_J.DefaultNumber = 0.0R
        Me.txtIII_02_07_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_07_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_07_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_07_J.Location = New System.Drawing.Point(348, 566)
        Me.txtIII_02_07_J.MandatoryErrorText = Nothing
        Me.txtIII_02_07_J.MaxLength = 2
        Me.txtIII_02_07_J.Name = "txtIII_02_07_J"
        Me.txtIII_02_07_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_07_J.TabIndex = 68
        Me.txtIII_02_07_J.Text = "kg"
        Me.txtIII_02_07_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbnIII_02_06_S
        '
        Me.lbnIII_02_06_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_06_S.DefaultNumber = 0.0R
        Me.lbnIII_02_06_S.Enabled = False
        Me.lbnIII_02_06_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_06_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_06_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_06_S.Location = New System.Drawing.Point(136, 500)
        Me.lbnIII_02_06_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_06_S.MaxLength = 100
        Me.lbnIII_02_06_S.Name = "lbnIII_02_06_S"
        Me.lbnIII_02_06_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_06_S.TabIndex = 57
        '
        'txtIII_02_06_S
        '
        Me.txtIII_02_06_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_06_S.DefaultNumber = 0.0R
        Me.txtIII_02_06_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_06_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_S.Location = New System.Drawing.Point(51, 500)
        Me.txtIII_02_06_S.MandatoryErrorText = Nothing
        Me.txtIII_02_06_S.MaxLength = 100
        Me.txtIII_02_06_S.Name = "txtIII_02_06_S"
        Me.txtIII_02_06_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_06_S.TabIndex = 56
        '
        'txtIII_02_06_K
        '
        Me.txtIII_02_06_K.Decimals = 2
        Me.txtIII_02_06_K.DefaultNumber = 0.0R
        Me.txtIII_02_06_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_06_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_K.Location = New System.Drawing.Point(386, 500)
        Me.txtIII_02_06_K.MandatoryErrorText = Nothing
        Me.txtIII_02_06_K.MaxLength = 50
        Me.txtIII_02_06_K.Name = "txtIII_02_06_K"
        Me.txtIII_02_06_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_06_K.TabIndex = 59
        Me.txtIII_02_06_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_06_J
        '
        Me.txtIII_02_06_J.DefaultNumber = 0.0R
        Me.txtIII_02_06_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_06_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_06_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_06_J.Location = New System.Drawing.Point(348, 500)
        Me.txtIII_02_06_J.MandatoryErrorText = Nothing
        Me.txtIII_02_06_J.MaxLength = 2
        Me.txtIII_02_06_J.Name = "txtIII_02_06_J"
        Me.txtIII_02_06_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_06_J.TabIndex = 58
        Me.txtIII_02_06_J.Text = "kg"
        Me.txtIII_02_06_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbnIII_02_05_S
        '
        Me.lbnIII_02_05_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_05_S.DefaultNumber = 0.0R
        Me.lbnIII_02_05_S.Enabled = False
        Me.lbnIII_02_05_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_05_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_05_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_05_S.Location = New System.Drawing.Point(136, 434)
        Me.lbnIII_02_05_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_05_S.MaxLength = 100
        Me.lbnIII_02_05_S.Name = "lbnIII_02_05_S"
        Me.lbnIII_02_05_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_05_S.TabIndex = 47
        '
        'txtIII_02_05_S
        '
        Me.txtIII_02_05_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_05_S.DefaultNumber = 0.0R
        Me.txtIII_02_05_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_05_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_S.Location = New System.Drawing.Point(51, 434)
        Me.txtIII_02_05_S.MandatoryErrorText = Nothing
        Me.txtIII_02_05_S.MaxLength = 100
        Me.txtIII_02_05_S.Name = "txtIII_02_05_S"
        Me.txtIII_02_05_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_05_S.TabIndex = 46
        '
        'txtIII_02_05_K
        '
        Me.txtIII_02_05_K.Decimals = 2
        Me.txtIII_02_05_K.DefaultNumber = 0.0R
        Me.txtIII_02_05_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_05_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_K.Location = New System.Drawing.Point(386, 434)
        Me.txtIII_02_05_K.MandatoryErrorText = Nothing
        Me.txtIII_02_05_K.MaxLength = 50
        Me.txtIII_02_05_K.Name = "txtIII_02_05_K"
        Me.txtIII_02_05_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_05_K.TabIndex = 49
        Me.txtIII_02_05_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_05_J
        '
        Me.txtIII_02_05_J.DefaultNumber = 0.0R
        Me.txtIII_02_05_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_05_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_05_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_05_J.Location = New System.Drawing.Point(348, 434)
        Me.txtIII_02_05_J.MandatoryErrorText = Nothing
        Me.txtIII_02_05_J.MaxLength = 2
        Me.txtIII_02_05_J.Name = "txtIII_02_05_J"
        Me.txtIII_02_05_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_05_J.TabIndex = 48
        Me.txtIII_02_05_J.Text = "kg"
        Me.txtIII_02_05_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbnIII_02_04_S
        '
        Me.lbnIII_02_04_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_04_S.DefaultNumber = 0.0R
        Me.lbnIII_02_04_S.Enabled = False
        Me.lbnIII_02_04_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_04_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_04_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_04_S.Location = New System.Drawing.Point(136, 368)
        Me.lbnIII_02_04_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_04_S.MaxLength = 100
        Me.lbnIII_02_04_S.Name = "lbnIII_02_04_S"
        Me.lbnIII_02_04_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_04_S.TabIndex = 37
        '
        'txtIII_02_04_S
        '
        Me.txtIII_02_04_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_04_S.DefaultNumber = 0.0R
        Me.txtIII_02_04_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_04_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_S.Location = New System.Drawing.Point(51, 368)
        Me.txtIII_02_04_S.MandatoryErrorText = Nothing
        Me.txtIII_02_04_S.MaxLength = 100
        Me.txtIII_02_04_S.Name = "txtIII_02_04_S"
        Me.txtIII_02_04_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_04_S.TabIndex = 36
        '
        'txtIII_02_04_K
        '
        Me.txtIII_02_04_K.Decimals = 2
        Me.txtIII_02_04_K.DefaultNumber = 0.0R
        Me.txtIII_02_04_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIII_02_04_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_K.Location = New System.Drawing.Point(386, 368)
        Me.txtIII_02_04_K.MandatoryErrorText = Nothing
        Me.txtIII_02_04_K.MaxLength = 50
        Me.txtIII_02_04_K.Name = "txtIII_02_04_K"
        Me.txtIII_02_04_K.Size = New System.Drawing.Size(78, 20)
        Me.txtIII_02_04_K.TabIndex = 39
        Me.txtIII_02_04_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIII_02_04_J
        '
        Me.txtIII_02_04_J.DefaultNumber = 0.0R
        Me.txtIII_02_04_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_04_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_04_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_04_J.Location = New System.Drawing.Point(348, 368)
        Me.txtIII_02_04_J.MandatoryErrorText = Nothing
        Me.txtIII_02_04_J.MaxLength = 2
        Me.txtIII_02_04_J.Name = "txtIII_02_04_J"
        Me.txtIII_02_04_J.Size = New System.Drawing.Size(32, 20)
        Me.txtIII_02_04_J.TabIndex = 38
        Me.txtIII_02_04_J.Text = "kg"
        Me.txtIII_02_04_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbnIII_02_03_S
        '
        Me.lbnIII_02_03_S.BackColor = System.Drawing.Color.White
        Me.lbnIII_02_03_S.DefaultNumber = 0.0R
        Me.lbnIII_02_03_S.Enabled = False
        Me.lbnIII_02_03_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIII_02_03_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnIII_02_03_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIII_02_03_S.Location = New System.Drawing.Point(136, 302)
        Me.lbnIII_02_03_S.MandatoryErrorText = Nothing
        Me.lbnIII_02_03_S.MaxLength = 100
        Me.lbnIII_02_03_S.Name = "lbnIII_02_03_S"
        Me.lbnIII_02_03_S.Size = New System.Drawing.Size(206, 20)
        Me.lbnIII_02_03_S.TabIndex = 27
        '
        'txtIII_02_03_S
        '
        Me.txtIII_02_03_S.BackColor = System.Drawing.Color.White
        Me.txtIII_02_03_S.DefaultNumber = 0.0R
        Me.txtIII_02_03_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIII_02_03_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtIII_02_03_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIII_02_03_S.Location = New System.Drawing.Point(51, 302)
        Me.txtIII_02_03_S.MandatoryErrorText = Nothing
        Me.txtIII_02_03_S.MaxLength = 100
        Me.txtIII_02_03_S.Name = "txtIII_02_03_S"
        Me.txtIII_02_03_S.Size = New System.Drawing.Size(79, 20)
        Me.txtIII_02_03_S.TabIndex = 26
        '
        'txtIII_02_03_K
        '
        Me.txtIII_02_03_K.Decimals = 2
        Me.txtIII_02_03_K.DefaultNumber = 0.0R
    End Sub
End Class
