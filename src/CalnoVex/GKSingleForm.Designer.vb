<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GKSingleForm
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
        Me.components = New System.ComponentModel.Container()
        Me.gbNalog = New System.Windows.Forms.GroupBox()
        Me.lblNalog = New System.Windows.Forms.LinkLabel()
        Me.lblVN = New System.Windows.Forms.LinkLabel()
        Me.lbnVN = New CalnoVex.ELTextVS8()
        Me.txtVN = New CalnoVex.ELTextVS8()
        Me.txtDatNalog = New CalnoVex.ELTextVS8()
        Me.txtNalog = New CalnoVex.ELTextVS8()
        Me.gbKonto = New System.Windows.Forms.GroupBox()
        Me.cmdCopyDatum = New System.Windows.Forms.Button()
        Me.lblPDVDa = New System.Windows.Forms.LinkLabel()
        Me.chkPovrat = New System.Windows.Forms.CheckBox()
        Me.lblObrJed = New System.Windows.Forms.LinkLabel()
        Me.lbnObrJed = New CalnoVex.ELTextVS8()
        Me.txtObrJed = New CalnoVex.ELTextVS8()
        Me.lblPDVNe = New System.Windows.Forms.Label()
        Me.txtPDVNe = New CalnoVex.ELTextVS8()
        Me.txtPDVDa = New CalnoVex.ELTextVS8()
        Me.lblProtu = New System.Windows.Forms.LinkLabel()
        Me.lblOpisLoc = New System.Windows.Forms.LinkLabel()
        Me.lblPotrazuje = New System.Windows.Forms.LinkLabel()
        Me.lblDuguje = New System.Windows.Forms.LinkLabel()
        Me.lblPartner = New System.Windows.Forms.LinkLabel()
        Me.lblProject = New System.Windows.Forms.LinkLabel()
        Me.lblKonto = New System.Windows.Forms.LinkLabel()
        Me.lbnProtu = New CalnoVex.ELTextVS8()
        Me.lbnPartner = New CalnoVex.ELTextVS8()
        Me.lbnProject = New CalnoVex.ELTextVS8()
        Me.lbnKonto = New CalnoVex.ELTextVS8()
        Me.txtProtu = New CalnoVex.ELTextVS8()
        Me.txtOpisLoc = New CalnoVex.ELTextVS8()
        Me.txtPotrazuje = New CalnoVex.ELTextVS8()
        Me.txtDuguje = New CalnoVex.ELTextVS8()
        Me.lblDok = New System.Windows.Forms.Label()
        Me.txtDatDok = New CalnoVex.ELTextVS8()
        Me.txtDok = New CalnoVex.ELTextVS8()
        Me.txtPartner = New CalnoVex.ELTextVS8()
        Me.txtProject = New CalnoVex.ELTextVS8()
        Me.txtKonto = New CalnoVex.ELTextVS8()
        Me.gbFMS = New System.Windows.Forms.GroupBox()
        Me.cboSOE = New CalnoVex.ELComboVS8()
        Me.lblAktivnost = New System.Windows.Forms.LinkLabel()
        Me.lblTrosak = New System.Windows.Forms.LinkLabel()
        Me.lblTransakcija = New System.Windows.Forms.LinkLabel()
        Me.lblIzvor = New System.Windows.Forms.LinkLabel()
        Me.lbnAktivnost = New CalnoVex.ELTextVS8()
        Me.lbnTrosak = New CalnoVex.ELTextVS8()
        Me.lbnTransakcija = New CalnoVex.ELTextVS8()
        Me.lbnIzvor = New CalnoVex.ELTextVS8()
        Me.txtAktivnost = New CalnoVex.ELTextVS8()
        Me.txtTrosak = New CalnoVex.ELTextVS8()
        Me.txtTransakcija = New CalnoVex.ELTextVS8()
        Me.txtIzvor = New CalnoVex.ELTextVS8()
        Me.lblUgovor = New System.Windows.Forms.LinkLabel()
        Me.lblOpisEng = New System.Windows.Forms.LinkLabel()
        Me.txtUgovor = New CalnoVex.ELTextVS8()
        Me.txtOpisEng = New CalnoVex.ELTextVS8()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbDobavljac = New System.Windows.Forms.GroupBox()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.lbnUgovor = New System.Windows.Forms.LinkLabel()
        Me.lblUpozorenje = New System.Windows.Forms.Label()
        Me.gbNalog.SuspendLayout()
        Me.gbKonto.SuspendLayout()
        Me.gbFMS.SuspendLayout()
        Me.gbDobavljac.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbNalog
        '
        Me.gbNalog.Controls.Add(Me.lblNalog)
        Me.gbNalog.Controls.Add(Me.lblVN)
        Me.gbNalog.Controls.Add(Me.lbnVN)
        Me.gbNalog.Controls.Add(Me.txtVN)
        Me.gbNalog.Controls.Add(Me.txtDatNalog)
        Me.gbNalog.Controls.Add(Me.txtNalog)
        Me.gbNalog.Location = New System.Drawing.Point(12, 3)
        Me.gbNalog.Name = "gbNalog"
        Me.gbNalog.Size = New System.Drawing.Size(498, 81)
        Me.gbNalog.TabIndex = 0
        Me.gbNalog.TabStop = False
        '
        'lblNalog
        '
        Me.lblNalog.AutoSize = True
        Me.lblNalog.Location = New System.Drawing.Point(15, 50)
        Me.lblNalog.Name = "lblNalog"
        Me.lblNalog.Size = New System.Drawing.Size(44, 13)
        Me.lblNalog.TabIndex = 3
        Me.lblNalog.TabStop = True
        Me.lblNalog.Text = "lblNalog"
        '
        'lblVN
        '
        Me.lblVN.AutoSize = True
        Me.lblVN.Location = New System.Drawing.Point(15, 23)
        Me.lblVN.Name = "lblVN"
        Me.lblVN.Size = New System.Drawing.Size(30, 13)
        Me.lblVN.TabIndex = 0
        Me.lblVN.TabStop = True
        Me.lblVN.Text = "lblVN"
        '
        'lbnVN
        '
        Me.lbnVN.BackColor = System.Drawing.SystemColors.Control
        Me.lbnVN.DefaultNumber = 0.0R
        Me.lbnVN.Enabled = False
        Me.lbnVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnVN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnVN.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnVN.Location = New System.Drawing.Point(262, 20)
        Me.lbnVN.MandatoryErrorText = Nothing
        Me.lbnVN.MaxLength = 64
        Me.lbnVN.Name = "lbnVN"
        Me.lbnVN.Size = New System.Drawing.Size(230, 21)
        Me.lbnVN.TabIndex = 2
        Me.lbnVN.Text = "lbnVN"
        '
        'txtVN
        '
        Me.txtVN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVN.DefaultNumber = 0.0R
        Me.txtVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVN.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtVN.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVN.Location = New System.Drawing.Point(124, 20)
        Me.txtVN.MandatoryErrorText = Nothing
        Me.txtVN.MaxLength = 4
        Me.txtVN.Name = "txtVN"
        Me.txtVN.Size = New System.Drawing.Size(132, 21)
        Me.txtVN.TabIndex = 1
        '
        'txtDatNalog
        '
        Me.txtDatNalog.DefaultNumber = 0.0R
        Me.txtDatNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatNalog.Location = New System.Drawing.Point(262, 47)
        Me.txtDatNalog.MandatoryErrorText = Nothing
        Me.txtDatNalog.MaxLength = 0
        Me.txtDatNalog.Name = "txtDatNalog"
        Me.txtDatNalog.Size = New System.Drawing.Size(230, 21)
        Me.txtDatNalog.TabIndex = 5
        '
        'txtNalog
        '
        Me.txtNalog.DefaultNumber = 0.0R
        Me.txtNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNalog.Location = New System.Drawing.Point(124, 47)
        Me.txtNalog.MandatoryErrorText = Nothing
        Me.txtNalog.MaxLength = 32
        Me.txtNalog.Name = "txtNalog"
        Me.txtNalog.Size = New System.Drawing.Size(132, 21)
        Me.txtNalog.TabIndex = 4
        '
        'gbKonto
        '
        Me.gbKonto.Controls.Add(Me.cmdCopyDatum)
        Me.gbKonto.Controls.Add(Me.lblPDVDa)
        Me.gbKonto.Controls.Add(Me.chkPovrat)
        Me.gbKonto.Controls.Add(Me.lblObrJed)
        Me.gbKonto.Controls.Add(Me.lbnObrJed)
        Me.gbKonto.Controls.Add(Me.txtObrJed)
        Me.gbKonto.Controls.Add(Me.lblPDVNe)
        Me.gbKonto.Controls.Add(Me.txtPDVNe)
        Me.gbKonto.Controls.Add(Me.txtPDVDa)
        Me.gbKonto.Controls.Add(Me.lblProtu)
        Me.gbKonto.Controls.Add(Me.lblOpisLoc)
        Me.gbKonto.Controls.Add(Me.lblPotrazuje)
        Me.gbKonto.Controls.Add(Me.lblDuguje)
        Me.gbKonto.Controls.Add(Me.lblPartner)
        Me.gbKonto.Controls.Add(Me.lblProject)
        Me.gbKonto.Controls.Add(Me.lblKonto)
        Me.gbKonto.Controls.Add(Me.lbnProtu)
        Me.gbKonto.Controls.Add(Me.lbnPartner)
        Me.gbKonto.Controls.Add(Me.lbnProject)
        Me.gbKonto.Controls.Add(Me.lbnKonto)
        Me.gbKonto.Controls.Add(Me.txtProtu)
        Me.gbKonto.Controls.Add(Me.txtOpisLoc)
        Me.gbKonto.Controls.Add(Me.txtPotrazuje)
        Me.gbKonto.Controls.Add(Me.txtDuguje)
        Me.gbKonto.Controls.Add(Me.lblDok)
        Me.gbKonto.Controls.Add(Me.txtDatDok)
        Me.gbKonto.Controls.Add(Me.txtDok)
        Me.gbKonto.Controls.Add(Me.txtPartner)
        Me.gbKonto.Controls.Add(Me.txtProject)
        Me.gbKonto.Controls.Add(Me.txtKonto)
        Me.gbKonto.Location = New System.Drawing.Point(12, 90)
        Me.gbKonto.Name = "gbKonto"
        Me.gbKonto.Size = New System.Drawing.Size(498, 278)
        Me.gbKonto.TabIndex = 1
        Me.gbKonto.TabStop = False
        '
        'cmdCopyDatum
        '
        Me.cmdCopyDatum.Location = New System.Drawing.Point(472, 126)
        Me.cmdCopyDatum.Name = "cmdCopyDatum"
        Me.cmdCopyDatum.Size = New System.Drawing.Size(20, 23)
        Me.cmdCopyDatum.TabIndex = 30
        Me.cmdCopyDatum.Text = ">"
        Me.cmdCopyDatum.UseVisualStyleBackColor = True
        '
        'lblPDVDa
        '
        Me.lblPDVDa.AutoSize = True
        Me.lblPDVDa.Location = New System.Drawing.Point(262, 158)
        Me.lblPDVDa.Name = "lblPDVDa"
        Me.lblPDVDa.Size = New System.Drawing.Size(49, 13)
        Me.lblPDVDa.TabIndex = 29
        Me.lblPDVDa.TabStop = True
        Me.lblPDVDa.Text = "lblPDVDa"
        '
        'chkPovrat
        '
        Me.chkPovrat.BackColor = System.Drawing.Color.Transparent
        Me.chkPovrat.Location = New System.Drawing.Point(434, 158)
        Me.chkPovrat.Name = "chkPovrat"
        Me.chkPovrat.Size = New System.Drawing.Size(64, 45)
        Me.chkPovrat.TabIndex = 28
        Me.chkPovrat.Text = "Return"
        Me.chkPovrat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPovrat.UseVisualStyleBackColor = False
        '
        'lblObrJed
        '
        Me.lblObrJed.AutoSize = True
        Me.lblObrJed.Location = New System.Drawing.Point(15, 77)
        Me.lblObrJed.Name = "lblObrJed"
        Me.lblObrJed.Size = New System.Drawing.Size(52, 13)
        Me.lblObrJed.TabIndex = 27
        Me.lblObrJed.TabStop = True
        Me.lblObrJed.Text = "lblObrJed"
        '
        'lbnObrJed
        '
        Me.lbnObrJed.BackColor = System.Drawing.SystemColors.Control
        Me.lbnObrJed.DefaultNumber = 0.0R
        Me.lbnObrJed.Enabled = False
        Me.lbnObrJed.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnObrJed.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnObrJed.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnObrJed.Location = New System.Drawing.Point(262, 74)
        Me.lbnObrJed.MandatoryErrorText = Nothing
        Me.lbnObrJed.MaxLength = 32
        Me.lbnObrJed.Name = "lbnObrJed"
        Me.lbnObrJed.Size = New System.Drawing.Size(230, 21)
        Me.lbnObrJed.TabIndex = 26
        Me.lbnObrJed.Text = "lbnObrJed"
        '
        'txtObrJed
        '
        Me.txtObrJed.DefaultNumber = 0.0R
        Me.txtObrJed.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtObrJed.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtObrJed.LeaveFocusColor = System.Drawing.Color.White
        Me.txtObrJed.Location = New System.Drawing.Point(124, 74)
        Me.txtObrJed.MandatoryErrorText = Nothing
        Me.txtObrJed.MaxLength = 0
        Me.txtObrJed.Name = "txtObrJed"
        Me.txtObrJed.Size = New System.Drawing.Size(132, 21)
        Me.txtObrJed.TabIndex = 7
        '
        'lblPDVNe
        '
        Me.lblPDVNe.AutoSize = True
        Me.lblPDVNe.Location = New System.Drawing.Point(262, 185)
        Me.lblPDVNe.Name = "lblPDVNe"
        Me.lblPDVNe.Size = New System.Drawing.Size(49, 13)
        Me.lblPDVNe.TabIndex = 18
        Me.lblPDVNe.Text = "lblPDVNe"
        '
        'txtPDVNe
        '
        Me.txtPDVNe.Decimals = 2
        Me.txtPDVNe.DefaultNumber = 0.0R
        Me.txtPDVNe.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPDVNe.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPDVNe.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPDVNe.Location = New System.Drawing.Point(317, 182)
        Me.txtPDVNe.MandatoryErrorText = Nothing
        Me.txtPDVNe.MaxLength = 32
        Me.txtPDVNe.Name = "txtPDVNe"
        Me.txtPDVNe.Size = New System.Drawing.Size(110, 21)
        Me.txtPDVNe.TabIndex = 19
        Me.txtPDVNe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPDVDa
        '
        Me.txtPDVDa.Decimals = 2
        Me.txtPDVDa.DefaultNumber = 0.0R
        Me.txtPDVDa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPDVDa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPDVDa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPDVDa.Location = New System.Drawing.Point(317, 155)
        Me.txtPDVDa.MandatoryErrorText = Nothing
        Me.txtPDVDa.MaxLength = 32
        Me.txtPDVDa.Name = "txtPDVDa"
        Me.txtPDVDa.Size = New System.Drawing.Size(110, 21)
        Me.txtPDVDa.TabIndex = 15
        Me.txtPDVDa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblProtu
        '
        Me.lblProtu.AutoSize = True
        Me.lblProtu.Location = New System.Drawing.Point(15, 239)
        Me.lblProtu.Name = "lblProtu"
        Me.lblProtu.Size = New System.Drawing.Size(43, 13)
        Me.lblProtu.TabIndex = 22
        Me.lblProtu.TabStop = True
        Me.lblProtu.Text = "lblProtu"
        '
        'lblOpisLoc
        '
        Me.lblOpisLoc.AutoSize = True
        Me.lblOpisLoc.Location = New System.Drawing.Point(15, 212)
        Me.lblOpisLoc.Name = "lblOpisLoc"
        Me.lblOpisLoc.Size = New System.Drawing.Size(54, 13)
        Me.lblOpisLoc.TabIndex = 20
        Me.lblOpisLoc.TabStop = True
        Me.lblOpisLoc.Text = "lblOpisLoc"
        '
        'lblPotrazuje
        '
        Me.lblPotrazuje.AutoSize = True
        Me.lblPotrazuje.Location = New System.Drawing.Point(15, 185)
        Me.lblPotrazuje.Name = "lblPotrazuje"
        Me.lblPotrazuje.Size = New System.Drawing.Size(63, 13)
        Me.lblPotrazuje.TabIndex = 16
        Me.lblPotrazuje.TabStop = True
        Me.lblPotrazuje.Text = "lblPotrazuje"
        '
        'lblDuguje
        '
        Me.lblDuguje.AutoSize = True
        Me.lblDuguje.Location = New System.Drawing.Point(15, 158)
        Me.lblDuguje.Name = "lblDuguje"
        Me.lblDuguje.Size = New System.Drawing.Size(51, 13)
        Me.lblDuguje.TabIndex = 12
        Me.lblDuguje.TabStop = True
        Me.lblDuguje.Text = "lblDuguje"
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(15, 104)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(53, 13)
        Me.lblPartner.TabIndex = 6
        Me.lblPartner.TabStop = True
        Me.lblPartner.Text = "lblPartner"
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(15, 50)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 3
        Me.lblProject.TabStop = True
        Me.lblProject.Text = "lblProject"
        '
        'lblKonto
        '
        Me.lblKonto.AutoSize = True
        Me.lblKonto.Location = New System.Drawing.Point(15, 23)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(45, 13)
        Me.lblKonto.TabIndex = 0
        Me.lblKonto.TabStop = True
        Me.lblKonto.Text = "lblKonto"
        '
        'lbnProtu
        '
        Me.lbnProtu.BackColor = System.Drawing.SystemColors.Control
        Me.lbnProtu.DefaultNumber = 0.0R
        Me.lbnProtu.Enabled = False
        Me.lbnProtu.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnProtu.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnProtu.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnProtu.Location = New System.Drawing.Point(262, 236)
        Me.lbnProtu.MandatoryErrorText = Nothing
        Me.lbnProtu.MaxLength = 32
        Me.lbnProtu.Name = "lbnProtu"
        Me.lbnProtu.Size = New System.Drawing.Size(230, 21)
        Me.lbnProtu.TabIndex = 24
        Me.lbnProtu.Text = "lbnProtu"
        '
        'lbnPartner
        '
        Me.lbnPartner.BackColor = System.Drawing.SystemColors.Control
        Me.lbnPartner.DefaultNumber = 0.0R
        Me.lbnPartner.Enabled = False
        Me.lbnPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnPartner.Location = New System.Drawing.Point(262, 101)
        Me.lbnPartner.MandatoryErrorText = Nothing
        Me.lbnPartner.MaxLength = 32
        Me.lbnPartner.Name = "lbnPartner"
        Me.lbnPartner.Size = New System.Drawing.Size(230, 21)
        Me.lbnPartner.TabIndex = 8
        Me.lbnPartner.Text = "lbnPartner"
        '
        'lbnProject
        '
        Me.lbnProject.BackColor = System.Drawing.SystemColors.Control
        Me.lbnProject.DefaultNumber = 0.0R
        Me.lbnProject.Enabled = False
        Me.lbnProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnProject.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnProject.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnProject.Location = New System.Drawing.Point(262, 47)
        Me.lbnProject.MandatoryErrorText = Nothing
        Me.lbnProject.MaxLength = 32
        Me.lbnProject.Name = "lbnProject"
        Me.lbnProject.Size = New System.Drawing.Size(230, 21)
        Me.lbnProject.TabIndex = 5
        Me.lbnProject.Text = "lbnProject"
        '
        'lbnKonto
        '
        Me.lbnKonto.BackColor = System.Drawing.SystemColors.Control
        Me.lbnKonto.DefaultNumber = 0.0R
        Me.lbnKonto.Enabled = False
        Me.lbnKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnKonto.Location = New System.Drawing.Point(262, 20)
        Me.lbnKonto.MandatoryErrorText = Nothing
        Me.lbnKonto.MaxLength = 32
        Me.lbnKonto.Name = "lbnKonto"
        Me.lbnKonto.Size = New System.Drawing.Size(230, 21)
        Me.lbnKonto.TabIndex = 2
        Me.lbnKonto.Text = "lbnKonto"
        '
        'txtProtu
        '
        Me.txtProtu.DefaultNumber = 0.0R
        Me.txtProtu.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProtu.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProtu.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProtu.Location = New System.Drawing.Point(124, 236)
        Me.txtProtu.MandatoryErrorText = Nothing
        Me.txtProtu.MaxLength = 16
        Me.txtProtu.Name = "txtProtu"
        Me.txtProtu.Size = New System.Drawing.Size(132, 21)
        Me.txtProtu.TabIndex = 23
        '
        'txtOpisLoc
        '
        Me.txtOpisLoc.DefaultNumber = 0.0R
        Me.txtOpisLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisLoc.Location = New System.Drawing.Point(124, 209)
        Me.txtOpisLoc.MandatoryErrorText = Nothing
        Me.txtOpisLoc.MaxLength = 64
        Me.txtOpisLoc.Name = "txtOpisLoc"
        Me.txtOpisLoc.Size = New System.Drawing.Size(368, 21)
        Me.txtOpisLoc.TabIndex = 21
        '
        'txtPotrazuje
        '
        Me.txtPotrazuje.Decimals = 2
        Me.txtPotrazuje.DefaultNumber = 0.0R
        Me.txtPotrazuje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPotrazuje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPotrazuje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPotrazuje.Location = New System.Drawing.Point(124, 182)
        Me.txtPotrazuje.MandatoryErrorText = Nothing
        Me.txtPotrazuje.MaxLength = 0
        Me.txtPotrazuje.Name = "txtPotrazuje"
        Me.txtPotrazuje.Size = New System.Drawing.Size(132, 21)
        Me.txtPotrazuje.TabIndex = 17
        Me.txtPotrazuje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDuguje
        '
        Me.txtDuguje.Decimals = 2
        Me.txtDuguje.DefaultNumber = 0.0R
        Me.txtDuguje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDuguje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtDuguje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDuguje.Location = New System.Drawing.Point(124, 155)
        Me.txtDuguje.MandatoryErrorText = Nothing
        Me.txtDuguje.MaxLength = 32
        Me.txtDuguje.Name = "txtDuguje"
        Me.txtDuguje.Size = New System.Drawing.Size(132, 21)
        Me.txtDuguje.TabIndex = 13
        Me.txtDuguje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDok
        '
        Me.lblDok.AutoSize = True
        Me.lblDok.Location = New System.Drawing.Point(15, 131)
        Me.lblDok.Name = "lblDok"
        Me.lblDok.Size = New System.Drawing.Size(35, 13)
        Me.lblDok.TabIndex = 9
        Me.lblDok.Text = "lblDok"
        '
        'txtDatDok
        '
        Me.txtDatDok.DefaultNumber = 0.0R
        Me.txtDatDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatDok.Location = New System.Drawing.Point(262, 128)
        Me.txtDatDok.MandatoryErrorText = Nothing
        Me.txtDatDok.MaxLength = 0
        Me.txtDatDok.Name = "txtDatDok"
        Me.txtDatDok.Size = New System.Drawing.Size(206, 21)
        Me.txtDatDok.TabIndex = 11
        '
        'txtDok
        '
        Me.txtDok.DefaultNumber = 0.0R
        Me.txtDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDok.Location = New System.Drawing.Point(124, 128)
        Me.txtDok.MandatoryErrorText = Nothing
        Me.txtDok.MaxLength = 32
        Me.txtDok.Name = "txtDok"
        Me.txtDok.Size = New System.Drawing.Size(132, 21)
        Me.txtDok.TabIndex = 10
        '
        'txtPartner
        '
        Me.txtPartner.DefaultNumber = 0.0R
        Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartner.Location = New System.Drawing.Point(124, 101)
        Me.txtPartner.MandatoryErrorText = Nothing
        Me.txtPartner.MaxLength = 0
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(132, 21)
        Me.txtPartner.TabIndex = 7
        '
        'txtProject
        '
        Me.txtProject.DefaultNumber = 0.0R
        Me.txtProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProject.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProject.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProject.Location = New System.Drawing.Point(124, 47)
        Me.txtProject.MandatoryErrorText = Nothing
        Me.txtProject.MaxLength = 0
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Size = New System.Drawing.Size(132, 21)
        Me.txtProject.TabIndex = 4
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0.0R
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(124, 20)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 16
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(132, 21)
        Me.txtKonto.TabIndex = 1
        '
        'gbFMS
        '
        Me.gbFMS.Controls.Add(Me.cboSOE)
        Me.gbFMS.Controls.Add(Me.lblAktivnost)
        Me.gbFMS.Controls.Add(Me.lblTrosak)
        Me.gbFMS.Controls.Add(Me.lblTransakcija)
        Me.gbFMS.Controls.Add(Me.lblIzvor)
        Me.gbFMS.Controls.Add(Me.lbnAktivnost)
        Me.gbFMS.Controls.Add(Me.lbnTrosak)
        Me.gbFMS.Controls.Add(Me.lbnTransakcija)
        Me.gbFMS.Controls.Add(Me.lbnIzvor)
        Me.gbFMS.Controls.Add(Me.txtAktivnost)
        Me.gbFMS.Controls.Add(Me.txtTrosak)
        Me.gbFMS.Controls.Add(Me.txtTransakcija)
        Me.gbFMS.Controls.Add(Me.txtIzvor)
        Me.gbFMS.Location = New System.Drawing.Point(12, 454)
        Me.gbFMS.Name = "gbFMS"
        Me.gbFMS.Size = New System.Drawing.Size(498, 129)
        Me.gbFMS.TabIndex = 3
        Me.gbFMS.TabStop = False
        '
        'cboSOE
        '
        Me.cboSOE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSOE.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboSOE.FormattingEnabled = True
        Me.cboSOE.LeaveFocusColor = System.Drawing.Color.White
        Me.cboSOE.Location = New System.Drawing.Point(433, 74)
        Me.cboSOE.Name = "cboSOE"
        Me.cboSOE.Size = New System.Drawing.Size(59, 21)
        Me.cboSOE.TabIndex = 9
        '
        'lblAktivnost
        '
        Me.lblAktivnost.AutoSize = True
        Me.lblAktivnost.Location = New System.Drawing.Point(15, 104)
        Me.lblAktivnost.Name = "lblAktivnost"
        Me.lblAktivnost.Size = New System.Drawing.Size(62, 13)
        Me.lblAktivnost.TabIndex = 10
        Me.lblAktivnost.TabStop = True
        Me.lblAktivnost.Text = "lblAktivnost"
        '
        'lblTrosak
        '
        Me.lblTrosak.AutoSize = True
        Me.lblTrosak.Location = New System.Drawing.Point(15, 77)
        Me.lblTrosak.Name = "lblTrosak"
        Me.lblTrosak.Size = New System.Drawing.Size(49, 13)
        Me.lblTrosak.TabIndex = 6
        Me.lblTrosak.TabStop = True
        Me.lblTrosak.Text = "lblTrosak"
        '
        'lblTransakcija
        '
        Me.lblTransakcija.AutoSize = True
        Me.lblTransakcija.Location = New System.Drawing.Point(15, 23)
        Me.lblTransakcija.Name = "lblTransakcija"
        Me.lblTransakcija.Size = New System.Drawing.Size(71, 13)
        Me.lblTransakcija.TabIndex = 0
        Me.lblTransakcija.TabStop = True
        Me.lblTransakcija.Text = "lblTransakcija"
        '
        'lblIzvor
        '
        Me.lblIzvor.AutoSize = True
        Me.lblIzvor.Location = New System.Drawing.Point(15, 50)
        Me.lblIzvor.Name = "lblIzvor"
        Me.lblIzvor.Size = New System.Drawing.Size(42, 13)
        Me.lblIzvor.TabIndex = 3
        Me.lblIzvor.TabStop = True
        Me.lblIzvor.Text = "lblIzvor"
        '
        'lbnAktivnost
        '
        Me.lbnAktivnost.BackColor = System.Drawing.SystemColors.Control
        Me.lbnAktivnost.DefaultNumber = 0.0R
        Me.lbnAktivnost.Enabled = False
        Me.lbnAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnAktivnost.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnAktivnost.Location = New System.Drawing.Point(262, 101)
        Me.lbnAktivnost.MandatoryErrorText = Nothing
        Me.lbnAktivnost.MaxLength = 32
        Me.lbnAktivnost.Name = "lbnAktivnost"
        Me.lbnAktivnost.Size = New System.Drawing.Size(230, 21)
        Me.lbnAktivnost.TabIndex = 12
        Me.lbnAktivnost.Text = "lbnAktivnost"
        '
        'lbnTrosak
        '
        Me.lbnTrosak.BackColor = System.Drawing.SystemColors.Control
        Me.lbnTrosak.DefaultNumber = 0.0R
        Me.lbnTrosak.Enabled = False
        Me.lbnTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnTrosak.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnTrosak.Location = New System.Drawing.Point(262, 74)
        Me.lbnTrosak.MandatoryErrorText = Nothing
        Me.lbnTrosak.MaxLength = 32
        Me.lbnTrosak.Name = "lbnTrosak"
        Me.lbnTrosak.Size = New System.Drawing.Size(165, 21)
        Me.lbnTrosak.TabIndex = 8
        Me.lbnTrosak.Text = "lbnTrosak"
        '
        'lbnTransakcija
        '
        Me.lbnTransakcija.BackColor = System.Drawing.SystemColors.Control
        Me.lbnTransakcija.DefaultNumber = 0.0R
        Me.lbnTransakcija.Enabled = False
        Me.lbnTransakcija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnTransakcija.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnTransakcija.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnTransakcija.Location = New System.Drawing.Point(262, 20)
        Me.lbnTransakcija.MandatoryErrorText = Nothing
        Me.lbnTransakcija.MaxLength = 32
        Me.lbnTransakcija.Name = "lbnTransakcija"
        Me.lbnTransakcija.Size = New System.Drawing.Size(230, 21)
        Me.lbnTransakcija.TabIndex = 2
        Me.lbnTransakcija.Text = "lbnTransakcija"
        '
        'lbnIzvor
        '
        Me.lbnIzvor.BackColor = System.Drawing.SystemColors.Control
        Me.lbnIzvor.DefaultNumber = 0.0R
        Me.lbnIzvor.Enabled = False
        Me.lbnIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnIzvor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnIzvor.Location = New System.Drawing.Point(262, 47)
        Me.lbnIzvor.MandatoryErrorText = Nothing
        Me.lbnIzvor.MaxLength = 32
        Me.lbnIzvor.Name = "lbnIzvor"
        Me.lbnIzvor.Size = New System.Drawing.Size(230, 21)
        Me.lbnIzvor.TabIndex = 5
        Me.lbnIzvor.Text = "lbnIzvor"
        '
        'txtAktivnost
        '
        Me.txtAktivnost.DefaultNumber = 0.0R
        Me.txtAktivnost.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAktivnost.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtAktivnost.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAktivnost.Location = New System.Drawing.Point(124, 101)
        Me.txtAktivnost.MandatoryErrorText = Nothing
        Me.txtAktivnost.MaxLength = 32
        Me.txtAktivnost.Name = "txtAktivnost"
        Me.txtAktivnost.Size = New System.Drawing.Size(132, 21)
        Me.txtAktivnost.TabIndex = 11
        '
        'txtTrosak
        '
        Me.txtTrosak.DefaultNumber = 0.0R
        Me.txtTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTrosak.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTrosak.Location = New System.Drawing.Point(124, 74)
        Me.txtTrosak.MandatoryErrorText = Nothing
        Me.txtTrosak.MaxLength = 32
        Me.txtTrosak.Name = "txtTrosak"
        Me.txtTrosak.Size = New System.Drawing.Size(132, 21)
        Me.txtTrosak.TabIndex = 7
        '
        'txtTransakcija
        '
        Me.txtTransakcija.DefaultNumber = 0.0R
        Me.txtTransakcija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTransakcija.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTransakcija.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTransakcija.Location = New System.Drawing.Point(124, 20)
        Me.txtTransakcija.MandatoryErrorText = Nothing
        Me.txtTransakcija.MaxLength = 32
        Me.txtTransakcija.Name = "txtTransakcija"
        Me.txtTransakcija.Size = New System.Drawing.Size(132, 21)
        Me.txtTransakcija.TabIndex = 1
        '
        'txtIzvor
        '
        Me.txtIzvor.DefaultNumber = 0.0R
        Me.txtIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIzvor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIzvor.Location = New System.Drawing.Point(124, 47)
        Me.txtIzvor.MandatoryErrorText = Nothing
        Me.txtIzvor.MaxLength = 32
        Me.txtIzvor.Name = "txtIzvor"
        Me.txtIzvor.Size = New System.Drawing.Size(132, 21)
        Me.txtIzvor.TabIndex = 4
        '
        'lblUgovor
        '
        Me.lblUgovor.AutoSize = True
        Me.lblUgovor.Location = New System.Drawing.Point(16, 50)
        Me.lblUgovor.Name = "lblUgovor"
        Me.lblUgovor.Size = New System.Drawing.Size(52, 13)
        Me.lblUgovor.TabIndex = 2
        Me.lblUgovor.TabStop = True
        Me.lblUgovor.Text = "lblUgovor"
        '
        'lblOpisEng
        '
        Me.lblOpisEng.AutoSize = True
        Me.lblOpisEng.Location = New System.Drawing.Point(16, 23)
        Me.lblOpisEng.Name = "lblOpisEng"
        Me.lblOpisEng.Size = New System.Drawing.Size(56, 13)
        Me.lblOpisEng.TabIndex = 0
        Me.lblOpisEng.TabStop = True
        Me.lblOpisEng.Text = "lblOpisEng"
        '
        'txtUgovor
        '
        Me.txtUgovor.DefaultNumber = 0.0R
        Me.txtUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUgovor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtUgovor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovor.Location = New System.Drawing.Point(124, 47)
        Me.txtUgovor.MandatoryErrorText = Nothing
        Me.txtUgovor.MaxLength = 32
        Me.txtUgovor.Name = "txtUgovor"
        Me.txtUgovor.Size = New System.Drawing.Size(132, 21)
        Me.txtUgovor.TabIndex = 3
        '
        'txtOpisEng
        '
        Me.txtOpisEng.DefaultNumber = 0.0R
        Me.txtOpisEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisEng.Location = New System.Drawing.Point(125, 20)
        Me.txtOpisEng.MandatoryErrorText = Nothing
        Me.txtOpisEng.MaxLength = 64
        Me.txtOpisEng.Name = "txtOpisEng"
        Me.txtOpisEng.Size = New System.Drawing.Size(343, 21)
        Me.txtOpisEng.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(12, 590)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(86, 26)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Location = New System.Drawing.Point(424, 590)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.Lime
        Me.lblCode.Location = New System.Drawing.Point(118, 590)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'gbDobavljac
        '
        Me.gbDobavljac.Controls.Add(Me.cmdCopy)
        Me.gbDobavljac.Controls.Add(Me.lbnUgovor)
        Me.gbDobavljac.Controls.Add(Me.txtUgovor)
        Me.gbDobavljac.Controls.Add(Me.lblUgovor)
        Me.gbDobavljac.Controls.Add(Me.txtOpisEng)
        Me.gbDobavljac.Controls.Add(Me.lblOpisEng)
        Me.gbDobavljac.Location = New System.Drawing.Point(12, 374)
        Me.gbDobavljac.Name = "gbDobavljac"
        Me.gbDobavljac.Size = New System.Drawing.Size(498, 74)
        Me.gbDobavljac.TabIndex = 2
        Me.gbDobavljac.TabStop = False
        '
        'cmdCopy
        '
        Me.cmdCopy.Location = New System.Drawing.Point(472, 18)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(20, 23)
        Me.cmdCopy.TabIndex = 6
        Me.cmdCopy.Text = ">"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'lbnUgovor
        '
        Me.lbnUgovor.Location = New System.Drawing.Point(259, 50)
        Me.lbnUgovor.Name = "lbnUgovor"
        Me.lbnUgovor.Size = New System.Drawing.Size(234, 13)
        Me.lbnUgovor.TabIndex = 5
        Me.lbnUgovor.TabStop = True
        Me.lbnUgovor.Text = "lbnUgovor"
        '
        'lblUpozorenje
        '
        Me.lblUpozorenje.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUpozorenje.ForeColor = System.Drawing.Color.Red
        Me.lblUpozorenje.Location = New System.Drawing.Point(104, 590)
        Me.lblUpozorenje.Name = "lblUpozorenje"
        Me.lblUpozorenje.Size = New System.Drawing.Size(314, 26)
        Me.lblUpozorenje.TabIndex = 10
        Me.lblUpozorenje.Text = "lblUpozorenje"
        Me.lblUpozorenje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GKSingleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(522, 628)
        Me.Controls.Add(Me.lblUpozorenje)
        Me.Controls.Add(Me.gbDobavljac)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.gbFMS)
        Me.Controls.Add(Me.gbKonto)
        Me.Controls.Add(Me.gbNalog)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GKSingleForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GKSingleForm"
        Me.gbNalog.ResumeLayout(False)
        Me.gbNalog.PerformLayout()
        Me.gbKonto.ResumeLayout(False)
        Me.gbKonto.PerformLayout()
        Me.gbFMS.ResumeLayout(False)
        Me.gbFMS.PerformLayout()
        Me.gbDobavljac.ResumeLayout(False)
        Me.gbDobavljac.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbNalog As System.Windows.Forms.GroupBox
    Friend WithEvents txtDatNalog As ELTextVS8
    Friend WithEvents txtNalog As ELTextVS8
    Friend WithEvents gbKonto As System.Windows.Forms.GroupBox
    Friend WithEvents txtPotrazuje As ELTextVS8
    Friend WithEvents txtDuguje As ELTextVS8
    Friend WithEvents lblDok As System.Windows.Forms.Label
    Friend WithEvents txtDatDok As ELTextVS8
    Friend WithEvents txtDok As ELTextVS8
    Friend WithEvents txtPartner As ELTextVS8
    Friend WithEvents txtProject As ELTextVS8
    Friend WithEvents txtKonto As ELTextVS8
    Friend WithEvents txtProtu As ELTextVS8
    Friend WithEvents txtOpisLoc As ELTextVS8
    Friend WithEvents gbFMS As System.Windows.Forms.GroupBox
    Friend WithEvents txtTransakcija As ELTextVS8
    Friend WithEvents txtOpisEng As ELTextVS8
    Friend WithEvents txtIzvor As ELTextVS8
    Friend WithEvents lbnKonto As ELTextVS8
    Friend WithEvents txtUgovor As ELTextVS8
    Friend WithEvents txtAktivnost As ELTextVS8
    Friend WithEvents txtTrosak As ELTextVS8
    Friend WithEvents lbnProtu As ELTextVS8
    Friend WithEvents lbnPartner As ELTextVS8
    Friend WithEvents lbnProject As ELTextVS8
    Friend WithEvents lbnAktivnost As ELTextVS8
    Friend WithEvents lbnTrosak As ELTextVS8
    Friend WithEvents lbnTransakcija As ELTextVS8
    Friend WithEvents lbnIzvor As ELTextVS8
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lbnVN As ELTextVS8
    Friend WithEvents txtVN As ELTextVS8
    Friend WithEvents lblNalog As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVN As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPartner As System.Windows.Forms.LinkLabel
    Friend WithEvents lblProject As System.Windows.Forms.LinkLabel
    Friend WithEvents lblKonto As System.Windows.Forms.LinkLabel
    Friend WithEvents lblProtu As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOpisLoc As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPotrazuje As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDuguje As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTransakcija As System.Windows.Forms.LinkLabel
    Friend WithEvents lblIzvor As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOpisEng As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTrosak As System.Windows.Forms.LinkLabel
    Friend WithEvents lblUgovor As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAktivnost As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPDVNe As System.Windows.Forms.Label
    Friend WithEvents txtPDVNe As ELTextVS8
    Friend WithEvents txtPDVDa As ELTextVS8
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents gbDobavljac As System.Windows.Forms.GroupBox
    Friend WithEvents cboSOE As ELComboVS8
    Friend WithEvents lbnObrJed As ELTextVS8
    Friend WithEvents txtObrJed As ELTextVS8
    Friend WithEvents lblObrJed As System.Windows.Forms.LinkLabel
    Friend WithEvents lbnUgovor As System.Windows.Forms.LinkLabel
    Friend WithEvents chkPovrat As CheckBox
    Friend WithEvents lblUpozorenje As Label
    Friend WithEvents lblPDVDa As LinkLabel
    Friend WithEvents cmdCopy As Button
    Friend WithEvents cmdCopyDatum As Button
End Class
