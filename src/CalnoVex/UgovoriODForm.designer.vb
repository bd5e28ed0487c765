Partial Class UgovoriODForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UgovoriODForm))
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.cmdExit = New System.Windows.Forms.Button()
		Me.cmdPrint = New System.Windows.Forms.Button()
		Me.cmdDelete = New System.Windows.Forms.Button()
		Me.cmdModify = New System.Windows.Forms.Button()
		Me.cmdNew = New System.Windows.Forms.Button()
		Me.LV = New System.Windows.Forms.ListView()
		Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.PN = New System.Windows.Forms.Panel()
		Me.lbnUgovor = New System.Windows.Forms.LinkLabel()
		Me.txtUgovor = New CalnoVex.ELTextVS8()
		Me.lblTender = New System.Windows.Forms.Label()
		Me.lblProject = New System.Windows.Forms.Label()
		Me.cboProject = New CalnoVex.ELComboVS8()
		Me.txtBrutoII = New CalnoVex.ELTextVS8()
		Me.lblBrutoII = New System.Windows.Forms.Label()
		Me.lblNeto = New System.Windows.Forms.Label()
		Me.txtNeto = New CalnoVex.ELTextVS8()
		Me.lblPIO = New System.Windows.Forms.Label()
		Me.txtPIOPosto = New CalnoVex.ELTextVS8()
		Me.txtPIOIznos = New CalnoVex.ELTextVS8()
		Me.lblPorez = New System.Windows.Forms.Label()
		Me.txtPorezPosto = New CalnoVex.ELTextVS8()
		Me.txtPorezIznos = New CalnoVex.ELTextVS8()
		Me.lblOsnovicaPorez = New System.Windows.Forms.Label()
		Me.txtOsnovicaPorez = New CalnoVex.ELTextVS8()
		Me.lblZdravstvo = New System.Windows.Forms.Label()
		Me.txtZdravstvoPosto = New CalnoVex.ELTextVS8()
		Me.txtZdravstvoIznos = New CalnoVex.ELTextVS8()
		Me.lblPosto = New System.Windows.Forms.Label()
		Me.lblOsnovica = New System.Windows.Forms.Label()
		Me.txtOsnovica = New CalnoVex.ELTextVS8()
		Me.lblValuta = New System.Windows.Forms.Label()
		Me.txtOlaksicaIznos = New CalnoVex.ELTextVS8()
		Me.lblOlaksica = New System.Windows.Forms.Label()
		Me.txtOlaksicaPosto = New CalnoVex.ELTextVS8()
		Me.lblBruto = New System.Windows.Forms.Label()
		Me.txtBruto = New CalnoVex.ELTextVS8()
		Me.lblPartner = New System.Windows.Forms.LinkLabel()
		Me.lbnPartner = New CalnoVex.ELTextVS8()
		Me.txtPartner = New CalnoVex.ELTextVS8()
		Me.gbVrsta = New System.Windows.Forms.GroupBox()
		Me.rbUgovorASD = New System.Windows.Forms.RadioButton()
		Me.rbUgovorAH = New System.Windows.Forms.RadioButton()
		Me.rbUgovorODjelu = New System.Windows.Forms.RadioButton()
		Me.lblDatum = New System.Windows.Forms.Label()
		Me.lblRata = New System.Windows.Forms.Label()
		Me.txtDatum = New CalnoVex.ELTextVS8()
		Me.txtRata = New CalnoVex.ELTextVS8()
		Me.lblCode = New System.Windows.Forms.Label()
		Me.lblBroj = New System.Windows.Forms.Label()
		Me.txtBroj = New CalnoVex.ELTextVS8()
		Me.cmdVirmani = New System.Windows.Forms.Button()
		Me.cmdKnjizi = New System.Windows.Forms.Button()
		Me.TT = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdImport = New System.Windows.Forms.Button()
		Me.ofd = New System.Windows.Forms.OpenFileDialog()
		Me.cmdElektronski = New System.Windows.Forms.Button()
		Me.cboGodina = New CalnoVex.ELComboVS8()
		Me.sfd = New System.Windows.Forms.SaveFileDialog()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PN.SuspendLayout()
		Me.gbVrsta.SuspendLayout()
		Me.SuspendLayout()
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.ImageLocation = ""
		Me.PictureBox1.Location = New System.Drawing.Point(718, 13)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.PictureBox1.TabIndex = 25
		Me.PictureBox1.TabStop = False
		'
		'cmdExit
		'
		Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdExit.Location = New System.Drawing.Point(696, 530)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.Size = New System.Drawing.Size(86, 26)
		Me.cmdExit.TabIndex = 24
		Me.cmdExit.Text = "exit"
		Me.cmdExit.UseVisualStyleBackColor = True
		'
		'cmdPrint
		'
		Me.cmdPrint.Location = New System.Drawing.Point(696, 498)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
		Me.cmdPrint.TabIndex = 23
		Me.cmdPrint.Text = "print"
		Me.cmdPrint.UseVisualStyleBackColor = True
		'
		'cmdDelete
		'
		Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdDelete.Location = New System.Drawing.Point(696, 455)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
		Me.cmdDelete.TabIndex = 22
		Me.cmdDelete.Text = "delete"
		Me.cmdDelete.UseVisualStyleBackColor = True
		'
		'cmdModify
		'
		Me.cmdModify.Location = New System.Drawing.Point(696, 423)
		Me.cmdModify.Name = "cmdModify"
		Me.cmdModify.Size = New System.Drawing.Size(86, 26)
		Me.cmdModify.TabIndex = 21
		Me.cmdModify.Text = "modify"
		Me.cmdModify.UseVisualStyleBackColor = True
		'
		'cmdNew
		'
		Me.cmdNew.Location = New System.Drawing.Point(696, 391)
		Me.cmdNew.Name = "cmdNew"
		Me.cmdNew.Size = New System.Drawing.Size(86, 26)
		Me.cmdNew.TabIndex = 20
		Me.cmdNew.Text = "new"
		Me.cmdNew.UseVisualStyleBackColor = True
		'
		'LV
		'
		Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
		Me.LV.FullRowSelect = True
		Me.LV.GridLines = True
		Me.LV.HideSelection = False
		Me.LV.Location = New System.Drawing.Point(12, 34)
		Me.LV.Name = "LV"
		Me.LV.Size = New System.Drawing.Size(678, 490)
		Me.LV.TabIndex = 19
		Me.LV.UseCompatibleStateImageBehavior = False
		Me.LV.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Width = 0
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Width = 83
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Width = 117
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader4.Width = 92
		'
		'ColumnHeader5
		'
		Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader5.Width = 102
		'
		'ColumnHeader6
		'
		Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ColumnHeader6.Width = 103
		'
		'ColumnHeader7
		'
		Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader7.Width = 50
		'
		'ColumnHeader8
		'
		Me.ColumnHeader8.Width = 100
		'
		'PN
		'
		Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PN.Controls.Add(Me.lbnUgovor)
		Me.PN.Controls.Add(Me.txtUgovor)
		Me.PN.Controls.Add(Me.lblTender)
		Me.PN.Controls.Add(Me.lblProject)
		Me.PN.Controls.Add(Me.cboProject)
		Me.PN.Controls.Add(Me.txtBrutoII)
		Me.PN.Controls.Add(Me.lblBrutoII)
		Me.PN.Controls.Add(Me.lblNeto)
		Me.PN.Controls.Add(Me.txtNeto)
		Me.PN.Controls.Add(Me.lblPIO)
		Me.PN.Controls.Add(Me.txtPIOPosto)
		Me.PN.Controls.Add(Me.txtPIOIznos)
		Me.PN.Controls.Add(Me.lblPorez)
		Me.PN.Controls.Add(Me.txtPorezPosto)
		Me.PN.Controls.Add(Me.txtPorezIznos)
		Me.PN.Controls.Add(Me.lblOsnovicaPorez)
		Me.PN.Controls.Add(Me.txtOsnovicaPorez)
		Me.PN.Controls.Add(Me.lblZdravstvo)
		Me.PN.Controls.Add(Me.txtZdravstvoPosto)
		Me.PN.Controls.Add(Me.txtZdravstvoIznos)
		Me.PN.Controls.Add(Me.lblPosto)
		Me.PN.Controls.Add(Me.lblOsnovica)
		Me.PN.Controls.Add(Me.txtOsnovica)
		Me.PN.Controls.Add(Me.lblValuta)
		Me.PN.Controls.Add(Me.txtOlaksicaIznos)
		Me.PN.Controls.Add(Me.lblOlaksica)
		Me.PN.Controls.Add(Me.txtOlaksicaPosto)
		Me.PN.Controls.Add(Me.lblBruto)
		Me.PN.Controls.Add(Me.txtBruto)
		Me.PN.Controls.Add(Me.lblPartner)
		Me.PN.Controls.Add(Me.lbnPartner)
		Me.PN.Controls.Add(Me.txtPartner)
		Me.PN.Controls.Add(Me.gbVrsta)
		Me.PN.Controls.Add(Me.lblDatum)
		Me.PN.Controls.Add(Me.lblRata)
		Me.PN.Controls.Add(Me.txtDatum)
		Me.PN.Controls.Add(Me.txtRata)
		Me.PN.Controls.Add(Me.lblCode)
		Me.PN.Controls.Add(Me.lblBroj)
		Me.PN.Controls.Add(Me.txtBroj)
		Me.PN.Location = New System.Drawing.Point(71, 98)
		Me.PN.Name = "PN"
		Me.PN.Size = New System.Drawing.Size(678, 543)
		Me.PN.TabIndex = 26
		Me.PN.Visible = False
		'
		'lbnUgovor
		'
		Me.lbnUgovor.Location = New System.Drawing.Point(358, 188)
		Me.lbnUgovor.Name = "lbnUgovor"
		Me.lbnUgovor.Size = New System.Drawing.Size(176, 13)
		Me.lbnUgovor.TabIndex = 106
		Me.lbnUgovor.TabStop = True
		Me.lbnUgovor.Text = "lbnUgovor"
		'
		'txtUgovor
		'
		Me.txtUgovor.DefaultNumber = 0R
		Me.txtUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtUgovor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
		Me.txtUgovor.LeaveFocusColor = System.Drawing.Color.White
		Me.txtUgovor.Location = New System.Drawing.Point(361, 164)
		Me.txtUgovor.MandatoryErrorText = Nothing
		Me.txtUgovor.MaxLength = 32
		Me.txtUgovor.Name = "txtUgovor"
		Me.txtUgovor.Size = New System.Drawing.Size(132, 21)
		Me.txtUgovor.TabIndex = 105
		'
		'lblTender
		'
		Me.lblTender.AutoSize = True
		Me.lblTender.Location = New System.Drawing.Point(358, 148)
		Me.lblTender.Name = "lblTender"
		Me.lblTender.Size = New System.Drawing.Size(45, 13)
		Me.lblTender.TabIndex = 104
		Me.lblTender.Text = "Tender:"
		'
		'lblProject
		'
		Me.lblProject.AutoSize = True
		Me.lblProject.Location = New System.Drawing.Point(93, 197)
		Me.lblProject.Name = "lblProject"
		Me.lblProject.Size = New System.Drawing.Size(51, 13)
		Me.lblProject.TabIndex = 102
		Me.lblProject.Text = "lblProject"
		'
		'cboProject
		'
		Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.cboProject.FormattingEnabled = True
		Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
		Me.cboProject.Location = New System.Drawing.Point(202, 194)
		Me.cboProject.MaxDropDownItems = 16
		Me.cboProject.Name = "cboProject"
		Me.cboProject.Size = New System.Drawing.Size(132, 21)
		Me.cboProject.TabIndex = 4
		'
		'txtBrutoII
		'
		Me.txtBrutoII.Decimals = 2
		Me.txtBrutoII.DefaultNumber = 0R
		Me.txtBrutoII.Enabled = False
		Me.txtBrutoII.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtBrutoII.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtBrutoII.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtBrutoII.LeaveFocusColor = System.Drawing.Color.White
		Me.txtBrutoII.Location = New System.Drawing.Point(340, 245)
		Me.txtBrutoII.MandatoryErrorText = Nothing
		Me.txtBrutoII.MaxLength = 64
		Me.txtBrutoII.Name = "txtBrutoII"
		Me.txtBrutoII.ReadOnly = True
		Me.txtBrutoII.Size = New System.Drawing.Size(132, 21)
		Me.txtBrutoII.TabIndex = 101
		Me.txtBrutoII.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBrutoII
		'
		Me.lblBrutoII.AutoSize = True
		Me.lblBrutoII.Location = New System.Drawing.Point(93, 248)
		Me.lblBrutoII.Name = "lblBrutoII"
		Me.lblBrutoII.Size = New System.Drawing.Size(51, 13)
		Me.lblBrutoII.TabIndex = 100
		Me.lblBrutoII.Text = "lblBrutoII"
		'
		'lblNeto
		'
		Me.lblNeto.AutoSize = True
		Me.lblNeto.Location = New System.Drawing.Point(93, 463)
		Me.lblNeto.Name = "lblNeto"
		Me.lblNeto.Size = New System.Drawing.Size(40, 13)
		Me.lblNeto.TabIndex = 35
		Me.lblNeto.Text = "lblNeto"
		'
		'txtNeto
		'
		Me.txtNeto.Decimals = 2
		Me.txtNeto.DefaultNumber = 0R
		Me.txtNeto.Enabled = False
		Me.txtNeto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtNeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.txtNeto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtNeto.LeaveFocusColor = System.Drawing.Color.White
		Me.txtNeto.Location = New System.Drawing.Point(340, 460)
		Me.txtNeto.MandatoryErrorText = Nothing
		Me.txtNeto.MaxLength = 64
		Me.txtNeto.Name = "txtNeto"
		Me.txtNeto.ReadOnly = True
		Me.txtNeto.Size = New System.Drawing.Size(132, 21)
		Me.txtNeto.TabIndex = 34
		Me.txtNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblPIO
		'
		Me.lblPIO.AutoSize = True
		Me.lblPIO.Location = New System.Drawing.Point(93, 436)
		Me.lblPIO.Name = "lblPIO"
		Me.lblPIO.Size = New System.Drawing.Size(35, 13)
		Me.lblPIO.TabIndex = 33
		Me.lblPIO.Text = "lblPIO"
		'
		'txtPIOPosto
		'
		Me.txtPIOPosto.Decimals = 2
		Me.txtPIOPosto.DefaultNumber = 0R
		Me.txtPIOPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtPIOPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtPIOPosto.LeaveFocusColor = System.Drawing.Color.White
		Me.txtPIOPosto.Location = New System.Drawing.Point(202, 433)
		Me.txtPIOPosto.MandatoryErrorText = Nothing
		Me.txtPIOPosto.MaxLength = 64
		Me.txtPIOPosto.Name = "txtPIOPosto"
		Me.txtPIOPosto.Size = New System.Drawing.Size(132, 21)
		Me.txtPIOPosto.TabIndex = 9
		Me.txtPIOPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtPIOIznos
		'
		Me.txtPIOIznos.Decimals = 2
		Me.txtPIOIznos.DefaultNumber = 0R
		Me.txtPIOIznos.Enabled = False
		Me.txtPIOIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtPIOIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtPIOIznos.LeaveFocusColor = System.Drawing.Color.White
		Me.txtPIOIznos.Location = New System.Drawing.Point(340, 433)
		Me.txtPIOIznos.MandatoryErrorText = Nothing
		Me.txtPIOIznos.MaxLength = 64
		Me.txtPIOIznos.Name = "txtPIOIznos"
		Me.txtPIOIznos.ReadOnly = True
		Me.txtPIOIznos.Size = New System.Drawing.Size(132, 21)
		Me.txtPIOIznos.TabIndex = 31
		Me.txtPIOIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblPorez
		'
		Me.lblPorez.AutoSize = True
		Me.lblPorez.Location = New System.Drawing.Point(93, 410)
		Me.lblPorez.Name = "lblPorez"
		Me.lblPorez.Size = New System.Drawing.Size(44, 13)
		Me.lblPorez.TabIndex = 30
		Me.lblPorez.Text = "lblPorez"
		'
		'txtPorezPosto
		'
		Me.txtPorezPosto.Decimals = 2
		Me.txtPorezPosto.DefaultNumber = 0R
		Me.txtPorezPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtPorezPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtPorezPosto.LeaveFocusColor = System.Drawing.Color.White
		Me.txtPorezPosto.Location = New System.Drawing.Point(202, 407)
		Me.txtPorezPosto.MandatoryErrorText = Nothing
		Me.txtPorezPosto.MaxLength = 64
		Me.txtPorezPosto.Name = "txtPorezPosto"
		Me.txtPorezPosto.Size = New System.Drawing.Size(132, 21)
		Me.txtPorezPosto.TabIndex = 8
		Me.txtPorezPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtPorezIznos
		'
		Me.txtPorezIznos.Decimals = 2
		Me.txtPorezIznos.DefaultNumber = 0R
		Me.txtPorezIznos.Enabled = False
		Me.txtPorezIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtPorezIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtPorezIznos.LeaveFocusColor = System.Drawing.Color.White
		Me.txtPorezIznos.Location = New System.Drawing.Point(340, 407)
		Me.txtPorezIznos.MandatoryErrorText = Nothing
		Me.txtPorezIznos.MaxLength = 64
		Me.txtPorezIznos.Name = "txtPorezIznos"
		Me.txtPorezIznos.ReadOnly = True
		Me.txtPorezIznos.Size = New System.Drawing.Size(132, 21)
		Me.txtPorezIznos.TabIndex = 28
		Me.txtPorezIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblOsnovicaPorez
		'
		Me.lblOsnovicaPorez.AutoSize = True
		Me.lblOsnovicaPorez.Location = New System.Drawing.Point(93, 383)
		Me.lblOsnovicaPorez.Name = "lblOsnovicaPorez"
		Me.lblOsnovicaPorez.Size = New System.Drawing.Size(88, 13)
		Me.lblOsnovicaPorez.TabIndex = 27
		Me.lblOsnovicaPorez.Text = "lblOsnovicaPorez"
		'
		'txtOsnovicaPorez
		'
		Me.txtOsnovicaPorez.Decimals = 2
		Me.txtOsnovicaPorez.DefaultNumber = 0R
		Me.txtOsnovicaPorez.Enabled = False
		Me.txtOsnovicaPorez.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtOsnovicaPorez.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtOsnovicaPorez.LeaveFocusColor = System.Drawing.Color.White
		Me.txtOsnovicaPorez.Location = New System.Drawing.Point(340, 380)
		Me.txtOsnovicaPorez.MandatoryErrorText = Nothing
		Me.txtOsnovicaPorez.MaxLength = 64
		Me.txtOsnovicaPorez.Name = "txtOsnovicaPorez"
		Me.txtOsnovicaPorez.ReadOnly = True
		Me.txtOsnovicaPorez.Size = New System.Drawing.Size(132, 21)
		Me.txtOsnovicaPorez.TabIndex = 26
		Me.txtOsnovicaPorez.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblZdravstvo
		'
		Me.lblZdravstvo.AutoSize = True
		Me.lblZdravstvo.Location = New System.Drawing.Point(93, 356)
		Me.lblZdravstvo.Name = "lblZdravstvo"
		Me.lblZdravstvo.Size = New System.Drawing.Size(66, 13)
		Me.lblZdravstvo.TabIndex = 25
		Me.lblZdravstvo.Text = "lblZdravstvo"
		'
		'txtZdravstvoPosto
		'
		Me.txtZdravstvoPosto.Decimals = 2
		Me.txtZdravstvoPosto.DefaultNumber = 0R
		Me.txtZdravstvoPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtZdravstvoPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtZdravstvoPosto.LeaveFocusColor = System.Drawing.Color.White
		Me.txtZdravstvoPosto.Location = New System.Drawing.Point(202, 353)
		Me.txtZdravstvoPosto.MandatoryErrorText = Nothing
		Me.txtZdravstvoPosto.MaxLength = 64
		Me.txtZdravstvoPosto.Name = "txtZdravstvoPosto"
		Me.txtZdravstvoPosto.Size = New System.Drawing.Size(132, 21)
		Me.txtZdravstvoPosto.TabIndex = 7
		Me.txtZdravstvoPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtZdravstvoIznos
		'
		Me.txtZdravstvoIznos.Decimals = 2
		Me.txtZdravstvoIznos.DefaultNumber = 0R
		Me.txtZdravstvoIznos.Enabled = False
		Me.txtZdravstvoIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtZdravstvoIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtZdravstvoIznos.LeaveFocusColor = System.Drawing.Color.White
		Me.txtZdravstvoIznos.Location = New System.Drawing.Point(340, 353)
		Me.txtZdravstvoIznos.MandatoryErrorText = Nothing
		Me.txtZdravstvoIznos.MaxLength = 64
		Me.txtZdravstvoIznos.Name = "txtZdravstvoIznos"
		Me.txtZdravstvoIznos.ReadOnly = True
		Me.txtZdravstvoIznos.Size = New System.Drawing.Size(132, 21)
		Me.txtZdravstvoIznos.TabIndex = 23
		Me.txtZdravstvoIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblPosto
		'
		Me.lblPosto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblPosto.Location = New System.Drawing.Point(202, 224)
		Me.lblPosto.Name = "lblPosto"
		Me.lblPosto.Size = New System.Drawing.Size(132, 13)
		Me.lblPosto.TabIndex = 22
		Me.lblPosto.Text = "lblPosto"
		Me.lblPosto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblOsnovica
		'
		Me.lblOsnovica.AutoSize = True
		Me.lblOsnovica.Location = New System.Drawing.Point(93, 329)
		Me.lblOsnovica.Name = "lblOsnovica"
		Me.lblOsnovica.Size = New System.Drawing.Size(61, 13)
		Me.lblOsnovica.TabIndex = 21
		Me.lblOsnovica.Text = "lblOsnovica"
		'
		'txtOsnovica
		'
		Me.txtOsnovica.Decimals = 2
		Me.txtOsnovica.DefaultNumber = 0R
		Me.txtOsnovica.Enabled = False
		Me.txtOsnovica.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtOsnovica.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtOsnovica.LeaveFocusColor = System.Drawing.Color.White
		Me.txtOsnovica.Location = New System.Drawing.Point(340, 326)
		Me.txtOsnovica.MandatoryErrorText = Nothing
		Me.txtOsnovica.MaxLength = 64
		Me.txtOsnovica.Name = "txtOsnovica"
		Me.txtOsnovica.ReadOnly = True
		Me.txtOsnovica.Size = New System.Drawing.Size(132, 21)
		Me.txtOsnovica.TabIndex = 20
		Me.txtOsnovica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblValuta
		'
		Me.lblValuta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblValuta.Location = New System.Drawing.Point(340, 224)
		Me.lblValuta.Name = "lblValuta"
		Me.lblValuta.Size = New System.Drawing.Size(132, 13)
		Me.lblValuta.TabIndex = 19
		Me.lblValuta.Text = "lblValuta"
		Me.lblValuta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtOlaksicaIznos
		'
		Me.txtOlaksicaIznos.Decimals = 2
		Me.txtOlaksicaIznos.DefaultNumber = 0R
		Me.txtOlaksicaIznos.Enabled = False
		Me.txtOlaksicaIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtOlaksicaIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtOlaksicaIznos.LeaveFocusColor = System.Drawing.Color.White
		Me.txtOlaksicaIznos.Location = New System.Drawing.Point(340, 299)
		Me.txtOlaksicaIznos.MandatoryErrorText = Nothing
		Me.txtOlaksicaIznos.MaxLength = 64
		Me.txtOlaksicaIznos.Name = "txtOlaksicaIznos"
		Me.txtOlaksicaIznos.ReadOnly = True
		Me.txtOlaksicaIznos.Size = New System.Drawing.Size(132, 21)
		Me.txtOlaksicaIznos.TabIndex = 18
		Me.txtOlaksicaIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblOlaksica
		'
		Me.lblOlaksica.AutoSize = True
		Me.lblOlaksica.Location = New System.Drawing.Point(93, 302)
		Me.lblOlaksica.Name = "lblOlaksica"
		Me.lblOlaksica.Size = New System.Drawing.Size(56, 13)
		Me.lblOlaksica.TabIndex = 17
		Me.lblOlaksica.Text = "lblOlaksica"
		'
		'txtOlaksicaPosto
		'
		Me.txtOlaksicaPosto.Decimals = 2
		Me.txtOlaksicaPosto.DefaultNumber = 0R
		Me.txtOlaksicaPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtOlaksicaPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtOlaksicaPosto.LeaveFocusColor = System.Drawing.Color.White
		Me.txtOlaksicaPosto.Location = New System.Drawing.Point(202, 299)
		Me.txtOlaksicaPosto.MandatoryErrorText = Nothing
		Me.txtOlaksicaPosto.MaxLength = 64
		Me.txtOlaksicaPosto.Name = "txtOlaksicaPosto"
		Me.txtOlaksicaPosto.Size = New System.Drawing.Size(132, 21)
		Me.txtOlaksicaPosto.TabIndex = 6
		Me.txtOlaksicaPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblBruto
		'
		Me.lblBruto.AutoSize = True
		Me.lblBruto.Location = New System.Drawing.Point(93, 275)
		Me.lblBruto.Name = "lblBruto"
		Me.lblBruto.Size = New System.Drawing.Size(43, 13)
		Me.lblBruto.TabIndex = 15
		Me.lblBruto.Text = "lblBruto"
		'
		'txtBruto
		'
		Me.txtBruto.Decimals = 2
		Me.txtBruto.DefaultNumber = 0R
		Me.txtBruto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtBruto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtBruto.LeaveFocusColor = System.Drawing.Color.White
		Me.txtBruto.Location = New System.Drawing.Point(340, 272)
		Me.txtBruto.MandatoryErrorText = Nothing
		Me.txtBruto.MaxLength = 64
		Me.txtBruto.Name = "txtBruto"
		Me.txtBruto.Size = New System.Drawing.Size(132, 21)
		Me.txtBruto.TabIndex = 5
		Me.txtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblPartner
		'
		Me.lblPartner.AutoSize = True
		Me.lblPartner.Location = New System.Drawing.Point(93, 116)
		Me.lblPartner.Name = "lblPartner"
		Me.lblPartner.Size = New System.Drawing.Size(53, 13)
		Me.lblPartner.TabIndex = 99
		Me.lblPartner.TabStop = True
		Me.lblPartner.Text = "lblPartner"
		'
		'lbnPartner
		'
		Me.lbnPartner.BackColor = System.Drawing.SystemColors.Control
		Me.lbnPartner.DefaultNumber = 0R
		Me.lbnPartner.Enabled = False
		Me.lbnPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.lbnPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
		Me.lbnPartner.LeaveFocusColor = System.Drawing.Color.White
		Me.lbnPartner.Location = New System.Drawing.Point(340, 113)
		Me.lbnPartner.MandatoryErrorText = Nothing
		Me.lbnPartner.MaxLength = 32
		Me.lbnPartner.Name = "lbnPartner"
		Me.lbnPartner.Size = New System.Drawing.Size(311, 21)
		Me.lbnPartner.TabIndex = 13
		Me.lbnPartner.Text = "lbnPartner"
		'
		'txtPartner
		'
		Me.txtPartner.DefaultNumber = 0R
		Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
		Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
		Me.txtPartner.Location = New System.Drawing.Point(202, 113)
		Me.txtPartner.MandatoryErrorText = Nothing
		Me.txtPartner.MaxLength = 0
		Me.txtPartner.Name = "txtPartner"
		Me.txtPartner.Size = New System.Drawing.Size(132, 21)
		Me.txtPartner.TabIndex = 2
		'
		'gbVrsta
		'
		Me.gbVrsta.Controls.Add(Me.rbUgovorASD)
		Me.gbVrsta.Controls.Add(Me.rbUgovorAH)
		Me.gbVrsta.Controls.Add(Me.rbUgovorODjelu)
		Me.gbVrsta.Location = New System.Drawing.Point(202, 57)
		Me.gbVrsta.Name = "gbVrsta"
		Me.gbVrsta.Size = New System.Drawing.Size(449, 50)
		Me.gbVrsta.TabIndex = 10
		Me.gbVrsta.TabStop = False
		Me.gbVrsta.Text = "gbVrsta"
		'
		'rbUgovorASD
		'
		Me.rbUgovorASD.AutoSize = True
		Me.rbUgovorASD.Location = New System.Drawing.Point(320, 21)
		Me.rbUgovorASD.Name = "rbUgovorASD"
		Me.rbUgovorASD.Size = New System.Drawing.Size(90, 17)
		Me.rbUgovorASD.TabIndex = 12
		Me.rbUgovorASD.Text = "rbUgovorASD"
		Me.rbUgovorASD.UseVisualStyleBackColor = True
		'
		'rbUgovorAH
		'
		Me.rbUgovorAH.AutoSize = True
		Me.rbUgovorAH.Location = New System.Drawing.Point(172, 21)
		Me.rbUgovorAH.Name = "rbUgovorAH"
		Me.rbUgovorAH.Size = New System.Drawing.Size(84, 17)
		Me.rbUgovorAH.TabIndex = 11
		Me.rbUgovorAH.Text = "rbUgovorAH"
		Me.rbUgovorAH.UseVisualStyleBackColor = True
		'
		'rbUgovorODjelu
		'
		Me.rbUgovorODjelu.AutoSize = True
		Me.rbUgovorODjelu.Checked = True
		Me.rbUgovorODjelu.Location = New System.Drawing.Point(17, 21)
		Me.rbUgovorODjelu.Name = "rbUgovorODjelu"
		Me.rbUgovorODjelu.Size = New System.Drawing.Size(102, 17)
		Me.rbUgovorODjelu.TabIndex = 0
		Me.rbUgovorODjelu.TabStop = True
		Me.rbUgovorODjelu.Text = "rbUgovorODjelu"
		Me.rbUgovorODjelu.UseVisualStyleBackColor = True
		'
		'lblDatum
		'
		Me.lblDatum.AutoSize = True
		Me.lblDatum.Location = New System.Drawing.Point(93, 170)
		Me.lblDatum.Name = "lblDatum"
		Me.lblDatum.Size = New System.Drawing.Size(48, 13)
		Me.lblDatum.TabIndex = 4
		Me.lblDatum.Text = "lblDatum"
		'
		'lblRata
		'
		Me.lblRata.AutoSize = True
		Me.lblRata.Location = New System.Drawing.Point(93, 143)
		Me.lblRata.Name = "lblRata"
		Me.lblRata.Size = New System.Drawing.Size(40, 13)
		Me.lblRata.TabIndex = 2
		Me.lblRata.Text = "lblRata"
		'
		'txtDatum
		'
		Me.txtDatum.DefaultNumber = 0R
		Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
		Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
		Me.txtDatum.Location = New System.Drawing.Point(202, 167)
		Me.txtDatum.MandatoryErrorText = Nothing
		Me.txtDatum.MaxLength = 64
		Me.txtDatum.Name = "txtDatum"
		Me.txtDatum.Size = New System.Drawing.Size(132, 21)
		Me.txtDatum.TabIndex = 4
		Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtRata
		'
		Me.txtRata.DefaultNumber = 0R
		Me.txtRata.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtRata.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
		Me.txtRata.LeaveFocusColor = System.Drawing.Color.White
		Me.txtRata.Location = New System.Drawing.Point(202, 140)
		Me.txtRata.MandatoryErrorText = Nothing
		Me.txtRata.MaxLength = 64
		Me.txtRata.Name = "txtRata"
		Me.txtRata.Size = New System.Drawing.Size(132, 21)
		Me.txtRata.TabIndex = 3
		'
		'lblCode
		'
		Me.lblCode.AutoSize = True
		Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblCode.Location = New System.Drawing.Point(609, 12)
		Me.lblCode.Name = "lblCode"
		Me.lblCode.Size = New System.Drawing.Size(42, 13)
		Me.lblCode.TabIndex = 3
		Me.lblCode.Text = "lblCode"
		Me.lblCode.Visible = False
		'
		'lblBroj
		'
		Me.lblBroj.AutoSize = True
		Me.lblBroj.Location = New System.Drawing.Point(93, 31)
		Me.lblBroj.Name = "lblBroj"
		Me.lblBroj.Size = New System.Drawing.Size(36, 13)
		Me.lblBroj.TabIndex = 0
		Me.lblBroj.Text = "lblBroj"
		'
		'txtBroj
		'
		Me.txtBroj.DefaultNumber = 0R
		Me.txtBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
		Me.txtBroj.LeaveFocusColor = System.Drawing.Color.White
		Me.txtBroj.Location = New System.Drawing.Point(202, 28)
		Me.txtBroj.MandatoryErrorText = Nothing
		Me.txtBroj.MaxLength = 16
		Me.txtBroj.Name = "txtBroj"
		Me.txtBroj.Size = New System.Drawing.Size(132, 21)
		Me.txtBroj.TabIndex = 1
		'
		'cmdVirmani
		'
		Me.cmdVirmani.Location = New System.Drawing.Point(109, 530)
		Me.cmdVirmani.Name = "cmdVirmani"
		Me.cmdVirmani.Size = New System.Drawing.Size(86, 26)
		Me.cmdVirmani.TabIndex = 27
		Me.cmdVirmani.Text = "virmani"
		Me.cmdVirmani.UseVisualStyleBackColor = True
		'
		'cmdKnjizi
		'
		Me.cmdKnjizi.Location = New System.Drawing.Point(12, 530)
		Me.cmdKnjizi.Name = "cmdKnjizi"
		Me.cmdKnjizi.Size = New System.Drawing.Size(86, 26)
		Me.cmdKnjizi.TabIndex = 28
		Me.cmdKnjizi.Text = "knjizi"
		Me.cmdKnjizi.UseVisualStyleBackColor = True
		'
		'cmdImport
		'
		Me.cmdImport.Location = New System.Drawing.Point(201, 530)
		Me.cmdImport.Name = "cmdImport"
		Me.cmdImport.Size = New System.Drawing.Size(86, 26)
		Me.cmdImport.TabIndex = 29
		Me.cmdImport.Text = "Import CSV"
		Me.cmdImport.UseVisualStyleBackColor = True
		'
		'ofd
		'
		Me.ofd.FileName = "OpenFileDialog1"
		'
		'cmdElektronski
		'
		Me.cmdElektronski.Location = New System.Drawing.Point(293, 530)
		Me.cmdElektronski.Name = "cmdElektronski"
		Me.cmdElektronski.Size = New System.Drawing.Size(86, 26)
		Me.cmdElektronski.TabIndex = 50
		Me.cmdElektronski.Text = "Elektronski"
		Me.cmdElektronski.UseVisualStyleBackColor = True
		'
		'cboGodina
		'
		Me.cboGodina.DropDownHeight = 120
		Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.cboGodina.FormattingEnabled = True
		Me.cboGodina.IntegralHeight = False
		Me.cboGodina.LeaveFocusColor = System.Drawing.Color.White
		Me.cboGodina.Location = New System.Drawing.Point(12, 7)
		Me.cboGodina.Name = "cboGodina"
		Me.cboGodina.Size = New System.Drawing.Size(104, 21)
		Me.cboGodina.TabIndex = 49
		'
		'UgovoriODForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(794, 572)
		Me.Controls.Add(Me.PN)
		Me.Controls.Add(Me.cmdElektronski)
		Me.Controls.Add(Me.cboGodina)
		Me.Controls.Add(Me.cmdImport)
		Me.Controls.Add(Me.cmdKnjizi)
		Me.Controls.Add(Me.cmdVirmani)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.cmdPrint)
		Me.Controls.Add(Me.cmdDelete)
		Me.Controls.Add(Me.cmdModify)
		Me.Controls.Add(Me.cmdNew)
		Me.Controls.Add(Me.LV)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "UgovoriODForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "UgovoriODForm"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PN.ResumeLayout(False)
		Me.PN.PerformLayout()
		Me.gbVrsta.ResumeLayout(False)
		Me.gbVrsta.PerformLayout()
		Me.ResumeLayout(False)

    End Sub
End Class
