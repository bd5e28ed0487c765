Partial Class VirmaniForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VirmaniForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.LV = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LVPlace = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LVOstalo = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.LVUgovoriOD = New System.Windows.Forms.ListView
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.LVOstalo2 = New System.Windows.Forms.ListView
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.LVOstalo3 = New System.Windows.Forms.ListView
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PN = New System.Windows.Forms.Panel
        Me.lblDobavljac = New System.Windows.Forms.LinkLabel
        Me.lblPrimalac = New System.Windows.Forms.LinkLabel
        Me.lblUplatio = New System.Windows.Forms.LinkLabel
        Me.lblDoDat = New System.Windows.Forms.Label
        Me.lblOdDat = New System.Windows.Forms.Label
        Me.txtDoDat = New ELTextVS8
        Me.txtOdDat = New ELTextVS8
        Me.lblPNB = New System.Windows.Forms.Label
        Me.txtPNB = New ELTextVS8
        Me.lblBO = New System.Windows.Forms.Label
        Me.txtBO = New ELTextVS8
        Me.lblOpcina = New System.Windows.Forms.Label
        Me.txtOpcina = New ELTextVS8
        Me.lblVrstaPrihoda = New System.Windows.Forms.Label
        Me.txtVrstaPrihoda = New ELTextVS8
        Me.txtVrstaUplate = New ELTextVS8
        Me.lblVrstaUplate = New System.Windows.Forms.Label
        Me.lblBPO = New System.Windows.Forms.Label
        Me.txtBPO = New ELTextVS8
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblHitno = New System.Windows.Forms.Label
        Me.txtHitno = New ELTextVS8
        Me.txtIznos = New ELTextVS8
        Me.lblIznos = New System.Windows.Forms.Label
        Me.txtRac2 = New ELTextVS8
        Me.lblRac2 = New System.Windows.Forms.Label
        Me.lblRac1 = New System.Windows.Forms.Label
        Me.txtRac1 = New ELTextVS8
        Me.txtDatum = New ELTextVS8
        Me.txtMjesto = New ELTextVS8
        Me.lblDatum = New System.Windows.Forms.Label
        Me.lblMjesto = New System.Windows.Forms.Label
        Me.txtPrimalac = New ELTextVS8
        Me.txtSvrha = New ELTextVS8
        Me.lblSvrha = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUplatio = New ELTextVS8
        Me.lblCode = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdModify = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.sfd = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.PN.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(614, 484)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LV)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(606, 458)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LV
        '
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(3, 6)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(597, 446)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LVPlace)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(606, 458)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LVPlace
        '
        Me.LVPlace.CheckBoxes = True
        Me.LVPlace.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LVPlace.FullRowSelect = True
        Me.LVPlace.GridLines = True
        Me.LVPlace.HideSelection = False
        Me.LVPlace.Location = New System.Drawing.Point(3, 6)
        Me.LVPlace.MultiSelect = False
        Me.LVPlace.Name = "LVPlace"
        Me.LVPlace.Size = New System.Drawing.Size(597, 446)
        Me.LVPlace.TabIndex = 4
        Me.LVPlace.UseCompatibleStateImageBehavior = False
        Me.LVPlace.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 20
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 150
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 150
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 150
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 100
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LVOstalo)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(606, 458)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LVOstalo
        '
        Me.LVOstalo.CheckBoxes = True
        Me.LVOstalo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.LVOstalo.FullRowSelect = True
        Me.LVOstalo.GridLines = True
        Me.LVOstalo.HideSelection = False
        Me.LVOstalo.Location = New System.Drawing.Point(3, 6)
        Me.LVOstalo.MultiSelect = False
        Me.LVOstalo.Name = "LVOstalo"
        Me.LVOstalo.Size = New System.Drawing.Size(597, 446)
        Me.LVOstalo.TabIndex = 5
        Me.LVOstalo.UseCompatibleStateImageBehavior = False
        Me.LVOstalo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 20
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 150
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Width = 150
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 150
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 100
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.LVUgovoriOD)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(606, 458)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'LVUgovoriOD
        '
        Me.LVUgovoriOD.CheckBoxes = True
        Me.LVUgovoriOD.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.LVUgovoriOD.FullRowSelect = True
        Me.LVUgovoriOD.GridLines = True
        Me.LVUgovoriOD.HideSelection = False
        Me.LVUgovoriOD.Location = New System.Drawing.Point(5, 6)
        Me.LVUgovoriOD.MultiSelect = False
        Me.LVUgovoriOD.Name = "LVUgovoriOD"
        Me.LVUgovoriOD.Size = New System.Drawing.Size(597, 446)
        Me.LVUgovoriOD.TabIndex = 6
        Me.LVUgovoriOD.UseCompatibleStateImageBehavior = False
        Me.LVUgovoriOD.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Width = 20
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Width = 150
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Width = 150
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 150
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 100
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.LVOstalo2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(606, 458)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'LVOstalo2
        '
        Me.LVOstalo2.CheckBoxes = True
        Me.LVOstalo2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25})
        Me.LVOstalo2.FullRowSelect = True
        Me.LVOstalo2.GridLines = True
        Me.LVOstalo2.HideSelection = False
        Me.LVOstalo2.Location = New System.Drawing.Point(5, 6)
        Me.LVOstalo2.MultiSelect = False
        Me.LVOstalo2.Name = "LVOstalo2"
        Me.LVOstalo2.Size = New System.Drawing.Size(597, 446)
        Me.LVOstalo2.TabIndex = 6
        Me.LVOstalo2.UseCompatibleStateImageBehavior = False
        Me.LVOstalo2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Width = 20
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Width = 150
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Width = 150
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Width = 150
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader25.Width = 100
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.LVOstalo3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(606, 458)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'LVOstalo3
        '
        Me.LVOstalo3.CheckBoxes = True
        Me.LVOstalo3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30})
        Me.LVOstalo3.FullRowSelect = True
        Me.LVOstalo3.GridLines = True
        Me.LVOstalo3.HideSelection = False
        Me.LVOstalo3.Location = New System.Drawing.Point(5, 6)
        Me.LVOstalo3.MultiSelect = False
        Me.LVOstalo3.Name = "LVOstalo3"
        Me.LVOstalo3.Size = New System.Drawing.Size(597, 446)
        Me.LVOstalo3.TabIndex = 6
        Me.LVOstalo3.UseCompatibleStateImageBehavior = False
        Me.LVOstalo3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Width = 20
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Width = 150
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Width = 150
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Width = 150
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader30.Width = 100
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblDobavljac)
        Me.PN.Controls.Add(Me.lblPrimalac)
        Me.PN.Controls.Add(Me.lblUplatio)
        Me.PN.Controls.Add(Me.lblDoDat)
        Me.PN.Controls.Add(Me.lblOdDat)
        Me.PN.Controls.Add(Me.txtDoDat)
        Me.PN.Controls.Add(Me.txtOdDat)
        Me.PN.Controls.Add(Me.lblPNB)
        Me.PN.Controls.Add(Me.txtPNB)
        Me.PN.Controls.Add(Me.lblBO)
        Me.PN.Controls.Add(Me.txtBO)
        Me.PN.Controls.Add(Me.lblOpcina)
        Me.PN.Controls.Add(Me.txtOpcina)
        Me.PN.Controls.Add(Me.lblVrstaPrihoda)
        Me.PN.Controls.Add(Me.txtVrstaPrihoda)
        Me.PN.Controls.Add(Me.txtVrstaUplate)
        Me.PN.Controls.Add(Me.lblVrstaUplate)
        Me.PN.Controls.Add(Me.lblBPO)
        Me.PN.Controls.Add(Me.txtBPO)
        Me.PN.Controls.Add(Me.Label2)
        Me.PN.Controls.Add(Me.lblHitno)
        Me.PN.Controls.Add(Me.txtHitno)
        Me.PN.Controls.Add(Me.txtIznos)
        Me.PN.Controls.Add(Me.lblIznos)
        Me.PN.Controls.Add(Me.txtRac2)
        Me.PN.Controls.Add(Me.lblRac2)
        Me.PN.Controls.Add(Me.lblRac1)
        Me.PN.Controls.Add(Me.txtRac1)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Controls.Add(Me.txtMjesto)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.lblMjesto)
        Me.PN.Controls.Add(Me.txtPrimalac)
        Me.PN.Controls.Add(Me.txtSvrha)
        Me.PN.Controls.Add(Me.lblSvrha)
        Me.PN.Controls.Add(Me.Label1)
        Me.PN.Controls.Add(Me.txtUplatio)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(800, 16)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(615, 482)
        Me.PN.TabIndex = 22
        Me.PN.Visible = False
        '
        'lblDobavljac
        '
        Me.lblDobavljac.AutoSize = True
        Me.lblDobavljac.Location = New System.Drawing.Point(243, 249)
        Me.lblDobavljac.Name = "lblDobavljac"
        Me.lblDobavljac.Size = New System.Drawing.Size(54, 13)
        Me.lblDobavljac.TabIndex = 41
        Me.lblDobavljac.TabStop = True
        Me.lblDobavljac.Text = "Dobavljač"
        '
        'lblPrimalac
        '
        Me.lblPrimalac.AutoSize = True
        Me.lblPrimalac.Location = New System.Drawing.Point(10, 249)
        Me.lblPrimalac.Name = "lblPrimalac"
        Me.lblPrimalac.Size = New System.Drawing.Size(56, 13)
        Me.lblPrimalac.TabIndex = 40
        Me.lblPrimalac.TabStop = True
        Me.lblPrimalac.Text = "lblPrimalac"
        '
        'lblUplatio
        '
        Me.lblUplatio.AutoSize = True
        Me.lblUplatio.Location = New System.Drawing.Point(10, 13)
        Me.lblUplatio.Name = "lblUplatio"
        Me.lblUplatio.Size = New System.Drawing.Size(50, 13)
        Me.lblUplatio.TabIndex = 39
        Me.lblUplatio.TabStop = True
        Me.lblUplatio.Text = "lblUplatio"
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(371, 446)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 38
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(371, 419)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 37
        Me.lblOdDat.Text = "lblOdDat"
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(451, 443)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 0
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(153, 21)
        Me.txtDoDat.TabIndex = 36
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(451, 416)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 0
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(153, 21)
        Me.txtOdDat.TabIndex = 35
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPNB
        '
        Me.lblPNB.AutoSize = True
        Me.lblPNB.Location = New System.Drawing.Point(312, 359)
        Me.lblPNB.Name = "lblPNB"
        Me.lblPNB.Size = New System.Drawing.Size(36, 13)
        Me.lblPNB.TabIndex = 34
        Me.lblPNB.Text = "lblPNB"
        '
        'txtPNB
        '
        Me.txtPNB.DefaultNumber = 0
        Me.txtPNB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPNB.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPNB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPNB.Location = New System.Drawing.Point(312, 376)
        Me.txtPNB.MandatoryErrorText = Nothing
        Me.txtPNB.MaxLength = 10
        Me.txtPNB.Name = "txtPNB"
        Me.txtPNB.Size = New System.Drawing.Size(184, 21)
        Me.txtPNB.TabIndex = 33
        '
        'lblBO
        '
        Me.lblBO.AutoSize = True
        Me.lblBO.Location = New System.Drawing.Point(417, 304)
        Me.lblBO.Name = "lblBO"
        Me.lblBO.Size = New System.Drawing.Size(31, 13)
        Me.lblBO.TabIndex = 32
        Me.lblBO.Text = "lblBO"
        '
        'txtBO
        '
        Me.txtBO.DefaultNumber = 0
        Me.txtBO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBO.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtBO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBO.Location = New System.Drawing.Point(420, 320)
        Me.txtBO.MandatoryErrorText = Nothing
        Me.txtBO.MaxLength = 7
        Me.txtBO.Name = "txtBO"
        Me.txtBO.Size = New System.Drawing.Size(184, 21)
        Me.txtBO.TabIndex = 31
        '
        'lblOpcina
        '
        Me.lblOpcina.AutoSize = True
        Me.lblOpcina.Location = New System.Drawing.Point(312, 304)
        Me.lblOpcina.Name = "lblOpcina"
        Me.lblOpcina.Size = New System.Drawing.Size(50, 13)
        Me.lblOpcina.TabIndex = 30
        Me.lblOpcina.Text = "lblOpcina"
        '
        'txtOpcina
        '
        Me.txtOpcina.DefaultNumber = 0
        Me.txtOpcina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpcina.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtOpcina.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpcina.Location = New System.Drawing.Point(312, 320)
        Me.txtOpcina.MandatoryErrorText = Nothing
        Me.txtOpcina.MaxLength = 3
        Me.txtOpcina.Name = "txtOpcina"
        Me.txtOpcina.Size = New System.Drawing.Size(78, 21)
        Me.txtOpcina.TabIndex = 29
        '
        'lblVrstaPrihoda
        '
        Me.lblVrstaPrihoda.AutoSize = True
        Me.lblVrstaPrihoda.Location = New System.Drawing.Point(312, 249)
        Me.lblVrstaPrihoda.Name = "lblVrstaPrihoda"
        Me.lblVrstaPrihoda.Size = New System.Drawing.Size(78, 13)
        Me.lblVrstaPrihoda.TabIndex = 28
        Me.lblVrstaPrihoda.Text = "lblVrstaPrihoda"
        '
        'txtVrstaPrihoda
        '
        Me.txtVrstaPrihoda.DefaultNumber = 0
        Me.txtVrstaPrihoda.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVrstaPrihoda.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtVrstaPrihoda.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVrstaPrihoda.Location = New System.Drawing.Point(312, 265)
        Me.txtVrstaPrihoda.MandatoryErrorText = Nothing
        Me.txtVrstaPrihoda.MaxLength = 6
        Me.txtVrstaPrihoda.Name = "txtVrstaPrihoda"
        Me.txtVrstaPrihoda.Size = New System.Drawing.Size(211, 21)
        Me.txtVrstaPrihoda.TabIndex = 27
        '
        'txtVrstaUplate
        '
        Me.txtVrstaUplate.Decimals = 2
        Me.txtVrstaUplate.DefaultNumber = 0
        Me.txtVrstaUplate.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVrstaUplate.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtVrstaUplate.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVrstaUplate.Location = New System.Drawing.Point(580, 218)
        Me.txtVrstaUplate.MandatoryErrorText = Nothing
        Me.txtVrstaUplate.MaxLength = 1
        Me.txtVrstaUplate.Name = "txtVrstaUplate"
        Me.txtVrstaUplate.Size = New System.Drawing.Size(24, 21)
        Me.txtVrstaUplate.TabIndex = 26
        Me.txtVrstaUplate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVrstaUplate
        '
        Me.lblVrstaUplate.Location = New System.Drawing.Point(536, 218)
        Me.lblVrstaUplate.Name = "lblVrstaUplate"
        Me.lblVrstaUplate.Size = New System.Drawing.Size(42, 32)
        Me.lblVrstaUplate.TabIndex = 25
        Me.lblVrstaUplate.Text = "lblVrstaUplate"
        '
        'lblBPO
        '
        Me.lblBPO.AutoSize = True
        Me.lblBPO.Location = New System.Drawing.Point(312, 202)
        Me.lblBPO.Name = "lblBPO"
        Me.lblBPO.Size = New System.Drawing.Size(37, 13)
        Me.lblBPO.TabIndex = 24
        Me.lblBPO.Text = "lblBPO"
        '
        'txtBPO
        '
        Me.txtBPO.DefaultNumber = 0
        Me.txtBPO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBPO.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtBPO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBPO.Location = New System.Drawing.Point(312, 218)
        Me.txtBPO.MandatoryErrorText = Nothing
        Me.txtBPO.MaxLength = 13
        Me.txtBPO.Name = "txtBPO"
        Me.txtBPO.Size = New System.Drawing.Size(211, 21)
        Me.txtBPO.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(312, 193)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(292, 1)
        Me.Label2.TabIndex = 22
        '
        'lblHitno
        '
        Me.lblHitno.AutoSize = True
        Me.lblHitno.Location = New System.Drawing.Point(536, 143)
        Me.lblHitno.Name = "lblHitno"
        Me.lblHitno.Size = New System.Drawing.Size(42, 13)
        Me.lblHitno.TabIndex = 21
        Me.lblHitno.Text = "lblHitno"
        '
        'txtHitno
        '
        Me.txtHitno.Decimals = 2
        Me.txtHitno.DefaultNumber = 0
        Me.txtHitno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtHitno.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtHitno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtHitno.Location = New System.Drawing.Point(580, 140)
        Me.txtHitno.MandatoryErrorText = Nothing
        Me.txtHitno.MaxLength = 1
        Me.txtHitno.Name = "txtHitno"
        Me.txtHitno.Size = New System.Drawing.Size(24, 21)
        Me.txtHitno.TabIndex = 20
        Me.txtHitno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIznos
        '
        Me.txtIznos.Decimals = 2
        Me.txtIznos.DefaultNumber = 0
        Me.txtIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIznos.InputDataType = ELTextVS8.TipPodataka.Brojevi
        Me.txtIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIznos.Location = New System.Drawing.Point(388, 140)
        Me.txtIznos.MandatoryErrorText = Nothing
        Me.txtIznos.MaxLength = 0
        Me.txtIznos.Name = "txtIznos"
        Me.txtIznos.Size = New System.Drawing.Size(135, 21)
        Me.txtIznos.TabIndex = 19
        Me.txtIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIznos
        '
        Me.lblIznos.AutoSize = True
        Me.lblIznos.Location = New System.Drawing.Point(315, 143)
        Me.lblIznos.Name = "lblIznos"
        Me.lblIznos.Size = New System.Drawing.Size(43, 13)
        Me.lblIznos.TabIndex = 18
        Me.lblIznos.Text = "lblIznos"
        '
        'txtRac2
        '
        Me.txtRac2.DefaultNumber = 0
        Me.txtRac2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRac2.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtRac2.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRac2.Location = New System.Drawing.Point(312, 89)
        Me.txtRac2.MandatoryErrorText = Nothing
        Me.txtRac2.MaxLength = 16
        Me.txtRac2.Name = "txtRac2"
        Me.txtRac2.Size = New System.Drawing.Size(292, 21)
        Me.txtRac2.TabIndex = 17
        '
        'lblRac2
        '
        Me.lblRac2.AutoSize = True
        Me.lblRac2.Location = New System.Drawing.Point(312, 73)
        Me.lblRac2.Name = "lblRac2"
        Me.lblRac2.Size = New System.Drawing.Size(41, 13)
        Me.lblRac2.TabIndex = 16
        Me.lblRac2.Text = "lblRac2"
        '
        'lblRac1
        '
        Me.lblRac1.AutoSize = True
        Me.lblRac1.Location = New System.Drawing.Point(312, 13)
        Me.lblRac1.Name = "lblRac1"
        Me.lblRac1.Size = New System.Drawing.Size(41, 13)
        Me.lblRac1.TabIndex = 15
        Me.lblRac1.Text = "lblRac1"
        '
        'txtRac1
        '
        Me.txtRac1.DefaultNumber = 0
        Me.txtRac1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRac1.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtRac1.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRac1.Location = New System.Drawing.Point(312, 29)
        Me.txtRac1.MandatoryErrorText = Nothing
        Me.txtRac1.MaxLength = 16
        Me.txtRac1.Name = "txtRac1"
        Me.txtRac1.Size = New System.Drawing.Size(292, 21)
        Me.txtRac1.TabIndex = 14
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(125, 408)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 0
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(153, 21)
        Me.txtDatum.TabIndex = 13
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMjesto
        '
        Me.txtMjesto.DefaultNumber = 0
        Me.txtMjesto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtMjesto.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtMjesto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtMjesto.Location = New System.Drawing.Point(125, 381)
        Me.txtMjesto.MandatoryErrorText = Nothing
        Me.txtMjesto.MaxLength = 64
        Me.txtMjesto.Name = "txtMjesto"
        Me.txtMjesto.Size = New System.Drawing.Size(153, 21)
        Me.txtMjesto.TabIndex = 12
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(48, 411)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 11
        Me.lblDatum.Text = "lblDatum"
        '
        'lblMjesto
        '
        Me.lblMjesto.AutoSize = True
        Me.lblMjesto.Location = New System.Drawing.Point(48, 384)
        Me.lblMjesto.Name = "lblMjesto"
        Me.lblMjesto.Size = New System.Drawing.Size(49, 13)
        Me.lblMjesto.TabIndex = 10
        Me.lblMjesto.Text = "lblMjesto"
        '
        'txtPrimalac
        '
        Me.txtPrimalac.DefaultNumber = 0
        Me.txtPrimalac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrimalac.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPrimalac.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrimalac.Location = New System.Drawing.Point(13, 265)
        Me.txtPrimalac.MandatoryErrorText = Nothing
        Me.txtPrimalac.MaxLength = 128
        Me.txtPrimalac.Multiline = True
        Me.txtPrimalac.Name = "txtPrimalac"
        Me.txtPrimalac.Size = New System.Drawing.Size(286, 81)
        Me.txtPrimalac.TabIndex = 9
        '
        'txtSvrha
        '
        Me.txtSvrha.DefaultNumber = 0
        Me.txtSvrha.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSvrha.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtSvrha.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSvrha.Location = New System.Drawing.Point(13, 143)
        Me.txtSvrha.MandatoryErrorText = Nothing
        Me.txtSvrha.MaxLength = 128
        Me.txtSvrha.Multiline = True
        Me.txtSvrha.Name = "txtSvrha"
        Me.txtSvrha.Size = New System.Drawing.Size(286, 81)
        Me.txtSvrha.TabIndex = 7
        '
        'lblSvrha
        '
        Me.lblSvrha.AutoSize = True
        Me.lblSvrha.Location = New System.Drawing.Point(10, 127)
        Me.lblSvrha.Name = "lblSvrha"
        Me.lblSvrha.Size = New System.Drawing.Size(45, 13)
        Me.lblSvrha.TabIndex = 6
        Me.lblSvrha.Text = "lblSvrha"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(305, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1, 455)
        Me.Label1.TabIndex = 5
        '
        'txtUplatio
        '
        Me.txtUplatio.DefaultNumber = 0
        Me.txtUplatio.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUplatio.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtUplatio.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUplatio.Location = New System.Drawing.Point(13, 29)
        Me.txtUplatio.MandatoryErrorText = Nothing
        Me.txtUplatio.MaxLength = 128
        Me.txtUplatio.Multiline = True
        Me.txtUplatio.Name = "txtUplatio"
        Me.txtUplatio.Size = New System.Drawing.Size(286, 81)
        Me.txtUplatio.TabIndex = 4
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(562, 6)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(636, 467)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(636, 435)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.None
        Me.cmdDelete.Location = New System.Drawing.Point(636, 392)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(636, 360)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(636, 328)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(657, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'VirmaniForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(734, 510)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VirmaniForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VirmaniForm"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
