<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvaluacijaEnergetskaJRWizard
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
        Me.LVLokacije = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVPartneri = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVTip = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVOcekivaniVijek = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chkBold = New System.Windows.Forms.CheckBox()
        Me.lblRadni = New System.Windows.Forms.Label()
        Me.txtRedni = New System.Windows.Forms.TextBox()
        Me.txtBodovi = New System.Windows.Forms.TextBox()
        Me.chkBodovi = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbTipVlasnistva = New System.Windows.Forms.RadioButton()
        Me.rbPartner = New System.Windows.Forms.RadioButton()
        Me.rbKanton = New System.Windows.Forms.RadioButton()
        Me.rbTip = New System.Windows.Forms.RadioButton()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GBNamjena = New System.Windows.Forms.GroupBox()
        Me.chkJR12_06 = New System.Windows.Forms.CheckBox()
        Me.chkJR12_07 = New System.Windows.Forms.CheckBox()
        Me.chkJR12_08 = New System.Windows.Forms.CheckBox()
        Me.chkJR12_09 = New System.Windows.Forms.CheckBox()
        Me.chkJR12_10 = New System.Windows.Forms.CheckBox()
        Me.GBTipIzvora = New System.Windows.Forms.GroupBox()
        Me.chkJR21_06 = New System.Windows.Forms.CheckBox()
        Me.chkJR21_07 = New System.Windows.Forms.CheckBox()
        Me.chkJR21_08 = New System.Windows.Forms.CheckBox()
        Me.chkJR21_09 = New System.Windows.Forms.CheckBox()
        Me.chkJR21_10 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GBNamjena.SuspendLayout()
        Me.GBTipIzvora.SuspendLayout()
        Me.SuspendLayout()
        '
        'LVLokacije
        '
        Me.LVLokacije.CheckBoxes = True
        Me.LVLokacije.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12})
        Me.LVLokacije.FullRowSelect = True
        Me.LVLokacije.GridLines = True
        Me.LVLokacije.HideSelection = False
        Me.LVLokacije.Location = New System.Drawing.Point(481, 181)
        Me.LVLokacije.MultiSelect = False
        Me.LVLokacije.Name = "LVLokacije"
        Me.LVLokacije.Size = New System.Drawing.Size(229, 156)
        Me.LVLokacije.TabIndex = 43
        Me.LVLokacije.UseCompatibleStateImageBehavior = False
        Me.LVLokacije.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = ""
        Me.ColumnHeader11.Width = 20
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Lokacija"
        Me.ColumnHeader12.Width = 180
        '
        'LVPartneri
        '
        Me.LVPartneri.CheckBoxes = True
        Me.LVPartneri.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LVPartneri.FullRowSelect = True
        Me.LVPartneri.GridLines = True
        Me.LVPartneri.HideSelection = False
        Me.LVPartneri.Location = New System.Drawing.Point(482, 12)
        Me.LVPartneri.MultiSelect = False
        Me.LVPartneri.Name = "LVPartneri"
        Me.LVPartneri.Size = New System.Drawing.Size(229, 163)
        Me.LVPartneri.TabIndex = 42
        Me.LVPartneri.UseCompatibleStateImageBehavior = False
        Me.LVPartneri.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.Width = 20
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Partner"
        Me.ColumnHeader4.Width = 180
        '
        'LVTip
        '
        Me.LVTip.CheckBoxes = True
        Me.LVTip.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LVTip.FullRowSelect = True
        Me.LVTip.GridLines = True
        Me.LVTip.HideSelection = False
        Me.LVTip.Location = New System.Drawing.Point(247, 12)
        Me.LVTip.MultiSelect = False
        Me.LVTip.Name = "LVTip"
        Me.LVTip.Size = New System.Drawing.Size(229, 163)
        Me.LVTip.TabIndex = 41
        Me.LVTip.UseCompatibleStateImageBehavior = False
        Me.LVTip.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.Width = 20
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Tip"
        Me.ColumnHeader6.Width = 180
        '
        'LVProjekti
        '
        Me.LVProjekti.CheckBoxes = True
        Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LVProjekti.FullRowSelect = True
        Me.LVProjekti.GridLines = True
        Me.LVProjekti.HideSelection = False
        Me.LVProjekti.Location = New System.Drawing.Point(12, 12)
        Me.LVProjekti.MultiSelect = False
        Me.LVProjekti.Name = "LVProjekti"
        Me.LVProjekti.Size = New System.Drawing.Size(229, 325)
        Me.LVProjekti.TabIndex = 40
        Me.LVProjekti.UseCompatibleStateImageBehavior = False
        Me.LVProjekti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Projekat"
        Me.ColumnHeader2.Width = 180
        '
        'LVOcekivaniVijek
        '
        Me.LVOcekivaniVijek.CheckBoxes = True
        Me.LVOcekivaniVijek.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LVOcekivaniVijek.FullRowSelect = True
        Me.LVOcekivaniVijek.GridLines = True
        Me.LVOcekivaniVijek.HideSelection = False
        Me.LVOcekivaniVijek.Location = New System.Drawing.Point(247, 181)
        Me.LVOcekivaniVijek.MultiSelect = False
        Me.LVOcekivaniVijek.Name = "LVOcekivaniVijek"
        Me.LVOcekivaniVijek.Size = New System.Drawing.Size(229, 156)
        Me.LVOcekivaniVijek.TabIndex = 44
        Me.LVOcekivaniVijek.UseCompatibleStateImageBehavior = False
        Me.LVOcekivaniVijek.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.Width = 20
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "3.1. Očekivani vijek trajanja"
        Me.ColumnHeader8.Width = 180
        '
        'chkBold
        '
        Me.chkBold.AutoSize = True
        Me.chkBold.Location = New System.Drawing.Point(556, 501)
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(46, 17)
        Me.chkBold.TabIndex = 52
        Me.chkBold.Text = "Bold"
        Me.chkBold.UseVisualStyleBackColor = True
        '
        'lblRadni
        '
        Me.lblRadni.AutoSize = True
        Me.lblRadni.Location = New System.Drawing.Point(376, 502)
        Me.lblRadni.Name = "lblRadni"
        Me.lblRadni.Size = New System.Drawing.Size(51, 13)
        Me.lblRadni.TabIndex = 51
        Me.lblRadni.Text = "Redni Br:"
        '
        'txtRedni
        '
        Me.txtRedni.Location = New System.Drawing.Point(433, 499)
        Me.txtRedni.Name = "txtRedni"
        Me.txtRedni.Size = New System.Drawing.Size(117, 21)
        Me.txtRedni.TabIndex = 50
        Me.txtRedni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBodovi
        '
        Me.txtBodovi.Location = New System.Drawing.Point(514, 526)
        Me.txtBodovi.Name = "txtBodovi"
        Me.txtBodovi.Size = New System.Drawing.Size(70, 21)
        Me.txtBodovi.TabIndex = 49
        Me.txtBodovi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkBodovi
        '
        Me.chkBodovi.AutoSize = True
        Me.chkBodovi.Location = New System.Drawing.Point(379, 530)
        Me.chkBodovi.Name = "chkBodovi"
        Me.chkBodovi.Size = New System.Drawing.Size(129, 17)
        Me.chkBodovi.TabIndex = 48
        Me.chkBodovi.Text = "Filtriraj bodove (X-Y):"
        Me.chkBodovi.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbTipVlasnistva)
        Me.GroupBox1.Controls.Add(Me.rbPartner)
        Me.GroupBox1.Controls.Add(Me.rbKanton)
        Me.GroupBox1.Controls.Add(Me.rbTip)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 482)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(347, 116)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grupiranje"
        '
        'rbTipVlasnistva
        '
        Me.rbTipVlasnistva.AutoSize = True
        Me.rbTipVlasnistva.Location = New System.Drawing.Point(22, 90)
        Me.rbTipVlasnistva.Name = "rbTipVlasnistva"
        Me.rbTipVlasnistva.Size = New System.Drawing.Size(90, 17)
        Me.rbTipVlasnistva.TabIndex = 3
        Me.rbTipVlasnistva.Text = "Tip Vlasništva"
        Me.rbTipVlasnistva.UseVisualStyleBackColor = True
        '
        'rbPartner
        '
        Me.rbPartner.AutoSize = True
        Me.rbPartner.Location = New System.Drawing.Point(22, 67)
        Me.rbPartner.Name = "rbPartner"
        Me.rbPartner.Size = New System.Drawing.Size(61, 17)
        Me.rbPartner.TabIndex = 2
        Me.rbPartner.Text = "Partner"
        Me.rbPartner.UseVisualStyleBackColor = True
        '
        'rbKanton
        '
        Me.rbKanton.AutoSize = True
        Me.rbKanton.Location = New System.Drawing.Point(22, 44)
        Me.rbKanton.Name = "rbKanton"
        Me.rbKanton.Size = New System.Drawing.Size(59, 17)
        Me.rbKanton.TabIndex = 1
        Me.rbKanton.Text = "Kanton"
        Me.rbKanton.UseVisualStyleBackColor = True
        '
        'rbTip
        '
        Me.rbTip.AutoSize = True
        Me.rbTip.Checked = True
        Me.rbTip.Location = New System.Drawing.Point(22, 21)
        Me.rbTip.Name = "rbTip"
        Me.rbTip.Size = New System.Drawing.Size(39, 17)
        Me.rbTip.TabIndex = 0
        Me.rbTip.TabStop = True
        Me.rbTip.Text = "Tip"
        Me.rbTip.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(624, 607)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 45
        Me.cmdPrint.Text = "Printaj"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(11, 607)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 46
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'GBNamjena
        '
        Me.GBNamjena.Controls.Add(Me.chkJR12_06)
        Me.GBNamjena.Controls.Add(Me.chkJR12_07)
        Me.GBNamjena.Controls.Add(Me.chkJR12_08)
        Me.GBNamjena.Controls.Add(Me.chkJR12_09)
        Me.GBNamjena.Controls.Add(Me.chkJR12_10)
        Me.GBNamjena.Location = New System.Drawing.Point(11, 343)
        Me.GBNamjena.Name = "GBNamjena"
        Me.GBNamjena.Size = New System.Drawing.Size(347, 133)
        Me.GBNamjena.TabIndex = 53
        Me.GBNamjena.TabStop = False
        Me.GBNamjena.Text = "1.2. Namjena (Tip) javne rasvjete"
        '
        'chkJR12_06
        '
        Me.chkJR12_06.Checked = True
        Me.chkJR12_06.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR12_06.Location = New System.Drawing.Point(6, 112)
        Me.chkJR12_06.Name = "chkJR12_06"
        Me.chkJR12_06.Size = New System.Drawing.Size(335, 17)
        Me.chkJR12_06.TabIndex = 55
        Me.chkJR12_06.Tag = "0,6"
        Me.chkJR12_06.Text = "0,6 - Ostalo"
        Me.chkJR12_06.ThreeState = True
        Me.chkJR12_06.UseVisualStyleBackColor = True
        '
        'chkJR12_07
        '
        Me.chkJR12_07.Checked = True
        Me.chkJR12_07.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR12_07.Location = New System.Drawing.Point(6, 89)
        Me.chkJR12_07.Name = "chkJR12_07"
        Me.chkJR12_07.Size = New System.Drawing.Size(335, 17)
        Me.chkJR12_07.TabIndex = 54
        Me.chkJR12_07.Tag = "0,7"
        Me.chkJR12_07.Text = "0,7 - Rasvjeta prestižnih objekata/iluminacija fasada"
        Me.chkJR12_07.ThreeState = True
        Me.chkJR12_07.UseVisualStyleBackColor = True
        '
        'chkJR12_08
        '
        Me.chkJR12_08.Checked = True
        Me.chkJR12_08.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR12_08.Location = New System.Drawing.Point(6, 66)
        Me.chkJR12_08.Name = "chkJR12_08"
        Me.chkJR12_08.Size = New System.Drawing.Size(335, 17)
        Me.chkJR12_08.TabIndex = 53
        Me.chkJR12_08.Tag = "0,8"
        Me.chkJR12_08.Text = "0,8 - Cestovna rasvjeta (sve kategorije osim lokalnih cesta)"
        Me.chkJR12_08.ThreeState = True
        Me.chkJR12_08.UseVisualStyleBackColor = True
        '
        'chkJR12_09
        '
        Me.chkJR12_09.Checked = True
        Me.chkJR12_09.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR12_09.Location = New System.Drawing.Point(6, 43)
        Me.chkJR12_09.Name = "chkJR12_09"
        Me.chkJR12_09.Size = New System.Drawing.Size(335, 17)
        Me.chkJR12_09.TabIndex = 52
        Me.chkJR12_09.Tag = "0,9"
        Me.chkJR12_09.Text = "0,9 - Urbana rasvjeta pješačkih zona/trgova/parkova"
        Me.chkJR12_09.ThreeState = True
        Me.chkJR12_09.UseVisualStyleBackColor = True
        '
        'chkJR12_10
        '
        Me.chkJR12_10.Checked = True
        Me.chkJR12_10.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR12_10.Location = New System.Drawing.Point(6, 20)
        Me.chkJR12_10.Name = "chkJR12_10"
        Me.chkJR12_10.Size = New System.Drawing.Size(335, 17)
        Me.chkJR12_10.TabIndex = 51
        Me.chkJR12_10.Tag = "1,0"
        Me.chkJR12_10.Text = "1,0 - Cestovna rasvjeta za ceste lokalnog karaktera"
        Me.chkJR12_10.ThreeState = True
        Me.chkJR12_10.UseVisualStyleBackColor = True
        '
        'GBTipIzvora
        '
        Me.GBTipIzvora.Controls.Add(Me.chkJR21_06)
        Me.GBTipIzvora.Controls.Add(Me.chkJR21_07)
        Me.GBTipIzvora.Controls.Add(Me.chkJR21_08)
        Me.GBTipIzvora.Controls.Add(Me.chkJR21_09)
        Me.GBTipIzvora.Controls.Add(Me.chkJR21_10)
        Me.GBTipIzvora.Location = New System.Drawing.Point(364, 343)
        Me.GBTipIzvora.Name = "GBTipIzvora"
        Me.GBTipIzvora.Size = New System.Drawing.Size(346, 133)
        Me.GBTipIzvora.TabIndex = 54
        Me.GBTipIzvora.TabStop = False
        Me.GBTipIzvora.Text = "2.1. Tip izvora svjetlosti"
        '
        'chkJR21_06
        '
        Me.chkJR21_06.Checked = True
        Me.chkJR21_06.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR21_06.Location = New System.Drawing.Point(6, 112)
        Me.chkJR21_06.Name = "chkJR21_06"
        Me.chkJR21_06.Size = New System.Drawing.Size(334, 17)
        Me.chkJR21_06.TabIndex = 55
        Me.chkJR21_06.Tag = "0,6"
        Me.chkJR21_06.Text = "0,6 - LED rasvjeta ili kombinacija različitih vrsta sa učešćem LED najmanje 70%"
        Me.chkJR21_06.ThreeState = True
        Me.chkJR21_06.UseVisualStyleBackColor = True
        '
        'chkJR21_07
        '
        Me.chkJR21_07.Checked = True
        Me.chkJR21_07.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR21_07.Location = New System.Drawing.Point(6, 89)
        Me.chkJR21_07.Name = "chkJR21_07"
        Me.chkJR21_07.Size = New System.Drawing.Size(334, 17)
        Me.chkJR21_07.TabIndex = 54
        Me.chkJR21_07.Tag = "0,7"
        Me.chkJR21_07.Text = "0,7 - Visokotlačne natrijeve sijalice ili kombinacija različitih vrsta rasvjetnih " & _
            "tijela sa učešćem visokotlačnih natrijevih sijalica najmanje 70%"
        Me.chkJR21_07.ThreeState = True
        Me.chkJR21_07.UseVisualStyleBackColor = True
        '
        'chkJR21_08
        '
        Me.chkJR21_08.Checked = True
        Me.chkJR21_08.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR21_08.Location = New System.Drawing.Point(6, 66)
        Me.chkJR21_08.Name = "chkJR21_08"
        Me.chkJR21_08.Size = New System.Drawing.Size(334, 17)
        Me.chkJR21_08.TabIndex = 53
        Me.chkJR21_08.Tag = "0,8"
        Me.chkJR21_08.Text = "0,8 - Metalhalogene sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa" & _
            " učešćem metalhalogenih najmanje 70%"
        Me.chkJR21_08.ThreeState = True
        Me.chkJR21_08.UseVisualStyleBackColor = True
        '
        'chkJR21_09
        '
        Me.chkJR21_09.Checked = True
        Me.chkJR21_09.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR21_09.Location = New System.Drawing.Point(6, 43)
        Me.chkJR21_09.Name = "chkJR21_09"
        Me.chkJR21_09.Size = New System.Drawing.Size(334, 17)
        Me.chkJR21_09.TabIndex = 52
        Me.chkJR21_09.Tag = "0,9"
        Me.chkJR21_09.Text = "0,9 - CFL/štedne sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa uč" & _
            "ešćem CFL sijalica najmanje 70%"
        Me.chkJR21_09.ThreeState = True
        Me.chkJR21_09.UseVisualStyleBackColor = True
        '
        'chkJR21_10
        '
        Me.chkJR21_10.Checked = True
        Me.chkJR21_10.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkJR21_10.Location = New System.Drawing.Point(6, 20)
        Me.chkJR21_10.Name = "chkJR21_10"
        Me.chkJR21_10.Size = New System.Drawing.Size(334, 17)
        Me.chkJR21_10.TabIndex = 51
        Me.chkJR21_10.Tag = "1,0"
        Me.chkJR21_10.Text = "1,0 - Visokotlačne živine sijalice ili kombinacija više vrsta rasvjetnih tijela sa" & _
            " učešćem visokotlačnih živinih sijalica najmanje 70%"
        Me.chkJR21_10.ThreeState = True
        Me.chkJR21_10.UseVisualStyleBackColor = True
        '
        'EvaluacijaEnergetskaJRWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 645)
        Me.Controls.Add(Me.GBTipIzvora)
        Me.Controls.Add(Me.GBNamjena)
        Me.Controls.Add(Me.chkBold)
        Me.Controls.Add(Me.lblRadni)
        Me.Controls.Add(Me.txtRedni)
        Me.Controls.Add(Me.txtBodovi)
        Me.Controls.Add(Me.chkBodovi)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LVOcekivaniVijek)
        Me.Controls.Add(Me.LVLokacije)
        Me.Controls.Add(Me.LVPartneri)
        Me.Controls.Add(Me.LVTip)
        Me.Controls.Add(Me.LVProjekti)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvaluacijaEnergetskaJRWizard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Energetka Efikasnost Wizard - Javna Rasvjeta"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBNamjena.ResumeLayout(False)
        Me.GBTipIzvora.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LVLokacije As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVPartneri As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVTip As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVOcekivaniVijek As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkBold As System.Windows.Forms.CheckBox
    Friend WithEvents lblRadni As System.Windows.Forms.Label
    Friend WithEvents txtRedni As System.Windows.Forms.TextBox
    Friend WithEvents txtBodovi As System.Windows.Forms.TextBox
    Friend WithEvents chkBodovi As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTipVlasnistva As System.Windows.Forms.RadioButton
    Friend WithEvents rbPartner As System.Windows.Forms.RadioButton
    Friend WithEvents rbKanton As System.Windows.Forms.RadioButton
    Friend WithEvents rbTip As System.Windows.Forms.RadioButton
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents GBNamjena As System.Windows.Forms.GroupBox
    Friend WithEvents chkJR12_06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJR12_07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJR12_08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJR12_09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJR12_10 As System.Windows.Forms.CheckBox
    Friend WithEvents GBTipIzvora As System.Windows.Forms.GroupBox
    Friend WithEvents chkJR21_06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJR21_07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJR21_08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJR21_09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkJR21_10 As System.Windows.Forms.CheckBox
End Class
