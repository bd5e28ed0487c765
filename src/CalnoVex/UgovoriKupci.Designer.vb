<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UgovoriKupci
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UgovoriKupci))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cboUgovorDobavljac = New CalnoVex.ELComboVS8()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.lblKorisnik = New System.Windows.Forms.Label()
        Me.cboKorisnik = New CalnoVex.ELComboVS8()
        Me.lblArhiviran = New System.Windows.Forms.Label()
        Me.lblZavrsen = New System.Windows.Forms.Label()
        Me.lblPotpisan = New System.Windows.Forms.Label()
        Me.lblPrijavljen = New System.Windows.Forms.Label()
        Me.txtArhiviran = New CalnoVex.ELTextVS8()
        Me.txtZavrsen = New CalnoVex.ELTextVS8()
        Me.txtPotpisan = New CalnoVex.ELTextVS8()
        Me.txtPrijavljen = New CalnoVex.ELTextVS8()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.cboPartner = New CalnoVex.ELComboVS8()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.lblNazivEng = New System.Windows.Forms.Label()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.lblWBCode = New System.Windows.Forms.Label()
        Me.txtWBCode = New CalnoVex.ELTextVS8()
        Me.lblTenderID = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblObaveze = New System.Windows.Forms.Label()
        Me.lblNeplaceno = New System.Windows.Forms.Label()
        Me.lblNeFakturirano = New System.Windows.Forms.Label()
        Me.txtObaveze = New CalnoVex.ELTextVS8()
        Me.txtNeplaceno = New CalnoVex.ELTextVS8()
        Me.txtNeFakturirano = New CalnoVex.ELTextVS8()
        Me.LVFinansije = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.lblUkupno = New System.Windows.Forms.Label()
        Me.lblAneks = New System.Windows.Forms.Label()
        Me.lblUgovoreno = New System.Windows.Forms.Label()
        Me.txtUkupno = New CalnoVex.ELTextVS8()
        Me.txtAneks = New CalnoVex.ELTextVS8()
        Me.txtUgovoreno = New CalnoVex.ELTextVS8()
        Me.cboFilter = New CalnoVex.ELComboVS8()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblUgovorDobavljac = New System.Windows.Forms.LinkLabel()
        Me.PN.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage2.SuspendLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LV.FullRowSelect = true
        Me.LV.GridLines = true
        Me.LV.HideSelection = false
        Me.LV.Location = New System.Drawing.Point(12, 35)
        Me.LV.MultiSelect = false
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(838, 600)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = false
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 220
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 170
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 200
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(856, 609)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = true
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(856, 577)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = true
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.None
        Me.cmdDelete.Location = New System.Drawing.Point(856, 534)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = true
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(856, 502)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = true
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(856, 470)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = true
        '
        'PN
        '
        Me.PN.Controls.Add(Me.TabPage1)
        Me.PN.Controls.Add(Me.TabPage2)
        Me.PN.Location = New System.Drawing.Point(55, 160)
        Me.PN.Name = "PN"
        Me.PN.SelectedIndex = 0
        Me.PN.Size = New System.Drawing.Size(838, 628)
        Me.PN.TabIndex = 49
        Me.PN.Visible = false
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblUgovorDobavljac)
        Me.TabPage1.Controls.Add(Me.cboUgovorDobavljac)
        Me.TabPage1.Controls.Add(Me.txtNapomena)
        Me.TabPage1.Controls.Add(Me.lblKorisnik)
        Me.TabPage1.Controls.Add(Me.cboKorisnik)
        Me.TabPage1.Controls.Add(Me.lblArhiviran)
        Me.TabPage1.Controls.Add(Me.lblZavrsen)
        Me.TabPage1.Controls.Add(Me.lblPotpisan)
        Me.TabPage1.Controls.Add(Me.lblPrijavljen)
        Me.TabPage1.Controls.Add(Me.txtArhiviran)
        Me.TabPage1.Controls.Add(Me.txtZavrsen)
        Me.TabPage1.Controls.Add(Me.txtPotpisan)
        Me.TabPage1.Controls.Add(Me.txtPrijavljen)
        Me.TabPage1.Controls.Add(Me.lblGrad)
        Me.TabPage1.Controls.Add(Me.cboGrad)
        Me.TabPage1.Controls.Add(Me.lblPartner)
        Me.TabPage1.Controls.Add(Me.cboPartner)
        Me.TabPage1.Controls.Add(Me.lblNazivLoc)
        Me.TabPage1.Controls.Add(Me.lblNazivEng)
        Me.TabPage1.Controls.Add(Me.txtNazivLoc)
        Me.TabPage1.Controls.Add(Me.lblProject)
        Me.TabPage1.Controls.Add(Me.cboProject)
        Me.TabPage1.Controls.Add(Me.txtNazivEng)
        Me.TabPage1.Controls.Add(Me.lblWBCode)
        Me.TabPage1.Controls.Add(Me.txtWBCode)
        Me.TabPage1.Controls.Add(Me.lblTenderID)
        Me.TabPage1.Controls.Add(Me.lblCode)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(830, 602)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'cboUgovorDobavljac
        '
        Me.cboUgovorDobavljac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUgovorDobavljac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboUgovorDobavljac.FormattingEnabled = true
        Me.cboUgovorDobavljac.LeaveFocusColor = System.Drawing.Color.White
        Me.cboUgovorDobavljac.Location = New System.Drawing.Point(286, 328)
        Me.cboUgovorDobavljac.Name = "cboUgovorDobavljac"
        Me.cboUgovorDobavljac.Size = New System.Drawing.Size(228, 21)
        Me.cboUgovorDobavljac.TabIndex = 52
        '
        'txtNapomena
        '
        Me.txtNapomena.BackColor = System.Drawing.Color.White
        Me.txtNapomena.DefaultNumber = 0R
        Me.txtNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomena.Location = New System.Drawing.Point(144, 355)
        Me.txtNapomena.MandatoryErrorText = Nothing
        Me.txtNapomena.MaxLength = 0
        Me.txtNapomena.Multiline = true
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.Size = New System.Drawing.Size(547, 241)
        Me.txtNapomena.TabIndex = 53
        '
        'lblKorisnik
        '
        Me.lblKorisnik.AutoSize = true
        Me.lblKorisnik.Location = New System.Drawing.Point(141, 304)
        Me.lblKorisnik.Name = "lblKorisnik"
        Me.lblKorisnik.Size = New System.Drawing.Size(53, 13)
        Me.lblKorisnik.TabIndex = 52
        Me.lblKorisnik.Text = "lblKorisnik"
        '
        'cboKorisnik
        '
        Me.cboKorisnik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKorisnik.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboKorisnik.FormattingEnabled = true
        Me.cboKorisnik.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKorisnik.Location = New System.Drawing.Point(286, 301)
        Me.cboKorisnik.Name = "cboKorisnik"
        Me.cboKorisnik.Size = New System.Drawing.Size(228, 21)
        Me.cboKorisnik.TabIndex = 51
        '
        'lblArhiviran
        '
        Me.lblArhiviran.AutoSize = true
        Me.lblArhiviran.Location = New System.Drawing.Point(141, 277)
        Me.lblArhiviran.Name = "lblArhiviran"
        Me.lblArhiviran.Size = New System.Drawing.Size(60, 13)
        Me.lblArhiviran.TabIndex = 31
        Me.lblArhiviran.Text = "lblArhiviran"
        '
        'lblZavrsen
        '
        Me.lblZavrsen.AutoSize = true
        Me.lblZavrsen.Location = New System.Drawing.Point(141, 250)
        Me.lblZavrsen.Name = "lblZavrsen"
        Me.lblZavrsen.Size = New System.Drawing.Size(56, 13)
        Me.lblZavrsen.TabIndex = 30
        Me.lblZavrsen.Text = "lblZavrsen"
        '
        'lblPotpisan
        '
        Me.lblPotpisan.AutoSize = true
        Me.lblPotpisan.Location = New System.Drawing.Point(141, 223)
        Me.lblPotpisan.Name = "lblPotpisan"
        Me.lblPotpisan.Size = New System.Drawing.Size(58, 13)
        Me.lblPotpisan.TabIndex = 29
        Me.lblPotpisan.Text = "lblPotpisan"
        '
        'lblPrijavljen
        '
        Me.lblPrijavljen.AutoSize = true
        Me.lblPrijavljen.Location = New System.Drawing.Point(141, 196)
        Me.lblPrijavljen.Name = "lblPrijavljen"
        Me.lblPrijavljen.Size = New System.Drawing.Size(61, 13)
        Me.lblPrijavljen.TabIndex = 28
        Me.lblPrijavljen.Text = "lblPrijavljen"
        '
        'txtArhiviran
        '
        Me.txtArhiviran.BackColor = System.Drawing.Color.White
        Me.txtArhiviran.DefaultNumber = 0R
        Me.txtArhiviran.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtArhiviran.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtArhiviran.LeaveFocusColor = System.Drawing.Color.White
        Me.txtArhiviran.Location = New System.Drawing.Point(286, 274)
        Me.txtArhiviran.MandatoryErrorText = Nothing
        Me.txtArhiviran.MaxLength = 0
        Me.txtArhiviran.Name = "txtArhiviran"
        Me.txtArhiviran.Size = New System.Drawing.Size(228, 21)
        Me.txtArhiviran.TabIndex = 27
        '
        'txtZavrsen
        '
        Me.txtZavrsen.BackColor = System.Drawing.Color.White
        Me.txtZavrsen.DefaultNumber = 0R
        Me.txtZavrsen.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtZavrsen.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtZavrsen.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZavrsen.Location = New System.Drawing.Point(286, 247)
        Me.txtZavrsen.MandatoryErrorText = Nothing
        Me.txtZavrsen.MaxLength = 0
        Me.txtZavrsen.Name = "txtZavrsen"
        Me.txtZavrsen.Size = New System.Drawing.Size(228, 21)
        Me.txtZavrsen.TabIndex = 26
        '
        'txtPotpisan
        '
        Me.txtPotpisan.BackColor = System.Drawing.Color.White
        Me.txtPotpisan.DefaultNumber = 0R
        Me.txtPotpisan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtPotpisan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtPotpisan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPotpisan.Location = New System.Drawing.Point(286, 220)
        Me.txtPotpisan.MandatoryErrorText = Nothing
        Me.txtPotpisan.MaxLength = 0
        Me.txtPotpisan.Name = "txtPotpisan"
        Me.txtPotpisan.Size = New System.Drawing.Size(228, 21)
        Me.txtPotpisan.TabIndex = 25
        '
        'txtPrijavljen
        '
        Me.txtPrijavljen.BackColor = System.Drawing.Color.White
        Me.txtPrijavljen.DefaultNumber = 0R
        Me.txtPrijavljen.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtPrijavljen.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtPrijavljen.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrijavljen.Location = New System.Drawing.Point(286, 193)
        Me.txtPrijavljen.MandatoryErrorText = Nothing
        Me.txtPrijavljen.MaxLength = 0
        Me.txtPrijavljen.Name = "txtPrijavljen"
        Me.txtPrijavljen.Size = New System.Drawing.Size(228, 21)
        Me.txtPrijavljen.TabIndex = 24
        '
        'lblGrad
        '
        Me.lblGrad.AutoSize = true
        Me.lblGrad.Location = New System.Drawing.Point(141, 169)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(40, 13)
        Me.lblGrad.TabIndex = 20
        Me.lblGrad.Text = "lblGrad"
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboGrad.FormattingEnabled = true
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(286, 166)
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(228, 21)
        Me.cboGrad.TabIndex = 21
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = true
        Me.lblPartner.Location = New System.Drawing.Point(141, 142)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(53, 13)
        Me.lblPartner.TabIndex = 18
        Me.lblPartner.Text = "lblPartner"
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboPartner.FormattingEnabled = true
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(286, 139)
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(228, 21)
        Me.cboPartner.TabIndex = 19
        '
        'lblNazivLoc
        '
        Me.lblNazivLoc.AutoSize = true
        Me.lblNazivLoc.Location = New System.Drawing.Point(141, 115)
        Me.lblNazivLoc.Name = "lblNazivLoc"
        Me.lblNazivLoc.Size = New System.Drawing.Size(59, 13)
        Me.lblNazivLoc.TabIndex = 16
        Me.lblNazivLoc.Text = "lblNazivLoc"
        '
        'lblNazivEng
        '
        Me.lblNazivEng.AutoSize = true
        Me.lblNazivEng.Location = New System.Drawing.Point(141, 88)
        Me.lblNazivEng.Name = "lblNazivEng"
        Me.lblNazivEng.Size = New System.Drawing.Size(61, 13)
        Me.lblNazivEng.TabIndex = 14
        Me.lblNazivEng.Text = "lblNazivEng"
        '
        'txtNazivLoc
        '
        Me.txtNazivLoc.DefaultNumber = 0R
        Me.txtNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivLoc.Location = New System.Drawing.Point(286, 112)
        Me.txtNazivLoc.MandatoryErrorText = Nothing
        Me.txtNazivLoc.MaxLength = 64
        Me.txtNazivLoc.Name = "txtNazivLoc"
        Me.txtNazivLoc.Size = New System.Drawing.Size(405, 21)
        Me.txtNazivLoc.TabIndex = 17
        '
        'lblProject
        '
        Me.lblProject.AutoSize = true
        Me.lblProject.Location = New System.Drawing.Point(141, 34)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 10
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboProject.FormattingEnabled = true
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(286, 31)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(228, 21)
        Me.cboProject.TabIndex = 11
        '
        'txtNazivEng
        '
        Me.txtNazivEng.DefaultNumber = 0R
        Me.txtNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivEng.Location = New System.Drawing.Point(286, 85)
        Me.txtNazivEng.MandatoryErrorText = Nothing
        Me.txtNazivEng.MaxLength = 64
        Me.txtNazivEng.Name = "txtNazivEng"
        Me.txtNazivEng.Size = New System.Drawing.Size(405, 21)
        Me.txtNazivEng.TabIndex = 15
        '
        'lblWBCode
        '
        Me.lblWBCode.AutoSize = true
        Me.lblWBCode.Location = New System.Drawing.Point(141, 61)
        Me.lblWBCode.Name = "lblWBCode"
        Me.lblWBCode.Size = New System.Drawing.Size(58, 13)
        Me.lblWBCode.TabIndex = 12
        Me.lblWBCode.Text = "lblWBCode"
        '
        'txtWBCode
        '
        Me.txtWBCode.BackColor = System.Drawing.Color.White
        Me.txtWBCode.DefaultNumber = 0R
        Me.txtWBCode.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtWBCode.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtWBCode.LeaveFocusColor = System.Drawing.Color.White
        Me.txtWBCode.Location = New System.Drawing.Point(286, 58)
        Me.txtWBCode.MandatoryErrorText = Nothing
        Me.txtWBCode.MaxLength = 64
        Me.txtWBCode.Name = "txtWBCode"
        Me.txtWBCode.Size = New System.Drawing.Size(228, 21)
        Me.txtWBCode.TabIndex = 13
        '
        'lblTenderID
        '
        Me.lblTenderID.AutoSize = true
        Me.lblTenderID.Location = New System.Drawing.Point(520, 61)
        Me.lblTenderID.Name = "lblTenderID"
        Me.lblTenderID.Size = New System.Drawing.Size(62, 13)
        Me.lblTenderID.TabIndex = 1
        Me.lblTenderID.Text = "lblTenderID"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = true
        Me.lblCode.BackColor = System.Drawing.Color.Lime
        Me.lblCode.Location = New System.Drawing.Point(586, 13)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = false
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblObaveze)
        Me.TabPage2.Controls.Add(Me.lblNeplaceno)
        Me.TabPage2.Controls.Add(Me.lblNeFakturirano)
        Me.TabPage2.Controls.Add(Me.txtObaveze)
        Me.TabPage2.Controls.Add(Me.txtNeplaceno)
        Me.TabPage2.Controls.Add(Me.txtNeFakturirano)
        Me.TabPage2.Controls.Add(Me.LVFinansije)
        Me.TabPage2.Controls.Add(Me.lblUkupno)
        Me.TabPage2.Controls.Add(Me.lblAneks)
        Me.TabPage2.Controls.Add(Me.lblUgovoreno)
        Me.TabPage2.Controls.Add(Me.txtUkupno)
        Me.TabPage2.Controls.Add(Me.txtAneks)
        Me.TabPage2.Controls.Add(Me.txtUgovoreno)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(830, 602)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'lblObaveze
        '
        Me.lblObaveze.AutoSize = true
        Me.lblObaveze.Location = New System.Drawing.Point(200, 578)
        Me.lblObaveze.Name = "lblObaveze"
        Me.lblObaveze.Size = New System.Drawing.Size(60, 13)
        Me.lblObaveze.TabIndex = 17
        Me.lblObaveze.Text = "lblObaveze"
        '
        'lblNeplaceno
        '
        Me.lblNeplaceno.AutoSize = true
        Me.lblNeplaceno.Location = New System.Drawing.Point(200, 551)
        Me.lblNeplaceno.Name = "lblNeplaceno"
        Me.lblNeplaceno.Size = New System.Drawing.Size(67, 13)
        Me.lblNeplaceno.TabIndex = 15
        Me.lblNeplaceno.Text = "lblNeplaceno"
        '
        'lblNeFakturirano
        '
        Me.lblNeFakturirano.AutoSize = true
        Me.lblNeFakturirano.Location = New System.Drawing.Point(200, 524)
        Me.lblNeFakturirano.Name = "lblNeFakturirano"
        Me.lblNeFakturirano.Size = New System.Drawing.Size(85, 13)
        Me.lblNeFakturirano.TabIndex = 13
        Me.lblNeFakturirano.Text = "lblNeFakturirano"
        '
        'txtObaveze
        '
        Me.txtObaveze.BackColor = System.Drawing.SystemColors.Control
        Me.txtObaveze.Decimals = 2
        Me.txtObaveze.DefaultNumber = 0R
        Me.txtObaveze.Enabled = false
        Me.txtObaveze.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtObaveze.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtObaveze.LeaveFocusColor = System.Drawing.Color.White
        Me.txtObaveze.Location = New System.Drawing.Point(344, 575)
        Me.txtObaveze.MandatoryErrorText = Nothing
        Me.txtObaveze.MaxLength = 128
        Me.txtObaveze.Name = "txtObaveze"
        Me.txtObaveze.ReadOnly = true
        Me.txtObaveze.Size = New System.Drawing.Size(123, 21)
        Me.txtObaveze.TabIndex = 18
        Me.txtObaveze.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNeplaceno
        '
        Me.txtNeplaceno.BackColor = System.Drawing.SystemColors.Control
        Me.txtNeplaceno.Decimals = 2
        Me.txtNeplaceno.DefaultNumber = 0R
        Me.txtNeplaceno.Enabled = false
        Me.txtNeplaceno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNeplaceno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNeplaceno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNeplaceno.Location = New System.Drawing.Point(344, 548)
        Me.txtNeplaceno.MandatoryErrorText = Nothing
        Me.txtNeplaceno.MaxLength = 128
        Me.txtNeplaceno.Name = "txtNeplaceno"
        Me.txtNeplaceno.ReadOnly = true
        Me.txtNeplaceno.Size = New System.Drawing.Size(123, 21)
        Me.txtNeplaceno.TabIndex = 16
        Me.txtNeplaceno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNeFakturirano
        '
        Me.txtNeFakturirano.BackColor = System.Drawing.SystemColors.Control
        Me.txtNeFakturirano.Decimals = 2
        Me.txtNeFakturirano.DefaultNumber = 0R
        Me.txtNeFakturirano.Enabled = false
        Me.txtNeFakturirano.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNeFakturirano.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtNeFakturirano.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNeFakturirano.Location = New System.Drawing.Point(344, 521)
        Me.txtNeFakturirano.MandatoryErrorText = Nothing
        Me.txtNeFakturirano.MaxLength = 128
        Me.txtNeFakturirano.Name = "txtNeFakturirano"
        Me.txtNeFakturirano.ReadOnly = true
        Me.txtNeFakturirano.Size = New System.Drawing.Size(123, 21)
        Me.txtNeFakturirano.TabIndex = 14
        Me.txtNeFakturirano.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LVFinansije
        '
        Me.LVFinansije.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.LVFinansije.FullRowSelect = true
        Me.LVFinansije.GridLines = true
        Me.LVFinansije.HideSelection = false
        Me.LVFinansije.Location = New System.Drawing.Point(6, 96)
        Me.LVFinansije.MultiSelect = false
        Me.LVFinansije.Name = "LVFinansije"
        Me.LVFinansije.Size = New System.Drawing.Size(818, 418)
        Me.LVFinansije.TabIndex = 12
        Me.LVFinansije.UseCompatibleStateImageBehavior = false
        Me.LVFinansije.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Width = 325
        '
        'lblUkupno
        '
        Me.lblUkupno.AutoSize = true
        Me.lblUkupno.Location = New System.Drawing.Point(200, 72)
        Me.lblUkupno.Name = "lblUkupno"
        Me.lblUkupno.Size = New System.Drawing.Size(53, 13)
        Me.lblUkupno.TabIndex = 10
        Me.lblUkupno.Text = "lblUkupno"
        '
        'lblAneks
        '
        Me.lblAneks.AutoSize = true
        Me.lblAneks.Location = New System.Drawing.Point(200, 45)
        Me.lblAneks.Name = "lblAneks"
        Me.lblAneks.Size = New System.Drawing.Size(46, 13)
        Me.lblAneks.TabIndex = 8
        Me.lblAneks.Text = "lblAneks"
        '
        'lblUgovoreno
        '
        Me.lblUgovoreno.AutoSize = true
        Me.lblUgovoreno.Location = New System.Drawing.Point(200, 18)
        Me.lblUgovoreno.Name = "lblUgovoreno"
        Me.lblUgovoreno.Size = New System.Drawing.Size(70, 13)
        Me.lblUgovoreno.TabIndex = 6
        Me.lblUgovoreno.Text = "lblUgovoreno"
        '
        'txtUkupno
        '
        Me.txtUkupno.BackColor = System.Drawing.SystemColors.Control
        Me.txtUkupno.Decimals = 2
        Me.txtUkupno.DefaultNumber = 0R
        Me.txtUkupno.Enabled = false
        Me.txtUkupno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtUkupno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUkupno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUkupno.Location = New System.Drawing.Point(344, 69)
        Me.txtUkupno.MandatoryErrorText = Nothing
        Me.txtUkupno.MaxLength = 128
        Me.txtUkupno.Name = "txtUkupno"
        Me.txtUkupno.ReadOnly = true
        Me.txtUkupno.Size = New System.Drawing.Size(123, 21)
        Me.txtUkupno.TabIndex = 11
        Me.txtUkupno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAneks
        '
        Me.txtAneks.BackColor = System.Drawing.Color.White
        Me.txtAneks.Decimals = 2
        Me.txtAneks.DefaultNumber = 0R
        Me.txtAneks.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtAneks.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtAneks.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAneks.Location = New System.Drawing.Point(344, 42)
        Me.txtAneks.MandatoryErrorText = Nothing
        Me.txtAneks.MaxLength = 128
        Me.txtAneks.Name = "txtAneks"
        Me.txtAneks.Size = New System.Drawing.Size(123, 21)
        Me.txtAneks.TabIndex = 9
        Me.txtAneks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUgovoreno
        '
        Me.txtUgovoreno.BackColor = System.Drawing.Color.White
        Me.txtUgovoreno.Decimals = 2
        Me.txtUgovoreno.DefaultNumber = 0R
        Me.txtUgovoreno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtUgovoreno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUgovoreno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovoreno.Location = New System.Drawing.Point(344, 15)
        Me.txtUgovoreno.MandatoryErrorText = Nothing
        Me.txtUgovoreno.MaxLength = 128
        Me.txtUgovoreno.Name = "txtUgovoreno"
        Me.txtUgovoreno.Size = New System.Drawing.Size(123, 21)
        Me.txtUgovoreno.TabIndex = 7
        Me.txtUgovoreno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboFilter
        '
        Me.cboFilter.DropDownHeight = 120
        Me.cboFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilter.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboFilter.FormattingEnabled = true
        Me.cboFilter.IntegralHeight = false
        Me.cboFilter.LeaveFocusColor = System.Drawing.Color.White
        Me.cboFilter.Location = New System.Drawing.Point(12, 8)
        Me.cboFilter.Name = "cboFilter"
        Me.cboFilter.Size = New System.Drawing.Size(104, 21)
        Me.cboFilter.TabIndex = 48
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(877, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 50
        Me.PictureBox1.TabStop = false
        '
        'lblUgovorDobavljac
        '
        Me.lblUgovorDobavljac.AutoSize = true
        Me.lblUgovorDobavljac.Location = New System.Drawing.Point(141, 331)
        Me.lblUgovorDobavljac.Name = "lblUgovorDobavljac"
        Me.lblUgovorDobavljac.Size = New System.Drawing.Size(99, 13)
        Me.lblUgovorDobavljac.TabIndex = 56
        Me.lblUgovorDobavljac.TabStop = true
        Me.lblUgovorDobavljac.Text = "lblUgovorDobavljac"
        '
        'UgovoriKupci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 648)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cboFilter)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "UgovoriKupci"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UgovoriKupci"
        Me.PN.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cboFilter As CalnoVex.ELComboVS8
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PN As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblTenderID As System.Windows.Forms.Label
    Friend WithEvents lblPartner As System.Windows.Forms.Label
    Friend WithEvents cboPartner As CalnoVex.ELComboVS8
    Friend WithEvents lblNazivLoc As System.Windows.Forms.Label
    Friend WithEvents lblNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents txtNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblWBCode As System.Windows.Forms.Label
    Friend WithEvents txtWBCode As CalnoVex.ELTextVS8
    Friend WithEvents lblGrad As System.Windows.Forms.Label
    Friend WithEvents cboGrad As CalnoVex.ELComboVS8
    Friend WithEvents lblArhiviran As System.Windows.Forms.Label
    Friend WithEvents lblZavrsen As System.Windows.Forms.Label
    Friend WithEvents lblPotpisan As System.Windows.Forms.Label
    Friend WithEvents lblPrijavljen As System.Windows.Forms.Label
    Friend WithEvents txtArhiviran As CalnoVex.ELTextVS8
    Friend WithEvents txtZavrsen As CalnoVex.ELTextVS8
    Friend WithEvents txtPotpisan As CalnoVex.ELTextVS8
    Friend WithEvents txtPrijavljen As CalnoVex.ELTextVS8
    Friend WithEvents lblKorisnik As System.Windows.Forms.Label
    Friend WithEvents cboKorisnik As CalnoVex.ELComboVS8
    Friend WithEvents txtNapomena As CalnoVex.ELTextVS8
    Friend WithEvents lblUkupno As System.Windows.Forms.Label
    Friend WithEvents lblAneks As System.Windows.Forms.Label
    Friend WithEvents lblUgovoreno As System.Windows.Forms.Label
    Friend WithEvents txtUkupno As CalnoVex.ELTextVS8
    Friend WithEvents txtAneks As CalnoVex.ELTextVS8
    Friend WithEvents txtUgovoreno As CalnoVex.ELTextVS8
    Friend WithEvents LVFinansije As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblObaveze As System.Windows.Forms.Label
    Friend WithEvents lblNeplaceno As System.Windows.Forms.Label
    Friend WithEvents lblNeFakturirano As System.Windows.Forms.Label
    Friend WithEvents txtObaveze As CalnoVex.ELTextVS8
    Friend WithEvents txtNeplaceno As CalnoVex.ELTextVS8
    Friend WithEvents txtNeFakturirano As CalnoVex.ELTextVS8
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboUgovorDobavljac As CalnoVex.ELComboVS8
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblUgovorDobavljac As System.Windows.Forms.LinkLabel
End Class
