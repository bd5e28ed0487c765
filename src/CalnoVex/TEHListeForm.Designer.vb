<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TEHListeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TEHListeForm))
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVIzvori = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVObrJed = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVTroskovi = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVKomponente = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVAktivnosti = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVPartneri = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVGradovi = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVTipoviUgovora = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me.cmdUp = New System.Windows.Forms.Button()
        Me.LVGrupe = New System.Windows.Forms.ListView()
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbSin = New System.Windows.Forms.RadioButton()
        Me.rbAna = New System.Windows.Forms.RadioButton()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.chkSamoAneks = New System.Windows.Forms.CheckBox()
        Me.lblStanjenadan = New System.Windows.Forms.Label()
        Me.LVKantoni = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtNaDan = New ELTextVS8()
        Me.txtOdDat = New ELTextVS8()
        Me.txtDoDat = New ELTextVS8()
        Me.cboValuta = New ELComboVS8()
        Me.GroupBox2.SuspendLayout
        Me.SuspendLayout
        '
        'LVProjekti
        '
        Me.LVProjekti.CheckBoxes = true
        Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LVProjekti.FullRowSelect = true
        Me.LVProjekti.GridLines = true
        Me.LVProjekti.Location = New System.Drawing.Point(12, 12)
        Me.LVProjekti.MultiSelect = false
        Me.LVProjekti.Name = "LVProjekti"
        Me.LVProjekti.Size = New System.Drawing.Size(200, 113)
        Me.LVProjekti.TabIndex = 21
        Me.LVProjekti.UseCompatibleStateImageBehavior = false
        Me.LVProjekti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 158
        '
        'LVIzvori
        '
        Me.LVIzvori.CheckBoxes = true
        Me.LVIzvori.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LVIzvori.FullRowSelect = true
        Me.LVIzvori.GridLines = true
        Me.LVIzvori.Location = New System.Drawing.Point(218, 12)
        Me.LVIzvori.MultiSelect = false
        Me.LVIzvori.Name = "LVIzvori"
        Me.LVIzvori.Size = New System.Drawing.Size(200, 113)
        Me.LVIzvori.TabIndex = 24
        Me.LVIzvori.UseCompatibleStateImageBehavior = false
        Me.LVIzvori.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 20
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 158
        '
        'LVObrJed
        '
        Me.LVObrJed.CheckBoxes = true
        Me.LVObrJed.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LVObrJed.FullRowSelect = true
        Me.LVObrJed.GridLines = true
        Me.LVObrJed.Location = New System.Drawing.Point(424, 12)
        Me.LVObrJed.MultiSelect = false
        Me.LVObrJed.Name = "LVObrJed"
        Me.LVObrJed.Size = New System.Drawing.Size(200, 113)
        Me.LVObrJed.TabIndex = 25
        Me.LVObrJed.UseCompatibleStateImageBehavior = false
        Me.LVObrJed.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 20
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 158
        '
        'LVTroskovi
        '
        Me.LVTroskovi.CheckBoxes = true
        Me.LVTroskovi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LVTroskovi.FullRowSelect = true
        Me.LVTroskovi.GridLines = true
        Me.LVTroskovi.Location = New System.Drawing.Point(12, 131)
        Me.LVTroskovi.MultiSelect = false
        Me.LVTroskovi.Name = "LVTroskovi"
        Me.LVTroskovi.Size = New System.Drawing.Size(200, 113)
        Me.LVTroskovi.TabIndex = 26
        Me.LVTroskovi.UseCompatibleStateImageBehavior = false
        Me.LVTroskovi.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 20
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 158
        '
        'LVKomponente
        '
        Me.LVKomponente.CheckBoxes = true
        Me.LVKomponente.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader22})
        Me.LVKomponente.FullRowSelect = true
        Me.LVKomponente.GridLines = true
        Me.LVKomponente.Location = New System.Drawing.Point(218, 131)
        Me.LVKomponente.MultiSelect = false
        Me.LVKomponente.Name = "LVKomponente"
        Me.LVKomponente.Size = New System.Drawing.Size(200, 113)
        Me.LVKomponente.TabIndex = 27
        Me.LVKomponente.UseCompatibleStateImageBehavior = false
        Me.LVKomponente.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 20
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 158
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Width = 0
        '
        'LVAktivnosti
        '
        Me.LVAktivnosti.CheckBoxes = true
        Me.LVAktivnosti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.LVAktivnosti.FullRowSelect = true
        Me.LVAktivnosti.GridLines = true
        Me.LVAktivnosti.Location = New System.Drawing.Point(424, 131)
        Me.LVAktivnosti.MultiSelect = false
        Me.LVAktivnosti.Name = "LVAktivnosti"
        Me.LVAktivnosti.Size = New System.Drawing.Size(200, 113)
        Me.LVAktivnosti.TabIndex = 28
        Me.LVAktivnosti.UseCompatibleStateImageBehavior = false
        Me.LVAktivnosti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 20
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 158
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Width = 0
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Width = 0
        '
        'LVPartneri
        '
        Me.LVPartneri.CheckBoxes = true
        Me.LVPartneri.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14})
        Me.LVPartneri.FullRowSelect = true
        Me.LVPartneri.GridLines = true
        Me.LVPartneri.Location = New System.Drawing.Point(12, 250)
        Me.LVPartneri.MultiSelect = false
        Me.LVPartneri.Name = "LVPartneri"
        Me.LVPartneri.Size = New System.Drawing.Size(200, 113)
        Me.LVPartneri.TabIndex = 29
        Me.LVPartneri.UseCompatibleStateImageBehavior = false
        Me.LVPartneri.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Width = 20
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 158
        '
        'LVGradovi
        '
        Me.LVGradovi.CheckBoxes = true
        Me.LVGradovi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16})
        Me.LVGradovi.FullRowSelect = true
        Me.LVGradovi.GridLines = true
        Me.LVGradovi.Location = New System.Drawing.Point(218, 250)
        Me.LVGradovi.MultiSelect = false
        Me.LVGradovi.Name = "LVGradovi"
        Me.LVGradovi.Size = New System.Drawing.Size(200, 113)
        Me.LVGradovi.TabIndex = 30
        Me.LVGradovi.UseCompatibleStateImageBehavior = false
        Me.LVGradovi.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Width = 20
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Width = 158
        '
        'LVTipoviUgovora
        '
        Me.LVTipoviUgovora.CheckBoxes = true
        Me.LVTipoviUgovora.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18})
        Me.LVTipoviUgovora.FullRowSelect = true
        Me.LVTipoviUgovora.GridLines = true
        Me.LVTipoviUgovora.Location = New System.Drawing.Point(424, 250)
        Me.LVTipoviUgovora.MultiSelect = false
        Me.LVTipoviUgovora.Name = "LVTipoviUgovora"
        Me.LVTipoviUgovora.Size = New System.Drawing.Size(200, 113)
        Me.LVTipoviUgovora.TabIndex = 31
        Me.LVTipoviUgovora.UseCompatibleStateImageBehavior = false
        Me.LVTipoviUgovora.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Width = 20
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Width = 158
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(538, 511)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 32
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = true
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(538, 543)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 33
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = true
        '
        'cmdDown
        '
        Me.cmdDown.Image = CType(resources.GetObject("cmdDown.Image"),System.Drawing.Image)
        Me.cmdDown.Location = New System.Drawing.Point(501, 546)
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
        Me.cmdUp.Location = New System.Drawing.Point(501, 517)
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
        Me.LVGrupe.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21})
        Me.LVGrupe.FullRowSelect = true
        Me.LVGrupe.GridLines = true
        Me.LVGrupe.HideSelection = false
        Me.LVGrupe.Location = New System.Drawing.Point(361, 369)
        Me.LVGrupe.MultiSelect = false
        Me.LVGrupe.Name = "LVGrupe"
        Me.LVGrupe.Size = New System.Drawing.Size(134, 200)
        Me.LVGrupe.TabIndex = 24
        Me.LVGrupe.UseCompatibleStateImageBehavior = false
        Me.LVGrupe.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 20
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Width = 90
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Width = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSin)
        Me.GroupBox2.Controls.Add(Me.rbAna)
        Me.GroupBox2.Location = New System.Drawing.Point(229, 432)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(113, 77)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = false
        '
        'rbSin
        '
        Me.rbSin.AutoSize = true
        Me.rbSin.Location = New System.Drawing.Point(16, 43)
        Me.rbSin.Name = "rbSin"
        Me.rbSin.Size = New System.Drawing.Size(49, 17)
        Me.rbSin.TabIndex = 1
        Me.rbSin.Text = "rbSin"
        Me.rbSin.UseVisualStyleBackColor = true
        '
        'rbAna
        '
        Me.rbAna.AutoSize = true
        Me.rbAna.Checked = true
        Me.rbAna.Location = New System.Drawing.Point(16, 20)
        Me.rbAna.Name = "rbAna"
        Me.rbAna.Size = New System.Drawing.Size(54, 17)
        Me.rbAna.TabIndex = 0
        Me.rbAna.TabStop = true
        Me.rbAna.Text = "rbAna"
        Me.rbAna.UseVisualStyleBackColor = true
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = true
        Me.lblOdDat.Location = New System.Drawing.Point(30, 381)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 13
        Me.lblOdDat.Text = "lblOdDat"
        Me.lblOdDat.Visible = false
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = true
        Me.lblDoDat.Location = New System.Drawing.Point(30, 408)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 16
        Me.lblDoDat.Text = "lblDoDat"
        Me.lblDoDat.Visible = false
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = true
        Me.lblValuta.Location = New System.Drawing.Point(164, 518)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 19
        Me.lblValuta.Text = "lblValuta"
        '
        'chkSamoAneks
        '
        Me.chkSamoAneks.AutoSize = true
        Me.chkSamoAneks.Location = New System.Drawing.Point(12, 549)
        Me.chkSamoAneks.Name = "chkSamoAneks"
        Me.chkSamoAneks.Size = New System.Drawing.Size(85, 17)
        Me.chkSamoAneks.TabIndex = 34
        Me.chkSamoAneks.Text = "Samo aneksi"
        Me.chkSamoAneks.UseVisualStyleBackColor = true
        '
        'lblStanjenadan
        '
        Me.lblStanjenadan.AutoSize = true
        Me.lblStanjenadan.Location = New System.Drawing.Point(164, 546)
        Me.lblStanjenadan.Name = "lblStanjenadan"
        Me.lblStanjenadan.Size = New System.Drawing.Size(45, 13)
        Me.lblStanjenadan.TabIndex = 35
        Me.lblStanjenadan.Text = "Na dan:"
        '
        'LVKantoni
        '
        Me.LVKantoni.CheckBoxes = true
        Me.LVKantoni.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26})
        Me.LVKantoni.FullRowSelect = true
        Me.LVKantoni.GridLines = true
        Me.LVKantoni.Location = New System.Drawing.Point(12, 369)
        Me.LVKantoni.MultiSelect = false
        Me.LVKantoni.Name = "LVKantoni"
        Me.LVKantoni.Size = New System.Drawing.Size(200, 123)
        Me.LVKantoni.TabIndex = 37
        Me.LVKantoni.UseCompatibleStateImageBehavior = false
        Me.LVKantoni.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Width = 20
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Width = 158
        '
        'txtNaDan
        '
        Me.txtNaDan.DefaultNumber = 0R
        Me.txtNaDan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtNaDan.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtNaDan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaDan.Location = New System.Drawing.Point(230, 542)
        Me.txtNaDan.MandatoryErrorText = Nothing
        Me.txtNaDan.MaxLength = 16
        Me.txtNaDan.Name = "txtNaDan"
        Me.txtNaDan.Size = New System.Drawing.Size(112, 21)
        Me.txtNaDan.TabIndex = 36
        Me.txtNaDan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtOdDat.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(109, 378)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(93, 21)
        Me.txtOdDat.TabIndex = 15
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOdDat.Visible = false
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtDoDat.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(109, 405)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(93, 21)
        Me.txtDoDat.TabIndex = 17
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDoDat.Visible = false
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboValuta.FormattingEnabled = true
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(230, 515)
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(112, 21)
        Me.cboValuta.TabIndex = 18
        '
        'TEHListeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 575)
        Me.Controls.Add(Me.LVKantoni)
        Me.Controls.Add(Me.txtNaDan)
        Me.Controls.Add(Me.lblStanjenadan)
        Me.Controls.Add(Me.chkSamoAneks)
        Me.Controls.Add(Me.cmdDown)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdUp)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LVGrupe)
        Me.Controls.Add(Me.LVTipoviUgovora)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LVGradovi)
        Me.Controls.Add(Me.txtOdDat)
        Me.Controls.Add(Me.txtDoDat)
        Me.Controls.Add(Me.LVPartneri)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.LVAktivnosti)
        Me.Controls.Add(Me.lblDoDat)
        Me.Controls.Add(Me.LVKomponente)
        Me.Controls.Add(Me.cboValuta)
        Me.Controls.Add(Me.LVTroskovi)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.LVObrJed)
        Me.Controls.Add(Me.LVIzvori)
        Me.Controls.Add(Me.LVProjekti)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "TEHListeForm"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TEHListeForm"
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVIzvori As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVObrJed As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVTroskovi As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVKomponente As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVAktivnosti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVPartneri As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVGradovi As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVTipoviUgovora As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdDown As System.Windows.Forms.Button
    Friend WithEvents cmdUp As System.Windows.Forms.Button
    Friend WithEvents LVGrupe As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSin As System.Windows.Forms.RadioButton
    Friend WithEvents rbAna As System.Windows.Forms.RadioButton
    Friend WithEvents txtOdDat As ELTextVS8
    Friend WithEvents txtDoDat As ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents cboValuta As ELComboVS8
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkSamoAneks As System.Windows.Forms.CheckBox
    Friend WithEvents txtNaDan As ELTextVS8
    Friend WithEvents lblStanjenadan As System.Windows.Forms.Label
    Friend WithEvents LVKantoni As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
End Class
