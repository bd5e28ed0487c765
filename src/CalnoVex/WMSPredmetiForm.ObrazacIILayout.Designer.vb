Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.txtI_3_4_3_A.TabIndex = 10
        Me.txtI_3_4_2_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_2_A.DefaultNumber = 0.0R
        Me.txtI_3_4_2_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_2_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_2_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_2_A.Location = New System.Drawing.Point(559, 59)
        Me.txtI_3_4_2_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_2_A.MaxLength = 2
        Me.txtI_3_4_2_A.Name = "txtI_3_4_2_A"
        Me.txtI_3_4_2_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_2_A.TabIndex = 6
        Me.txtI_3_4_1_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_1_A.DefaultNumber = 0.0R
        Me.txtI_3_4_1_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_1_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_1_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_1_A.Location = New System.Drawing.Point(559, 33)
        Me.txtI_3_4_1_A.MandatoryErrorText = Nothing
        Me.txtI_3_4_1_A.MaxLength = 2
        Me.txtI_3_4_1_A.Name = "txtI_3_4_1_A"
        Me.txtI_3_4_1_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_4_1_A.TabIndex = 2
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(5, 114)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(34, 13)
        Me.Label81.TabIndex = 411
        Me.Label81.Text = "3.4.4."
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(5, 88)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(34, 13)
        Me.Label82.TabIndex = 410
        Me.Label82.Text = "3.4.3."
        Me.lbnI_3_4_4_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_4_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_4_S.Enabled = False
        Me.lbnI_3_4_4_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_4_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_4_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_4_S.Location = New System.Drawing.Point(130, 111)
        Me.lbnI_3_4_4_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_4_S.MaxLength = 100
        Me.lbnI_3_4_4_S.Name = "lbnI_3_4_4_S"
        Me.lbnI_3_4_4_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_4_S.TabIndex = 13
        Me.txtI_3_4_4_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_4_S.DefaultNumber = 0.0R
        Me.txtI_3_4_4_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_4_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_4_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_4_S.Location = New System.Drawing.Point(45, 111)
        Me.txtI_3_4_4_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_4_S.MaxLength = 100
        Me.txtI_3_4_4_S.Name = "txtI_3_4_4_S"
        Me.txtI_3_4_4_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_4_S.TabIndex = 12
        Me.txtI_3_4_4_K.Decimals = 2
        Me.txtI_3_4_4_K.DefaultNumber = 0.0R
        Me.txtI_3_4_4_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_4_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_4_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_4_K.Location = New System.Drawing.Point(602, 111)
        Me.txtI_3_4_4_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_4_K.MaxLength = 50
        Me.txtI_3_4_4_K.Name = "txtI_3_4_4_K"
        Me.txtI_3_4_4_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_4_K.TabIndex = 15
        Me.txtI_3_4_4_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbnI_3_4_3_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_3_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_3_S.Enabled = False
        Me.lbnI_3_4_3_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_3_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_3_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_3_S.Location = New System.Drawing.Point(130, 85)
        Me.lbnI_3_4_3_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_3_S.MaxLength = 100
        Me.lbnI_3_4_3_S.Name = "lbnI_3_4_3_S"
        Me.lbnI_3_4_3_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_3_S.TabIndex = 9
        Me.txtI_3_4_3_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_3_S.DefaultNumber = 0.0R
        Me.txtI_3_4_3_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_3_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_3_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_3_S.Location = New System.Drawing.Point(45, 85)
        Me.txtI_3_4_3_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_3_S.MaxLength = 100
        Me.txtI_3_4_3_S.Name = "txtI_3_4_3_S"
        Me.txtI_3_4_3_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_3_S.TabIndex = 8
        Me.txtI_3_4_3_K.Decimals = 2
        Me.txtI_3_4_3_K.DefaultNumber = 0.0R
        Me.txtI_3_4_3_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_3_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_3_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_3_K.Location = New System.Drawing.Point(602, 85)
        Me.txtI_3_4_3_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_3_K.MaxLength = 50
        Me.txtI_3_4_3_K.Name = "txtI_3_4_3_K"
        Me.txtI_3_4_3_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_3_K.TabIndex = 11
        Me.txtI_3_4_3_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(5, 62)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(34, 13)
        Me.Label71.TabIndex = 409
        Me.Label71.Text = "3.4.2."
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(662, 15)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(44, 13)
        Me.Label72.TabIndex = 408
        Me.Label72.Text = "Količina"
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(127, 15)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(161, 13)
        Me.Label73.TabIndex = 407
        Me.Label73.Text = "Naziv Otpada (OPASNI OTPAD)"
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(5, 36)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(34, 13)
        Me.Label74.TabIndex = 406
        Me.Label74.Text = "3.4.1."
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(42, 15)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(69, 13)
        Me.Label75.TabIndex = 405
        Me.Label75.Text = "Vrsta Otpada"
        Me.lbnI_3_4_2_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_2_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_2_S.Enabled = False
        Me.lbnI_3_4_2_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_2_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_2_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_2_S.Location = New System.Drawing.Point(130, 59)
        Me.lbnI_3_4_2_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_2_S.MaxLength = 100
        Me.lbnI_3_4_2_S.Name = "lbnI_3_4_2_S"
        Me.lbnI_3_4_2_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_2_S.TabIndex = 5
        Me.txtI_3_4_2_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_2_S.DefaultNumber = 0.0R
        Me.txtI_3_4_2_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_2_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_2_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_2_S.Location = New System.Drawing.Point(45, 59)
        Me.txtI_3_4_2_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_2_S.MaxLength = 100
        Me.txtI_3_4_2_S.Name = "txtI_3_4_2_S"
        Me.txtI_3_4_2_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_2_S.TabIndex = 4
        Me.txtI_3_4_2_K.Decimals = 2
        Me.txtI_3_4_2_K.DefaultNumber = 0.0R
        Me.txtI_3_4_2_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_2_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_2_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_2_K.Location = New System.Drawing.Point(602, 59)
        Me.txtI_3_4_2_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_2_K.MaxLength = 50
        Me.txtI_3_4_2_K.Name = "txtI_3_4_2_K"
        Me.txtI_3_4_2_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_2_K.TabIndex = 7
        Me.txtI_3_4_2_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbnI_3_4_1_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_4_1_S.DefaultNumber = 0.0R
        Me.lbnI_3_4_1_S.Enabled = False
        Me.lbnI_3_4_1_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_4_1_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_4_1_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_4_1_S.Location = New System.Drawing.Point(130, 33)
        Me.lbnI_3_4_1_S.MandatoryErrorText = Nothing
        Me.lbnI_3_4_1_S.MaxLength = 100
        Me.lbnI_3_4_1_S.Name = "lbnI_3_4_1_S"
        Me.lbnI_3_4_1_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_4_1_S.TabIndex = 1
        Me.txtI_3_4_1_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_4_1_S.DefaultNumber = 0.0R
        Me.txtI_3_4_1_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_1_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_4_1_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_1_S.Location = New System.Drawing.Point(45, 33)
        Me.txtI_3_4_1_S.MandatoryErrorText = Nothing
        Me.txtI_3_4_1_S.MaxLength = 100
        Me.txtI_3_4_1_S.Name = "txtI_3_4_1_S"
        Me.txtI_3_4_1_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_4_1_S.TabIndex = 0
        Me.txtI_3_4_1_K.Decimals = 2
        Me.txtI_3_4_1_K.DefaultNumber = 0.0R
        Me.txtI_3_4_1_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_4_1_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_4_1_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_4_1_K.Location = New System.Drawing.Point(602, 33)
        Me.txtI_3_4_1_K.MandatoryErrorText = Nothing
        Me.txtI_3_4_1_K.MaxLength = 50
        Me.txtI_3_4_1_K.Name = "txtI_3_4_1_K"
        Me.txtI_3_4_1_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_4_1_K.TabIndex = 3
        Me.txtI_3_4_1_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TP2.BackColor = System.Drawing.SystemColors.Control
        Me.TP2.Controls.Add(Me.lblII_10_N)
        Me.TP2.Controls.Add(Me.lblII_09_N)
        Me.TP2.Controls.Add(Me.lblII_08_N)
        Me.TP2.Controls.Add(Me.lblII_07_N)
        Me.TP2.Controls.Add(Me.lblII_06_N)
        Me.TP2.Controls.Add(Me.lblII_05_N)
        Me.TP2.Controls.Add(Me.lblII_04_N)
        Me.TP2.Controls.Add(Me.lblII_03_N)
        Me.TP2.Controls.Add(Me.lblII_02_N)
        Me.TP2.Controls.Add(Me.lblII_01_N)
        Me.TP2.Controls.Add(Me.Label163)
        Me.TP2.Controls.Add(Me.txtII_10_A)
        Me.TP2.Controls.Add(Me.txtII_09_A)
        Me.TP2.Controls.Add(Me.txtII_08_A)
        Me.TP2.Controls.Add(Me.txtII_07_A)
        Me.TP2.Controls.Add(Me.txtII_06_A)
        Me.TP2.Controls.Add(Me.Label162)
        Me.TP2.Controls.Add(Me.txtII_05_A)
        Me.TP2.Controls.Add(Me.txtII_04_A)
        Me.TP2.Controls.Add(Me.txtII_03_A)
        Me.TP2.Controls.Add(Me.txtII_02_A)
        Me.TP2.Controls.Add(Me.txtII_01_A)
        Me.TP2.Controls.Add(Me.Label77)
        Me.TP2.Controls.Add(Me.txtII_Napomena)
        Me.TP2.Controls.Add(Me.txtII_10_K)
        Me.TP2.Controls.Add(Me.txtII_10_J)
        Me.TP2.Controls.Add(Me.txtII_10_N)
        Me.TP2.Controls.Add(Me.Label17)
        Me.TP2.Controls.Add(Me.Label16)
        Me.TP2.Controls.Add(Me.Label15)
        Me.TP2.Controls.Add(Me.Label14)
        Me.TP2.Controls.Add(Me.Label13)
        Me.TP2.Controls.Add(Me.Label12)
        Me.TP2.Controls.Add(Me.Label11)
        Me.TP2.Controls.Add(Me.Label10)
        Me.TP2.Controls.Add(Me.Label9)
        Me.TP2.Controls.Add(Me.Label8)
        Me.TP2.Controls.Add(Me.Label7)
        Me.TP2.Controls.Add(Me.Label6)
        Me.TP2.Controls.Add(Me.Label5)
        Me.TP2.Controls.Add(Me.txtII_09_K)
        Me.TP2.Controls.Add(Me.txtII_09_J)
        Me.TP2.Controls.Add(Me.txtII_09_N)
        Me.TP2.Controls.Add(Me.txtII_08_K)
        Me.TP2.Controls.Add(Me.txtII_08_J)
        Me.TP2.Controls.Add(Me.txtII_08_N)
        Me.TP2.Controls.Add(Me.txtII_07_K)
        Me.TP2.Controls.Add(Me.txtII_07_J)
        Me.TP2.Controls.Add(Me.txtII_07_N)
        Me.TP2.Controls.Add(Me.txtII_06_K)
        Me.TP2.Controls.Add(Me.txtII_06_J)
        Me.TP2.Controls.Add(Me.txtII_06_N)
        Me.TP2.Controls.Add(Me.txtII_05_K)
        Me.TP2.Controls.Add(Me.txtII_05_J)
        Me.TP2.Controls.Add(Me.txtII_05_N)
        Me.TP2.Controls.Add(Me.txtII_04_K)
        Me.TP2.Controls.Add(Me.txtII_04_J)
        Me.TP2.Controls.Add(Me.txtII_04_N)
        Me.TP2.Controls.Add(Me.txtII_03_K)
        Me.TP2.Controls.Add(Me.txtII_03_J)
        Me.TP2.Controls.Add(Me.txtII_03_N)
        Me.TP2.Controls.Add(Me.txtII_02_K)
        Me.TP2.Controls.Add(Me.txtII_02_J)
        Me.TP2.Controls.Add(Me.txtII_02_N)
        Me.TP2.Controls.Add(Me.txtII_01_K)
        Me.TP2.Controls.Add(Me.txtII_01_J)
        Me.TP2.Controls.Add(Me.txtII_01_N)
        Me.TP2.Location = New System.Drawing.Point(4, 22)
        Me.TP2.Name = "TP2"
        Me.TP2.Padding = New System.Windows.Forms.Padding(3)
        Me.TP2.Size = New System.Drawing.Size(734, 643)
        Me.TP2.TabIndex = 2
        Me.TP2.Text = "Obrazac II"
        Me.lblII_10_N.BackColor = System.Drawing.Color.White
        Me.lblII_10_N.DefaultNumber = 0.0R
        Me.lblII_10_N.Enabled = False
        Me.lblII_10_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_10_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_10_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_10_N.Location = New System.Drawing.Point(145, 277)
        Me.lblII_10_N.MandatoryErrorText = Nothing
        Me.lblII_10_N.MaxLength = 100
        Me.lblII_10_N.Name = "lblII_10_N"
        Me.lblII_10_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_10_N.TabIndex = 47
        Me.lblII_09_N.BackColor = System.Drawing.Color.White
        Me.lblII_09_N.DefaultNumber = 0.0R
        Me.lblII_09_N.Enabled = False
        Me.lblII_09_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_09_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_09_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_09_N.Location = New System.Drawing.Point(145, 251)
        Me.lblII_09_N.MandatoryErrorText = Nothing
        Me.lblII_09_N.MaxLength = 100
        Me.lblII_09_N.Name = "lblII_09_N"
        Me.lblII_09_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_09_N.TabIndex = 42
        Me.lblII_08_N.BackColor = System.Drawing.Color.White
        Me.lblII_08_N.DefaultNumber = 0.0R
        Me.lblII_08_N.Enabled = False
        Me.lblII_08_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_08_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_08_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_08_N.Location = New System.Drawing.Point(145, 225)
        Me.lblII_08_N.MandatoryErrorText = Nothing
        Me.lblII_08_N.MaxLength = 100
        Me.lblII_08_N.Name = "lblII_08_N"
        Me.lblII_08_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_08_N.TabIndex = 37
        Me.lblII_07_N.BackColor = System.Drawing.Color.White
        Me.lblII_07_N.DefaultNumber = 0.0R
        Me.lblII_07_N.Enabled = False
        Me.lblII_07_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_07_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_07_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_07_N.Location = New System.Drawing.Point(145, 199)
        Me.lblII_07_N.MandatoryErrorText = Nothing
        Me.lblII_07_N.MaxLength = 100
        Me.lblII_07_N.Name = "lblII_07_N"
        Me.lblII_07_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_07_N.TabIndex = 32
        Me.lblII_06_N.BackColor = System.Drawing.Color.White
        Me.lblII_06_N.DefaultNumber = 0.0R
        Me.lblII_06_N.Enabled = False
        Me.lblII_06_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_06_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_06_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_06_N.Location = New System.Drawing.Point(145, 173)
        Me.lblII_06_N.MandatoryErrorText = Nothing
        Me.lblII_06_N.MaxLength = 100
        Me.lblII_06_N.Name = "lblII_06_N"
        Me.lblII_06_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_06_N.TabIndex = 27
        Me.lblII_05_N.BackColor = System.Drawing.Color.White
        Me.lblII_05_N.DefaultNumber = 0.0R
        Me.lblII_05_N.Enabled = False
        Me.lblII_05_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_05_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_05_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_05_N.Location = New System.Drawing.Point(145, 147)
        Me.lblII_05_N.MandatoryErrorText = Nothing
        Me.lblII_05_N.MaxLength = 100
        Me.lblII_05_N.Name = "lblII_05_N"
        Me.lblII_05_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_05_N.TabIndex = 22
        Me.lblII_04_N.BackColor = System.Drawing.Color.White
        Me.lblII_04_N.DefaultNumber = 0.0R
        Me.lblII_04_N.Enabled = False
        Me.lblII_04_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_04_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_04_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_04_N.Location = New System.Drawing.Point(145, 121)
        Me.lblII_04_N.MandatoryErrorText = Nothing
        Me.lblII_04_N.MaxLength = 100
        Me.lblII_04_N.Name = "lblII_04_N"
        Me.lblII_04_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_04_N.TabIndex = 17
        Me.lblII_03_N.BackColor = System.Drawing.Color.White
        Me.lblII_03_N.DefaultNumber = 0.0R
        Me.lblII_03_N.Enabled = False
        Me.lblII_03_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_03_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_03_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_03_N.Location = New System.Drawing.Point(145, 95)
        Me.lblII_03_N.MandatoryErrorText = Nothing
        Me.lblII_03_N.MaxLength = 100
        Me.lblII_03_N.Name = "lblII_03_N"
        Me.lblII_03_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_03_N.TabIndex = 12
        Me.lblII_02_N.BackColor = System.Drawing.Color.White
        Me.lblII_02_N.DefaultNumber = 0.0R
        Me.lblII_02_N.Enabled = False
        Me.lblII_02_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_02_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_02_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_02_N.Location = New System.Drawing.Point(145, 69)
        Me.lblII_02_N.MandatoryErrorText = Nothing
        Me.lblII_02_N.MaxLength = 100
        Me.lblII_02_N.Name = "lblII_02_N"
        Me.lblII_02_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_02_N.TabIndex = 7
        Me.lblII_01_N.BackColor = System.Drawing.Color.White
        Me.lblII_01_N.DefaultNumber = 0.0R
        Me.lblII_01_N.Enabled = False
        Me.lblII_01_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblII_01_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lblII_01_N.LeaveFocusColor = System.Drawing.Color.White
        Me.lblII_01_N.Location = New System.Drawing.Point(145, 43)
        Me.lblII_01_N.MandatoryErrorText = Nothing
        Me.lblII_01_N.MaxLength = 100
        Me.lblII_01_N.Name = "lblII_01_N"
        Me.lblII_01_N.Size = New System.Drawing.Size(334, 20)
        Me.lblII_01_N.TabIndex = 2
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(40, 25)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(69, 13)
        Me.Label163.TabIndex = 406
        Me.Label163.Text = "Vrsta Otpada"
        Me.txtII_10_A.BackColor = System.Drawing.Color.White
        Me.txtII_10_A.DefaultNumber = 0.0R
        Me.txtII_10_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_10_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_10_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_10_A.Location = New System.Drawing.Point(485, 277)
        Me.txtII_10_A.MandatoryErrorText = Nothing
        Me.txtII_10_A.MaxLength = 2
        Me.txtII_10_A.Name = "txtII_10_A"
        Me.txtII_10_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_10_A.TabIndex = 48
        Me.txtII_09_A.BackColor = System.Drawing.Color.White
        Me.txtII_09_A.DefaultNumber = 0.0R
        Me.txtII_09_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_09_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_09_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_09_A.Location = New System.Drawing.Point(485, 251)
        Me.txtII_09_A.MandatoryErrorText = Nothing
        Me.txtII_09_A.MaxLength = 2
        Me.txtII_09_A.Name = "txtII_09_A"
        Me.txtII_09_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_09_A.TabIndex = 43
        Me.txtII_08_A.BackColor = System.Drawing.Color.White
        Me.txtII_08_A.DefaultNumber = 0.0R
        Me.txtII_08_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_08_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_08_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_08_A.Location = New System.Drawing.Point(485, 225)
        Me.txtII_08_A.MandatoryErrorText = Nothing
        Me.txtII_08_A.MaxLength = 2
        Me.txtII_08_A.Name = "txtII_08_A"
        Me.txtII_08_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_08_A.TabIndex = 38
        Me.txtII_07_A.BackColor = System.Drawing.Color.White
        Me.txtII_07_A.DefaultNumber = 0.0R
        Me.txtII_07_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_07_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_07_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_07_A.Location = New System.Drawing.Point(485, 199)
        Me.txtII_07_A.MandatoryErrorText = Nothing
        Me.txtII_07_A.MaxLength = 2
        Me.txtII_07_A.Name = "txtII_07_A"
        Me.txtII_07_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_07_A.TabIndex = 33
        Me.txtII_06_A.BackColor = System.Drawing.Color.White
        Me.txtII_06_A.DefaultNumber = 0.0R
        Me.txtII_06_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_06_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_06_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_06_A.Location = New System.Drawing.Point(485, 173)
        Me.txtII_06_A.MandatoryErrorText = Nothing
        Me.txtII_06_A.MaxLength = 2
        Me.txtII_06_A.Name = "txtII_06_A"
        Me.txtII_06_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_06_A.TabIndex = 28
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(478, 27)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(51, 13)
        Me.Label162.TabIndex = 400
        Me.Label162.Text = "Aktivnost"
        Me.txtII_05_A.BackColor = System.Drawing.Color.White
        Me.txtII_05_A.DefaultNumber = 0.0R
        Me.txtII_05_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_05_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_05_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_05_A.Location = New System.Drawing.Point(485, 147)
        Me.txtII_05_A.MandatoryErrorText = Nothing
        Me.txtII_05_A.MaxLength = 2
        Me.txtII_05_A.Name = "txtII_05_A"
        Me.txtII_05_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_05_A.TabIndex = 23
        Me.txtII_04_A.BackColor = System.Drawing.Color.White
        Me.txtII_04_A.DefaultNumber = 0.0R
        Me.txtII_04_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_04_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_04_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_04_A.Location = New System.Drawing.Point(485, 121)
        Me.txtII_04_A.MandatoryErrorText = Nothing
        Me.txtII_04_A.MaxLength = 2
        Me.txtII_04_A.Name = "txtII_04_A"
        Me.txtII_04_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_04_A.TabIndex = 18
        Me.txtII_03_A.BackColor = System.Drawing.Color.White
        Me.txtII_03_A.DefaultNumber = 0.0R
        Me.txtII_03_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_03_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_03_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_03_A.Location = New System.Drawing.Point(485, 95)
        Me.txtII_03_A.MandatoryErrorText = Nothing
        Me.txtII_03_A.MaxLength = 2
        Me.txtII_03_A.Name = "txtII_03_A"
        Me.txtII_03_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_03_A.TabIndex = 13
        Me.txtII_02_A.BackColor = System.Drawing.Color.White
        Me.txtII_02_A.DefaultNumber = 0.0R
        Me.txtII_02_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_02_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_02_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_02_A.Location = New System.Drawing.Point(485, 69)
        Me.txtII_02_A.MandatoryErrorText = Nothing
        Me.txtII_02_A.MaxLength = 2
        Me.txtII_02_A.Name = "txtII_02_A"
        Me.txtII_02_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_02_A.TabIndex = 8
        Me.txtII_01_A.BackColor = System.Drawing.Color.White
        Me.txtII_01_A.DefaultNumber = 0.0R
        Me.txtII_01_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_01_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_01_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_01_A.Location = New System.Drawing.Point(485, 43)
        Me.txtII_01_A.MandatoryErrorText = Nothing
        Me.txtII_01_A.MaxLength = 2
        Me.txtII_01_A.Name = "txtII_01_A"
        Me.txtII_01_A.Size = New System.Drawing.Size(37, 20)
        Me.txtII_01_A.TabIndex = 3
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(40, 308)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(59, 13)
        Me.Label77.TabIndex = 267
        Me.Label77.Text = "Napomena"
        Me.txtII_Napomena.DefaultNumber = 0.0R
        Me.txtII_Napomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_Napomena.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_Napomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_Napomena.Location = New System.Drawing.Point(43, 324)
        Me.txtII_Napomena.MandatoryErrorText = Nothing
        Me.txtII_Napomena.MaxLength = 2000
        Me.txtII_Napomena.Multiline = True
        Me.txtII_Napomena.Name = "txtII_Napomena"
        Me.txtII_Napomena.Size = New System.Drawing.Size(649, 100)
        Me.txtII_Napomena.TabIndex = 51
        Me.txtII_10_K.Decimals = 2
        Me.txtII_10_K.DefaultNumber = 0.0R
        Me.txtII_10_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_10_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_10_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_10_K.Location = New System.Drawing.Point(566, 277)
        Me.txtII_10_K.MandatoryErrorText = Nothing
        Me.txtII_10_K.MaxLength = 50
        Me.txtII_10_K.Name = "txtII_10_K"
        Me.txtII_10_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_10_K.TabIndex = 50
        Me.txtII_10_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_10_J.DefaultNumber = 0.0R
        Me.txtII_10_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_10_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_10_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_10_J.Location = New System.Drawing.Point(528, 277)
        Me.txtII_10_J.MandatoryErrorText = Nothing
        Me.txtII_10_J.MaxLength = 2
        Me.txtII_10_J.Name = "txtII_10_J"
        Me.txtII_10_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_10_J.TabIndex = 49
        Me.txtII_10_J.Text = "kg"
        Me.txtII_10_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_10_N.DefaultNumber = 0.0R
        Me.txtII_10_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_10_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_10_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_10_N.Location = New System.Drawing.Point(43, 277)
        Me.txtII_10_N.MandatoryErrorText = Nothing
        Me.txtII_10_N.MaxLength = 100
        Me.txtII_10_N.Name = "txtII_10_N"
        Me.txtII_10_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_10_N.TabIndex = 46
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(7, 280)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 13)
        Me.Label17.TabIndex = 265
        Me.Label17.Text = "10."
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 254)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 13)
        Me.Label16.TabIndex = 261
        Me.Label16.Text = "9."
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 228)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 257
        Me.Label15.Text = "8."
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 202)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 253
        Me.Label14.Text = "7."
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 176)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 249
        Me.Label13.Text = "6."
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 150)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 245
        Me.Label12.Text = "5."
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 124)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 241
        Me.Label11.Text = "4."
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 98)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 237
        Me.Label10.Text = "3."
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 233
        Me.Label9.Text = "2."
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(648, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 229
        Me.Label8.Text = "Količina"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(532, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 228
        Me.Label7.Text = "JM"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(147, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(234, 13)
        Me.Label6.TabIndex = 227
        Me.Label6.Text = "Naziv proizvoda koju obveznik uvozi ili proizvodi"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 226
        Me.Label5.Text = "1."
        Me.txtII_09_K.Decimals = 2
        Me.txtII_09_K.DefaultNumber = 0.0R
        Me.txtII_09_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_09_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_09_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_09_K.Location = New System.Drawing.Point(566, 251)
        Me.txtII_09_K.MandatoryErrorText = Nothing
        Me.txtII_09_K.MaxLength = 50
        Me.txtII_09_K.Name = "txtII_09_K"
        Me.txtII_09_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_09_K.TabIndex = 45
        Me.txtII_09_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_09_J.DefaultNumber = 0.0R
        Me.txtII_09_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_09_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_09_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_09_J.Location = New System.Drawing.Point(528, 251)
        Me.txtII_09_J.MandatoryErrorText = Nothing
        Me.txtII_09_J.MaxLength = 2
        Me.txtII_09_J.Name = "txtII_09_J"
        Me.txtII_09_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_09_J.TabIndex = 44
        Me.txtII_09_J.Text = "kg"
        Me.txtII_09_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_09_N.DefaultNumber = 0.0R
        Me.txtII_09_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_09_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_09_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_09_N.Location = New System.Drawing.Point(43, 251)
        Me.txtII_09_N.MandatoryErrorText = Nothing
        Me.txtII_09_N.MaxLength = 100
        Me.txtII_09_N.Name = "txtII_09_N"
        Me.txtII_09_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_09_N.TabIndex = 41
        Me.txtII_08_K.Decimals = 2
        Me.txtII_08_K.DefaultNumber = 0.0R
        Me.txtII_08_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_08_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_08_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_08_K.Location = New System.Drawing.Point(566, 225)
        Me.txtII_08_K.MandatoryErrorText = Nothing
        Me.txtII_08_K.MaxLength = 50
        Me.txtII_08_K.Name = "txtII_08_K"
        Me.txtII_08_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_08_K.TabIndex = 40
        Me.txtII_08_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_08_J.DefaultNumber = 0.0R
        Me.txtII_08_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_08_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_08_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_08_J.Location = New System.Drawing.Point(528, 225)
        Me.txtII_08_J.MandatoryErrorText = Nothing
        Me.txtII_08_J.MaxLength = 2
        Me.txtII_08_J.Name = "txtII_08_J"
        Me.txtII_08_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_08_J.TabIndex = 39
        Me.txtII_08_J.Text = "kg"
        Me.txtII_08_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_08_N.DefaultNumber = 0.0R
        Me.txtII_08_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_08_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_08_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_08_N.Location = New System.Drawing.Point(43, 225)
        Me.txtII_08_N.MandatoryErrorText = Nothing
        Me.txtII_08_N.MaxLength = 100
        Me.txtII_08_N.Name = "txtII_08_N"
        Me.txtII_08_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_08_N.TabIndex = 36
        Me.txtII_07_K.Decimals = 2
        Me.txtII_07_K.DefaultNumber = 0.0R
        Me.txtII_07_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_07_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_07_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_07_K.Location = New System.Drawing.Point(566, 199)
        Me.txtII_07_K.MandatoryErrorText = Nothing
        Me.txtII_07_K.MaxLength = 50
        Me.txtII_07_K.Name = "txtII_07_K"
        Me.txtII_07_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_07_K.TabIndex = 35
        Me.txtII_07_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_07_J.DefaultNumber = 0.0R
        Me.txtII_07_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_07_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_07_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_07_J.Location = New System.Drawing.Point(528, 199)
        Me.txtII_07_J.MandatoryErrorText = Nothing
        Me.txtII_07_J.MaxLength = 2
        Me.txtII_07_J.Name = "txtII_07_J"
        Me.txtII_07_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_07_J.TabIndex = 34
        Me.txtII_07_J.Text = "kg"
        Me.txtII_07_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_07_N.DefaultNumber = 0.0R
        Me.txtII_07_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_07_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_07_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_07_N.Location = New System.Drawing.Point(43, 199)
        Me.txtII_07_N.MandatoryErrorText = Nothing
        Me.txtII_07_N.MaxLength = 100
        Me.txtII_07_N.Name = "txtII_07_N"
        Me.txtII_07_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_07_N.TabIndex = 31
        Me.txtII_06_K.Decimals = 2
        Me.txtII_06_K.DefaultNumber = 0.0R
        Me.txtII_06_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_06_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_06_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_06_K.Location = New System.Drawing.Point(566, 173)
        Me.txtII_06_K.MandatoryErrorText = Nothing
        Me.txtII_06_K.MaxLength = 50
        Me.txtII_06_K.Name = "txtII_06_K"
        Me.txtII_06_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_06_K.TabIndex = 30
        Me.txtII_06_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_06_J.DefaultNumber = 0.0R
        Me.txtII_06_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_06_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_06_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_06_J.Location = New System.Drawing.Point(528, 173)
        Me.txtII_06_J.MandatoryErrorText = Nothing
        Me.txtII_06_J.MaxLength = 2
        Me.txtII_06_J.Name = "txtII_06_J"
        Me.txtII_06_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_06_J.TabIndex = 29
        Me.txtII_06_J.Text = "kg"
        Me.txtII_06_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_06_N.DefaultNumber = 0.0R
        Me.txtII_06_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_06_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_06_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_06_N.Location = New System.Drawing.Point(43, 173)
        Me.txtII_06_N.MandatoryErrorText = Nothing
        Me.txtII_06_N.MaxLength = 100
        Me.txtII_06_N.Name = "txtII_06_N"
        Me.txtII_06_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_06_N.TabIndex = 26
        Me.txtII_05_K.Decimals = 2
        Me.txtII_05_K.DefaultNumber = 0.0R
        Me.txtII_05_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_05_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_05_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_05_K.Location = New System.Drawing.Point(566, 147)
        Me.txtII_05_K.MandatoryErrorText = Nothing
        Me.txtII_05_K.MaxLength = 50
        Me.txtII_05_K.Name = "txtII_05_K"
        Me.txtII_05_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_05_K.TabIndex = 25
        Me.txtII_05_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_05_J.DefaultNumber = 0.0R
        Me.txtII_05_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_05_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_05_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_05_J.Location = New System.Drawing.Point(528, 147)
        Me.txtII_05_J.MandatoryErrorText = Nothing
        Me.txtII_05_J.MaxLength = 2
        Me.txtII_05_J.Name = "txtII_05_J"
        Me.txtII_05_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_05_J.TabIndex = 24
        Me.txtII_05_J.Text = "kg"
        Me.txtII_05_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_05_N.DefaultNumber = 0.0R
        Me.txtII_05_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_05_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_05_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_05_N.Location = New System.Drawing.Point(43, 147)
        Me.txtII_05_N.MandatoryErrorText = Nothing
        Me.txtII_05_N.MaxLength = 100
        Me.txtII_05_N.Name = "txtII_05_N"
        Me.txtII_05_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_05_N.TabIndex = 21
        Me.txtII_04_K.Decimals = 2
        Me.txtII_04_K.DefaultNumber = 0.0R
        Me.txtII_04_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_04_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_04_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_04_K.Location = New System.Drawing.Point(566, 121)
        Me.txtII_04_K.MandatoryErrorText = Nothing
        Me.txtII_04_K.MaxLength = 50
        Me.txtII_04_K.Name = "txtII_04_K"
        Me.txtII_04_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_04_K.TabIndex = 20
        Me.txtII_04_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_04_J.DefaultNumber = 0.0R
        Me.txtII_04_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_04_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_04_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_04_J.Location = New System.Drawing.Point(528, 121)
        Me.txtII_04_J.MandatoryErrorText = Nothing
        Me.txtII_04_J.MaxLength = 2
        Me.txtII_04_J.Name = "txtII_04_J"
        Me.txtII_04_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_04_J.TabIndex = 19
        Me.txtII_04_J.Text = "kg"
        Me.txtII_04_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_04_N.DefaultNumber = 0.0R
        Me.txtII_04_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_04_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_04_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_04_N.Location = New System.Drawing.Point(43, 121)
        Me.txtII_04_N.MandatoryErrorText = Nothing
        Me.txtII_04_N.MaxLength = 100
        Me.txtII_04_N.Name = "txtII_04_N"
        Me.txtII_04_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_04_N.TabIndex = 16
        Me.txtII_03_K.Decimals = 2
        Me.txtII_03_K.DefaultNumber = 0.0R
        Me.txtII_03_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_03_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_03_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_03_K.Location = New System.Drawing.Point(566, 95)
        Me.txtII_03_K.MandatoryErrorText = Nothing
        Me.txtII_03_K.MaxLength = 50
        Me.txtII_03_K.Name = "txtII_03_K"
        Me.txtII_03_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_03_K.TabIndex = 15
        Me.txtII_03_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_03_J.DefaultNumber = 0.0R
        Me.txtII_03_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_03_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_03_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_03_J.Location = New System.Drawing.Point(528, 95)
        Me.txtII_03_J.MandatoryErrorText = Nothing
        Me.txtII_03_J.MaxLength = 2
        Me.txtII_03_J.Name = "txtII_03_J"
        Me.txtII_03_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_03_J.TabIndex = 14
        Me.txtII_03_J.Text = "kg"
        Me.txtII_03_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_03_N.DefaultNumber = 0.0R
        Me.txtII_03_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_03_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_03_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_03_N.Location = New System.Drawing.Point(43, 95)
        Me.txtII_03_N.MandatoryErrorText = Nothing
        Me.txtII_03_N.MaxLength = 100
        Me.txtII_03_N.Name = "txtII_03_N"
        Me.txtII_03_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_03_N.TabIndex = 11
        Me.txtII_02_K.Decimals = 2
        Me.txtII_02_K.DefaultNumber = 0.0R
        Me.txtII_02_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_02_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_02_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_02_K.Location = New System.Drawing.Point(566, 69)
        Me.txtII_02_K.MandatoryErrorText = Nothing
        Me.txtII_02_K.MaxLength = 50
        Me.txtII_02_K.Name = "txtII_02_K"
        Me.txtII_02_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_02_K.TabIndex = 10
        Me.txtII_02_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_02_J.DefaultNumber = 0.0R
        Me.txtII_02_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_02_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_02_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_02_J.Location = New System.Drawing.Point(528, 69)
        Me.txtII_02_J.MandatoryErrorText = Nothing
        Me.txtII_02_J.MaxLength = 2
        Me.txtII_02_J.Name = "txtII_02_J"
        Me.txtII_02_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_02_J.TabIndex = 9
        Me.txtII_02_J.Text = "kg"
        Me.txtII_02_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_02_N.DefaultNumber = 0.0R
        Me.txtII_02_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_02_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_02_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_02_N.Location = New System.Drawing.Point(43, 69)
        Me.txtII_02_N.MandatoryErrorText = Nothing
        Me.txtII_02_N.MaxLength = 100
        Me.txtII_02_N.Name = "txtII_02_N"
        Me.txtII_02_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_02_N.TabIndex = 6
        Me.txtII_01_K.Decimals = 2
        Me.txtII_01_K.DefaultNumber = 0.0R
        Me.txtII_01_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_01_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtII_01_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_01_K.Location = New System.Drawing.Point(566, 43)
        Me.txtII_01_K.MandatoryErrorText = Nothing
        Me.txtII_01_K.MaxLength = 50
        Me.txtII_01_K.Name = "txtII_01_K"
        Me.txtII_01_K.Size = New System.Drawing.Size(126, 20)
        Me.txtII_01_K.TabIndex = 5
        Me.txtII_01_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtII_01_J.DefaultNumber = 0.0R
        Me.txtII_01_J.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_01_J.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_01_J.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_01_J.Location = New System.Drawing.Point(528, 43)
        Me.txtII_01_J.MandatoryErrorText = Nothing
        Me.txtII_01_J.MaxLength = 2
        Me.txtII_01_J.Name = "txtII_01_J"
        Me.txtII_01_J.Size = New System.Drawing.Size(32, 20)
        Me.txtII_01_J.TabIndex = 4
        Me.txtII_01_J.Text = "kg"
        Me.txtII_01_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtII_01_N.BackColor = System.Drawing.Color.White
        Me.txtII_01_N.DefaultNumber = 0.0R
        Me.txtII_01_N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtII_01_N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtII_01_N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtII_01_N.Location = New System.Drawing.Point(43, 43)
        Me.txtII_01_N.MandatoryErrorText = Nothing
        Me.txtII_01_N.MaxLength = 100
        Me.txtII_01_N.Name = "txtII_01_N"
        Me.txtII_01_N.Size = New System.Drawing.Size(96, 20)
        Me.txtII_01_N.TabIndex = 1
        Me.TP3.BackColor = System.Drawing.SystemColors.Control
        Me.TP3.Controls.Add(Me.Label78)
        Me.TP3.Controls.Add(Me.txtIII_Napomena)
        Me.TP3.Controls.Add(Me.txtIII_02_07_C_P)
        Me.TP3.Controls.Add(Me.txtIII_02_07_C_K)
        Me.TP3.Controls.Add(Me.txtIII_02_07_B_P)
        Me.TP3.Controls.Add(Me.txtIII_02_07_B_K)
        Me.TP3.Controls.Add(Me.txtIII_02_07_A_P)
        Me.TP3.Controls.Add(Me.txtIII_02_07_A_K)
        Me.TP3.Controls.Add(Me.txtIII_02_06_C_P)
        Me.TP3.Controls.Add(Me.txtIII_02_06_C_K)
        Me.TP3.Controls.Add(Me.txtIII_02_06_B_P)
        Me.TP3.Controls.Add(Me.txtIII_02_06_B_K)
        Me.TP3.Controls.Add(Me.txtIII_02_06_A_P)
        Me.TP3.Controls.Add(Me.txtIII_02_06_A_K)
        Me.TP3.Controls.Add(Me.txtIII_02_05_C_P)
        Me.TP3.Controls.Add(Me.txtIII_02_05_C_K)
        Me.TP3.Controls.Add(Me.txtIII_02_05_B_P)
        Me.TP3.Controls.Add(Me.txtIII_02_05_B_K)
        Me.TP3.Controls.Add(Me.txtIII_02_05_A_P)
        Me.TP3.Controls.Add(Me.txtIII_02_05_A_K)
        Me.TP3.Controls.Add(Me.txtIII_02_04_C_P)

    End Sub

End Class
