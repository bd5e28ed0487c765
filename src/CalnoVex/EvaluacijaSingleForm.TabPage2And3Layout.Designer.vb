Partial Class EvaluacijaSingleForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.lblNaziv.Location = New System.Drawing.Point(26, 103)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(43, 13)
        Me.lblNaziv.TabIndex = 8
        Me.lblNaziv.Text = "lblNaziv"
        '
        'txtNaziv
        '
        Me.txtNaziv.DefaultNumber = 0R
        Me.txtNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaziv.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(171, 100)
        Me.txtNaziv.MandatoryErrorText = Nothing
        Me.txtNaziv.MaxLength = 512
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(405, 21)
        Me.txtNaziv.TabIndex = 4
        '
        'lblProtokol
        '
        Me.lblProtokol.AutoSize = True
        Me.lblProtokol.Location = New System.Drawing.Point(26, 76)
        Me.lblProtokol.Name = "lblProtokol"
        Me.lblProtokol.Size = New System.Drawing.Size(56, 13)
        Me.lblProtokol.TabIndex = 7
        Me.lblProtokol.Text = "lblProtokol"
        '
        'txtProtokol
        '
        Me.txtProtokol.BackColor = System.Drawing.Color.White
        Me.txtProtokol.DefaultNumber = 0R
        Me.txtProtokol.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProtokol.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtProtokol.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProtokol.Location = New System.Drawing.Point(171, 73)
        Me.txtProtokol.MandatoryErrorText = Nothing
        Me.txtProtokol.MaxLength = 16
        Me.txtProtokol.Name = "txtProtokol"
        Me.txtProtokol.Size = New System.Drawing.Size(228, 21)
        Me.txtProtokol.TabIndex = 3
        '
        'lblRBR
        '
        Me.lblRBR.AutoSize = True
        Me.lblRBR.Location = New System.Drawing.Point(26, 49)
        Me.lblRBR.Name = "lblRBR"
        Me.lblRBR.Size = New System.Drawing.Size(37, 13)
        Me.lblRBR.TabIndex = 4
        Me.lblRBR.Text = "lblRBR"
        '
        'txtRBR
        '
        Me.txtRBR.BackColor = System.Drawing.Color.White
        Me.txtRBR.DefaultNumber = 0R
        Me.txtRBR.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRBR.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtRBR.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRBR.Location = New System.Drawing.Point(171, 46)
        Me.txtRBR.MandatoryErrorText = Nothing
        Me.txtRBR.MaxLength = 16
        Me.txtRBR.Name = "txtRBR"
        Me.txtRBR.Size = New System.Drawing.Size(228, 21)
        Me.txtRBR.TabIndex = 2
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(26, 22)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 2
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(171, 19)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(228, 21)
        Me.cboProject.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.chkDOD)
        Me.TabPage2.Controls.Add(Me.cboPRE14M)
        Me.TabPage2.Controls.Add(Me.cboPRE14A)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.lblPRE12A)
        Me.TabPage2.Controls.Add(Me.cboPRE12B)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.cboPRE13)
        Me.TabPage2.Controls.Add(Me.cboPRE12)
        Me.TabPage2.Controls.Add(Me.cboPRE11)
        Me.TabPage2.Controls.Add(Me.cboPRE10A)
        Me.TabPage2.Controls.Add(Me.cboPRE09)
        Me.TabPage2.Controls.Add(Me.cboPRE08)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.cboPRE07B)
        Me.TabPage2.Controls.Add(Me.cboPRE07A)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.cboPRE06B)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.cboPRE06A)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.cboPRE05A)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.cboPRE04)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.cboPRE03)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.cboPRE02)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.cboPRE01)
        Me.TabPage2.Controls.Add(Me.txtPRE14T)
        Me.TabPage2.Controls.Add(Me.txtPre12N)
        Me.TabPage2.Controls.Add(Me.txtPre11N)
        Me.TabPage2.Controls.Add(Me.txtPre10N)
        Me.TabPage2.Controls.Add(Me.txtPre09N)
        Me.TabPage2.Controls.Add(Me.txtPre08N)
        Me.TabPage2.Controls.Add(Me.txtPre07N)
        Me.TabPage2.Controls.Add(Me.txtPRE12A)
        Me.TabPage2.Controls.Add(Me.txtPREC7)
        Me.TabPage2.Controls.Add(Me.txtPREC6)
        Me.TabPage2.Controls.Add(Me.txtPREC2)
        Me.TabPage2.Controls.Add(Me.txtPREC3)
        Me.TabPage2.Controls.Add(Me.txtPREC1)
        Me.TabPage2.Controls.Add(Me.txtPREC5)
        Me.TabPage2.Controls.Add(Me.txtPREC4)
        Me.TabPage2.Controls.Add(Me.txtPRE14)
        Me.TabPage2.Controls.Add(Me.txtPRE10B)
        Me.TabPage2.Controls.Add(Me.txtPRE05B)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(593, 598)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'chkDOD
        '
        Me.chkDOD.AutoSize = True
        Me.chkDOD.Location = New System.Drawing.Point(308, 570)
        Me.chkDOD.Name = "chkDOD"
        Me.chkDOD.Size = New System.Drawing.Size(265, 17)
        Me.chkDOD.TabIndex = 100
        Me.chkDOD.Text = "Ne zadovoljava dodatnu obaveznu dokumentaciju"
        Me.chkDOD.UseVisualStyleBackColor = True
        '
        'cboPRE14M
        '
        Me.cboPRE14M.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE14M.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboPRE14M.FormattingEnabled = True
        Me.cboPRE14M.Location = New System.Drawing.Point(466, 438)
        Me.cboPRE14M.Name = "cboPRE14M"
        Me.cboPRE14M.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE14M.TabIndex = 22
        '
        'cboPRE14A
        '
        Me.cboPRE14A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE14A.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboPRE14A.FormattingEnabled = True
        Me.cboPRE14A.Location = New System.Drawing.Point(466, 411)
        Me.cboPRE14A.Name = "cboPRE14A"
        Me.cboPRE14A.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE14A.TabIndex = 20
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 441)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 13)
        Me.Label16.TabIndex = 99
        Me.Label16.Text = "15."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 414)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 97
        Me.Label14.Text = "14."
        '
        'lblPRE12A
        '
        Me.lblPRE12A.AutoSize = True
        Me.lblPRE12A.Location = New System.Drawing.Point(6, 387)
        Me.lblPRE12A.Name = "lblPRE12A"
        Me.lblPRE12A.Size = New System.Drawing.Size(23, 13)
        Me.lblPRE12A.TabIndex = 52
        Me.lblPRE12A.Text = "13."
        '
        'cboPRE12B
        '
        Me.cboPRE12B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE12B.FormattingEnabled = True
        Me.cboPRE12B.Location = New System.Drawing.Point(466, 384)
        Me.cboPRE12B.Name = "cboPRE12B"
        Me.cboPRE12B.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE12B.TabIndex = 18
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 569)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(83, 13)
        Me.Label42.TabIndex = 50
        Me.Label42.Text = "7. Ime i prezime"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(327, 542)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(83, 13)
        Me.Label41.TabIndex = 48
        Me.Label41.Text = "6. Ime i prezime"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 542)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 13)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "5. Ime i prezime"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(327, 515)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 13)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "4. Ime i prezime"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 515)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 13)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "3. Ime i prezime"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(327, 488)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 13)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "2. Ime i prezime"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 488)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(83, 13)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "1. Ime i prezime"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 464)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 13)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "16."
        '
        'cboPRE13
        '
        Me.cboPRE13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboPRE13.FormattingEnabled = True
        Me.cboPRE13.Location = New System.Drawing.Point(466, 461)
        Me.cboPRE13.Name = "cboPRE13"
        Me.cboPRE13.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE13.TabIndex = 23
        '
        'cboPRE12
        '
        Me.cboPRE12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE12.FormattingEnabled = True
        Me.cboPRE12.Location = New System.Drawing.Point(466, 357)
        Me.cboPRE12.Name = "cboPRE12"
        Me.cboPRE12.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE12.TabIndex = 16
        '
        'cboPRE11
        '
        Me.cboPRE11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE11.FormattingEnabled = True
        Me.cboPRE11.Location = New System.Drawing.Point(466, 330)
        Me.cboPRE11.Name = "cboPRE11"
        Me.cboPRE11.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE11.TabIndex = 15
        '
        'cboPRE10A
        '
        Me.cboPRE10A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE10A.FormattingEnabled = True
        Me.cboPRE10A.Location = New System.Drawing.Point(466, 303)
        Me.cboPRE10A.Name = "cboPRE10A"
        Me.cboPRE10A.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE10A.TabIndex = 14
        '
        'cboPRE09
        '
        Me.cboPRE09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE09.FormattingEnabled = True
        Me.cboPRE09.Location = New System.Drawing.Point(466, 276)
        Me.cboPRE09.Name = "cboPRE09"
        Me.cboPRE09.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE09.TabIndex = 12
        '
        'cboPRE08
        '
        Me.cboPRE08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE08.FormattingEnabled = True
        Me.cboPRE08.Location = New System.Drawing.Point(466, 249)
        Me.cboPRE08.Name = "cboPRE08"
        Me.cboPRE08.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE08.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(392, 225)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "UIO"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(392, 198)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "PU"
        '
        'cboPRE07B
        '
        Me.cboPRE07B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE07B.FormattingEnabled = True
        Me.cboPRE07B.Location = New System.Drawing.Point(466, 222)
        Me.cboPRE07B.Name = "cboPRE07B"
        Me.cboPRE07B.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE07B.TabIndex = 10
        '
        'cboPRE07A
        '
        Me.cboPRE07A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE07A.FormattingEnabled = True
        Me.cboPRE07A.Location = New System.Drawing.Point(466, 195)
        Me.cboPRE07A.Name = "cboPRE07A"
        Me.cboPRE07A.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE07A.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(392, 171)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "PDV"
        '
        'cboPRE06B
        '
        Me.cboPRE06B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE06B.FormattingEnabled = True
        Me.cboPRE06B.Location = New System.Drawing.Point(466, 168)
        Me.cboPRE06B.Name = "cboPRE06B"
        Me.cboPRE06B.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE06B.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(392, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "ID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(172, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "6. Uvjerenje o poreskoj registraciji"
        '
        'cboPRE06A
        '
        Me.cboPRE06A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE06A.FormattingEnabled = True
        Me.cboPRE06A.Location = New System.Drawing.Point(466, 141)
        Me.cboPRE06A.Name = "cboPRE06A"
        Me.cboPRE06A.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE06A.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(219, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "5. Dokaz o registraciji kod nadležnog organa"
        '
        'cboPRE05A
        '
        Me.cboPRE05A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE05A.FormattingEnabled = True
        Me.cboPRE05A.Location = New System.Drawing.Point(466, 114)
        Me.cboPRE05A.Name = "cboPRE05A"
        Me.cboPRE05A.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE05A.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(283, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "4. Ovjerena izjava o visini sredstava s kojima će korisnik.."
        '
        'cboPRE04
        '
        Me.cboPRE04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE04.FormattingEnabled = True
        Me.cboPRE04.Location = New System.Drawing.Point(466, 87)
        Me.cboPRE04.Name = "cboPRE04"
        Me.cboPRE04.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE04.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(261, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "3. Ovjerenu izjavu o namjenskom trošenju sredstava"
        '
        'cboPRE03
        '
        Me.cboPRE03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE03.FormattingEnabled = True
        Me.cboPRE03.Location = New System.Drawing.Point(466, 60)
        Me.cboPRE03.Name = "cboPRE03"
        Me.cboPRE03.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE03.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "2. Popunjen obrazac finansijkog pregleda projekta"
        '
        'cboPRE02
        '
        Me.cboPRE02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE02.FormattingEnabled = True
        Me.cboPRE02.Location = New System.Drawing.Point(466, 33)
        Me.cboPRE02.Name = "cboPRE02"
        Me.cboPRE02.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE02.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "1. Popunjen obrazac za prijavu projekta"
        '
        'cboPRE01
        '
        Me.cboPRE01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPRE01.FormattingEnabled = True
        Me.cboPRE01.Location = New System.Drawing.Point(466, 6)
        Me.cboPRE01.Name = "cboPRE01"
        Me.cboPRE01.Size = New System.Drawing.Size(121, 21)
        Me.cboPRE01.TabIndex = 1
        '
        'txtPRE14T
        '
        Me.txtPRE14T.BackColor = System.Drawing.Color.White
        Me.txtPRE14T.DefaultNumber = 0R
        Me.txtPRE14T.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPRE14T.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPRE14T.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPRE14T.Location = New System.Drawing.Point(45, 438)
        Me.txtPRE14T.MandatoryErrorText = Nothing
        Me.txtPRE14T.MaxLength = 100
        Me.txtPRE14T.Name = "txtPRE14T"
        Me.txtPRE14T.Size = New System.Drawing.Size(415, 21)
        Me.txtPRE14T.TabIndex = 21
        '
        'txtPre12N
        '
        Me.txtPre12N.BackColor = System.Drawing.Color.White
        Me.txtPre12N.DefaultNumber = 0R
        Me.txtPre12N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPre12N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPre12N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPre12N.Location = New System.Drawing.Point(9, 357)
        Me.txtPre12N.MandatoryErrorText = Nothing
        Me.txtPre12N.MaxLength = 200
        Me.txtPre12N.Name = "txtPre12N"
        Me.txtPre12N.Size = New System.Drawing.Size(451, 21)
        Me.txtPre12N.TabIndex = 96
        Me.txtPre12N.Text = "12. Ovjeren set finansijski izvještaj za prethodnu godinu"
        '
        'txtPre11N
        '
        Me.txtPre11N.BackColor = System.Drawing.Color.White
        Me.txtPre11N.DefaultNumber = 0R
        Me.txtPre11N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPre11N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPre11N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPre11N.Location = New System.Drawing.Point(9, 330)
        Me.txtPre11N.MandatoryErrorText = Nothing
        Me.txtPre11N.MaxLength = 200
        Me.txtPre11N.Name = "txtPre11N"
        Me.txtPre11N.Size = New System.Drawing.Size(451, 21)
        Me.txtPre11N.TabIndex = 95
        Me.txtPre11N.Text = "11. Uvjerneje da aplikant nije PDV obveznik"
        '
        'txtPre10N
        '
        Me.txtPre10N.BackColor = System.Drawing.Color.White
        Me.txtPre10N.DefaultNumber = 0R
        Me.txtPre10N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPre10N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPre10N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPre10N.Location = New System.Drawing.Point(9, 303)
        Me.txtPre10N.MandatoryErrorText = Nothing
        Me.txtPre10N.MaxLength = 200
        Me.txtPre10N.Name = "txtPre10N"
        Me.txtPre10N.Size = New System.Drawing.Size(228, 21)
        Me.txtPre10N.TabIndex = 94
        Me.txtPre10N.Text = "10. Član 23. stav 1.c) i d) ZJN"
        '
        'txtPre09N
        '
        Me.txtPre09N.BackColor = System.Drawing.Color.White
        Me.txtPre09N.DefaultNumber = 0R
        Me.txtPre09N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPre09N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPre09N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPre09N.Location = New System.Drawing.Point(9, 276)
        Me.txtPre09N.MandatoryErrorText = Nothing
        Me.txtPre09N.MaxLength = 200
        Me.txtPre09N.Name = "txtPre09N"
        Me.txtPre09N.Size = New System.Drawing.Size(451, 21)
        Me.txtPre09N.TabIndex = 93
        Me.txtPre09N.Text = "9. Uvjerenje o imirenim obavezama prema zdravstvenom osiguranju"
        '
        'txtPre08N
        '
        Me.txtPre08N.BackColor = System.Drawing.Color.White
        Me.txtPre08N.DefaultNumber = 0R
        Me.txtPre08N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPre08N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPre08N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPre08N.Location = New System.Drawing.Point(9, 249)
        Me.txtPre08N.MandatoryErrorText = Nothing
        Me.txtPre08N.MaxLength = 200
        Me.txtPre08N.Name = "txtPre08N"
        Me.txtPre08N.Size = New System.Drawing.Size(451, 21)
        Me.txtPre08N.TabIndex = 92
        Me.txtPre08N.Text = "8. Uvjerenje o izmirenim obavezama prema PIO/MIO"
        '
        'txtPre07N
        '
        Me.txtPre07N.BackColor = System.Drawing.Color.White
        Me.txtPre07N.DefaultNumber = 0R
        Me.txtPre07N.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPre07N.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPre07N.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPre07N.Location = New System.Drawing.Point(9, 195)
        Me.txtPre07N.MandatoryErrorText = Nothing
        Me.txtPre07N.MaxLength = 200
        Me.txtPre07N.Name = "txtPre07N"
        Me.txtPre07N.Size = New System.Drawing.Size(356, 21)
        Me.txtPre07N.TabIndex = 91
        Me.txtPre07N.Text = "7. Uvjerenje o izmirenim poreskim obavezama"
        '
        'txtPRE12A
        '
        Me.txtPRE12A.DefaultNumber = 0R
        Me.txtPRE12A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPRE12A.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPRE12A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPRE12A.Location = New System.Drawing.Point(45, 384)
        Me.txtPRE12A.MandatoryErrorText = Nothing
        Me.txtPRE12A.MaxLength = 200
        Me.txtPRE12A.Name = "txtPRE12A"
        Me.txtPRE12A.Size = New System.Drawing.Size(415, 21)
        Me.txtPRE12A.TabIndex = 17
        '
        'txtPREC7
        '
        Me.txtPREC7.BackColor = System.Drawing.Color.White
        Me.txtPREC7.DefaultNumber = 0R
        Me.txtPREC7.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPREC7.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPREC7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPREC7.Location = New System.Drawing.Point(113, 566)
        Me.txtPREC7.MandatoryErrorText = Nothing
        Me.txtPREC7.MaxLength = 64
        Me.txtPREC7.Name = "txtPREC7"
        Me.txtPREC7.Size = New System.Drawing.Size(168, 21)
        Me.txtPREC7.TabIndex = 30
        '
        'txtPREC6
        '
        Me.txtPREC6.BackColor = System.Drawing.Color.White
        Me.txtPREC6.DefaultNumber = 0R
        Me.txtPREC6.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPREC6.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPREC6.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPREC6.Location = New System.Drawing.Point(421, 539)
        Me.txtPREC6.MandatoryErrorText = Nothing
        Me.txtPREC6.MaxLength = 64
        Me.txtPREC6.Name = "txtPREC6"
        Me.txtPREC6.Size = New System.Drawing.Size(166, 21)
        Me.txtPREC6.TabIndex = 29
        '
        'txtPREC2
        '
        Me.txtPREC2.BackColor = System.Drawing.Color.White
        Me.txtPREC2.DefaultNumber = 0R
        Me.txtPREC2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPREC2.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPREC2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPREC2.Location = New System.Drawing.Point(421, 485)
        Me.txtPREC2.MandatoryErrorText = Nothing
        Me.txtPREC2.MaxLength = 64
        Me.txtPREC2.Name = "txtPREC2"
        Me.txtPREC2.Size = New System.Drawing.Size(166, 21)
        Me.txtPREC2.TabIndex = 25
        '
        'txtPREC3
        '
        Me.txtPREC3.BackColor = System.Drawing.Color.White
        Me.txtPREC3.DefaultNumber = 0R
        Me.txtPREC3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPREC3.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPREC3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPREC3.Location = New System.Drawing.Point(113, 512)
        Me.txtPREC3.MandatoryErrorText = Nothing
        Me.txtPREC3.MaxLength = 64
        Me.txtPREC3.Name = "txtPREC3"
        Me.txtPREC3.Size = New System.Drawing.Size(168, 21)
        Me.txtPREC3.TabIndex = 26
        '
        'txtPREC1
        '
        Me.txtPREC1.BackColor = System.Drawing.Color.White
        Me.txtPREC1.DefaultNumber = 0R
        Me.txtPREC1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPREC1.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPREC1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPREC1.Location = New System.Drawing.Point(113, 485)
        Me.txtPREC1.MandatoryErrorText = Nothing
        Me.txtPREC1.MaxLength = 64
        Me.txtPREC1.Name = "txtPREC1"
        Me.txtPREC1.Size = New System.Drawing.Size(168, 21)
        Me.txtPREC1.TabIndex = 24
        '
        'txtPREC5
        '
        Me.txtPREC5.BackColor = System.Drawing.Color.White
        Me.txtPREC5.DefaultNumber = 0R
        Me.txtPREC5.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPREC5.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPREC5.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPREC5.Location = New System.Drawing.Point(113, 539)
        Me.txtPREC5.MandatoryErrorText = Nothing
        Me.txtPREC5.MaxLength = 64
        Me.txtPREC5.Name = "txtPREC5"
        Me.txtPREC5.Size = New System.Drawing.Size(168, 21)
        Me.txtPREC5.TabIndex = 28
        '
        'txtPREC4
        '
        Me.txtPREC4.BackColor = System.Drawing.Color.White
        Me.txtPREC4.DefaultNumber = 0R
        Me.txtPREC4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPREC4.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPREC4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPREC4.Location = New System.Drawing.Point(421, 512)
        Me.txtPREC4.MandatoryErrorText = Nothing
        Me.txtPREC4.MaxLength = 64
        Me.txtPREC4.Name = "txtPREC4"
        Me.txtPREC4.Size = New System.Drawing.Size(166, 21)
        Me.txtPREC4.TabIndex = 27
        '
        'txtPRE14
        '
        Me.txtPRE14.BackColor = System.Drawing.Color.White
        Me.txtPRE14.DefaultNumber = 0R
        Me.txtPRE14.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPRE14.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPRE14.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPRE14.Location = New System.Drawing.Point(45, 411)
        Me.txtPRE14.MandatoryErrorText = Nothing
        Me.txtPRE14.MaxLength = 4000
        Me.txtPRE14.Name = "txtPRE14"
        Me.txtPRE14.Size = New System.Drawing.Size(415, 21)
        Me.txtPRE14.TabIndex = 19
        '
        'txtPRE10B
        '
        Me.txtPRE10B.BackColor = System.Drawing.Color.White
        Me.txtPRE10B.DefaultNumber = 0R
        Me.txtPRE10B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPRE10B.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPRE10B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPRE10B.Location = New System.Drawing.Point(243, 303)
        Me.txtPRE10B.MandatoryErrorText = Nothing
        Me.txtPRE10B.MaxLength = 200
        Me.txtPRE10B.Name = "txtPRE10B"
        Me.txtPRE10B.Size = New System.Drawing.Size(217, 21)
        Me.txtPRE10B.TabIndex = 13
        '
        'txtPRE05B
        '
        Me.txtPRE05B.BackColor = System.Drawing.Color.White
        Me.txtPRE05B.DefaultNumber = 0R
        Me.txtPRE05B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPRE05B.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPRE05B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPRE05B.Location = New System.Drawing.Point(243, 114)
        Me.txtPRE05B.MandatoryErrorText = Nothing
        Me.txtPRE05B.MaxLength = 64
        Me.txtPRE05B.Name = "txtPRE05B"
        Me.txtPRE05B.Size = New System.Drawing.Size(217, 21)
        Me.txtPRE05B.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.txtNapomena)
        Me.TabPage3.Controls.Add(Me.lblRBRList)
        Me.TabPage3.Controls.Add(Me.cmdSnimiEval)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.txtEvaluator)
        Me.TabPage3.Controls.Add(Me.txtFTOTAL)
        Me.TabPage3.Controls.Add(Me.txtF5BOD)
        Me.TabPage3.Controls.Add(Me.txtF5PRO)
        Me.TabPage3.Controls.Add(Me.txtF5A)
        Me.TabPage3.Controls.Add(Me.txtF5MAX)
        Me.TabPage3.Controls.Add(Me.txtF4BOD)
        Me.TabPage3.Controls.Add(Me.txtF4PRO)
        Me.TabPage3.Controls.Add(Me.txtF4C)
        Me.TabPage3.Controls.Add(Me.txtF4B)
        Me.TabPage3.Controls.Add(Me.txtF4A)
        Me.TabPage3.Controls.Add(Me.txtF4MAX)
        Me.TabPage3.Controls.Add(Me.txtF3BOD)
        Me.TabPage3.Controls.Add(Me.txtF3PRO)
        Me.TabPage3.Controls.Add(Me.txtF3A)
        Me.TabPage3.Controls.Add(Me.txtF3MAX)
        Me.TabPage3.Controls.Add(Me.txtF2BOD)
        Me.TabPage3.Controls.Add(Me.txtF2PRO)
        Me.TabPage3.Controls.Add(Me.txtF2C)
        Me.TabPage3.Controls.Add(Me.txtF2B)
        Me.TabPage3.Controls.Add(Me.txtF2A)
        Me.TabPage3.Controls.Add(Me.txtF2MAX)
        Me.TabPage3.Controls.Add(Me.txtF1BOD)
        Me.TabPage3.Controls.Add(Me.txtF1PRO)
        Me.TabPage3.Controls.Add(Me.txtF1C)
        Me.TabPage3.Controls.Add(Me.txtF1B)
        Me.TabPage3.Controls.Add(Me.txtF1A)
        Me.TabPage3.Controls.Add(Me.txtF1MAX)
        Me.TabPage3.Controls.Add(Me.LV)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(593, 598)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        '
        'txtNapomena
        '
        Me.txtNapomena.DefaultNumber = 0R
        Me.txtNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNapomena.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomena.Location = New System.Drawing.Point(6, 498)
        Me.txtNapomena.MandatoryErrorText = Nothing
        Me.txtNapomena.MaxLength = 4000
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNapomena.Size = New System.Drawing.Size(380, 72)
        Me.txtNapomena.TabIndex = 48
        '
        'lblRBRList
        '
        Me.lblRBRList.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRBRList.Location = New System.Drawing.Point(479, 147)
        Me.lblRBRList.Name = "lblRBRList"
        Me.lblRBRList.Size = New System.Drawing.Size(108, 31)
        Me.lblRBRList.TabIndex = 56
        Me.lblRBRList.Text = "lblRBRList"
        Me.lblRBRList.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdSnimiEval
        '
        Me.cmdSnimiEval.Location = New System.Drawing.Point(395, 522)
        Me.cmdSnimiEval.Name = "cmdSnimiEval"
        Me.cmdSnimiEval.Size = New System.Drawing.Size(195, 75)
        Me.cmdSnimiEval.TabIndex = 50
        Me.cmdSnimiEval.Text = ">>>"
        Me.cmdSnimiEval.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.Location = New System.Drawing.Point(3, 577)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 13)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "Evaluator:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.Location = New System.Drawing.Point(36, 471)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(334, 13)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "5. Finansijka sposobnost korisnika sredstava na ulaganja i povrat ..."
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label38.Location = New System.Drawing.Point(36, 426)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(308, 13)
        Me.Label38.TabIndex = 51
        Me.Label38.Text = "4.c postupanja na temelju rješenja inspekcije radi uklanjanja..."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.Location = New System.Drawing.Point(36, 405)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(314, 13)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "4.b stepen smanjenja onečišćenja okoliša i negativnog uticaja..."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.Location = New System.Drawing.Point(36, 384)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(299, 13)
        Me.Label36.TabIndex = 49
        Me.Label36.Text = "4.a zaštićena područja, zaštićene biljne, gljivlje i životinjske.."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.Location = New System.Drawing.Point(392, 498)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(101, 13)
        Me.Label35.TabIndex = 48
        Me.Label35.Text = "UKUPNO BODOVA"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.Location = New System.Drawing.Point(3, 449)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(286, 13)
        Me.Label34.TabIndex = 42
        Me.Label34.Text = "5. Finansijka sposobnost korisnika sredstava na..."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 364)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(173, 13)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "4. Stepen ugroženosti okoliša"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.Location = New System.Drawing.Point(36, 338)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(222, 13)
        Me.Label32.TabIndex = 34
        Me.Label32.Text = "3.a Kvalitet ponuđenog tehnološkog rješenja"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.Location = New System.Drawing.Point(36, 299)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(348, 13)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "2.c. ispunjenje međunarodnih obaveza/stepen prioriteta iz programa..."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.Location = New System.Drawing.Point(36, 278)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(305, 13)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "2.b cjelovit pristup investitora u rješavanju pojednih pitanja..."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.Location = New System.Drawing.Point(36, 257)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(279, 13)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "2.a održivi razvoj/očekivano poboljšanje kvaliteta okoliša"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 318)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(253, 13)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "3. Kvalitet ponuđenog tehnološkog rješenja"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.Location = New System.Drawing.Point(3, 236)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(214, 13)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "2. Stepen povoljnog uticaja na okoliš"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.Location = New System.Drawing.Point(36, 214)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(187, 13)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "1.c visina vlastitih sredstava korisnika"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.Location = New System.Drawing.Point(36, 193)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(206, 13)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "1.b stepen spremnosti za početak radova"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.Location = New System.Drawing.Point(36, 172)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(253, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "1.a pripremljenost stručne i tehničke dokumentacije"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 150)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(322, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "1. Pripremljenost projekta, programa i sličnih aktivnosti"
        '
        'txtEvaluator
        '
        Me.txtEvaluator.DefaultNumber = 0R
        Me.txtEvaluator.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEvaluator.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtEvaluator.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEvaluator.Location = New System.Drawing.Point(79, 574)
        Me.txtEvaluator.MandatoryErrorText = Nothing
        Me.txtEvaluator.MaxLength = 64
        Me.txtEvaluator.Name = "txtEvaluator"
        Me.txtEvaluator.Size = New System.Drawing.Size(305, 21)
        Me.txtEvaluator.TabIndex = 49
        '
        'txtFTOTAL
        '
        Me.txtFTOTAL.Decimals = 2
        Me.txtFTOTAL.DefaultNumber = 0R
        Me.txtFTOTAL.Enabled = False
        Me.txtFTOTAL.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFTOTAL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtFTOTAL.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtFTOTAL.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFTOTAL.Location = New System.Drawing.Point(528, 495)
        Me.txtFTOTAL.MandatoryErrorText = Nothing
        Me.txtFTOTAL.MaxLength = 64
        Me.txtFTOTAL.Name = "txtFTOTAL"
        Me.txtFTOTAL.Size = New System.Drawing.Size(62, 21)
        Me.txtFTOTAL.TabIndex = 47
        Me.txtFTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF5BOD
        '
        Me.txtF5BOD.Decimals = 2
        Me.txtF5BOD.DefaultNumber = 0R
        Me.txtF5BOD.Enabled = False
        Me.txtF5BOD.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF5BOD.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF5BOD.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF5BOD.Location = New System.Drawing.Point(528, 468)
        Me.txtF5BOD.MandatoryErrorText = Nothing
        Me.txtF5BOD.MaxLength = 64
        Me.txtF5BOD.Name = "txtF5BOD"
        Me.txtF5BOD.Size = New System.Drawing.Size(62, 21)
        Me.txtF5BOD.TabIndex = 46
        Me.txtF5BOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF5PRO
        '
        Me.txtF5PRO.Decimals = 2
        Me.txtF5PRO.DefaultNumber = 0R
        Me.txtF5PRO.Enabled = False
        Me.txtF5PRO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF5PRO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF5PRO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF5PRO.Location = New System.Drawing.Point(463, 468)
        Me.txtF5PRO.MandatoryErrorText = Nothing
        Me.txtF5PRO.MaxLength = 64
        Me.txtF5PRO.Name = "txtF5PRO"
        Me.txtF5PRO.Size = New System.Drawing.Size(62, 21)
        Me.txtF5PRO.TabIndex = 45
        Me.txtF5PRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF5A
        '
        Me.txtF5A.Decimals = 2
        Me.txtF5A.DefaultNumber = 0R
        Me.txtF5A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF5A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF5A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF5A.Location = New System.Drawing.Point(395, 468)
        Me.txtF5A.MandatoryErrorText = Nothing
        Me.txtF5A.MaxLength = 64
        Me.txtF5A.Name = "txtF5A"
        Me.txtF5A.Size = New System.Drawing.Size(62, 21)
        Me.txtF5A.TabIndex = 44
        Me.txtF5A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF5MAX
        '
        Me.txtF5MAX.Decimals = 2
        Me.txtF5MAX.DefaultNumber = 0R
        Me.txtF5MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF5MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF5MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF5MAX.Location = New System.Drawing.Point(331, 446)
        Me.txtF5MAX.MandatoryErrorText = Nothing
        Me.txtF5MAX.MaxLength = 64
        Me.txtF5MAX.Name = "txtF5MAX"
        Me.txtF5MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtF5MAX.TabIndex = 43
        Me.txtF5MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF4BOD
        '
        Me.txtF4BOD.Decimals = 2
        Me.txtF4BOD.DefaultNumber = 0R
        Me.txtF4BOD.Enabled = False
        Me.txtF4BOD.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF4BOD.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF4BOD.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF4BOD.Location = New System.Drawing.Point(528, 423)
        Me.txtF4BOD.MandatoryErrorText = Nothing
        Me.txtF4BOD.MaxLength = 64
        Me.txtF4BOD.Name = "txtF4BOD"
        Me.txtF4BOD.Size = New System.Drawing.Size(62, 21)
        Me.txtF4BOD.TabIndex = 41
        Me.txtF4BOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF4PRO
        '
        Me.txtF4PRO.Decimals = 2
        Me.txtF4PRO.DefaultNumber = 0R
        Me.txtF4PRO.Enabled = False
        Me.txtF4PRO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF4PRO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF4PRO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF4PRO.Location = New System.Drawing.Point(463, 423)
        Me.txtF4PRO.MandatoryErrorText = Nothing
        Me.txtF4PRO.MaxLength = 64
        Me.txtF4PRO.Name = "txtF4PRO"
        Me.txtF4PRO.Size = New System.Drawing.Size(62, 21)
        Me.txtF4PRO.TabIndex = 40
        Me.txtF4PRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF4C
        '
        Me.txtF4C.Decimals = 2
        Me.txtF4C.DefaultNumber = 0R
        Me.txtF4C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF4C.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF4C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF4C.Location = New System.Drawing.Point(395, 423)
        Me.txtF4C.MandatoryErrorText = Nothing
        Me.txtF4C.MaxLength = 64
        Me.txtF4C.Name = "txtF4C"
        Me.txtF4C.Size = New System.Drawing.Size(62, 21)
        Me.txtF4C.TabIndex = 39
        Me.txtF4C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF4B
        '
        Me.txtF4B.Decimals = 2
        Me.txtF4B.DefaultNumber = 0R
        Me.txtF4B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF4B.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF4B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF4B.Location = New System.Drawing.Point(395, 402)
        Me.txtF4B.MandatoryErrorText = Nothing
        Me.txtF4B.MaxLength = 64
        Me.txtF4B.Name = "txtF4B"
        Me.txtF4B.Size = New System.Drawing.Size(62, 21)
        Me.txtF4B.TabIndex = 38
        Me.txtF4B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF4A
        '
        Me.txtF4A.Decimals = 2
        Me.txtF4A.DefaultNumber = 0R
        Me.txtF4A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF4A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF4A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF4A.Location = New System.Drawing.Point(395, 381)
        Me.txtF4A.MandatoryErrorText = Nothing
        Me.txtF4A.MaxLength = 64
        Me.txtF4A.Name = "txtF4A"
        Me.txtF4A.Size = New System.Drawing.Size(62, 21)
        Me.txtF4A.TabIndex = 37
        Me.txtF4A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF4MAX
        '
        Me.txtF4MAX.Decimals = 2
        Me.txtF4MAX.DefaultNumber = 0R
        Me.txtF4MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF4MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF4MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF4MAX.Location = New System.Drawing.Point(331, 361)
        Me.txtF4MAX.MandatoryErrorText = Nothing
        Me.txtF4MAX.MaxLength = 64
        Me.txtF4MAX.Name = "txtF4MAX"
        Me.txtF4MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtF4MAX.TabIndex = 36
        Me.txtF4MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF3BOD
        '
        Me.txtF3BOD.Decimals = 2
        Me.txtF3BOD.DefaultNumber = 0R
        Me.txtF3BOD.Enabled = False
        Me.txtF3BOD.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF3BOD.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF3BOD.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF3BOD.Location = New System.Drawing.Point(528, 335)
        Me.txtF3BOD.MandatoryErrorText = Nothing
        Me.txtF3BOD.MaxLength = 64
        Me.txtF3BOD.Name = "txtF3BOD"
        Me.txtF3BOD.Size = New System.Drawing.Size(62, 21)
        Me.txtF3BOD.TabIndex = 33
        Me.txtF3BOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF3PRO
        '
        Me.txtF3PRO.Decimals = 2
        Me.txtF3PRO.DefaultNumber = 0R
        Me.txtF3PRO.Enabled = False
        Me.txtF3PRO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF3PRO.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF3PRO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF3PRO.Location = New System.Drawing.Point(463, 335)
        Me.txtF3PRO.MandatoryErrorText = Nothing
        Me.txtF3PRO.MaxLength = 64
        Me.txtF3PRO.Name = "txtF3PRO"
        Me.txtF3PRO.Size = New System.Drawing.Size(62, 21)
        Me.txtF3PRO.TabIndex = 32
        Me.txtF3PRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF3A
        '
        Me.txtF3A.Decimals = 2
        Me.txtF3A.DefaultNumber = 0R
        Me.txtF3A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF3A.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF3A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF3A.Location = New System.Drawing.Point(395, 335)
        Me.txtF3A.MandatoryErrorText = Nothing
        Me.txtF3A.MaxLength = 64
        Me.txtF3A.Name = "txtF3A"
        Me.txtF3A.Size = New System.Drawing.Size(62, 21)
        Me.txtF3A.TabIndex = 31
        Me.txtF3A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF3MAX
        '
        Me.txtF3MAX.Decimals = 2
        Me.txtF3MAX.DefaultNumber = 0R
        Me.txtF3MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF3MAX.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF3MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF3MAX.Location = New System.Drawing.Point(331, 315)
        Me.txtF3MAX.MandatoryErrorText = Nothing
        Me.txtF3MAX.MaxLength = 64
        Me.txtF3MAX.Name = "txtF3MAX"
        Me.txtF3MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtF3MAX.TabIndex = 27
        Me.txtF3MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2BOD
        '
        Me.txtF2BOD.Decimals = 2
        Me.txtF2BOD.DefaultNumber = 0R
        Me.txtF2BOD.Enabled = False
        Me.txtF2BOD.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2BOD.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtF2BOD.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2BOD.Location = New System.Drawing.Point(528, 296)
        Me.txtF2BOD.MandatoryErrorText = Nothing
        Me.txtF2BOD.MaxLength = 64
        Me.txtF2BOD.Name = "txtF2BOD"
        Me.txtF2BOD.Size = New System.Drawing.Size(62, 21)
        Me.txtF2BOD.TabIndex = 25
        Me.txtF2BOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    End Sub

End Class
