<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvaluacijaEnegetskaWizard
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
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVTip = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVPartneri = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbTipVlasnistva = New System.Windows.Forms.RadioButton()
        Me.rbPartner = New System.Windows.Forms.RadioButton()
        Me.rbKanton = New System.Windows.Forms.RadioButton()
        Me.rbTip = New System.Windows.Forms.RadioButton()
        Me.chkPovrsina = New System.Windows.Forms.CheckBox()
        Me.txtPovrsina = New System.Windows.Forms.TextBox()
        Me.LVNamjenaObjekta = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVPrimjenjenost = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GBSvojstva = New System.Windows.Forms.GroupBox()
        Me.chkEF22_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_06 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_08 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF22_10 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkEF23_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_06 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_08 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF23_10 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkEF24_05 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_06 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_07 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_08 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_09 = New System.Windows.Forms.CheckBox()
        Me.chkEF24_10 = New System.Windows.Forms.CheckBox()
        Me.txtBodovi = New System.Windows.Forms.TextBox()
        Me.chkBodovi = New System.Windows.Forms.CheckBox()
        Me.txtRedni = New System.Windows.Forms.TextBox()
        Me.lblRadni = New System.Windows.Forms.Label()
        Me.LVLokacije = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chkBold = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GBSvojstva.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.LVProjekti.TabIndex = 21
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
        Me.LVTip.TabIndex = 23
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
        Me.LVPartneri.TabIndex = 24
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
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(625, 661)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 25
        Me.cmdPrint.Text = "Printaj"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 661)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 26
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbTipVlasnistva)
        Me.GroupBox1.Controls.Add(Me.rbPartner)
        Me.GroupBox1.Controls.Add(Me.rbKanton)
        Me.GroupBox1.Controls.Add(Me.rbTip)
        Me.GroupBox1.Location = New System.Drawing.Point(247, 502)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 116)
        Me.GroupBox1.TabIndex = 27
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
        'chkPovrsina
        '
        Me.chkPovrsina.AutoSize = True
        Me.chkPovrsina.Location = New System.Drawing.Point(110, 665)
        Me.chkPovrsina.Name = "chkPovrsina"
        Me.chkPovrsina.Size = New System.Drawing.Size(150, 17)
        Me.chkPovrsina.TabIndex = 28
        Me.chkPovrsina.Text = "Filtriraj povšinu preko m2:"
        Me.chkPovrsina.UseVisualStyleBackColor = True
        '
        'txtPovrsina
        '
        Me.txtPovrsina.Location = New System.Drawing.Point(269, 663)
        Me.txtPovrsina.Name = "txtPovrsina"
        Me.txtPovrsina.Size = New System.Drawing.Size(70, 21)
        Me.txtPovrsina.TabIndex = 29
        Me.txtPovrsina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LVNamjenaObjekta
        '
        Me.LVNamjenaObjekta.CheckBoxes = True
        Me.LVNamjenaObjekta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LVNamjenaObjekta.FullRowSelect = True
        Me.LVNamjenaObjekta.GridLines = True
        Me.LVNamjenaObjekta.HideSelection = False
        Me.LVNamjenaObjekta.Location = New System.Drawing.Point(247, 181)
        Me.LVNamjenaObjekta.MultiSelect = False
        Me.LVNamjenaObjekta.Name = "LVNamjenaObjekta"
        Me.LVNamjenaObjekta.Size = New System.Drawing.Size(229, 156)
        Me.LVNamjenaObjekta.TabIndex = 30
        Me.LVNamjenaObjekta.UseCompatibleStateImageBehavior = False
        Me.LVNamjenaObjekta.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.Width = 20
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Namjena Objekta"
        Me.ColumnHeader8.Width = 180
        '
        'LVPrimjenjenost
        '
        Me.LVPrimjenjenost.CheckBoxes = True
        Me.LVPrimjenjenost.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LVPrimjenjenost.FullRowSelect = True
        Me.LVPrimjenjenost.GridLines = True
        Me.LVPrimjenjenost.HideSelection = False
        Me.LVPrimjenjenost.Location = New System.Drawing.Point(12, 343)
        Me.LVPrimjenjenost.MultiSelect = False
        Me.LVPrimjenjenost.Name = "LVPrimjenjenost"
        Me.LVPrimjenjenost.Size = New System.Drawing.Size(229, 156)
        Me.LVPrimjenjenost.TabIndex = 31
        Me.LVPrimjenjenost.UseCompatibleStateImageBehavior = False
        Me.LVPrimjenjenost.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = ""
        Me.ColumnHeader9.Width = 20
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Primjenjenost top. izolacije"
        Me.ColumnHeader10.Width = 180
        '
        'GBSvojstva
        '
        Me.GBSvojstva.Controls.Add(Me.chkEF22_05)
        Me.GBSvojstva.Controls.Add(Me.chkEF22_06)
        Me.GBSvojstva.Controls.Add(Me.chkEF22_07)
        Me.GBSvojstva.Controls.Add(Me.chkEF22_08)
        Me.GBSvojstva.Controls.Add(Me.chkEF22_09)
        Me.GBSvojstva.Controls.Add(Me.chkEF22_10)
        Me.GBSvojstva.Location = New System.Drawing.Point(247, 343)
        Me.GBSvojstva.Name = "GBSvojstva"
        Me.GBSvojstva.Size = New System.Drawing.Size(463, 156)
        Me.GBSvojstva.TabIndex = 32
        Me.GBSvojstva.TabStop = False
        Me.GBSvojstva.Text = "Svojstva ugrađene stolarije"
        '
        'chkEF22_05
        '
        Me.chkEF22_05.Checked = True
        Me.chkEF22_05.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF22_05.Location = New System.Drawing.Point(6, 135)
        Me.chkEF22_05.Name = "chkEF22_05"
        Me.chkEF22_05.Size = New System.Drawing.Size(451, 17)
        Me.chkEF22_05.TabIndex = 56
        Me.chkEF22_05.Tag = "0,5"
        Me.chkEF22_05.Text = "0,5 - Stolarija novijeg satuma sa trostrukim low-e ostakljenjem, gasivitom ispunom" & _
            ", visoko kvalitetni drveni, PVC ili Al profili"
        Me.chkEF22_05.ThreeState = True
        Me.chkEF22_05.UseVisualStyleBackColor = True
        '
        'chkEF22_06
        '
        Me.chkEF22_06.Checked = True
        Me.chkEF22_06.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF22_06.Location = New System.Drawing.Point(6, 112)
        Me.chkEF22_06.Name = "chkEF22_06"
        Me.chkEF22_06.Size = New System.Drawing.Size(451, 17)
        Me.chkEF22_06.TabIndex = 55
        Me.chkEF22_06.Tag = "0,6"
        Me.chkEF22_06.Text = "0,6 - Stolarija novijeg datuma sa dvostrukim low-e ostakljenjem, drveni, PDV ili A" & _
            "l profili"
        Me.chkEF22_06.ThreeState = True
        Me.chkEF22_06.UseVisualStyleBackColor = True
        '
        'chkEF22_07
        '
        Me.chkEF22_07.Checked = True
        Me.chkEF22_07.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF22_07.Location = New System.Drawing.Point(6, 89)
        Me.chkEF22_07.Name = "chkEF22_07"
        Me.chkEF22_07.Size = New System.Drawing.Size(451, 17)
        Me.chkEF22_07.TabIndex = 54
        Me.chkEF22_07.Tag = "0,7"
        Me.chkEF22_07.Text = "0,7 - Stolarija izvedena uz obično dvostruko ostakljenje sa brtvljenjem, drveni, P" & _
            "VC il Al profili"
        Me.chkEF22_07.ThreeState = True
        Me.chkEF22_07.UseVisualStyleBackColor = True
        '
        'chkEF22_08
        '
        Me.chkEF22_08.Checked = True
        Me.chkEF22_08.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF22_08.Location = New System.Drawing.Point(6, 66)
        Me.chkEF22_08.Name = "chkEF22_08"
        Me.chkEF22_08.Size = New System.Drawing.Size(451, 17)
        Me.chkEF22_08.TabIndex = 53
        Me.chkEF22_08.Tag = "0,8"
        Me.chkEF22_08.Text = "0,8 - Zastarjela stolarija, dvostruko ostakljenje putem duplog krila, bez brtvlje" & _
            "nja, dotrajali profili sa značajnim ventilacionim gubicima"
        Me.chkEF22_08.ThreeState = True
        Me.chkEF22_08.UseVisualStyleBackColor = True
        '
        'chkEF22_09
        '
        Me.chkEF22_09.Checked = True
        Me.chkEF22_09.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF22_09.Location = New System.Drawing.Point(6, 43)
        Me.chkEF22_09.Name = "chkEF22_09"
        Me.chkEF22_09.Size = New System.Drawing.Size(451, 17)
        Me.chkEF22_09.TabIndex = 52
        Me.chkEF22_09.Tag = "0,9"
        Me.chkEF22_09.Text = "0,9 - Zastarjela stolarija, dvostruko ostakljenje bez brtvljenja, dotrajali profil" & _
            "i sa značanim ventilacionim gubicima"
        Me.chkEF22_09.ThreeState = True
        Me.chkEF22_09.UseVisualStyleBackColor = True
        '
        'chkEF22_10
        '
        Me.chkEF22_10.Checked = True
        Me.chkEF22_10.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF22_10.Location = New System.Drawing.Point(6, 20)
        Me.chkEF22_10.Name = "chkEF22_10"
        Me.chkEF22_10.Size = New System.Drawing.Size(451, 17)
        Me.chkEF22_10.TabIndex = 51
        Me.chkEF22_10.Tag = "1,0"
        Me.chkEF22_10.Text = "1,0 - Izrazito zastarjeli postojeći otvori, sa jednostrukim ostakljenjem, dostarjel" & _
            "im profilima bez ikakavog brtvljenja, izrazito viskovi ventilacioni gubici"
        Me.chkEF22_10.ThreeState = True
        Me.chkEF22_10.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkEF23_05)
        Me.GroupBox2.Controls.Add(Me.chkEF23_06)
        Me.GroupBox2.Controls.Add(Me.chkEF23_07)
        Me.GroupBox2.Controls.Add(Me.chkEF23_08)
        Me.GroupBox2.Controls.Add(Me.chkEF23_09)
        Me.GroupBox2.Controls.Add(Me.chkEF23_10)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 501)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(228, 156)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Izvor energije"
        '
        'chkEF23_05
        '
        Me.chkEF23_05.Checked = True
        Me.chkEF23_05.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF23_05.Location = New System.Drawing.Point(6, 135)
        Me.chkEF23_05.Name = "chkEF23_05"
        Me.chkEF23_05.Size = New System.Drawing.Size(186, 17)
        Me.chkEF23_05.TabIndex = 56
        Me.chkEF23_05.Tag = "0,5"
        Me.chkEF23_05.Text = "0,5 - Prirodni gas i biomasa"
        Me.chkEF23_05.ThreeState = True
        Me.chkEF23_05.UseVisualStyleBackColor = True
        '
        'chkEF23_06
        '
        Me.chkEF23_06.Checked = True
        Me.chkEF23_06.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF23_06.Location = New System.Drawing.Point(6, 112)
        Me.chkEF23_06.Name = "chkEF23_06"
        Me.chkEF23_06.Size = New System.Drawing.Size(186, 17)
        Me.chkEF23_06.TabIndex = 55
        Me.chkEF23_06.Tag = "0,6"
        Me.chkEF23_06.Text = "0,6 - Drvo"
        Me.chkEF23_06.ThreeState = True
        Me.chkEF23_06.UseVisualStyleBackColor = True
        '
        'chkEF23_07
        '
        Me.chkEF23_07.Checked = True
        Me.chkEF23_07.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF23_07.Location = New System.Drawing.Point(6, 89)
        Me.chkEF23_07.Name = "chkEF23_07"
        Me.chkEF23_07.Size = New System.Drawing.Size(186, 17)
        Me.chkEF23_07.TabIndex = 54
        Me.chkEF23_07.Tag = "0,7"
        Me.chkEF23_07.Text = "0,7 - Ugalj"
        Me.chkEF23_07.ThreeState = True
        Me.chkEF23_07.UseVisualStyleBackColor = True
        '
        'chkEF23_08
        '
        Me.chkEF23_08.Checked = True
        Me.chkEF23_08.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF23_08.Location = New System.Drawing.Point(6, 66)
        Me.chkEF23_08.Name = "chkEF23_08"
        Me.chkEF23_08.Size = New System.Drawing.Size(186, 17)
        Me.chkEF23_08.TabIndex = 53
        Me.chkEF23_08.Tag = "0,8"
        Me.chkEF23_08.Text = "0,8 - Električna energija"
        Me.chkEF23_08.ThreeState = True
        Me.chkEF23_08.UseVisualStyleBackColor = True
        '
        'chkEF23_09
        '
        Me.chkEF23_09.Checked = True
        Me.chkEF23_09.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF23_09.Location = New System.Drawing.Point(6, 43)
        Me.chkEF23_09.Name = "chkEF23_09"
        Me.chkEF23_09.Size = New System.Drawing.Size(186, 17)
        Me.chkEF23_09.TabIndex = 52
        Me.chkEF23_09.Tag = "0,9"
        Me.chkEF23_09.Text = "0,9 - Ekstra lako lož ulje"
        Me.chkEF23_09.ThreeState = True
        Me.chkEF23_09.UseVisualStyleBackColor = True
        '
        'chkEF23_10
        '
        Me.chkEF23_10.Checked = True
        Me.chkEF23_10.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF23_10.Location = New System.Drawing.Point(6, 20)
        Me.chkEF23_10.Name = "chkEF23_10"
        Me.chkEF23_10.Size = New System.Drawing.Size(186, 17)
        Me.chkEF23_10.TabIndex = 51
        Me.chkEF23_10.Tag = "1,0"
        Me.chkEF23_10.Text = "1,0 - Teško lož ulje/mazut"
        Me.chkEF23_10.ThreeState = True
        Me.chkEF23_10.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkEF24_05)
        Me.GroupBox3.Controls.Add(Me.chkEF24_06)
        Me.GroupBox3.Controls.Add(Me.chkEF24_07)
        Me.GroupBox3.Controls.Add(Me.chkEF24_08)
        Me.GroupBox3.Controls.Add(Me.chkEF24_09)
        Me.GroupBox3.Controls.Add(Me.chkEF24_10)
        Me.GroupBox3.Location = New System.Drawing.Point(483, 502)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(228, 156)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Način grijanja"
        '
        'chkEF24_05
        '
        Me.chkEF24_05.Checked = True
        Me.chkEF24_05.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF24_05.Location = New System.Drawing.Point(6, 135)
        Me.chkEF24_05.Name = "chkEF24_05"
        Me.chkEF24_05.Size = New System.Drawing.Size(215, 17)
        Me.chkEF24_05.TabIndex = 56
        Me.chkEF24_05.Tag = "0,5"
        Me.chkEF24_05.Text = "0,5 - Drugo"
        Me.chkEF24_05.ThreeState = True
        Me.chkEF24_05.UseVisualStyleBackColor = True
        '
        'chkEF24_06
        '
        Me.chkEF24_06.Checked = True
        Me.chkEF24_06.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF24_06.Location = New System.Drawing.Point(6, 112)
        Me.chkEF24_06.Name = "chkEF24_06"
        Me.chkEF24_06.Size = New System.Drawing.Size(215, 17)
        Me.chkEF24_06.TabIndex = 55
        Me.chkEF24_06.Tag = "0,6"
        Me.chkEF24_06.Text = "0,6 - Pojedinačni peći"
        Me.chkEF24_06.ThreeState = True
        Me.chkEF24_06.UseVisualStyleBackColor = True
        '
        'chkEF24_07
        '
        Me.chkEF24_07.Checked = True
        Me.chkEF24_07.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF24_07.Location = New System.Drawing.Point(6, 89)
        Me.chkEF24_07.Name = "chkEF24_07"
        Me.chkEF24_07.Size = New System.Drawing.Size(216, 17)
        Me.chkEF24_07.TabIndex = 54
        Me.chkEF24_07.Tag = "0,7"
        Me.chkEF24_07.Text = "0,7 - Centralno etažno grijanje"
        Me.chkEF24_07.ThreeState = True
        Me.chkEF24_07.UseVisualStyleBackColor = True
        '
        'chkEF24_08
        '
        Me.chkEF24_08.Checked = True
        Me.chkEF24_08.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF24_08.Location = New System.Drawing.Point(6, 66)
        Me.chkEF24_08.Name = "chkEF24_08"
        Me.chkEF24_08.Size = New System.Drawing.Size(215, 17)
        Me.chkEF24_08.TabIndex = 53
        Me.chkEF24_08.Tag = "0,8"
        Me.chkEF24_08.Text = "0,8 - Daljinsko grijanje/toplana"
        Me.chkEF24_08.ThreeState = True
        Me.chkEF24_08.UseVisualStyleBackColor = True
        '
        'chkEF24_09
        '
        Me.chkEF24_09.Checked = True
        Me.chkEF24_09.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF24_09.Location = New System.Drawing.Point(6, 43)
        Me.chkEF24_09.Name = "chkEF24_09"
        Me.chkEF24_09.Size = New System.Drawing.Size(216, 17)
        Me.chkEF24_09.TabIndex = 52
        Me.chkEF24_09.Tag = "0,9"
        Me.chkEF24_09.Text = "0,9 - Centralno grijanje/vlastita ..."
        Me.chkEF24_09.ThreeState = True
        Me.chkEF24_09.UseVisualStyleBackColor = True
        '
        'chkEF24_10
        '
        Me.chkEF24_10.Checked = True
        Me.chkEF24_10.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkEF24_10.Location = New System.Drawing.Point(6, 20)
        Me.chkEF24_10.Name = "chkEF24_10"
        Me.chkEF24_10.Size = New System.Drawing.Size(216, 17)
        Me.chkEF24_10.TabIndex = 51
        Me.chkEF24_10.Tag = "1,0"
        Me.chkEF24_10.Text = "1,0 - Centralno grijanje/vlastita..."
        Me.chkEF24_10.ThreeState = True
        Me.chkEF24_10.UseVisualStyleBackColor = True
        '
        'txtBodovi
        '
        Me.txtBodovi.Location = New System.Drawing.Point(538, 663)
        Me.txtBodovi.Name = "txtBodovi"
        Me.txtBodovi.Size = New System.Drawing.Size(70, 21)
        Me.txtBodovi.TabIndex = 36
        Me.txtBodovi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkBodovi
        '
        Me.chkBodovi.AutoSize = True
        Me.chkBodovi.Location = New System.Drawing.Point(403, 667)
        Me.chkBodovi.Name = "chkBodovi"
        Me.chkBodovi.Size = New System.Drawing.Size(129, 17)
        Me.chkBodovi.TabIndex = 35
        Me.chkBodovi.Text = "Filtriraj bodove (X-Y):"
        Me.chkBodovi.UseVisualStyleBackColor = True
        '
        'txtRedni
        '
        Me.txtRedni.Location = New System.Drawing.Point(307, 624)
        Me.txtRedni.Name = "txtRedni"
        Me.txtRedni.Size = New System.Drawing.Size(117, 21)
        Me.txtRedni.TabIndex = 37
        Me.txtRedni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRadni
        '
        Me.lblRadni.AutoSize = True
        Me.lblRadni.Location = New System.Drawing.Point(250, 627)
        Me.lblRadni.Name = "lblRadni"
        Me.lblRadni.Size = New System.Drawing.Size(51, 13)
        Me.lblRadni.TabIndex = 38
        Me.lblRadni.Text = "Redni Br:"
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
        Me.LVLokacije.TabIndex = 39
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
        'chkBold
        '
        Me.chkBold.AutoSize = True
        Me.chkBold.Location = New System.Drawing.Point(430, 626)
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(46, 17)
        Me.chkBold.TabIndex = 40
        Me.chkBold.Text = "Bold"
        Me.chkBold.UseVisualStyleBackColor = True
        '
        'EvaluacijaEnegetskaWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 699)
        Me.Controls.Add(Me.chkBold)
        Me.Controls.Add(Me.LVLokacije)
        Me.Controls.Add(Me.lblRadni)
        Me.Controls.Add(Me.txtRedni)
        Me.Controls.Add(Me.txtBodovi)
        Me.Controls.Add(Me.chkBodovi)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GBSvojstva)
        Me.Controls.Add(Me.LVPrimjenjenost)
        Me.Controls.Add(Me.LVNamjenaObjekta)
        Me.Controls.Add(Me.txtPovrsina)
        Me.Controls.Add(Me.chkPovrsina)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LVPartneri)
        Me.Controls.Add(Me.LVTip)
        Me.Controls.Add(Me.LVProjekti)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvaluacijaEnegetskaWizard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Energetka Efikasnost Wizard - Nestambeni Objekti"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBSvojstva.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVTip As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVPartneri As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbKanton As System.Windows.Forms.RadioButton
    Friend WithEvents rbTip As System.Windows.Forms.RadioButton
    Friend WithEvents rbPartner As System.Windows.Forms.RadioButton
    Friend WithEvents rbTipVlasnistva As System.Windows.Forms.RadioButton
    Friend WithEvents chkPovrsina As System.Windows.Forms.CheckBox
    Friend WithEvents txtPovrsina As System.Windows.Forms.TextBox
    Friend WithEvents LVNamjenaObjekta As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVPrimjenjenost As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GBSvojstva As System.Windows.Forms.GroupBox
    Friend WithEvents chkEF22_05 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF22_06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF22_07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF22_08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF22_09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF22_10 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEF23_05 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF23_06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF23_07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF23_08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF23_09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF23_10 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEF24_05 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF24_06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF24_07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF24_08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF24_09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEF24_10 As System.Windows.Forms.CheckBox
    Friend WithEvents txtBodovi As System.Windows.Forms.TextBox
    Friend WithEvents chkBodovi As System.Windows.Forms.CheckBox
    Friend WithEvents txtRedni As System.Windows.Forms.TextBox
    Friend WithEvents lblRadni As System.Windows.Forms.Label
    Friend WithEvents LVLokacije As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkBold As System.Windows.Forms.CheckBox
End Class
