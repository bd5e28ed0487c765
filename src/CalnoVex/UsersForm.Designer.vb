<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UsersForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UsersForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lblAdresa = New System.Windows.Forms.Label()
        Me.lblDatOdl = New System.Windows.Forms.Label()
        Me.lblDatZap = New System.Windows.Forms.Label()
        Me.lblKoef = New System.Windows.Forms.Label()
        Me.lblTekRacun = New System.Windows.Forms.Label()
        Me.lblMjestoIsplate = New System.Windows.Forms.Label()
        Me.lblJMB = New System.Windows.Forms.Label()
        Me.lblOpcina = New System.Windows.Forms.Label()
        Me.cbNePlate = New System.Windows.Forms.CheckBox()
        Me.lblPL = New System.Windows.Forms.Label()
        Me.lblSA = New System.Windows.Forms.Label()
        Me.lblTL = New System.Windows.Forms.Label()
        Me.lblTE = New System.Windows.Forms.Label()
        Me.lblFI = New System.Windows.Forms.Label()
        Me.lblFA = New System.Windows.Forms.Label()
        Me.lblGL = New System.Windows.Forms.Label()
        Me.lblSY = New System.Windows.Forms.Label()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.lblJezik = New System.Windows.Forms.Label()
        Me.chkZvuk = New System.Windows.Forms.CheckBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lblLogIn = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PN = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkDirectPrint = New System.Windows.Forms.CheckBox()
        Me.lblTelefon = New System.Windows.Forms.Label()
        Me.lblRoditelj = New System.Windows.Forms.Label()
        Me.txtTelefon = New CalnoVex.ELTextVS8()
        Me.txtRoditelj = New CalnoVex.ELTextVS8()
        Me.txtUserName = New CalnoVex.ELTextVS8()
        Me.txtLogIn = New CalnoVex.ELTextVS8()
        Me.txtPassword = New CalnoVex.ELTextVS8()
        Me.cboJezik = New CalnoVex.ELComboVS8()
        Me.txtEMail = New CalnoVex.ELTextVS8()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFond = New System.Windows.Forms.Label()
        Me.txtFond = New CalnoVex.ELTextVS8()
        Me.lblEV = New System.Windows.Forms.Label()
        Me.cboEV = New CalnoVex.ELComboVS8()
        Me.lblWeb = New System.Windows.Forms.Label()
        Me.cboWeb = New CalnoVex.ELComboVS8()
        Me.cboSY = New CalnoVex.ELComboVS8()
        Me.cboPL = New CalnoVex.ELComboVS8()
        Me.cboTE = New CalnoVex.ELComboVS8()
        Me.cboGL = New CalnoVex.ELComboVS8()
        Me.cboFA = New CalnoVex.ELComboVS8()
        Me.cboFI = New CalnoVex.ELComboVS8()
        Me.cboTL = New CalnoVex.ELComboVS8()
        Me.cboSA = New CalnoVex.ELComboVS8()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGodine = New CalnoVex.ELTextVS8()
        Me.lblStrucnaSprema = New System.Windows.Forms.Label()
        Me.txtStrucnaSprema = New CalnoVex.ELTextVS8()
        Me.cmdPorezDetalji = New System.Windows.Forms.Button()
        Me.lblKoefPorezOpis = New System.Windows.Forms.Label()
        Me.lblKoefPorez = New System.Windows.Forms.Label()
        Me.lblRadnoMjesto = New System.Windows.Forms.Label()
        Me.lnkPredlozi = New System.Windows.Forms.LinkLabel()
        Me.lblMjestoIsplateRacun = New System.Windows.Forms.Label()
        Me.txtKoefPorezOpis = New CalnoVex.ELTextVS8()
        Me.txtKoefPorez = New CalnoVex.ELTextVS8()
        Me.txtRadnoMjesto = New CalnoVex.ELTextVS8()
        Me.txtMjestoIsplateRacun = New CalnoVex.ELTextVS8()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.txtJMB = New CalnoVex.ELTextVS8()
        Me.txtAdresa = New CalnoVex.ELTextVS8()
        Me.txtMjestoIsplate = New CalnoVex.ELTextVS8()
        Me.txtTekRacun = New CalnoVex.ELTextVS8()
        Me.txtKoef = New CalnoVex.ELTextVS8()
        Me.txtDatZap = New CalnoVex.ELTextVS8()
        Me.txtDatOdl = New CalnoVex.ELTextVS8()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(618, 486)
        Me.LV.TabIndex = 0
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 160
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 180
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(636, 333)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(636, 365)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 2
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(660, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(636, 397)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 4
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(636, 440)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(636, 472)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(116, 261)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 39
        Me.lblProject.Text = "lblProject"
        '
        'lblAdresa
        '
        Me.lblAdresa.AutoSize = True
        Me.lblAdresa.Location = New System.Drawing.Point(116, 232)
        Me.lblAdresa.Name = "lblAdresa"
        Me.lblAdresa.Size = New System.Drawing.Size(51, 13)
        Me.lblAdresa.TabIndex = 37
        Me.lblAdresa.Text = "lblAdresa"
        '
        'lblDatOdl
        '
        Me.lblDatOdl.AutoSize = True
        Me.lblDatOdl.Location = New System.Drawing.Point(116, 206)
        Me.lblDatOdl.Name = "lblDatOdl"
        Me.lblDatOdl.Size = New System.Drawing.Size(50, 13)
        Me.lblDatOdl.TabIndex = 35
        Me.lblDatOdl.Text = "lblDatOdl"
        '
        'lblDatZap
        '
        Me.lblDatZap.AutoSize = True
        Me.lblDatZap.Location = New System.Drawing.Point(116, 178)
        Me.lblDatZap.Name = "lblDatZap"
        Me.lblDatZap.Size = New System.Drawing.Size(52, 13)
        Me.lblDatZap.TabIndex = 34
        Me.lblDatZap.Text = "lblDatZap"
        '
        'lblKoef
        '
        Me.lblKoef.AutoSize = True
        Me.lblKoef.Location = New System.Drawing.Point(116, 151)
        Me.lblKoef.Name = "lblKoef"
        Me.lblKoef.Size = New System.Drawing.Size(39, 13)
        Me.lblKoef.TabIndex = 33
        Me.lblKoef.Text = "lblKoef"
        '
        'lblTekRacun
        '
        Me.lblTekRacun.AutoSize = True
        Me.lblTekRacun.Location = New System.Drawing.Point(116, 124)
        Me.lblTekRacun.Name = "lblTekRacun"
        Me.lblTekRacun.Size = New System.Drawing.Size(64, 13)
        Me.lblTekRacun.TabIndex = 32
        Me.lblTekRacun.Text = "lblTekRacun"
        '
        'lblMjestoIsplate
        '
        Me.lblMjestoIsplate.AutoSize = True
        Me.lblMjestoIsplate.Location = New System.Drawing.Point(116, 69)
        Me.lblMjestoIsplate.Name = "lblMjestoIsplate"
        Me.lblMjestoIsplate.Size = New System.Drawing.Size(82, 13)
        Me.lblMjestoIsplate.TabIndex = 31
        Me.lblMjestoIsplate.Text = "lblMjestoIsplate"
        '
        'lblJMB
        '
        Me.lblJMB.AutoSize = True
        Me.lblJMB.Location = New System.Drawing.Point(116, 42)
        Me.lblJMB.Name = "lblJMB"
        Me.lblJMB.Size = New System.Drawing.Size(36, 13)
        Me.lblJMB.TabIndex = 30
        Me.lblJMB.Text = "lblJMB"
        '
        'lblOpcina
        '
        Me.lblOpcina.AutoSize = True
        Me.lblOpcina.Location = New System.Drawing.Point(116, 15)
        Me.lblOpcina.Name = "lblOpcina"
        Me.lblOpcina.Size = New System.Drawing.Size(50, 13)
        Me.lblOpcina.TabIndex = 29
        Me.lblOpcina.Text = "lblOpcina"
        '
        'cbNePlate
        '
        Me.cbNePlate.AutoSize = True
        Me.cbNePlate.Location = New System.Drawing.Point(243, 413)
        Me.cbNePlate.Name = "cbNePlate"
        Me.cbNePlate.Size = New System.Drawing.Size(74, 17)
        Me.cbNePlate.TabIndex = 31
        Me.cbNePlate.Text = "cbNePlate"
        Me.cbNePlate.UseVisualStyleBackColor = True
        '
        'lblPL
        '
        Me.lblPL.AutoSize = True
        Me.lblPL.Location = New System.Drawing.Point(298, 141)
        Me.lblPL.Name = "lblPL"
        Me.lblPL.Size = New System.Drawing.Size(28, 13)
        Me.lblPL.TabIndex = 15
        Me.lblPL.Text = "lblPL"
        '
        'lblSA
        '
        Me.lblSA.AutoSize = True
        Me.lblSA.Location = New System.Drawing.Point(298, 114)
        Me.lblSA.Name = "lblSA"
        Me.lblSA.Size = New System.Drawing.Size(30, 13)
        Me.lblSA.TabIndex = 12
        Me.lblSA.Text = "lblSA"
        '
        'lblTL
        '
        Me.lblTL.AutoSize = True
        Me.lblTL.Location = New System.Drawing.Point(298, 87)
        Me.lblTL.Name = "lblTL"
        Me.lblTL.Size = New System.Drawing.Size(28, 13)
        Me.lblTL.TabIndex = 10
        Me.lblTL.Text = "lblTL"
        '
        'lblTE
        '
        Me.lblTE.AutoSize = True
        Me.lblTE.Location = New System.Drawing.Point(298, 60)
        Me.lblTE.Name = "lblTE"
        Me.lblTE.Size = New System.Drawing.Size(29, 13)
        Me.lblTE.TabIndex = 8
        Me.lblTE.Text = "lblTE"
        '
        'lblFI
        '
        Me.lblFI.AutoSize = True
        Me.lblFI.Location = New System.Drawing.Point(70, 141)
        Me.lblFI.Name = "lblFI"
        Me.lblFI.Size = New System.Drawing.Size(27, 13)
        Me.lblFI.TabIndex = 6
        Me.lblFI.Text = "lblFI"
        '
        'lblFA
        '
        Me.lblFA.AutoSize = True
        Me.lblFA.Location = New System.Drawing.Point(70, 114)
        Me.lblFA.Name = "lblFA"
        Me.lblFA.Size = New System.Drawing.Size(30, 13)
        Me.lblFA.TabIndex = 4
        Me.lblFA.Text = "lblFA"
        '
        'lblGL
        '
        Me.lblGL.AutoSize = True
        Me.lblGL.Location = New System.Drawing.Point(70, 87)
        Me.lblGL.Name = "lblGL"
        Me.lblGL.Size = New System.Drawing.Size(29, 13)
        Me.lblGL.TabIndex = 2
        Me.lblGL.Text = "lblGL"
        '
        'lblSY
        '
        Me.lblSY.AutoSize = True
        Me.lblSY.Location = New System.Drawing.Point(70, 60)
        Me.lblSY.Name = "lblSY"
        Me.lblSY.Size = New System.Drawing.Size(29, 13)
        Me.lblSY.TabIndex = 0
        Me.lblSY.Text = "lblSY"
        '
        'lblEMail
        '
        Me.lblEMail.AutoSize = True
        Me.lblEMail.Location = New System.Drawing.Point(112, 229)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(41, 13)
        Me.lblEMail.TabIndex = 9
        Me.lblEMail.Text = "lblEMail"
        '
        'lblJezik
        '
        Me.lblJezik.AutoSize = True
        Me.lblJezik.Location = New System.Drawing.Point(112, 202)
        Me.lblJezik.Name = "lblJezik"
        Me.lblJezik.Size = New System.Drawing.Size(40, 13)
        Me.lblJezik.TabIndex = 7
        Me.lblJezik.Text = "lblJezik"
        '
        'chkZvuk
        '
        Me.chkZvuk.AutoSize = True
        Me.chkZvuk.Location = New System.Drawing.Point(294, 176)
        Me.chkZvuk.Name = "chkZvuk"
        Me.chkZvuk.Size = New System.Drawing.Size(65, 17)
        Me.chkZvuk.TabIndex = 6
        Me.chkZvuk.Text = "chkZvuk"
        Me.chkZvuk.UseVisualStyleBackColor = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(112, 152)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(63, 13)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "lblPassword"
        '
        'lblLogIn
        '
        Me.lblLogIn.AutoSize = True
        Me.lblLogIn.Location = New System.Drawing.Point(112, 125)
        Me.lblLogIn.Name = "lblLogIn"
        Me.lblLogIn.Size = New System.Drawing.Size(44, 13)
        Me.lblLogIn.TabIndex = 2
        Me.lblLogIn.Text = "lblLogIn"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(112, 98)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(66, 13)
        Me.lblUserName.TabIndex = 0
        Me.lblUserName.Text = "lblUserName"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(538, 15)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'PN
        '
        Me.PN.Controls.Add(Me.TabPage1)
        Me.PN.Controls.Add(Me.TabPage2)
        Me.PN.Controls.Add(Me.TabPage3)
        Me.PN.Location = New System.Drawing.Point(12, 12)
        Me.PN.Name = "PN"
        Me.PN.SelectedIndex = 0
        Me.PN.Size = New System.Drawing.Size(618, 486)
        Me.PN.TabIndex = 8
        Me.PN.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkDirectPrint)
        Me.TabPage1.Controls.Add(Me.lblTelefon)
        Me.TabPage1.Controls.Add(Me.lblRoditelj)
        Me.TabPage1.Controls.Add(Me.txtTelefon)
        Me.TabPage1.Controls.Add(Me.txtRoditelj)
        Me.TabPage1.Controls.Add(Me.lblUserName)
        Me.TabPage1.Controls.Add(Me.lblCode)
        Me.TabPage1.Controls.Add(Me.txtUserName)
        Me.TabPage1.Controls.Add(Me.txtLogIn)
        Me.TabPage1.Controls.Add(Me.lblLogIn)
        Me.TabPage1.Controls.Add(Me.txtPassword)
        Me.TabPage1.Controls.Add(Me.lblPassword)
        Me.TabPage1.Controls.Add(Me.chkZvuk)
        Me.TabPage1.Controls.Add(Me.cboJezik)
        Me.TabPage1.Controls.Add(Me.txtEMail)
        Me.TabPage1.Controls.Add(Me.lblJezik)
        Me.TabPage1.Controls.Add(Me.lblEMail)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(610, 460)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chkDirectPrint
        '
        Me.chkDirectPrint.AutoSize = True
        Me.chkDirectPrint.Location = New System.Drawing.Point(294, 308)
        Me.chkDirectPrint.Name = "chkDirectPrint"
        Me.chkDirectPrint.Size = New System.Drawing.Size(92, 17)
        Me.chkDirectPrint.TabIndex = 15
        Me.chkDirectPrint.Text = "chkDirectPrint"
        Me.chkDirectPrint.UseVisualStyleBackColor = True
        '
        'lblTelefon
        '
        Me.lblTelefon.AutoSize = True
        Me.lblTelefon.Location = New System.Drawing.Point(112, 283)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(53, 13)
        Me.lblTelefon.TabIndex = 14
        Me.lblTelefon.Text = "lblTelefon"
        '
        'lblRoditelj
        '
        Me.lblRoditelj.AutoSize = True
        Me.lblRoditelj.Location = New System.Drawing.Point(112, 256)
        Me.lblRoditelj.Name = "lblRoditelj"
        Me.lblRoditelj.Size = New System.Drawing.Size(53, 13)
        Me.lblRoditelj.TabIndex = 13
        Me.lblRoditelj.Text = "lblRoditelj"
        '
        'txtTelefon
        '
        Me.txtTelefon.DefaultNumber = 0.0R
        Me.txtTelefon.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTelefon.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTelefon.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTelefon.Location = New System.Drawing.Point(294, 280)
        Me.txtTelefon.MandatoryErrorText = Nothing
        Me.txtTelefon.MaxLength = 32
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(193, 21)
        Me.txtTelefon.TabIndex = 12
        '
        'txtRoditelj
        '
        Me.txtRoditelj.DefaultNumber = 0.0R
        Me.txtRoditelj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRoditelj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRoditelj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRoditelj.Location = New System.Drawing.Point(294, 253)
        Me.txtRoditelj.MandatoryErrorText = Nothing
        Me.txtRoditelj.MaxLength = 32
        Me.txtRoditelj.Name = "txtRoditelj"
        Me.txtRoditelj.Size = New System.Drawing.Size(193, 21)
        Me.txtRoditelj.TabIndex = 11
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.Color.White
        Me.txtUserName.DefaultNumber = 0.0R
        Me.txtUserName.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUserName.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtUserName.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUserName.Location = New System.Drawing.Point(294, 95)
        Me.txtUserName.MandatoryErrorText = Nothing
        Me.txtUserName.MaxLength = 64
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(193, 21)
        Me.txtUserName.TabIndex = 1
        '
        'txtLogIn
        '
        Me.txtLogIn.DefaultNumber = 0.0R
        Me.txtLogIn.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLogIn.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtLogIn.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLogIn.Location = New System.Drawing.Point(294, 122)
        Me.txtLogIn.MandatoryErrorText = Nothing
        Me.txtLogIn.MaxLength = 64
        Me.txtLogIn.Name = "txtLogIn"
        Me.txtLogIn.Size = New System.Drawing.Size(193, 21)
        Me.txtLogIn.TabIndex = 3
        '
        'txtPassword
        '
        Me.txtPassword.DefaultNumber = 0.0R
        Me.txtPassword.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPassword.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPassword.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPassword.Location = New System.Drawing.Point(294, 149)
        Me.txtPassword.MandatoryErrorText = Nothing
        Me.txtPassword.MaxLength = 256
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(193, 21)
        Me.txtPassword.TabIndex = 5
        '
        'cboJezik
        '
        Me.cboJezik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJezik.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboJezik.FormattingEnabled = True
        Me.cboJezik.LeaveFocusColor = System.Drawing.Color.White
        Me.cboJezik.Location = New System.Drawing.Point(294, 199)
        Me.cboJezik.Name = "cboJezik"
        Me.cboJezik.Size = New System.Drawing.Size(193, 21)
        Me.cboJezik.TabIndex = 8
        '
        'txtEMail
        '
        Me.txtEMail.DefaultNumber = 0.0R
        Me.txtEMail.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEMail.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtEMail.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEMail.Location = New System.Drawing.Point(294, 226)
        Me.txtEMail.MandatoryErrorText = Nothing
        Me.txtEMail.MaxLength = 256
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(193, 21)
        Me.txtEMail.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.lblFond)
        Me.TabPage2.Controls.Add(Me.txtFond)
        Me.TabPage2.Controls.Add(Me.lblEV)
        Me.TabPage2.Controls.Add(Me.cboEV)
        Me.TabPage2.Controls.Add(Me.lblWeb)
        Me.TabPage2.Controls.Add(Me.lblPL)
        Me.TabPage2.Controls.Add(Me.lblSA)
        Me.TabPage2.Controls.Add(Me.lblTL)
        Me.TabPage2.Controls.Add(Me.lblTE)
        Me.TabPage2.Controls.Add(Me.lblFI)
        Me.TabPage2.Controls.Add(Me.lblFA)
        Me.TabPage2.Controls.Add(Me.lblGL)
        Me.TabPage2.Controls.Add(Me.lblSY)
        Me.TabPage2.Controls.Add(Me.cboWeb)
        Me.TabPage2.Controls.Add(Me.cboSY)
        Me.TabPage2.Controls.Add(Me.cboPL)
        Me.TabPage2.Controls.Add(Me.cboTE)
        Me.TabPage2.Controls.Add(Me.cboGL)
        Me.TabPage2.Controls.Add(Me.cboFA)
        Me.TabPage2.Controls.Add(Me.cboFI)
        Me.TabPage2.Controls.Add(Me.cboTL)
        Me.TabPage2.Controls.Add(Me.cboSA)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(610, 460)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Zag,Amb,Eng,PS,Ev2,Rev,WMS"
        '
        'lblFond
        '
        Me.lblFond.AutoSize = True
        Me.lblFond.Location = New System.Drawing.Point(70, 195)
        Me.lblFond.Name = "lblFond"
        Me.lblFond.Size = New System.Drawing.Size(35, 13)
        Me.lblFond.TabIndex = 20
        Me.lblFond.Text = "Fond:"
        '
        'txtFond
        '
        Me.txtFond.BackColor = System.Drawing.Color.White
        Me.txtFond.DefaultNumber = 0.0R
        Me.txtFond.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFond.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtFond.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFond.Location = New System.Drawing.Point(163, 192)
        Me.txtFond.MandatoryErrorText = Nothing
        Me.txtFond.MaxLength = 100
        Me.txtFond.Name = "txtFond"
        Me.txtFond.Size = New System.Drawing.Size(320, 21)
        Me.txtFond.TabIndex = 21
        '
        'lblEV
        '
        Me.lblEV.AutoSize = True
        Me.lblEV.Location = New System.Drawing.Point(70, 168)
        Me.lblEV.Name = "lblEV"
        Me.lblEV.Size = New System.Drawing.Size(29, 13)
        Me.lblEV.TabIndex = 19
        Me.lblEV.Text = "lblEV"
        '
        'cboEV
        '
        Me.cboEV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEV.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboEV.FormattingEnabled = True
        Me.cboEV.LeaveFocusColor = System.Drawing.Color.White
        Me.cboEV.Location = New System.Drawing.Point(163, 165)
        Me.cboEV.Name = "cboEV"
        Me.cboEV.Size = New System.Drawing.Size(119, 21)
        Me.cboEV.TabIndex = 18
        '
        'lblWeb
        '
        Me.lblWeb.AutoSize = True
        Me.lblWeb.Location = New System.Drawing.Point(298, 168)
        Me.lblWeb.Name = "lblWeb"
        Me.lblWeb.Size = New System.Drawing.Size(39, 13)
        Me.lblWeb.TabIndex = 17
        Me.lblWeb.Text = "lblWeb"
        '
        'cboWeb
        '
        Me.cboWeb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWeb.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboWeb.FormattingEnabled = True
        Me.cboWeb.LeaveFocusColor = System.Drawing.Color.White
        Me.cboWeb.Location = New System.Drawing.Point(364, 165)
        Me.cboWeb.Name = "cboWeb"
        Me.cboWeb.Size = New System.Drawing.Size(119, 21)
        Me.cboWeb.TabIndex = 16
        '
        'cboSY
        '
        Me.cboSY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSY.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboSY.FormattingEnabled = True
        Me.cboSY.LeaveFocusColor = System.Drawing.Color.White
        Me.cboSY.Location = New System.Drawing.Point(163, 57)
        Me.cboSY.Name = "cboSY"
        Me.cboSY.Size = New System.Drawing.Size(119, 21)
        Me.cboSY.TabIndex = 1
        '
        'cboPL
        '
        Me.cboPL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPL.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPL.FormattingEnabled = True
        Me.cboPL.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPL.Location = New System.Drawing.Point(364, 138)
        Me.cboPL.Name = "cboPL"
        Me.cboPL.Size = New System.Drawing.Size(119, 21)
        Me.cboPL.TabIndex = 14
        '
        'cboTE
        '
        Me.cboTE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTE.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTE.FormattingEnabled = True
        Me.cboTE.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTE.Location = New System.Drawing.Point(364, 57)
        Me.cboTE.Name = "cboTE"
        Me.cboTE.Size = New System.Drawing.Size(119, 21)
        Me.cboTE.TabIndex = 9
        '
        'cboGL
        '
        Me.cboGL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGL.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGL.FormattingEnabled = True
        Me.cboGL.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGL.Location = New System.Drawing.Point(163, 84)
        Me.cboGL.Name = "cboGL"
        Me.cboGL.Size = New System.Drawing.Size(119, 21)
        Me.cboGL.TabIndex = 3
        '
        'cboFA
        '
        Me.cboFA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboFA.FormattingEnabled = True
        Me.cboFA.LeaveFocusColor = System.Drawing.Color.White
        Me.cboFA.Location = New System.Drawing.Point(163, 111)
        Me.cboFA.Name = "cboFA"
        Me.cboFA.Size = New System.Drawing.Size(119, 21)
        Me.cboFA.TabIndex = 5
        '
        'cboFI
        '
        Me.cboFI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFI.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboFI.FormattingEnabled = True
        Me.cboFI.LeaveFocusColor = System.Drawing.Color.White
        Me.cboFI.Location = New System.Drawing.Point(163, 138)
        Me.cboFI.Name = "cboFI"
        Me.cboFI.Size = New System.Drawing.Size(119, 21)
        Me.cboFI.TabIndex = 7
        '
        'cboTL
        '
        Me.cboTL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTL.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTL.FormattingEnabled = True
        Me.cboTL.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTL.Location = New System.Drawing.Point(364, 84)
        Me.cboTL.Name = "cboTL"
        Me.cboTL.Size = New System.Drawing.Size(119, 21)
        Me.cboTL.TabIndex = 11
        '
        'cboSA
        '
        Me.cboSA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSA.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboSA.FormattingEnabled = True
        Me.cboSA.LeaveFocusColor = System.Drawing.Color.White
        Me.cboSA.Location = New System.Drawing.Point(364, 111)
        Me.cboSA.Name = "cboSA"
        Me.cboSA.Size = New System.Drawing.Size(119, 21)
        Me.cboSA.TabIndex = 13
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.txtGodine)
        Me.TabPage3.Controls.Add(Me.lblStrucnaSprema)
        Me.TabPage3.Controls.Add(Me.txtStrucnaSprema)
        Me.TabPage3.Controls.Add(Me.cmdPorezDetalji)
        Me.TabPage3.Controls.Add(Me.lblKoefPorezOpis)
        Me.TabPage3.Controls.Add(Me.lblKoefPorez)
        Me.TabPage3.Controls.Add(Me.lblRadnoMjesto)
        Me.TabPage3.Controls.Add(Me.lnkPredlozi)
        Me.TabPage3.Controls.Add(Me.lblMjestoIsplateRacun)
        Me.TabPage3.Controls.Add(Me.lblProject)
        Me.TabPage3.Controls.Add(Me.lblOpcina)
        Me.TabPage3.Controls.Add(Me.lblAdresa)
        Me.TabPage3.Controls.Add(Me.lblDatOdl)
        Me.TabPage3.Controls.Add(Me.lblDatZap)
        Me.TabPage3.Controls.Add(Me.lblKoef)
        Me.TabPage3.Controls.Add(Me.lblTekRacun)
        Me.TabPage3.Controls.Add(Me.lblMjestoIsplate)
        Me.TabPage3.Controls.Add(Me.cbNePlate)
        Me.TabPage3.Controls.Add(Me.lblJMB)
        Me.TabPage3.Controls.Add(Me.txtKoefPorezOpis)
        Me.TabPage3.Controls.Add(Me.txtKoefPorez)
        Me.TabPage3.Controls.Add(Me.txtRadnoMjesto)
        Me.TabPage3.Controls.Add(Me.txtMjestoIsplateRacun)
        Me.TabPage3.Controls.Add(Me.cboProject)
        Me.TabPage3.Controls.Add(Me.cboGrad)
        Me.TabPage3.Controls.Add(Me.txtJMB)
        Me.TabPage3.Controls.Add(Me.txtAdresa)
        Me.TabPage3.Controls.Add(Me.txtMjestoIsplate)
        Me.TabPage3.Controls.Add(Me.txtTekRacun)
        Me.TabPage3.Controls.Add(Me.txtKoef)
        Me.TabPage3.Controls.Add(Me.txtDatZap)
        Me.TabPage3.Controls.Add(Me.txtDatOdl)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(610, 460)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(389, 416)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Staž (Godina):"
        '
        'txtGodine
        '
        Me.txtGodine.Decimals = 2
        Me.txtGodine.DefaultNumber = 0.0R
        Me.txtGodine.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGodine.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtGodine.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGodine.Location = New System.Drawing.Point(477, 411)
        Me.txtGodine.MandatoryErrorText = Nothing
        Me.txtGodine.MaxLength = 0
        Me.txtGodine.Name = "txtGodine"
        Me.txtGodine.Size = New System.Drawing.Size(94, 21)
        Me.txtGodine.TabIndex = 47
        Me.txtGodine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStrucnaSprema
        '
        Me.lblStrucnaSprema.AutoSize = True
        Me.lblStrucnaSprema.Location = New System.Drawing.Point(117, 317)
        Me.lblStrucnaSprema.Name = "lblStrucnaSprema"
        Me.lblStrucnaSprema.Size = New System.Drawing.Size(90, 13)
        Me.lblStrucnaSprema.TabIndex = 50
        Me.lblStrucnaSprema.Text = "lblStrucnaSprema"
        '
        'txtStrucnaSprema
        '
        Me.txtStrucnaSprema.DefaultNumber = 0.0R
        Me.txtStrucnaSprema.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtStrucnaSprema.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtStrucnaSprema.LeaveFocusColor = System.Drawing.Color.White
        Me.txtStrucnaSprema.Location = New System.Drawing.Point(243, 314)
        Me.txtStrucnaSprema.MandatoryErrorText = Nothing
        Me.txtStrucnaSprema.MaxLength = 8
        Me.txtStrucnaSprema.Name = "txtStrucnaSprema"
        Me.txtStrucnaSprema.Size = New System.Drawing.Size(193, 21)
        Me.txtStrucnaSprema.TabIndex = 49
        '
        'cmdPorezDetalji
        '
        Me.cmdPorezDetalji.Location = New System.Drawing.Point(445, 341)
        Me.cmdPorezDetalji.Name = "cmdPorezDetalji"
        Me.cmdPorezDetalji.Size = New System.Drawing.Size(86, 21)
        Me.cmdPorezDetalji.TabIndex = 48
        Me.cmdPorezDetalji.Text = "detalji..."
        Me.cmdPorezDetalji.UseVisualStyleBackColor = True
        '
        'lblKoefPorezOpis
        '
        Me.lblKoefPorezOpis.AutoSize = True
        Me.lblKoefPorezOpis.Location = New System.Drawing.Point(117, 368)
        Me.lblKoefPorezOpis.Name = "lblKoefPorezOpis"
        Me.lblKoefPorezOpis.Size = New System.Drawing.Size(87, 13)
        Me.lblKoefPorezOpis.TabIndex = 47
        Me.lblKoefPorezOpis.Text = "lblKoefPorezOpis"
        '
        'lblKoefPorez
        '
        Me.lblKoefPorez.AutoSize = True
        Me.lblKoefPorez.Location = New System.Drawing.Point(117, 344)
        Me.lblKoefPorez.Name = "lblKoefPorez"
        Me.lblKoefPorez.Size = New System.Drawing.Size(66, 13)
        Me.lblKoefPorez.TabIndex = 45
        Me.lblKoefPorez.Text = "lblKoefPorez"
        '
        'lblRadnoMjesto
        '
        Me.lblRadnoMjesto.AutoSize = True
        Me.lblRadnoMjesto.Location = New System.Drawing.Point(117, 290)
        Me.lblRadnoMjesto.Name = "lblRadnoMjesto"
        Me.lblRadnoMjesto.Size = New System.Drawing.Size(80, 13)
        Me.lblRadnoMjesto.TabIndex = 43
        Me.lblRadnoMjesto.Text = "lblRadnoMjesto"
        '
        'lnkPredlozi
        '
        Me.lnkPredlozi.AutoSize = True
        Me.lnkPredlozi.Location = New System.Drawing.Point(442, 69)
        Me.lnkPredlozi.Name = "lnkPredlozi"
        Me.lnkPredlozi.Size = New System.Drawing.Size(57, 13)
        Me.lnkPredlozi.TabIndex = 42
        Me.lnkPredlozi.TabStop = True
        Me.lnkPredlozi.Text = "lnkPredlozi"
        '
        'lblMjestoIsplateRacun
        '
        Me.lblMjestoIsplateRacun.AutoSize = True
        Me.lblMjestoIsplateRacun.Location = New System.Drawing.Point(116, 96)
        Me.lblMjestoIsplateRacun.Name = "lblMjestoIsplateRacun"
        Me.lblMjestoIsplateRacun.Size = New System.Drawing.Size(112, 13)
        Me.lblMjestoIsplateRacun.TabIndex = 41
        Me.lblMjestoIsplateRacun.Text = "lblMjestoIsplateRacun"
        '
        'txtKoefPorezOpis
        '
        Me.txtKoefPorezOpis.DefaultNumber = 0.0R
        Me.txtKoefPorezOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKoefPorezOpis.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKoefPorezOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKoefPorezOpis.Location = New System.Drawing.Point(243, 368)
        Me.txtKoefPorezOpis.MandatoryErrorText = Nothing
        Me.txtKoefPorezOpis.MaxLength = 512
        Me.txtKoefPorezOpis.Multiline = True
        Me.txtKoefPorezOpis.Name = "txtKoefPorezOpis"
        Me.txtKoefPorezOpis.Size = New System.Drawing.Size(328, 39)
        Me.txtKoefPorezOpis.TabIndex = 46
        '
        'txtKoefPorez
        '
        Me.txtKoefPorez.Decimals = 2
        Me.txtKoefPorez.DefaultNumber = 0.0R
        Me.txtKoefPorez.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKoefPorez.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKoefPorez.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKoefPorez.Location = New System.Drawing.Point(243, 341)
        Me.txtKoefPorez.MandatoryErrorText = Nothing
        Me.txtKoefPorez.MaxLength = 0
        Me.txtKoefPorez.Name = "txtKoefPorez"
        Me.txtKoefPorez.Size = New System.Drawing.Size(193, 21)
        Me.txtKoefPorez.TabIndex = 44
        Me.txtKoefPorez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRadnoMjesto
        '
        Me.txtRadnoMjesto.DefaultNumber = 0.0R
        Me.txtRadnoMjesto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRadnoMjesto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRadnoMjesto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRadnoMjesto.Location = New System.Drawing.Point(243, 287)
        Me.txtRadnoMjesto.MandatoryErrorText = Nothing
        Me.txtRadnoMjesto.MaxLength = 64
        Me.txtRadnoMjesto.Name = "txtRadnoMjesto"
        Me.txtRadnoMjesto.Size = New System.Drawing.Size(193, 21)
        Me.txtRadnoMjesto.TabIndex = 30
        '
        'txtMjestoIsplateRacun
        '
        Me.txtMjestoIsplateRacun.DefaultNumber = 0.0R
        Me.txtMjestoIsplateRacun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtMjestoIsplateRacun.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtMjestoIsplateRacun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtMjestoIsplateRacun.Location = New System.Drawing.Point(243, 93)
        Me.txtMjestoIsplateRacun.MandatoryErrorText = Nothing
        Me.txtMjestoIsplateRacun.MaxLength = 64
        Me.txtMjestoIsplateRacun.Name = "txtMjestoIsplateRacun"
        Me.txtMjestoIsplateRacun.Size = New System.Drawing.Size(193, 21)
        Me.txtMjestoIsplateRacun.TabIndex = 40
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(243, 258)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(193, 21)
        Me.cboProject.TabIndex = 29
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGrad.FormattingEnabled = True
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(243, 12)
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(193, 21)
        Me.cboGrad.TabIndex = 21
        '
        'txtJMB
        '
        Me.txtJMB.DefaultNumber = 0.0R
        Me.txtJMB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJMB.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtJMB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJMB.Location = New System.Drawing.Point(243, 39)
        Me.txtJMB.MandatoryErrorText = Nothing
        Me.txtJMB.MaxLength = 64
        Me.txtJMB.Name = "txtJMB"
        Me.txtJMB.Size = New System.Drawing.Size(193, 21)
        Me.txtJMB.TabIndex = 22
        '
        'txtAdresa
        '
        Me.txtAdresa.DefaultNumber = 0.0R
        Me.txtAdresa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAdresa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtAdresa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAdresa.Location = New System.Drawing.Point(243, 229)
        Me.txtAdresa.MandatoryErrorText = Nothing
        Me.txtAdresa.MaxLength = 32
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.Size = New System.Drawing.Size(193, 21)
        Me.txtAdresa.TabIndex = 28
        '
        'txtMjestoIsplate
        '
        Me.txtMjestoIsplate.DefaultNumber = 0.0R
        Me.txtMjestoIsplate.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtMjestoIsplate.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtMjestoIsplate.LeaveFocusColor = System.Drawing.Color.White
        Me.txtMjestoIsplate.Location = New System.Drawing.Point(243, 66)
        Me.txtMjestoIsplate.MandatoryErrorText = Nothing
        Me.txtMjestoIsplate.MaxLength = 64
        Me.txtMjestoIsplate.Name = "txtMjestoIsplate"
        Me.txtMjestoIsplate.Size = New System.Drawing.Size(193, 21)
        Me.txtMjestoIsplate.TabIndex = 23
        '
        'txtTekRacun
        '
        Me.txtTekRacun.DefaultNumber = 0.0R
        Me.txtTekRacun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTekRacun.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTekRacun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTekRacun.Location = New System.Drawing.Point(243, 121)
        Me.txtTekRacun.MandatoryErrorText = Nothing
        Me.txtTekRacun.MaxLength = 64
        Me.txtTekRacun.Name = "txtTekRacun"
        Me.txtTekRacun.Size = New System.Drawing.Size(193, 21)
        Me.txtTekRacun.TabIndex = 24
        '
        'txtKoef
        '
        Me.txtKoef.Decimals = 2
        Me.txtKoef.DefaultNumber = 0.0R
        Me.txtKoef.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKoef.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKoef.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKoef.Location = New System.Drawing.Point(243, 148)
        Me.txtKoef.MandatoryErrorText = Nothing
        Me.txtKoef.MaxLength = 0
        Me.txtKoef.Name = "txtKoef"
        Me.txtKoef.Size = New System.Drawing.Size(193, 21)
        Me.txtKoef.TabIndex = 25
        Me.txtKoef.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDatZap
        '
        Me.txtDatZap.DefaultNumber = 0.0R
        Me.txtDatZap.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatZap.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatZap.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatZap.Location = New System.Drawing.Point(243, 175)
        Me.txtDatZap.MandatoryErrorText = Nothing
        Me.txtDatZap.MaxLength = 0
        Me.txtDatZap.Name = "txtDatZap"
        Me.txtDatZap.Size = New System.Drawing.Size(193, 21)
        Me.txtDatZap.TabIndex = 26
        Me.txtDatZap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDatOdl
        '
        Me.txtDatOdl.DefaultNumber = 0.0R
        Me.txtDatOdl.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatOdl.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatOdl.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatOdl.Location = New System.Drawing.Point(243, 203)
        Me.txtDatOdl.MandatoryErrorText = Nothing
        Me.txtDatOdl.MaxLength = 0
        Me.txtDatOdl.Name = "txtDatOdl"
        Me.txtDatOdl.Size = New System.Drawing.Size(193, 21)
        Me.txtDatOdl.TabIndex = 27
        Me.txtDatOdl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UsersForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 515)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UsersForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UsersForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtUserName As CalnoVex.ELTextVS8
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As CalnoVex.ELTextVS8
    Friend WithEvents lblLogIn As System.Windows.Forms.Label
    Friend WithEvents txtLogIn As CalnoVex.ELTextVS8
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkZvuk As System.Windows.Forms.CheckBox
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents lblJezik As System.Windows.Forms.Label
    Friend WithEvents txtEMail As CalnoVex.ELTextVS8
    Friend WithEvents cboJezik As CalnoVex.ELComboVS8
    Friend WithEvents lblSA As System.Windows.Forms.Label
    Friend WithEvents lblTL As System.Windows.Forms.Label
    Friend WithEvents lblTE As System.Windows.Forms.Label
    Friend WithEvents lblFI As System.Windows.Forms.Label
    Friend WithEvents lblFA As System.Windows.Forms.Label
    Friend WithEvents lblGL As System.Windows.Forms.Label
    Friend WithEvents lblSY As System.Windows.Forms.Label
    Friend WithEvents cboSA As CalnoVex.ELComboVS8
    Friend WithEvents cboTL As CalnoVex.ELComboVS8
    Friend WithEvents cboFI As CalnoVex.ELComboVS8
    Friend WithEvents cboFA As CalnoVex.ELComboVS8
    Friend WithEvents cboGL As CalnoVex.ELComboVS8
    Friend WithEvents cboTE As CalnoVex.ELComboVS8
    Friend WithEvents cboSY As CalnoVex.ELComboVS8
    Friend WithEvents lblPL As System.Windows.Forms.Label
    Friend WithEvents cboPL As CalnoVex.ELComboVS8
    Friend WithEvents txtKoef As CalnoVex.ELTextVS8
    Friend WithEvents txtTekRacun As CalnoVex.ELTextVS8
    Friend WithEvents txtMjestoIsplate As CalnoVex.ELTextVS8
    Friend WithEvents txtJMB As CalnoVex.ELTextVS8
    Friend WithEvents cboGrad As CalnoVex.ELComboVS8
    Friend WithEvents lblDatOdl As System.Windows.Forms.Label
    Friend WithEvents lblDatZap As System.Windows.Forms.Label
    Friend WithEvents lblKoef As System.Windows.Forms.Label
    Friend WithEvents lblTekRacun As System.Windows.Forms.Label
    Friend WithEvents lblMjestoIsplate As System.Windows.Forms.Label
    Friend WithEvents lblJMB As System.Windows.Forms.Label
    Friend WithEvents lblOpcina As System.Windows.Forms.Label
    Friend WithEvents cbNePlate As System.Windows.Forms.CheckBox
    Friend WithEvents txtDatOdl As CalnoVex.ELTextVS8
    Friend WithEvents txtDatZap As CalnoVex.ELTextVS8
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblAdresa As System.Windows.Forms.Label
    Friend WithEvents txtAdresa As CalnoVex.ELTextVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents PN As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblMjestoIsplateRacun As System.Windows.Forms.Label
    Friend WithEvents txtMjestoIsplateRacun As CalnoVex.ELTextVS8
    Friend WithEvents lnkPredlozi As System.Windows.Forms.LinkLabel
    Friend WithEvents lblRadnoMjesto As System.Windows.Forms.Label
    Friend WithEvents txtRadnoMjesto As CalnoVex.ELTextVS8
    Friend WithEvents lblWeb As System.Windows.Forms.Label
    Friend WithEvents cboWeb As CalnoVex.ELComboVS8
    Friend WithEvents lblKoefPorezOpis As System.Windows.Forms.Label
    Friend WithEvents txtKoefPorezOpis As CalnoVex.ELTextVS8
    Friend WithEvents lblKoefPorez As System.Windows.Forms.Label
    Friend WithEvents txtKoefPorez As CalnoVex.ELTextVS8
    Friend WithEvents lblTelefon As System.Windows.Forms.Label
    Friend WithEvents lblRoditelj As System.Windows.Forms.Label
    Friend WithEvents txtTelefon As CalnoVex.ELTextVS8
    Friend WithEvents txtRoditelj As CalnoVex.ELTextVS8
    Friend WithEvents cmdPorezDetalji As System.Windows.Forms.Button
    Friend WithEvents chkDirectPrint As System.Windows.Forms.CheckBox
    Friend WithEvents lblEV As System.Windows.Forms.Label
    Friend WithEvents cboEV As CalnoVex.ELComboVS8
    Friend WithEvents lblStrucnaSprema As System.Windows.Forms.Label
    Friend WithEvents txtStrucnaSprema As CalnoVex.ELTextVS8
    Friend WithEvents lblFond As System.Windows.Forms.Label
    Friend WithEvents txtFond As CalnoVex.ELTextVS8
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGodine As CalnoVex.ELTextVS8
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
