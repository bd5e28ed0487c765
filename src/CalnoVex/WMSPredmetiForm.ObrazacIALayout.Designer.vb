Partial Class WMSPredmetiForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TP1.Controls.Add(Me.txtI_1_3)
        Me.TP1.Controls.Add(Me.txtI_1_2)
        Me.TP1.Controls.Add(Me.txtI_1_1)
        Me.TP1.Controls.Add(Me.txtI_1_0)
        Me.TP1.Location = New System.Drawing.Point(4, 22)
        Me.TP1.Name = "TP1"
        Me.TP1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP1.Size = New System.Drawing.Size(734, 643)
        Me.TP1.TabIndex = 1
        Me.TP1.Text = "Obrazac I"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(19, 392)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(59, 13)
        Me.Label76.TabIndex = 247
        Me.Label76.Text = "Napomena"
        '
        'txtI_Napomena
        '
        Me.txtI_Napomena.DefaultNumber = 0.0R
        Me.txtI_Napomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_Napomena.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_Napomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_Napomena.Location = New System.Drawing.Point(22, 408)
        Me.txtI_Napomena.MandatoryErrorText = Nothing
        Me.txtI_Napomena.MaxLength = 2000
        Me.txtI_Napomena.Multiline = True
        Me.txtI_Napomena.Name = "txtI_Napomena"
        Me.txtI_Napomena.Size = New System.Drawing.Size(691, 100)
        Me.txtI_Napomena.TabIndex = 15
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(19, 356)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 13)
        Me.Label49.TabIndex = 245
        Me.Label49.Text = "2.10."
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(19, 333)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(25, 13)
        Me.Label48.TabIndex = 244
        Me.Label48.Text = "2.9."
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(19, 310)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(25, 13)
        Me.Label47.TabIndex = 243
        Me.Label47.Text = "2.8."
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(19, 287)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(25, 13)
        Me.Label46.TabIndex = 242
        Me.Label46.Text = "2.7."
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(19, 264)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(25, 13)
        Me.Label45.TabIndex = 241
        Me.Label45.Text = "2.6."
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(19, 241)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(25, 13)
        Me.Label44.TabIndex = 240
        Me.Label44.Text = "2.5."
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(19, 218)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(25, 13)
        Me.Label43.TabIndex = 239
        Me.Label43.Text = "2.4."
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(19, 195)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(25, 13)
        Me.Label42.TabIndex = 238
        Me.Label42.Text = "2.3."
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(19, 172)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(25, 13)
        Me.Label41.TabIndex = 237
        Me.Label41.Text = "2.2."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(19, 149)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(25, 13)
        Me.Label40.TabIndex = 236
        Me.Label40.Text = "2.1."
        '
        'cbI_2_10
        '
        Me.cbI_2_10.AutoSize = True
        Me.cbI_2_10.Location = New System.Drawing.Point(56, 355)
        Me.cbI_2_10.Name = "cbI_2_10"
        Me.cbI_2_10.Size = New System.Drawing.Size(210, 17)
        Me.cbI_2_10.TabIndex = 13
        Me.cbI_2_10.Text = "(X) Neka druge aktivnost (navesti koja)"
        Me.cbI_2_10.UseVisualStyleBackColor = True
        '
        'cbI_2_9
        '
        Me.cbI_2_9.AutoSize = True
        Me.cbI_2_9.Location = New System.Drawing.Point(56, 332)
        Me.cbI_2_9.Name = "cbI_2_9"
        Me.cbI_2_9.Size = New System.Drawing.Size(195, 17)
        Me.cbI_2_9.TabIndex = 12
        Me.cbI_2_9.Text = "(D) Deponovanje /finalno odlaganje"
        Me.cbI_2_9.UseVisualStyleBackColor = True
        '
        'cbI_2_8
        '
        Me.cbI_2_8.AutoSize = True
        Me.cbI_2_8.Location = New System.Drawing.Point(56, 309)
        Me.cbI_2_8.Name = "cbI_2_8"
        Me.cbI_2_8.Size = New System.Drawing.Size(342, 17)
        Me.cbI_2_8.TabIndex = 11
        Me.cbI_2_8.Text = "(E) Iskorištenje otpada u energetske svrhe ili proizvodnja energenta"
        Me.cbI_2_8.UseVisualStyleBackColor = True
        '
        'cbI_2_7
        '
        Me.cbI_2_7.AutoSize = True
        Me.cbI_2_7.Location = New System.Drawing.Point(56, 286)
        Me.cbI_2_7.Name = "cbI_2_7"
        Me.cbI_2_7.Size = New System.Drawing.Size(196, 17)
        Me.cbI_2_7.TabIndex = 10
        Me.cbI_2_7.Text = "(PS) Privremeno skladištenje otpada"
        Me.cbI_2_7.UseVisualStyleBackColor = True
        '
        'cbI_2_6
        '
        Me.cbI_2_6.Location = New System.Drawing.Point(56, 263)
        Me.cbI_2_6.Name = "cbI_2_6"
        Me.cbI_2_6.Size = New System.Drawing.Size(657, 17)
        Me.cbI_2_6.TabIndex = 9
        Me.cbI_2_6.Text = "(U) Uvoz otpada ili njegovih komp. za potrebe reciklaže i/ili energetskog iskorišt" & _
            "."
        Me.cbI_2_6.UseVisualStyleBackColor = True
        '
        'cbI_2_5
        '
        Me.cbI_2_5.AutoSize = True
        Me.cbI_2_5.Location = New System.Drawing.Point(56, 240)
        Me.cbI_2_5.Name = "cbI_2_5"
        Me.cbI_2_5.Size = New System.Drawing.Size(209, 17)
        Me.cbI_2_5.TabIndex = 8
        Me.cbI_2_5.Text = "(I) Izvoz otpada ili njegovih komponenti"
        Me.cbI_2_5.UseVisualStyleBackColor = True
        '
        'cbI_2_4
        '
        Me.cbI_2_4.AutoSize = True
        Me.cbI_2_4.Location = New System.Drawing.Point(56, 217)
        Me.cbI_2_4.Name = "cbI_2_4"
        Me.cbI_2_4.Size = New System.Drawing.Size(137, 17)
        Me.cbI_2_4.TabIndex = 7
        Me.cbI_2_4.Text = "(R) Reciklaža / prerada"
        Me.cbI_2_4.UseVisualStyleBackColor = True
        '
        'cbI_2_3
        '
        Me.cbI_2_3.AutoSize = True
        Me.cbI_2_3.Location = New System.Drawing.Point(56, 194)
        Me.cbI_2_3.Name = "cbI_2_3"
        Me.cbI_2_3.Size = New System.Drawing.Size(204, 17)
        Me.cbI_2_3.TabIndex = 6
        Me.cbI_2_3.Text = "(O) Obrada (primarna i/ili dalja obrada)"
        Me.cbI_2_3.UseVisualStyleBackColor = True
        '
        'cbI_2_2
        '
        Me.cbI_2_2.AutoSize = True
        Me.cbI_2_2.Location = New System.Drawing.Point(56, 171)
        Me.cbI_2_2.Name = "cbI_2_2"
        Me.cbI_2_2.Size = New System.Drawing.Size(234, 17)
        Me.cbI_2_2.TabIndex = 5
        Me.cbI_2_2.Text = "(PU) Ponovna upotreba u iste ili slične svrhe"
        Me.cbI_2_2.UseVisualStyleBackColor = True
        '
        'cbI_2_1
        '
        Me.cbI_2_1.AutoSize = True
        Me.cbI_2_1.Location = New System.Drawing.Point(56, 148)
        Me.cbI_2_1.Name = "cbI_2_1"
        Me.cbI_2_1.Size = New System.Drawing.Size(97, 17)
        Me.cbI_2_1.TabIndex = 4
        Me.cbI_2_1.Text = "(S) Sakupljanje"
        Me.cbI_2_1.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(19, 100)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(206, 13)
        Me.Label39.TabIndex = 235
        Me.Label39.Text = "1.3. Lokacija na kojoj se provodi aktivnost"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(19, 74)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(113, 13)
        Me.Label35.TabIndex = 233
        Me.Label35.Text = "1.2. Dozvola izdata od"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(19, 48)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(86, 13)
        Me.Label34.TabIndex = 231
        Me.Label34.Text = "1.1. Broj dozvole"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.Location = New System.Drawing.Point(19, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(223, 13)
        Me.Label33.TabIndex = 228
        Me.Label33.Text = "1.0. Dozvola za upravljanje otpadom (DA/NE)"
        '
        'txtI_2_10_OPIS
        '
        Me.txtI_2_10_OPIS.DefaultNumber = 0.0R
        Me.txtI_2_10_OPIS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_2_10_OPIS.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_2_10_OPIS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_2_10_OPIS.Location = New System.Drawing.Point(299, 353)
        Me.txtI_2_10_OPIS.MandatoryErrorText = Nothing
        Me.txtI_2_10_OPIS.MaxLength = 100
        Me.txtI_2_10_OPIS.Name = "txtI_2_10_OPIS"
        Me.txtI_2_10_OPIS.Size = New System.Drawing.Size(414, 20)
        Me.txtI_2_10_OPIS.TabIndex = 14
        '
        'txtI_1_3
        '
        Me.txtI_1_3.DefaultNumber = 0.0R
        Me.txtI_1_3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_1_3.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_1_3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_1_3.Location = New System.Drawing.Point(456, 97)
        Me.txtI_1_3.MandatoryErrorText = Nothing
        Me.txtI_1_3.MaxLength = 100
        Me.txtI_1_3.Name = "txtI_1_3"
        Me.txtI_1_3.Size = New System.Drawing.Size(257, 20)
        Me.txtI_1_3.TabIndex = 3
        '
        'txtI_1_2
        '
        Me.txtI_1_2.DefaultNumber = 0.0R
        Me.txtI_1_2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_1_2.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_1_2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_1_2.Location = New System.Drawing.Point(456, 71)
        Me.txtI_1_2.MandatoryErrorText = Nothing
        Me.txtI_1_2.MaxLength = 100
        Me.txtI_1_2.Name = "txtI_1_2"
        Me.txtI_1_2.Size = New System.Drawing.Size(257, 20)
        Me.txtI_1_2.TabIndex = 2
        '
        'txtI_1_1
        '
        Me.txtI_1_1.DefaultNumber = 0.0R
        Me.txtI_1_1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_1_1.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_1_1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_1_1.Location = New System.Drawing.Point(456, 45)
        Me.txtI_1_1.MandatoryErrorText = Nothing
        Me.txtI_1_1.MaxLength = 100
        Me.txtI_1_1.Name = "txtI_1_1"
        Me.txtI_1_1.Size = New System.Drawing.Size(257, 20)
        Me.txtI_1_1.TabIndex = 1
        '
        'txtI_1_0
        '
        Me.txtI_1_0.BackColor = System.Drawing.Color.White
        Me.txtI_1_0.DefaultNumber = 0.0R
        Me.txtI_1_0.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_1_0.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_1_0.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_1_0.Location = New System.Drawing.Point(456, 19)
        Me.txtI_1_0.MandatoryErrorText = Nothing
        Me.txtI_1_0.MaxLength = 2
        Me.txtI_1_0.Name = "txtI_1_0"
        Me.txtI_1_0.Size = New System.Drawing.Size(32, 20)
        Me.txtI_1_0.TabIndex = 0
        '
        'TP1A
        '
        Me.TP1A.BackColor = System.Drawing.SystemColors.Control
        Me.TP1A.Controls.Add(Me.Label102)
        Me.TP1A.Controls.Add(Me.txtI_3_1_20_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_20_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_20_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_20_K)
        Me.TP1A.Controls.Add(Me.Label103)
        Me.TP1A.Controls.Add(Me.txtI_3_1_19_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_19_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_19_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_19_K)
        Me.TP1A.Controls.Add(Me.Label98)
        Me.TP1A.Controls.Add(Me.txtI_3_1_18_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_18_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_18_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_18_K)
        Me.TP1A.Controls.Add(Me.Label99)
        Me.TP1A.Controls.Add(Me.txtI_3_1_17_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_17_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_17_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_17_K)
        Me.TP1A.Controls.Add(Me.Label100)
        Me.TP1A.Controls.Add(Me.txtI_3_1_16_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_16_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_16_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_16_K)
        Me.TP1A.Controls.Add(Me.Label101)
        Me.TP1A.Controls.Add(Me.txtI_3_1_15_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_15_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_15_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_15_K)
        Me.TP1A.Controls.Add(Me.Label94)
        Me.TP1A.Controls.Add(Me.txtI_3_1_14_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_14_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_14_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_14_K)
        Me.TP1A.Controls.Add(Me.Label95)
        Me.TP1A.Controls.Add(Me.txtI_3_1_13_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_13_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_13_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_13_K)
        Me.TP1A.Controls.Add(Me.Label96)
        Me.TP1A.Controls.Add(Me.txtI_3_1_12_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_12_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_12_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_12_K)
        Me.TP1A.Controls.Add(Me.Label97)
        Me.TP1A.Controls.Add(Me.txtI_3_1_11_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_11_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_11_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_11_K)
        Me.TP1A.Controls.Add(Me.Label93)
        Me.TP1A.Controls.Add(Me.txtI_3_1_10_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_10_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_10_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_10_K)
        Me.TP1A.Controls.Add(Me.Label92)
        Me.TP1A.Controls.Add(Me.txtI_3_1_9_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_9_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_9_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_9_K)
        Me.TP1A.Controls.Add(Me.Label91)
        Me.TP1A.Controls.Add(Me.txtI_3_1_8_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_8_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_8_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_8_K)
        Me.TP1A.Controls.Add(Me.Label90)
        Me.TP1A.Controls.Add(Me.txtI_3_1_7_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_7_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_7_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_7_K)
        Me.TP1A.Controls.Add(Me.Label89)
        Me.TP1A.Controls.Add(Me.txtI_3_1_6_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_6_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_6_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_6_K)
        Me.TP1A.Controls.Add(Me.Label83)
        Me.TP1A.Controls.Add(Me.txtI_3_1_5_A)
        Me.TP1A.Controls.Add(Me.txtI_3_1_4_A)
        Me.TP1A.Controls.Add(Me.txtI_3_1_3_A)
        Me.TP1A.Controls.Add(Me.txtI_3_1_2_A)
        Me.TP1A.Controls.Add(Me.txtI_3_1_1_A)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_5_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_5_S)
        Me.TP1A.Controls.Add(Me.Label57)
        Me.TP1A.Controls.Add(Me.Label56)
        Me.TP1A.Controls.Add(Me.Label55)
        Me.TP1A.Controls.Add(Me.Label54)
        Me.TP1A.Controls.Add(Me.Label53)
        Me.TP1A.Controls.Add(Me.Label52)
        Me.TP1A.Controls.Add(Me.Label50)
        Me.TP1A.Controls.Add(Me.Label51)
        Me.TP1A.Controls.Add(Me.txtI_3_1_5_K)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_4_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_4_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_4_K)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_3_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_3_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_3_K)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_2_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_2_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_2_K)
        Me.TP1A.Controls.Add(Me.lbnI_3_1_1_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_1_S)
        Me.TP1A.Controls.Add(Me.txtI_3_1_1_K)
        Me.TP1A.Location = New System.Drawing.Point(4, 22)
        Me.TP1A.Name = "TP1A"
        Me.TP1A.Padding = New System.Windows.Forms.Padding(3)
        Me.TP1A.Size = New System.Drawing.Size(734, 643)
        Me.TP1A.TabIndex = 4
        Me.TP1A.Text = "Obrazac IA"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(2, 529)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(40, 13)
        Me.Label102.TabIndex = 464
        Me.Label102.Text = "3.1.20."
        '
        'txtI_3_1_20_A
        '
        Me.txtI_3_1_20_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_20_A.DefaultNumber = 0.0R
        Me.txtI_3_1_20_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_20_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_20_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_20_A.Location = New System.Drawing.Point(561, 526)
        Me.txtI_3_1_20_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_20_A.MaxLength = 2
        Me.txtI_3_1_20_A.Name = "txtI_3_1_20_A"
        Me.txtI_3_1_20_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_20_A.TabIndex = 78
        '
        'lbnI_3_1_20_S
        '
        Me.lbnI_3_1_20_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_20_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_20_S.Enabled = False
        Me.lbnI_3_1_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_20_S.Location = New System.Drawing.Point(132, 526)
        Me.lbnI_3_1_20_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_20_S.MaxLength = 100
        Me.lbnI_3_1_20_S.Name = "lbnI_3_1_20_S"
        Me.lbnI_3_1_20_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_20_S.TabIndex = 77
        '
        'txtI_3_1_20_S
        '
        Me.txtI_3_1_20_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_20_S.DefaultNumber = 0.0R
        Me.txtI_3_1_20_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_20_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_20_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_20_S.Location = New System.Drawing.Point(47, 526)
        Me.txtI_3_1_20_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_20_S.MaxLength = 100
        Me.txtI_3_1_20_S.Name = "txtI_3_1_20_S"
        Me.txtI_3_1_20_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_20_S.TabIndex = 76
        '
        'txtI_3_1_20_K
        '
        Me.txtI_3_1_20_K.Decimals = 2
        Me.txtI_3_1_20_K.DefaultNumber = 0.0R
        Me.txtI_3_1_20_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_20_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_20_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_20_K.Location = New System.Drawing.Point(604, 526)
        Me.txtI_3_1_20_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_20_K.MaxLength = 50
        Me.txtI_3_1_20_K.Name = "txtI_3_1_20_K"
        Me.txtI_3_1_20_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_20_K.TabIndex = 79
        Me.txtI_3_1_20_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(2, 503)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(40, 13)
        Me.Label103.TabIndex = 459
        Me.Label103.Text = "3.1.19."
        '
        'txtI_3_1_19_A
        '
        Me.txtI_3_1_19_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_19_A.DefaultNumber = 0.0R
        Me.txtI_3_1_19_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_19_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_19_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_19_A.Location = New System.Drawing.Point(561, 500)
        Me.txtI_3_1_19_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_19_A.MaxLength = 2
        Me.txtI_3_1_19_A.Name = "txtI_3_1_19_A"
        Me.txtI_3_1_19_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_19_A.TabIndex = 74
        '
        'lbnI_3_1_19_S
        '
        Me.lbnI_3_1_19_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_19_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_19_S.Enabled = False
        Me.lbnI_3_1_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_19_S.Location = New System.Drawing.Point(132, 500)
        Me.lbnI_3_1_19_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_19_S.MaxLength = 100
        Me.lbnI_3_1_19_S.Name = "lbnI_3_1_19_S"
        Me.lbnI_3_1_19_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_19_S.TabIndex = 73
        '
        'txtI_3_1_19_S
        '
        Me.txtI_3_1_19_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_19_S.DefaultNumber = 0.0R
        Me.txtI_3_1_19_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_19_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_19_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_19_S.Location = New System.Drawing.Point(47, 500)
        Me.txtI_3_1_19_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_19_S.MaxLength = 100
        Me.txtI_3_1_19_S.Name = "txtI_3_1_19_S"
        Me.txtI_3_1_19_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_19_S.TabIndex = 72
        '
        'txtI_3_1_19_K
        '
        Me.txtI_3_1_19_K.Decimals = 2
        Me.txtI_3_1_19_K.DefaultNumber = 0.0R
        Me.txtI_3_1_19_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_19_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_19_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_19_K.Location = New System.Drawing.Point(604, 500)
        Me.txtI_3_1_19_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_19_K.MaxLength = 50
        Me.txtI_3_1_19_K.Name = "txtI_3_1_19_K"
        Me.txtI_3_1_19_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_19_K.TabIndex = 75
        Me.txtI_3_1_19_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(2, 477)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(40, 13)
        Me.Label98.TabIndex = 454
        Me.Label98.Text = "3.1.18."
        '
        'txtI_3_1_18_A
        '
        Me.txtI_3_1_18_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_18_A.DefaultNumber = 0.0R
        Me.txtI_3_1_18_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_18_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_18_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_18_A.Location = New System.Drawing.Point(561, 474)
        Me.txtI_3_1_18_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_18_A.MaxLength = 2
        Me.txtI_3_1_18_A.Name = "txtI_3_1_18_A"
        Me.txtI_3_1_18_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_18_A.TabIndex = 70
        '
        'lbnI_3_1_18_S
        '
        Me.lbnI_3_1_18_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_18_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_18_S.Enabled = False
        Me.lbnI_3_1_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_18_S.Location = New System.Drawing.Point(132, 474)
        Me.lbnI_3_1_18_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_18_S.MaxLength = 100
        Me.lbnI_3_1_18_S.Name = "lbnI_3_1_18_S"
        Me.lbnI_3_1_18_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_18_S.TabIndex = 69
        '
        'txtI_3_1_18_S
        '
        Me.txtI_3_1_18_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_18_S.DefaultNumber = 0.0R
        Me.txtI_3_1_18_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_18_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_18_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_18_S.Location = New System.Drawing.Point(47, 474)
        Me.txtI_3_1_18_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_18_S.MaxLength = 100
        Me.txtI_3_1_18_S.Name = "txtI_3_1_18_S"
        Me.txtI_3_1_18_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_18_S.TabIndex = 68
        '
        'txtI_3_1_18_K
        '
        Me.txtI_3_1_18_K.Decimals = 2
        Me.txtI_3_1_18_K.DefaultNumber = 0.0R
        Me.txtI_3_1_18_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_18_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_18_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_18_K.Location = New System.Drawing.Point(604, 474)
        Me.txtI_3_1_18_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_18_K.MaxLength = 50
        Me.txtI_3_1_18_K.Name = "txtI_3_1_18_K"
        Me.txtI_3_1_18_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_18_K.TabIndex = 71
        Me.txtI_3_1_18_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(2, 451)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(40, 13)
        Me.Label99.TabIndex = 449
        Me.Label99.Text = "3.1.17."
        '
        'txtI_3_1_17_A
        '
        Me.txtI_3_1_17_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_17_A.DefaultNumber = 0.0R
        Me.txtI_3_1_17_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_17_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_17_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_17_A.Location = New System.Drawing.Point(561, 448)
        Me.txtI_3_1_17_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_17_A.MaxLength = 2
        Me.txtI_3_1_17_A.Name = "txtI_3_1_17_A"
        Me.txtI_3_1_17_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_17_A.TabIndex = 66
        '
        'lbnI_3_1_17_S
        '
        Me.lbnI_3_1_17_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_17_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_17_S.Enabled = False
        Me.lbnI_3_1_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_17_S.Location = New System.Drawing.Point(132, 448)
        Me.lbnI_3_1_17_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_17_S.MaxLength = 100
        Me.lbnI_3_1_17_S.Name = "lbnI_3_1_17_S"
        Me.lbnI_3_1_17_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_17_S.TabIndex = 65
        '
        'txtI_3_1_17_S
        '
        Me.txtI_3_1_17_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_17_S.DefaultNumber = 0.0R
        Me.txtI_3_1_17_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_17_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_17_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_17_S.Location = New System.Drawing.Point(47, 448)
        Me.txtI_3_1_17_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_17_S.MaxLength = 100
        Me.txtI_3_1_17_S.Name = "txtI_3_1_17_S"
        Me.txtI_3_1_17_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_17_S.TabIndex = 64
        '
        'txtI_3_1_17_K
        '
        Me.txtI_3_1_17_K.Decimals = 2
        Me.txtI_3_1_17_K.DefaultNumber = 0.0R
        Me.txtI_3_1_17_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_17_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_17_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_17_K.Location = New System.Drawing.Point(604, 448)
        Me.txtI_3_1_17_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_17_K.MaxLength = 50
        Me.txtI_3_1_17_K.Name = "txtI_3_1_17_K"
        Me.txtI_3_1_17_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_17_K.TabIndex = 67
        Me.txtI_3_1_17_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(2, 425)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(40, 13)
        Me.Label100.TabIndex = 444
        Me.Label100.Text = "3.1.16."
        '
        'txtI_3_1_16_A
        '
        Me.txtI_3_1_16_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_16_A.DefaultNumber = 0.0R
        Me.txtI_3_1_16_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_16_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_16_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_16_A.Location = New System.Drawing.Point(561, 422)
        Me.txtI_3_1_16_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_16_A.MaxLength = 2
        Me.txtI_3_1_16_A.Name = "txtI_3_1_16_A"
        Me.txtI_3_1_16_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_16_A.TabIndex = 62
        '
        'lbnI_3_1_16_S
        '
        Me.lbnI_3_1_16_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_16_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_16_S.Enabled = False
        Me.lbnI_3_1_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_16_S.Location = New System.Drawing.Point(132, 422)
        Me.lbnI_3_1_16_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_16_S.MaxLength = 100
        Me.lbnI_3_1_16_S.Name = "lbnI_3_1_16_S"
        Me.lbnI_3_1_16_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_16_S.TabIndex = 61
        '
        'txtI_3_1_16_S
        '
        Me.txtI_3_1_16_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_16_S.DefaultNumber = 0.0R
        Me.txtI_3_1_16_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_16_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_16_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_16_S.Location = New System.Drawing.Point(47, 422)
        Me.txtI_3_1_16_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_16_S.MaxLength = 100
        Me.txtI_3_1_16_S.Name = "txtI_3_1_16_S"
        Me.txtI_3_1_16_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_16_S.TabIndex = 60
        '
        'txtI_3_1_16_K
        '
        Me.txtI_3_1_16_K.Decimals = 2
        Me.txtI_3_1_16_K.DefaultNumber = 0.0R
        Me.txtI_3_1_16_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_16_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_16_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_16_K.Location = New System.Drawing.Point(604, 422)
        Me.txtI_3_1_16_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_16_K.MaxLength = 50
        Me.txtI_3_1_16_K.Name = "txtI_3_1_16_K"
        Me.txtI_3_1_16_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_16_K.TabIndex = 63
        Me.txtI_3_1_16_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(2, 399)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(40, 13)
        Me.Label101.TabIndex = 439
        Me.Label101.Text = "3.1.15."
        '
        'txtI_3_1_15_A
        '
        Me.txtI_3_1_15_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_15_A.DefaultNumber = 0.0R
        Me.txtI_3_1_15_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_15_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_15_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_15_A.Location = New System.Drawing.Point(561, 396)
        Me.txtI_3_1_15_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_15_A.MaxLength = 2
        Me.txtI_3_1_15_A.Name = "txtI_3_1_15_A"
        Me.txtI_3_1_15_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_15_A.TabIndex = 58
        '
        'lbnI_3_1_15_S
        '
        Me.lbnI_3_1_15_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_15_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_15_S.Enabled = False
        Me.lbnI_3_1_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_15_S.Location = New System.Drawing.Point(132, 396)
        Me.lbnI_3_1_15_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_15_S.MaxLength = 100
        Me.lbnI_3_1_15_S.Name = "lbnI_3_1_15_S"
        Me.lbnI_3_1_15_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_15_S.TabIndex = 57
        '
        'txtI_3_1_15_S
        '
        Me.txtI_3_1_15_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_15_S.DefaultNumber = 0.0R
        Me.txtI_3_1_15_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_15_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_15_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_15_S.Location = New System.Drawing.Point(47, 396)
        Me.txtI_3_1_15_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_15_S.MaxLength = 100
        Me.txtI_3_1_15_S.Name = "txtI_3_1_15_S"
        Me.txtI_3_1_15_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_15_S.TabIndex = 56
        '
        'txtI_3_1_15_K
        '
        Me.txtI_3_1_15_K.Decimals = 2
        Me.txtI_3_1_15_K.DefaultNumber = 0.0R
        Me.txtI_3_1_15_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_15_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_15_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_15_K.Location = New System.Drawing.Point(604, 396)
        Me.txtI_3_1_15_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_15_K.MaxLength = 50
        Me.txtI_3_1_15_K.Name = "txtI_3_1_15_K"
        Me.txtI_3_1_15_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_15_K.TabIndex = 59
        Me.txtI_3_1_15_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(2, 373)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(40, 13)
        Me.Label94.TabIndex = 434
        Me.Label94.Text = "3.1.14."
        '
        'txtI_3_1_14_A
        '
        Me.txtI_3_1_14_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_14_A.DefaultNumber = 0.0R
        Me.txtI_3_1_14_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_14_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_14_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_14_A.Location = New System.Drawing.Point(561, 370)
        Me.txtI_3_1_14_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_14_A.MaxLength = 2
        Me.txtI_3_1_14_A.Name = "txtI_3_1_14_A"
        Me.txtI_3_1_14_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_14_A.TabIndex = 54
        '
        'lbnI_3_1_14_S
        '
        Me.lbnI_3_1_14_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_14_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_14_S.Enabled = False
        Me.lbnI_3_1_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_14_S.Location = New System.Drawing.Point(132, 370)
        Me.lbnI_3_1_14_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_14_S.MaxLength = 100
        Me.lbnI_3_1_14_S.Name = "lbnI_3_1_14_S"
        Me.lbnI_3_1_14_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_14_S.TabIndex = 53
        '
        'txtI_3_1_14_S
        '
        Me.txtI_3_1_14_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_14_S.DefaultNumber = 0.0R
        Me.txtI_3_1_14_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_14_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_14_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_14_S.Location = New System.Drawing.Point(47, 370)
        Me.txtI_3_1_14_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_14_S.MaxLength = 100
        Me.txtI_3_1_14_S.Name = "txtI_3_1_14_S"
        Me.txtI_3_1_14_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_14_S.TabIndex = 52
        '
        'txtI_3_1_14_K
        '
        Me.txtI_3_1_14_K.Decimals = 2
        Me.txtI_3_1_14_K.DefaultNumber = 0.0R
        Me.txtI_3_1_14_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_14_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_14_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_14_K.Location = New System.Drawing.Point(604, 370)
        Me.txtI_3_1_14_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_14_K.MaxLength = 50
        Me.txtI_3_1_14_K.Name = "txtI_3_1_14_K"
        Me.txtI_3_1_14_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_14_K.TabIndex = 55
        Me.txtI_3_1_14_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(2, 347)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(40, 13)
        Me.Label95.TabIndex = 429
        Me.Label95.Text = "3.1.13."
        '
        'txtI_3_1_13_A
        '
        Me.txtI_3_1_13_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_13_A.DefaultNumber = 0.0R
        Me.txtI_3_1_13_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_13_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_13_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_13_A.Location = New System.Drawing.Point(561, 344)
        Me.txtI_3_1_13_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_13_A.MaxLength = 2
        Me.txtI_3_1_13_A.Name = "txtI_3_1_13_A"
        Me.txtI_3_1_13_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_13_A.TabIndex = 50
        '
        'lbnI_3_1_13_S
        '
        Me.lbnI_3_1_13_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_13_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_13_S.Enabled = False
        Me.lbnI_3_1_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_13_S.Location = New System.Drawing.Point(132, 344)
        Me.lbnI_3_1_13_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_13_S.MaxLength = 100
        Me.lbnI_3_1_13_S.Name = "lbnI_3_1_13_S"
        Me.lbnI_3_1_13_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_13_S.TabIndex = 49
        '
        'txtI_3_1_13_S
        '
        Me.txtI_3_1_13_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_13_S.DefaultNumber = 0.0R
        Me.txtI_3_1_13_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_13_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_13_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_13_S.Location = New System.Drawing.Point(47, 344)
        Me.txtI_3_1_13_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_13_S.MaxLength = 100
        Me.txtI_3_1_13_S.Name = "txtI_3_1_13_S"
        Me.txtI_3_1_13_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_13_S.TabIndex = 48
        '
        'txtI_3_1_13_K
        '
        Me.txtI_3_1_13_K.Decimals = 2
        Me.txtI_3_1_13_K.DefaultNumber = 0.0R
        Me.txtI_3_1_13_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_13_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_13_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_13_K.Location = New System.Drawing.Point(604, 344)
        Me.txtI_3_1_13_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_13_K.MaxLength = 50
        Me.txtI_3_1_13_K.Name = "txtI_3_1_13_K"
        Me.txtI_3_1_13_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_13_K.TabIndex = 51
        Me.txtI_3_1_13_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(2, 321)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(40, 13)
        Me.Label96.TabIndex = 424
        Me.Label96.Text = "3.1.12."
        '
        'txtI_3_1_12_A
        '
        Me.txtI_3_1_12_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_12_A.DefaultNumber = 0.0R
        Me.txtI_3_1_12_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_12_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_12_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_12_A.Location = New System.Drawing.Point(561, 318)
        Me.txtI_3_1_12_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_12_A.MaxLength = 2
        Me.txtI_3_1_12_A.Name = "txtI_3_1_12_A"
        Me.txtI_3_1_12_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_12_A.TabIndex = 46
        '
        'lbnI_3_1_12_S
        '
        Me.lbnI_3_1_12_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_12_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_12_S.Enabled = False
        Me.lbnI_3_1_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_12_S.Location = New System.Drawing.Point(132, 318)
        Me.lbnI_3_1_12_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_12_S.MaxLength = 100
        Me.lbnI_3_1_12_S.Name = "lbnI_3_1_12_S"
        Me.lbnI_3_1_12_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_12_S.TabIndex = 45
        '
        'txtI_3_1_12_S
        '
        Me.txtI_3_1_12_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_12_S.DefaultNumber = 0.0R
        Me.txtI_3_1_12_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_12_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_12_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_12_S.Location = New System.Drawing.Point(47, 318)
        Me.txtI_3_1_12_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_12_S.MaxLength = 100
        Me.txtI_3_1_12_S.Name = "txtI_3_1_12_S"
        Me.txtI_3_1_12_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_12_S.TabIndex = 44
        '
        'txtI_3_1_12_K
        '
        Me.txtI_3_1_12_K.Decimals = 2
        Me.txtI_3_1_12_K.DefaultNumber = 0.0R
        Me.txtI_3_1_12_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_12_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_12_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_12_K.Location = New System.Drawing.Point(604, 318)
        Me.txtI_3_1_12_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_12_K.MaxLength = 50
        Me.txtI_3_1_12_K.Name = "txtI_3_1_12_K"
        Me.txtI_3_1_12_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_12_K.TabIndex = 47
        Me.txtI_3_1_12_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(2, 295)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(40, 13)
        Me.Label97.TabIndex = 419
        Me.Label97.Text = "3.1.11."
        '
        'txtI_3_1_11_A
        '
        Me.txtI_3_1_11_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_11_A.DefaultNumber = 0.0R
        Me.txtI_3_1_11_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_11_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_11_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_11_A.Location = New System.Drawing.Point(561, 292)
        Me.txtI_3_1_11_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_11_A.MaxLength = 2
        Me.txtI_3_1_11_A.Name = "txtI_3_1_11_A"
        Me.txtI_3_1_11_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_11_A.TabIndex = 42
        '
        'lbnI_3_1_11_S
        '
        Me.lbnI_3_1_11_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_11_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_11_S.Enabled = False
        Me.lbnI_3_1_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_11_S.Location = New System.Drawing.Point(132, 292)
        Me.lbnI_3_1_11_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_11_S.MaxLength = 100
        Me.lbnI_3_1_11_S.Name = "lbnI_3_1_11_S"
        Me.lbnI_3_1_11_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_11_S.TabIndex = 41
        '
        'txtI_3_1_11_S
        '
        Me.txtI_3_1_11_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_11_S.DefaultNumber = 0.0R
        Me.txtI_3_1_11_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_11_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_11_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_11_S.Location = New System.Drawing.Point(47, 292)
        Me.txtI_3_1_11_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_11_S.MaxLength = 100
        Me.txtI_3_1_11_S.Name = "txtI_3_1_11_S"
        Me.txtI_3_1_11_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_11_S.TabIndex = 40
        '
        'txtI_3_1_11_K
        '
        Me.txtI_3_1_11_K.Decimals = 2
        Me.txtI_3_1_11_K.DefaultNumber = 0.0R
        Me.txtI_3_1_11_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_11_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_11_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_11_K.Location = New System.Drawing.Point(604, 292)
        Me.txtI_3_1_11_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_11_K.MaxLength = 50
        Me.txtI_3_1_11_K.Name = "txtI_3_1_11_K"
        Me.txtI_3_1_11_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_11_K.TabIndex = 43
        Me.txtI_3_1_11_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(2, 269)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(40, 13)
        Me.Label93.TabIndex = 414
        Me.Label93.Text = "3.1.10."
        '
        'txtI_3_1_10_A
        '
        Me.txtI_3_1_10_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_10_A.DefaultNumber = 0.0R
        Me.txtI_3_1_10_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_10_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_10_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_10_A.Location = New System.Drawing.Point(561, 266)
        Me.txtI_3_1_10_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_10_A.MaxLength = 2
        Me.txtI_3_1_10_A.Name = "txtI_3_1_10_A"
        Me.txtI_3_1_10_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_10_A.TabIndex = 38
        '
        'lbnI_3_1_10_S
        '
        Me.lbnI_3_1_10_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_10_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_10_S.Enabled = False
        Me.lbnI_3_1_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_10_S.Location = New System.Drawing.Point(132, 266)
        Me.lbnI_3_1_10_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_10_S.MaxLength = 100
        Me.lbnI_3_1_10_S.Name = "lbnI_3_1_10_S"
        Me.lbnI_3_1_10_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_10_S.TabIndex = 37
        '
        'txtI_3_1_10_S
        '
        Me.txtI_3_1_10_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_10_S.DefaultNumber = 0.0R
        Me.txtI_3_1_10_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_10_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_10_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_10_S.Location = New System.Drawing.Point(47, 266)
        Me.txtI_3_1_10_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_10_S.MaxLength = 100
        Me.txtI_3_1_10_S.Name = "txtI_3_1_10_S"
        Me.txtI_3_1_10_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_10_S.TabIndex = 36
        '
        'txtI_3_1_10_K
        '
        Me.txtI_3_1_10_K.Decimals = 2
        Me.txtI_3_1_10_K.DefaultNumber = 0.0R
        Me.txtI_3_1_10_K.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_10_K.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtI_3_1_10_K.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_10_K.Location = New System.Drawing.Point(604, 266)
        Me.txtI_3_1_10_K.MandatoryErrorText = Nothing
        Me.txtI_3_1_10_K.MaxLength = 50
        Me.txtI_3_1_10_K.Name = "txtI_3_1_10_K"
        Me.txtI_3_1_10_K.Size = New System.Drawing.Size(104, 20)
        Me.txtI_3_1_10_K.TabIndex = 39
        Me.txtI_3_1_10_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(2, 243)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(34, 13)
        Me.Label92.TabIndex = 409
        Me.Label92.Text = "3.1.9."
        '
        'txtI_3_1_9_A
        '
        Me.txtI_3_1_9_A.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_9_A.DefaultNumber = 0.0R
        Me.txtI_3_1_9_A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_9_A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_9_A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_9_A.Location = New System.Drawing.Point(561, 240)
        Me.txtI_3_1_9_A.MandatoryErrorText = Nothing
        Me.txtI_3_1_9_A.MaxLength = 2
        Me.txtI_3_1_9_A.Name = "txtI_3_1_9_A"
        Me.txtI_3_1_9_A.Size = New System.Drawing.Size(37, 20)
        Me.txtI_3_1_9_A.TabIndex = 34
        '
        'lbnI_3_1_9_S
        '
        Me.lbnI_3_1_9_S.BackColor = System.Drawing.Color.White
        Me.lbnI_3_1_9_S.DefaultNumber = 0.0R
        Me.lbnI_3_1_9_S.Enabled = False
        Me.lbnI_3_1_9_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnI_3_1_9_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.lbnI_3_1_9_S.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnI_3_1_9_S.Location = New System.Drawing.Point(132, 240)
        Me.lbnI_3_1_9_S.MandatoryErrorText = Nothing
        Me.lbnI_3_1_9_S.MaxLength = 100
        Me.lbnI_3_1_9_S.Name = "lbnI_3_1_9_S"
        Me.lbnI_3_1_9_S.Size = New System.Drawing.Size(423, 20)
        Me.lbnI_3_1_9_S.TabIndex = 33
        '
        'txtI_3_1_9_S
        '
        Me.txtI_3_1_9_S.BackColor = System.Drawing.Color.White
        Me.txtI_3_1_9_S.DefaultNumber = 0.0R
        Me.txtI_3_1_9_S.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtI_3_1_9_S.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtI_3_1_9_S.LeaveFocusColor = System.Drawing.Color.White
        Me.txtI_3_1_9_S.Location = New System.Drawing.Point(47, 240)
        Me.txtI_3_1_9_S.MandatoryErrorText = Nothing
        Me.txtI_3_1_9_S.MaxLength = 100
        Me.txtI_3_1_9_S.Name = "txtI_3_1_9_S"
        Me.txtI_3_1_9_S.Size = New System.Drawing.Size(79, 20)
        Me.txtI_3_1_9_S.TabIndex = 32
        '
    End Sub

End Class
