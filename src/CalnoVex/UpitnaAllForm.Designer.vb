<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpitnaAllForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpitnaAllForm))
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.LVObrJed = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.LVTroskovi = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.LVIzvori = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbFak = New System.Windows.Forms.RadioButton()
        Me.rbTro = New System.Windows.Forms.RadioButton()
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.lnkNapomena = New System.Windows.Forms.LinkLabel()
        Me.lblDirektni = New System.Windows.Forms.Label()
        Me.lblPosto = New System.Windows.Forms.Label()
        Me.cboDirektni = New CalnoVex.ELComboVS8()
        Me.cboPosto = New CalnoVex.ELComboVS8()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me.cmdUp = New System.Windows.Forms.Button()
        Me.LVGrupe = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbSin = New System.Windows.Forms.RadioButton()
        Me.rbAna = New System.Windows.Forms.RadioButton()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.LVGrupeTroskova = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.LVKomponente = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.LVAktivnosti = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.LVKantoni = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.GroupBox1.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.SuspendLayout
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = true
        Me.lblValuta.Location = New System.Drawing.Point(12, 77)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 19
        Me.lblValuta.Text = "lblValuta"
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = true
        Me.lblDoDat.Location = New System.Drawing.Point(12, 50)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 16
        Me.lblDoDat.Text = "lblDoDat"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(625, 566)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 12
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = true
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = true
        Me.lblOdDat.Location = New System.Drawing.Point(12, 23)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 13
        Me.lblOdDat.Text = "lblOdDat"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 566)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 14
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = true
        '
        'LVProjekti
        '
        Me.LVProjekti.CheckBoxes = true
        Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LVProjekti.FullRowSelect = true
        Me.LVProjekti.GridLines = true
        Me.LVProjekti.HideSelection = false
        Me.LVProjekti.Location = New System.Drawing.Point(482, 12)
        Me.LVProjekti.MultiSelect = false
        Me.LVProjekti.Name = "LVProjekti"
        Me.LVProjekti.Size = New System.Drawing.Size(229, 147)
        Me.LVProjekti.TabIndex = 20
        Me.LVProjekti.UseCompatibleStateImageBehavior = false
        Me.LVProjekti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 180
        '
        'LVObrJed
        '
        Me.LVObrJed.CheckBoxes = true
        Me.LVObrJed.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LVObrJed.FullRowSelect = true
        Me.LVObrJed.GridLines = true
        Me.LVObrJed.HideSelection = false
        Me.LVObrJed.Location = New System.Drawing.Point(482, 311)
        Me.LVObrJed.MultiSelect = false
        Me.LVObrJed.Name = "LVObrJed"
        Me.LVObrJed.Size = New System.Drawing.Size(229, 120)
        Me.LVObrJed.TabIndex = 21
        Me.LVObrJed.UseCompatibleStateImageBehavior = false
        Me.LVObrJed.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 20
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 180
        '
        'LVTroskovi
        '
        Me.LVTroskovi.CheckBoxes = true
        Me.LVTroskovi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader21})
        Me.LVTroskovi.FullRowSelect = true
        Me.LVTroskovi.GridLines = true
        Me.LVTroskovi.HideSelection = false
        Me.LVTroskovi.Location = New System.Drawing.Point(247, 12)
        Me.LVTroskovi.MultiSelect = false
        Me.LVTroskovi.Name = "LVTroskovi"
        Me.LVTroskovi.Size = New System.Drawing.Size(229, 147)
        Me.LVTroskovi.TabIndex = 22
        Me.LVTroskovi.UseCompatibleStateImageBehavior = false
        Me.LVTroskovi.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 20
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 180
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Width = 0
        '
        'LVIzvori
        '
        Me.LVIzvori.CheckBoxes = true
        Me.LVIzvori.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader19})
        Me.LVIzvori.FullRowSelect = true
        Me.LVIzvori.GridLines = true
        Me.LVIzvori.HideSelection = false
        Me.LVIzvori.Location = New System.Drawing.Point(482, 165)
        Me.LVIzvori.MultiSelect = false
        Me.LVIzvori.Name = "LVIzvori"
        Me.LVIzvori.Size = New System.Drawing.Size(229, 140)
        Me.LVIzvori.TabIndex = 23
        Me.LVIzvori.UseCompatibleStateImageBehavior = false
        Me.LVIzvori.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 20
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 180
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.cboDatum)
        Me.GroupBox1.Controls.Add(Me.txtNapomena)
        Me.GroupBox1.Controls.Add(Me.lnkNapomena)
        Me.GroupBox1.Controls.Add(Me.lblDirektni)
        Me.GroupBox1.Controls.Add(Me.lblPosto)
        Me.GroupBox1.Controls.Add(Me.cboDirektni)
        Me.GroupBox1.Controls.Add(Me.cboPosto)
        Me.GroupBox1.Controls.Add(Me.cmdDown)
        Me.GroupBox1.Controls.Add(Me.cmdUp)
        Me.GroupBox1.Controls.Add(Me.LVGrupe)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.cboValuta)
        Me.GroupBox1.Controls.Add(Me.lblValuta)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 303)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 257)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = false
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbFak)
        Me.GroupBox3.Controls.Add(Me.rbTro)
        Me.GroupBox3.Location = New System.Drawing.Point(91, 222)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(367, 29)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = false
        '
        'rbFak
        '
        Me.rbFak.AutoSize = true
        Me.rbFak.Location = New System.Drawing.Point(188, 8)
        Me.rbFak.Name = "rbFak"
        Me.rbFak.Size = New System.Drawing.Size(51, 17)
        Me.rbFak.TabIndex = 1
        Me.rbFak.Text = "rbAkt"
        Me.rbFak.UseVisualStyleBackColor = true
        '
        'rbTro
        '
        Me.rbTro.AutoSize = true
        Me.rbTro.Checked = true
        Me.rbTro.Location = New System.Drawing.Point(30, 8)
        Me.rbTro.Name = "rbTro"
        Me.rbTro.Size = New System.Drawing.Size(51, 17)
        Me.rbTro.TabIndex = 0
        Me.rbTro.TabStop = true
        Me.rbTro.Text = "rbTro"
        Me.rbTro.UseVisualStyleBackColor = true
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = true
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(190, 20)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 34
        '
        'txtNapomena
        '
        Me.txtNapomena.DefaultNumber = 0R
        Me.txtNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomena.Location = New System.Drawing.Point(91, 161)
        Me.txtNapomena.MandatoryErrorText = Nothing
        Me.txtNapomena.MaxLength = 512
        Me.txtNapomena.Multiline = true
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNapomena.Size = New System.Drawing.Size(367, 55)
        Me.txtNapomena.TabIndex = 28
        '
        'lnkNapomena
        '
        Me.lnkNapomena.AutoSize = true
        Me.lnkNapomena.Location = New System.Drawing.Point(12, 161)
        Me.lnkNapomena.Name = "lnkNapomena"
        Me.lnkNapomena.Size = New System.Drawing.Size(71, 13)
        Me.lnkNapomena.TabIndex = 29
        Me.lnkNapomena.TabStop = true
        Me.lnkNapomena.Text = "lnkNapomena"
        '
        'lblDirektni
        '
        Me.lblDirektni.AutoSize = true
        Me.lblDirektni.Location = New System.Drawing.Point(12, 137)
        Me.lblDirektni.Name = "lblDirektni"
        Me.lblDirektni.Size = New System.Drawing.Size(53, 13)
        Me.lblDirektni.TabIndex = 30
        Me.lblDirektni.Text = "lblDirektni"
        '
        'lblPosto
        '
        Me.lblPosto.AutoSize = true
        Me.lblPosto.Location = New System.Drawing.Point(12, 110)
        Me.lblPosto.Name = "lblPosto"
        Me.lblPosto.Size = New System.Drawing.Size(44, 13)
        Me.lblPosto.TabIndex = 29
        Me.lblPosto.Text = "lblPosto"
        '
        'cboDirektni
        '
        Me.cboDirektni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDirektni.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboDirektni.FormattingEnabled = true
        Me.cboDirektni.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDirektni.Location = New System.Drawing.Point(91, 134)
        Me.cboDirektni.Name = "cboDirektni"
        Me.cboDirektni.Size = New System.Drawing.Size(203, 21)
        Me.cboDirektni.TabIndex = 28
        '
        'cboPosto
        '
        Me.cboPosto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboPosto.FormattingEnabled = true
        Me.cboPosto.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPosto.Location = New System.Drawing.Point(91, 107)
        Me.cboPosto.Name = "cboPosto"
        Me.cboPosto.Size = New System.Drawing.Size(203, 21)
        Me.cboPosto.TabIndex = 27
        '
        'cmdDown
        '
        Me.cmdDown.Image = CType(resources.GetObject("cmdDown.Image"),System.Drawing.Image)
        Me.cmdDown.Location = New System.Drawing.Point(436, 131)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(22, 23)
        Me.cmdDown.TabIndex = 26
        Me.cmdDown.Text = "-"
        Me.cmdDown.UseVisualStyleBackColor = true
        '
        'cmdUp
        '
        Me.cmdUp.Enabled = false
        Me.cmdUp.Image = CType(resources.GetObject("cmdUp.Image"),System.Drawing.Image)
        Me.cmdUp.Location = New System.Drawing.Point(436, 102)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(22, 23)
        Me.cmdUp.TabIndex = 25
        Me.cmdUp.Text = "-"
        Me.cmdUp.UseVisualStyleBackColor = true
        '
        'LVGrupe
        '
        Me.LVGrupe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.LVGrupe.CheckBoxes = true
        Me.LVGrupe.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LVGrupe.FullRowSelect = true
        Me.LVGrupe.GridLines = true
        Me.LVGrupe.HideSelection = false
        Me.LVGrupe.Location = New System.Drawing.Point(300, 11)
        Me.LVGrupe.MultiSelect = false
        Me.LVGrupe.Name = "LVGrupe"
        Me.LVGrupe.Size = New System.Drawing.Size(134, 144)
        Me.LVGrupe.TabIndex = 24
        Me.LVGrupe.UseCompatibleStateImageBehavior = false
        Me.LVGrupe.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 20
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 90
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSin)
        Me.GroupBox2.Controls.Add(Me.rbAna)
        Me.GroupBox2.Location = New System.Drawing.Point(190, 39)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 56)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = false
        '
        'rbSin
        '
        Me.rbSin.AutoSize = true
        Me.rbSin.Checked = true
        Me.rbSin.Location = New System.Drawing.Point(16, 35)
        Me.rbSin.Name = "rbSin"
        Me.rbSin.Size = New System.Drawing.Size(49, 17)
        Me.rbSin.TabIndex = 1
        Me.rbSin.TabStop = true
        Me.rbSin.Text = "rbSin"
        Me.rbSin.UseVisualStyleBackColor = true
        '
        'rbAna
        '
        Me.rbAna.AutoSize = true
        Me.rbAna.Location = New System.Drawing.Point(16, 12)
        Me.rbAna.Name = "rbAna"
        Me.rbAna.Size = New System.Drawing.Size(54, 17)
        Me.rbAna.TabIndex = 0
        Me.rbAna.Text = "rbAna"
        Me.rbAna.UseVisualStyleBackColor = true
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(91, 20)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(93, 21)
        Me.txtOdDat.TabIndex = 15
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(91, 47)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(93, 21)
        Me.txtDoDat.TabIndex = 17
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboValuta.FormattingEnabled = true
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(91, 74)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(93, 21)
        Me.cboValuta.TabIndex = 18
        '
        'LVGrupeTroskova
        '
        Me.LVGrupeTroskova.CheckBoxes = true
        Me.LVGrupeTroskova.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12})
        Me.LVGrupeTroskova.FullRowSelect = true
        Me.LVGrupeTroskova.GridLines = true
        Me.LVGrupeTroskova.HideSelection = false
        Me.LVGrupeTroskova.Location = New System.Drawing.Point(12, 12)
        Me.LVGrupeTroskova.MultiSelect = false
        Me.LVGrupeTroskova.Name = "LVGrupeTroskova"
        Me.LVGrupeTroskova.Size = New System.Drawing.Size(229, 147)
        Me.LVGrupeTroskova.TabIndex = 25
        Me.LVGrupeTroskova.UseCompatibleStateImageBehavior = false
        Me.LVGrupeTroskova.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 20
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 180
        '
        'LVKomponente
        '
        Me.LVKomponente.CheckBoxes = true
        Me.LVKomponente.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader17})
        Me.LVKomponente.FullRowSelect = true
        Me.LVKomponente.GridLines = true
        Me.LVKomponente.HideSelection = false
        Me.LVKomponente.Location = New System.Drawing.Point(12, 165)
        Me.LVKomponente.MultiSelect = false
        Me.LVKomponente.Name = "LVKomponente"
        Me.LVKomponente.Size = New System.Drawing.Size(229, 140)
        Me.LVKomponente.TabIndex = 26
        Me.LVKomponente.UseCompatibleStateImageBehavior = false
        Me.LVKomponente.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Width = 20
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 180
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Width = 0
        '
        'LVAktivnosti
        '
        Me.LVAktivnosti.CheckBoxes = true
        Me.LVAktivnosti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader18, Me.ColumnHeader20})
        Me.LVAktivnosti.FullRowSelect = true
        Me.LVAktivnosti.GridLines = true
        Me.LVAktivnosti.HideSelection = false
        Me.LVAktivnosti.Location = New System.Drawing.Point(247, 165)
        Me.LVAktivnosti.MultiSelect = false
        Me.LVAktivnosti.Name = "LVAktivnosti"
        Me.LVAktivnosti.Size = New System.Drawing.Size(229, 140)
        Me.LVAktivnosti.TabIndex = 27
        Me.LVAktivnosti.UseCompatibleStateImageBehavior = false
        Me.LVAktivnosti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Width = 20
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Width = 180
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Width = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Width = 0
        '
        'LVKantoni
        '
        Me.LVKantoni.CheckBoxes = true
        Me.LVKantoni.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26})
        Me.LVKantoni.FullRowSelect = true
        Me.LVKantoni.GridLines = true
        Me.LVKantoni.Location = New System.Drawing.Point(482, 440)
        Me.LVKantoni.MultiSelect = false
        Me.LVKantoni.Name = "LVKantoni"
        Me.LVKantoni.Size = New System.Drawing.Size(229, 123)
        Me.LVKantoni.TabIndex = 38
        Me.LVKantoni.UseCompatibleStateImageBehavior = false
        Me.LVKantoni.View = System.Windows.Forms.View.Details
        Me.LVKantoni.Visible = false
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Width = 20
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Width = 158
        '
        'UpitnaAllForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 599)
        Me.Controls.Add(Me.LVKantoni)
        Me.Controls.Add(Me.LVAktivnosti)
        Me.Controls.Add(Me.LVKomponente)
        Me.Controls.Add(Me.LVGrupeTroskova)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LVIzvori)
        Me.Controls.Add(Me.LVTroskovi)
        Me.Controls.Add(Me.LVObrJed)
        Me.Controls.Add(Me.LVProjekti)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "UpitnaAllForm"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UpitnaAllForm"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVObrJed As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVTroskovi As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVIzvori As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSin As System.Windows.Forms.RadioButton
    Friend WithEvents rbAna As System.Windows.Forms.RadioButton
    Friend WithEvents LVGrupe As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdDown As System.Windows.Forms.Button
    Friend WithEvents cmdUp As System.Windows.Forms.Button
    Friend WithEvents LVGrupeTroskova As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVKomponente As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVAktivnosti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboDirektni As CalnoVex.ELComboVS8
    Friend WithEvents cboPosto As CalnoVex.ELComboVS8
    Friend WithEvents lblDirektni As System.Windows.Forms.Label
    Friend WithEvents lblPosto As System.Windows.Forms.Label
    Friend WithEvents txtNapomena As CalnoVex.ELTextVS8
    Friend WithEvents lnkNapomena As System.Windows.Forms.LinkLabel
    Friend WithEvents cboDatum As CalnoVex.ELComboVS8
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTro As System.Windows.Forms.RadioButton
    Friend WithEvents rbFak As System.Windows.Forms.RadioButton
    Friend WithEvents LVKantoni As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader

End Class
