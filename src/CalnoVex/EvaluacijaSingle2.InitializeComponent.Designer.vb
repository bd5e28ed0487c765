Partial Class EvaluacijaSingle2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvaluacijaSingle2))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblNaziv2 = New System.Windows.Forms.Label()
        Me.txtNaziv2 = New CalnoVex.ELTextVS8()
        Me.lblNapomena = New System.Windows.Forms.Label()
        Me.txtNapomenaOsnovno = New CalnoVex.ELTextVS8()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cboStatus = New CalnoVex.ELComboVS8()
        Me.lblKategorija = New System.Windows.Forms.Label()
        Me.cboKategorija = New CalnoVex.ELComboVS8()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.cboTip = New CalnoVex.ELComboVS8()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.cboPartner = New CalnoVex.ELComboVS8()
        Me.lblTenderID = New System.Windows.Forms.Label()
        Me.txtTenderID = New CalnoVex.ELTextVS8()
        Me.lblEvID = New System.Windows.Forms.Label()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.lblProtokol = New System.Windows.Forms.Label()
        Me.txtProtokol = New CalnoVex.ELTextVS8()
        Me.lblRBR = New System.Windows.Forms.Label()
        Me.txtRBR = New CalnoVex.ELTextVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEvaluatorDOD = New CalnoVex.ELTextVS8()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDOD9 = New CalnoVex.ELTextVS8()
        Me.txtDOD8 = New CalnoVex.ELTextVS8()
        Me.txtDOD7 = New CalnoVex.ELTextVS8()
        Me.txtDOD6 = New CalnoVex.ELTextVS8()
        Me.txtDOD5 = New CalnoVex.ELTextVS8()
        Me.txtDOD4 = New CalnoVex.ELTextVS8()
        Me.txtDOD3 = New CalnoVex.ELTextVS8()
        Me.txtDOD2 = New CalnoVex.ELTextVS8()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDOD1 = New CalnoVex.ELTextVS8()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.lblRBRList = New System.Windows.Forms.Label()
        Me.cmdSnimiEval = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtEvaluator = New CalnoVex.ELTextVS8()
        Me.txtFTOTAL = New CalnoVex.ELTextVS8()
        Me.txtF5BOD = New CalnoVex.ELTextVS8()
        Me.txtF5PRO = New CalnoVex.ELTextVS8()
        Me.txtF5A = New CalnoVex.ELTextVS8()
        Me.txtF5MAX = New CalnoVex.ELTextVS8()
        Me.txtF4BOD = New CalnoVex.ELTextVS8()
        Me.txtF4PRO = New CalnoVex.ELTextVS8()
        Me.txtF4C = New CalnoVex.ELTextVS8()
        Me.txtF4B = New CalnoVex.ELTextVS8()
        Me.txtF4A = New CalnoVex.ELTextVS8()
        Me.txtF4MAX = New CalnoVex.ELTextVS8()
        Me.txtF3BOD = New CalnoVex.ELTextVS8()
        Me.txtF3PRO = New CalnoVex.ELTextVS8()
        Me.txtF3A = New CalnoVex.ELTextVS8()
        Me.txtF3MAX = New CalnoVex.ELTextVS8()
        Me.txtF2BOD = New CalnoVex.ELTextVS8()
        Me.txtF2PRO = New CalnoVex.ELTextVS8()
        Me.txtF2C = New CalnoVex.ELTextVS8()
        Me.txtF2B = New CalnoVex.ELTextVS8()
        Me.txtF2A = New CalnoVex.ELTextVS8()
        Me.txtF2MAX = New CalnoVex.ELTextVS8()
        Me.txtF1BOD = New CalnoVex.ELTextVS8()
        Me.txtF1PRO = New CalnoVex.ELTextVS8()
        Me.txtF1C = New CalnoVex.ELTextVS8()
        Me.txtF1B = New CalnoVex.ELTextVS8()
        Me.txtF1A = New CalnoVex.ELTextVS8()
        Me.txtF1MAX = New CalnoVex.ELTextVS8()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cmdZoomOpis = New System.Windows.Forms.Button()
        Me.cmdZoomZajednicki = New System.Windows.Forms.Button()
        Me.lblOpisProjekta = New System.Windows.Forms.Label()
        Me.lblZajednickiStav = New System.Windows.Forms.Label()
        Me.txtOpisProjekta = New CalnoVex.ELTextVS8()
        Me.txtZajednickiStav = New CalnoVex.ELTextVS8()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(601, 624)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.lblNaziv2)
        Me.TabPage1.Controls.Add(Me.txtNaziv2)
        Me.TabPage1.Controls.Add(Me.lblNapomena)
        Me.TabPage1.Controls.Add(Me.txtNapomenaOsnovno)
        Me.TabPage1.Controls.Add(Me.lblStatus)
        Me.TabPage1.Controls.Add(Me.cboStatus)
        Me.TabPage1.Controls.Add(Me.lblKategorija)
        Me.TabPage1.Controls.Add(Me.cboKategorija)
        Me.TabPage1.Controls.Add(Me.lblTip)
        Me.TabPage1.Controls.Add(Me.cboTip)
        Me.TabPage1.Controls.Add(Me.lblGrad)
        Me.TabPage1.Controls.Add(Me.lblPartner)
        Me.TabPage1.Controls.Add(Me.cboGrad)
        Me.TabPage1.Controls.Add(Me.cboPartner)
        Me.TabPage1.Controls.Add(Me.lblTenderID)
        Me.TabPage1.Controls.Add(Me.txtTenderID)
        Me.TabPage1.Controls.Add(Me.lblEvID)
        Me.TabPage1.Controls.Add(Me.lblNaziv)
        Me.TabPage1.Controls.Add(Me.txtNaziv)
        Me.TabPage1.Controls.Add(Me.lblProtokol)
        Me.TabPage1.Controls.Add(Me.txtProtokol)
        Me.TabPage1.Controls.Add(Me.lblRBR)
        Me.TabPage1.Controls.Add(Me.txtRBR)
        Me.TabPage1.Controls.Add(Me.lblProject)
        Me.TabPage1.Controls.Add(Me.cboProject)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(593, 598)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'lblNaziv2
        '
        Me.lblNaziv2.AutoSize = True
        Me.lblNaziv2.Location = New System.Drawing.Point(26, 130)
        Me.lblNaziv2.Name = "lblNaziv2"
        Me.lblNaziv2.Size = New System.Drawing.Size(49, 13)
        Me.lblNaziv2.TabIndex = 56
        Me.lblNaziv2.Text = "lblNaziv2"
        '
        'txtNaziv2
        '
        Me.txtNaziv2.DefaultNumber = 0R
        Me.txtNaziv2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaziv2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv2.Location = New System.Drawing.Point(171, 127)
        Me.txtNaziv2.MandatoryErrorText = Nothing
        Me.txtNaziv2.MaxLength = 128
        Me.txtNaziv2.Name = "txtNaziv2"
        Me.txtNaziv2.Size = New System.Drawing.Size(405, 21)
        Me.txtNaziv2.TabIndex = 5
        '
        'lblNapomena
        '
        Me.lblNapomena.AutoSize = True
        Me.lblNapomena.Location = New System.Drawing.Point(26, 316)
        Me.lblNapomena.Name = "lblNapomena"
        Me.lblNapomena.Size = New System.Drawing.Size(62, 13)
        Me.lblNapomena.TabIndex = 54
        Me.lblNapomena.Text = "Napomena:"
        '
        'txtNapomenaOsnovno
        '
        Me.txtNapomenaOsnovno.BackColor = System.Drawing.Color.White
        Me.txtNapomenaOsnovno.DefaultNumber = 0R
        Me.txtNapomenaOsnovno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNapomenaOsnovno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapomenaOsnovno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomenaOsnovno.Location = New System.Drawing.Point(171, 316)
        Me.txtNapomenaOsnovno.MandatoryErrorText = Nothing
        Me.txtNapomenaOsnovno.MaxLength = 4000
        Me.txtNapomenaOsnovno.Multiline = True
        Me.txtNapomenaOsnovno.Name = "txtNapomenaOsnovno"
        Me.txtNapomenaOsnovno.Size = New System.Drawing.Size(405, 80)
        Me.txtNapomenaOsnovno.TabIndex = 12
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(26, 292)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(48, 13)
        Me.lblStatus.TabIndex = 52
        Me.lblStatus.Text = "lblStatus"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.LeaveFocusColor = System.Drawing.Color.White
        Me.cboStatus.Location = New System.Drawing.Point(171, 289)
        Me.cboStatus.MaxDropDownItems = 16
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(228, 21)
        Me.cboStatus.TabIndex = 11
        '
        'lblKategorija
        '
        Me.lblKategorija.AutoSize = True
        Me.lblKategorija.Location = New System.Drawing.Point(26, 265)
        Me.lblKategorija.Name = "lblKategorija"
        Me.lblKategorija.Size = New System.Drawing.Size(66, 13)
        Me.lblKategorija.TabIndex = 44
        Me.lblKategorija.Text = "lblKategorija"
        '
        'cboKategorija
        '
        Me.cboKategorija.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKategorija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKategorija.FormattingEnabled = True
        Me.cboKategorija.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKategorija.Location = New System.Drawing.Point(171, 262)
        Me.cboKategorija.MaxDropDownItems = 16
        Me.cboKategorija.Name = "cboKategorija"
        Me.cboKategorija.Size = New System.Drawing.Size(228, 21)
        Me.cboKategorija.TabIndex = 10
        '
        'lblTip
        '
        Me.lblTip.AutoSize = True
        Me.lblTip.Location = New System.Drawing.Point(26, 238)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(31, 13)
        Me.lblTip.TabIndex = 42
        Me.lblTip.Text = "lblTip"
        '
        'cboTip
        '
        Me.cboTip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTip.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTip.FormattingEnabled = True
        Me.cboTip.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTip.Location = New System.Drawing.Point(171, 235)
        Me.cboTip.MaxDropDownItems = 16
        Me.cboTip.Name = "cboTip"
        Me.cboTip.Size = New System.Drawing.Size(228, 21)
        Me.cboTip.TabIndex = 9
        '
        'lblGrad
        '
        Me.lblGrad.AutoSize = True
        Me.lblGrad.Location = New System.Drawing.Point(26, 211)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(40, 13)
        Me.lblGrad.TabIndex = 17
        Me.lblGrad.Text = "lblGrad"
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(26, 184)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(53, 13)
        Me.lblPartner.TabIndex = 15
        Me.lblPartner.Text = "lblPartner"
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGrad.FormattingEnabled = True
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(171, 208)
        Me.cboGrad.MaxDropDownItems = 16
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(228, 21)
        Me.cboGrad.TabIndex = 8
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.DropDownWidth = 400
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartner.FormattingEnabled = True
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(171, 181)
        Me.cboPartner.MaxDropDownItems = 24
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(228, 21)
        Me.cboPartner.TabIndex = 7
        '
        'lblTenderID
        '
        Me.lblTenderID.AutoSize = True
        Me.lblTenderID.Location = New System.Drawing.Point(26, 157)
        Me.lblTenderID.Name = "lblTenderID"
        Me.lblTenderID.Size = New System.Drawing.Size(62, 13)
        Me.lblTenderID.TabIndex = 12
        Me.lblTenderID.Text = "lblTenderID"
        '
        'txtTenderID
        '
        Me.txtTenderID.BackColor = System.Drawing.Color.White
        Me.txtTenderID.DefaultNumber = 0R
        Me.txtTenderID.Enabled = False
        Me.txtTenderID.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTenderID.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTenderID.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTenderID.Location = New System.Drawing.Point(171, 154)
        Me.txtTenderID.MandatoryErrorText = Nothing
        Me.txtTenderID.MaxLength = 16
        Me.txtTenderID.Name = "txtTenderID"
        Me.txtTenderID.ReadOnly = True
        Me.txtTenderID.Size = New System.Drawing.Size(228, 21)
        Me.txtTenderID.TabIndex = 6
        '
        'lblEvID
        '
        Me.lblEvID.Location = New System.Drawing.Point(405, 19)
        Me.lblEvID.Name = "lblEvID"
        Me.lblEvID.Size = New System.Drawing.Size(86, 19)
        Me.lblEvID.TabIndex = 10
        Me.lblEvID.Text = "lblEvID"
        Me.lblEvID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNaziv
        '
        Me.lblNaziv.AutoSize = True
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
        Me.txtNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(171, 100)
        Me.txtNaziv.MandatoryErrorText = Nothing
        Me.txtNaziv.MaxLength = 128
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
        Me.txtProtokol.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProtokol.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProtokol.Location = New System.Drawing.Point(171, 73)
        Me.txtProtokol.MandatoryErrorText = Nothing
        Me.txtProtokol.MaxLength = 40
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
        Me.txtRBR.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRBR.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRBR.Location = New System.Drawing.Point(171, 46)
        Me.txtRBR.MandatoryErrorText = Nothing
        Me.txtRBR.MaxLength = 40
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
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.txtEvaluatorDOD)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.txtDOD9)
        Me.TabPage2.Controls.Add(Me.txtDOD8)
        Me.TabPage2.Controls.Add(Me.txtDOD7)
        Me.TabPage2.Controls.Add(Me.txtDOD6)
        Me.TabPage2.Controls.Add(Me.txtDOD5)
        Me.TabPage2.Controls.Add(Me.txtDOD4)
        Me.TabPage2.Controls.Add(Me.txtDOD3)
        Me.TabPage2.Controls.Add(Me.txtDOD2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.txtDOD1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(593, 598)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 540)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Evaluator:"
        '
        'txtEvaluatorDOD
        '
        Me.txtEvaluatorDOD.DefaultNumber = 0R
        Me.txtEvaluatorDOD.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEvaluatorDOD.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtEvaluatorDOD.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEvaluatorDOD.Location = New System.Drawing.Point(227, 537)
        Me.txtEvaluatorDOD.MandatoryErrorText = Nothing
        Me.txtEvaluatorDOD.MaxLength = 64
        Me.txtEvaluatorDOD.Name = "txtEvaluatorDOD"
        Me.txtEvaluatorDOD.Size = New System.Drawing.Size(360, 21)
        Me.txtEvaluatorDOD.TabIndex = 30
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 475)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(215, 53)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "9. "
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 422)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(215, 53)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "8. Ostali specifični kriteriji"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 360)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(215, 53)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "7. Kompatiblinost za uslovima potencijalnih investitora"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 301)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 53)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "6. Stepen i usjpešnost prethodne realizacije projekata (ukoliko je projekat započ" &
    "et ili je u toku)"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 242)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(215, 53)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "5. Disprezivna geografska zasupljenost"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(215, 53)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "4. Proglašenje prioritetom po odluci Vlade kantona ili Vlade FBiH"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(215, 53)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "3. Stepen prioriteta prema prekograničnim uticajima"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(215, 53)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "2. Stepen prioriteta po značaju za Kanton, Federaciju i šire područje (na bazi st" &
    "rategije, planskih dokumenata i odluka Vlade kantona ili Vlade FBiH)"
        '
        'txtDOD9
        '
        Me.txtDOD9.BackColor = System.Drawing.Color.White
        Me.txtDOD9.DefaultNumber = 0R
        Me.txtDOD9.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD9.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD9.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD9.Location = New System.Drawing.Point(227, 478)
        Me.txtDOD9.MandatoryErrorText = Nothing
        Me.txtDOD9.MaxLength = 250
        Me.txtDOD9.Multiline = True
        Me.txtDOD9.Name = "txtDOD9"
        Me.txtDOD9.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD9.TabIndex = 29
        '
        'txtDOD8
        '
        Me.txtDOD8.BackColor = System.Drawing.Color.White
        Me.txtDOD8.DefaultNumber = 0R
        Me.txtDOD8.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD8.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD8.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD8.Location = New System.Drawing.Point(227, 419)
        Me.txtDOD8.MandatoryErrorText = Nothing
        Me.txtDOD8.MaxLength = 250
        Me.txtDOD8.Multiline = True
        Me.txtDOD8.Name = "txtDOD8"
        Me.txtDOD8.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD8.TabIndex = 28
        '
        'txtDOD7
        '
        Me.txtDOD7.BackColor = System.Drawing.Color.White
        Me.txtDOD7.DefaultNumber = 0R
        Me.txtDOD7.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD7.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD7.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD7.Location = New System.Drawing.Point(227, 360)
        Me.txtDOD7.MandatoryErrorText = Nothing
        Me.txtDOD7.MaxLength = 250
        Me.txtDOD7.Multiline = True
        Me.txtDOD7.Name = "txtDOD7"
        Me.txtDOD7.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD7.TabIndex = 27
        '
        'txtDOD6
        '
        Me.txtDOD6.BackColor = System.Drawing.Color.White
        Me.txtDOD6.DefaultNumber = 0R
        Me.txtDOD6.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD6.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD6.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD6.Location = New System.Drawing.Point(227, 301)
        Me.txtDOD6.MandatoryErrorText = Nothing
        Me.txtDOD6.MaxLength = 250
        Me.txtDOD6.Multiline = True
        Me.txtDOD6.Name = "txtDOD6"
        Me.txtDOD6.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD6.TabIndex = 26
        '
        'txtDOD5
        '
        Me.txtDOD5.BackColor = System.Drawing.Color.White
        Me.txtDOD5.DefaultNumber = 0R
        Me.txtDOD5.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD5.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD5.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD5.Location = New System.Drawing.Point(227, 242)
        Me.txtDOD5.MandatoryErrorText = Nothing
        Me.txtDOD5.MaxLength = 250
        Me.txtDOD5.Multiline = True
        Me.txtDOD5.Name = "txtDOD5"
        Me.txtDOD5.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD5.TabIndex = 25
        '
        'txtDOD4
        '
        Me.txtDOD4.BackColor = System.Drawing.Color.White
        Me.txtDOD4.DefaultNumber = 0R
        Me.txtDOD4.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD4.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD4.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD4.Location = New System.Drawing.Point(227, 183)
        Me.txtDOD4.MandatoryErrorText = Nothing
        Me.txtDOD4.MaxLength = 250
        Me.txtDOD4.Multiline = True
        Me.txtDOD4.Name = "txtDOD4"
        Me.txtDOD4.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD4.TabIndex = 24
        '
        'txtDOD3
        '
        Me.txtDOD3.BackColor = System.Drawing.Color.White
        Me.txtDOD3.DefaultNumber = 0R
        Me.txtDOD3.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD3.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD3.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD3.Location = New System.Drawing.Point(227, 124)
        Me.txtDOD3.MandatoryErrorText = Nothing
        Me.txtDOD3.MaxLength = 250
        Me.txtDOD3.Multiline = True
        Me.txtDOD3.Name = "txtDOD3"
        Me.txtDOD3.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD3.TabIndex = 23
        '
        'txtDOD2
        '
        Me.txtDOD2.BackColor = System.Drawing.Color.White
        Me.txtDOD2.DefaultNumber = 0R
        Me.txtDOD2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD2.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD2.Location = New System.Drawing.Point(227, 65)
        Me.txtDOD2.MandatoryErrorText = Nothing
        Me.txtDOD2.MaxLength = 250
        Me.txtDOD2.Multiline = True
        Me.txtDOD2.Name = "txtDOD2"
        Me.txtDOD2.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD2.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(215, 53)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "1. Stepen prioriteta po identifikaciji Aplikanta (na bazi strategije i planskih d" &
    "okumenata i odluka)"
        '
        'txtDOD1
        '
        Me.txtDOD1.BackColor = System.Drawing.Color.White
        Me.txtDOD1.DefaultNumber = 0R
        Me.txtDOD1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOD1.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOD1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOD1.Location = New System.Drawing.Point(227, 6)
        Me.txtDOD1.MandatoryErrorText = Nothing
        Me.txtDOD1.MaxLength = 250
        Me.txtDOD1.Multiline = True
        Me.txtDOD1.Name = "txtDOD1"
        Me.txtDOD1.Size = New System.Drawing.Size(360, 53)
        Me.txtDOD1.TabIndex = 21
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
        Me.txtNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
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
        Me.txtEvaluator.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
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
        Me.txtFTOTAL.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF5BOD.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF5PRO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF5A.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF5MAX.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF4BOD.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF4PRO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF4C.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF4B.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF4A.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF4MAX.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF3BOD.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF3PRO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF3A.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF3MAX.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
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
        Me.txtF2BOD.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF2BOD.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2BOD.Location = New System.Drawing.Point(528, 296)
        Me.txtF2BOD.MandatoryErrorText = Nothing
        Me.txtF2BOD.MaxLength = 64
        Me.txtF2BOD.Name = "txtF2BOD"
        Me.txtF2BOD.Size = New System.Drawing.Size(62, 21)
        Me.txtF2BOD.TabIndex = 25
        Me.txtF2BOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2PRO
        '
        Me.txtF2PRO.Decimals = 2
        Me.txtF2PRO.DefaultNumber = 0R
        Me.txtF2PRO.Enabled = False
        Me.txtF2PRO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2PRO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF2PRO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2PRO.Location = New System.Drawing.Point(463, 296)
        Me.txtF2PRO.MandatoryErrorText = Nothing
        Me.txtF2PRO.MaxLength = 64
        Me.txtF2PRO.Name = "txtF2PRO"
        Me.txtF2PRO.Size = New System.Drawing.Size(62, 21)
        Me.txtF2PRO.TabIndex = 24
        Me.txtF2PRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2C
        '
        Me.txtF2C.Decimals = 2
        Me.txtF2C.DefaultNumber = 0R
        Me.txtF2C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2C.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF2C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2C.Location = New System.Drawing.Point(395, 296)
        Me.txtF2C.MandatoryErrorText = Nothing
        Me.txtF2C.MaxLength = 64
        Me.txtF2C.Name = "txtF2C"
        Me.txtF2C.Size = New System.Drawing.Size(62, 21)
        Me.txtF2C.TabIndex = 23
        Me.txtF2C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2B
        '
        Me.txtF2B.Decimals = 2
        Me.txtF2B.DefaultNumber = 0R
        Me.txtF2B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2B.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF2B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2B.Location = New System.Drawing.Point(395, 275)
        Me.txtF2B.MandatoryErrorText = Nothing
        Me.txtF2B.MaxLength = 64
        Me.txtF2B.Name = "txtF2B"
        Me.txtF2B.Size = New System.Drawing.Size(62, 21)
        Me.txtF2B.TabIndex = 22
        Me.txtF2B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2A
        '
        Me.txtF2A.Decimals = 2
        Me.txtF2A.DefaultNumber = 0R
        Me.txtF2A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2A.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF2A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2A.Location = New System.Drawing.Point(395, 254)
        Me.txtF2A.MandatoryErrorText = Nothing
        Me.txtF2A.MaxLength = 64
        Me.txtF2A.Name = "txtF2A"
        Me.txtF2A.Size = New System.Drawing.Size(62, 21)
        Me.txtF2A.TabIndex = 21
        Me.txtF2A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF2MAX
        '
        Me.txtF2MAX.Decimals = 2
        Me.txtF2MAX.DefaultNumber = 0R
        Me.txtF2MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF2MAX.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF2MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF2MAX.Location = New System.Drawing.Point(331, 233)
        Me.txtF2MAX.MandatoryErrorText = Nothing
        Me.txtF2MAX.MaxLength = 64
        Me.txtF2MAX.Name = "txtF2MAX"
        Me.txtF2MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtF2MAX.TabIndex = 20
        Me.txtF2MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1BOD
        '
        Me.txtF1BOD.Decimals = 2
        Me.txtF1BOD.DefaultNumber = 0R
        Me.txtF1BOD.Enabled = False
        Me.txtF1BOD.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1BOD.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF1BOD.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1BOD.Location = New System.Drawing.Point(528, 211)
        Me.txtF1BOD.MandatoryErrorText = Nothing
        Me.txtF1BOD.MaxLength = 64
        Me.txtF1BOD.Name = "txtF1BOD"
        Me.txtF1BOD.Size = New System.Drawing.Size(62, 21)
        Me.txtF1BOD.TabIndex = 18
        Me.txtF1BOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1PRO
        '
        Me.txtF1PRO.Decimals = 2
        Me.txtF1PRO.DefaultNumber = 0R
        Me.txtF1PRO.Enabled = False
        Me.txtF1PRO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1PRO.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF1PRO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1PRO.Location = New System.Drawing.Point(463, 211)
        Me.txtF1PRO.MandatoryErrorText = Nothing
        Me.txtF1PRO.MaxLength = 64
        Me.txtF1PRO.Name = "txtF1PRO"
        Me.txtF1PRO.Size = New System.Drawing.Size(62, 21)
        Me.txtF1PRO.TabIndex = 17
        Me.txtF1PRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1C
        '
        Me.txtF1C.Decimals = 2
        Me.txtF1C.DefaultNumber = 0R
        Me.txtF1C.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1C.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF1C.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1C.Location = New System.Drawing.Point(395, 211)
        Me.txtF1C.MandatoryErrorText = Nothing
        Me.txtF1C.MaxLength = 64
        Me.txtF1C.Name = "txtF1C"
        Me.txtF1C.Size = New System.Drawing.Size(62, 21)
        Me.txtF1C.TabIndex = 14
        Me.txtF1C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1B
        '
        Me.txtF1B.Decimals = 2
        Me.txtF1B.DefaultNumber = 0R
        Me.txtF1B.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1B.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF1B.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1B.Location = New System.Drawing.Point(395, 190)
        Me.txtF1B.MandatoryErrorText = Nothing
        Me.txtF1B.MaxLength = 64
        Me.txtF1B.Name = "txtF1B"
        Me.txtF1B.Size = New System.Drawing.Size(62, 21)
        Me.txtF1B.TabIndex = 13
        Me.txtF1B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1A
        '
        Me.txtF1A.Decimals = 2
        Me.txtF1A.DefaultNumber = 0R
        Me.txtF1A.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1A.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF1A.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1A.Location = New System.Drawing.Point(395, 169)
        Me.txtF1A.MandatoryErrorText = Nothing
        Me.txtF1A.MaxLength = 64
        Me.txtF1A.Name = "txtF1A"
        Me.txtF1A.Size = New System.Drawing.Size(62, 21)
        Me.txtF1A.TabIndex = 12
        Me.txtF1A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF1MAX
        '
        Me.txtF1MAX.Decimals = 2
        Me.txtF1MAX.DefaultNumber = 0R
        Me.txtF1MAX.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtF1MAX.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtF1MAX.LeaveFocusColor = System.Drawing.Color.White
        Me.txtF1MAX.Location = New System.Drawing.Point(331, 147)
        Me.txtF1MAX.MandatoryErrorText = Nothing
        Me.txtF1MAX.MaxLength = 64
        Me.txtF1MAX.Name = "txtF1MAX"
        Me.txtF1MAX.Size = New System.Drawing.Size(62, 21)
        Me.txtF1MAX.TabIndex = 10
        Me.txtF1MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(6, 6)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(581, 130)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 450
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cmdZoomOpis)
        Me.TabPage4.Controls.Add(Me.cmdZoomZajednicki)
        Me.TabPage4.Controls.Add(Me.lblOpisProjekta)
        Me.TabPage4.Controls.Add(Me.lblZajednickiStav)
        Me.TabPage4.Controls.Add(Me.txtOpisProjekta)
        Me.TabPage4.Controls.Add(Me.txtZajednickiStav)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(593, 598)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmdZoomOpis
        '
        Me.cmdZoomOpis.Location = New System.Drawing.Point(509, 330)
        Me.cmdZoomOpis.Name = "cmdZoomOpis"
        Me.cmdZoomOpis.Size = New System.Drawing.Size(75, 23)
        Me.cmdZoomOpis.TabIndex = 107
        Me.cmdZoomOpis.Text = "Zoom"
        Me.cmdZoomOpis.UseVisualStyleBackColor = True
        '
        'cmdZoomZajednicki
        '
        Me.cmdZoomZajednicki.Location = New System.Drawing.Point(512, 5)
        Me.cmdZoomZajednicki.Name = "cmdZoomZajednicki"
        Me.cmdZoomZajednicki.Size = New System.Drawing.Size(75, 23)
        Me.cmdZoomZajednicki.TabIndex = 106
        Me.cmdZoomZajednicki.Text = "Zoom"
        Me.cmdZoomZajednicki.UseVisualStyleBackColor = True
        '
        'lblOpisProjekta
        '
        Me.lblOpisProjekta.AutoSize = True
        Me.lblOpisProjekta.Location = New System.Drawing.Point(6, 339)
        Me.lblOpisProjekta.Name = "lblOpisProjekta"
        Me.lblOpisProjekta.Size = New System.Drawing.Size(78, 13)
        Me.lblOpisProjekta.TabIndex = 105
        Me.lblOpisProjekta.Text = "lblOpisProjekta"
        '
        'lblZajednickiStav
        '
        Me.lblZajednickiStav.AutoSize = True
        Me.lblZajednickiStav.Location = New System.Drawing.Point(9, 13)
        Me.lblZajednickiStav.Name = "lblZajednickiStav"
        Me.lblZajednickiStav.Size = New System.Drawing.Size(86, 13)
        Me.lblZajednickiStav.TabIndex = 103
        Me.lblZajednickiStav.Text = "lblZajednickiStav"
        '
        'txtOpisProjekta
        '
        Me.txtOpisProjekta.BackColor = System.Drawing.Color.White
        Me.txtOpisProjekta.DefaultNumber = 0R
        Me.txtOpisProjekta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisProjekta.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisProjekta.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisProjekta.Location = New System.Drawing.Point(6, 355)
        Me.txtOpisProjekta.MandatoryErrorText = Nothing
        Me.txtOpisProjekta.MaxLength = 4000
        Me.txtOpisProjekta.Multiline = True
        Me.txtOpisProjekta.Name = "txtOpisProjekta"
        Me.txtOpisProjekta.Size = New System.Drawing.Size(578, 239)
        Me.txtOpisProjekta.TabIndex = 104
        '
        'txtZajednickiStav
        '
        Me.txtZajednickiStav.BackColor = System.Drawing.Color.White
        Me.txtZajednickiStav.DefaultNumber = 0R
        Me.txtZajednickiStav.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZajednickiStav.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtZajednickiStav.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZajednickiStav.Location = New System.Drawing.Point(9, 29)
        Me.txtZajednickiStav.MandatoryErrorText = Nothing
        Me.txtZajednickiStav.MaxLength = 4000
        Me.txtZajednickiStav.Multiline = True
        Me.txtZajednickiStav.Name = "txtZajednickiStav"
        Me.txtZajednickiStav.Size = New System.Drawing.Size(578, 239)
        Me.txtZajednickiStav.TabIndex = 102
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(619, 610)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 104
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(619, 578)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 103
        Me.cmdSave.Text = "smini"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(638, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 217
        Me.PictureBox1.TabStop = False
        '
        'EvaluacijaSingle2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 648)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvaluacijaSingle2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EvaluacijaSingle2"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
