<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SSSingleForm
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
        Me.components = New System.ComponentModel.Container
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblCode = New System.Windows.Forms.Label
        Me.gbNalog = New System.Windows.Forms.GroupBox
        Me.lblNalog = New System.Windows.Forms.LinkLabel
        Me.lblVN = New System.Windows.Forms.LinkLabel
        Me.lbnVN = New CalnoVex.ELTextVS8
        Me.txtVN = New CalnoVex.ELTextVS8
        Me.txtDatNalog = New CalnoVex.ELTextVS8
        Me.txtNalog = New CalnoVex.ELTextVS8
        Me.gbKonto = New System.Windows.Forms.GroupBox
        Me.lblPDVNe = New System.Windows.Forms.Label
        Me.lblPDVDa = New System.Windows.Forms.Label
        Me.txtPDVNe = New CalnoVex.ELTextVS8
        Me.txtPDVDa = New CalnoVex.ELTextVS8
        Me.lblProtu = New System.Windows.Forms.LinkLabel
        Me.lblOpisLoc = New System.Windows.Forms.LinkLabel
        Me.lblPotrazuje = New System.Windows.Forms.LinkLabel
        Me.lblDuguje = New System.Windows.Forms.LinkLabel
        Me.lblPartner = New System.Windows.Forms.LinkLabel
        Me.lblSifra = New System.Windows.Forms.LinkLabel
        Me.lbnProtu = New CalnoVex.ELTextVS8
        Me.lbnPartner = New CalnoVex.ELTextVS8
        Me.lbnSifra = New CalnoVex.ELTextVS8
        Me.txtOpisLoc = New CalnoVex.ELTextVS8
        Me.txtPotrazuje = New CalnoVex.ELTextVS8
        Me.txtDuguje = New CalnoVex.ELTextVS8
        Me.lblDok = New System.Windows.Forms.Label
        Me.txtDatDok = New CalnoVex.ELTextVS8
        Me.txtDok = New CalnoVex.ELTextVS8
        Me.txtPartner = New CalnoVex.ELTextVS8
        Me.txtSifra = New CalnoVex.ELTextVS8
        Me.txtProtu = New CalnoVex.ELTextVS8
        Me.txtOpisEng = New CalnoVex.ELTextVS8
        Me.lblOpisEng = New System.Windows.Forms.LinkLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbNalog.SuspendLayout()
        Me.gbKonto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Location = New System.Drawing.Point(422, 433)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(10, 433)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(86, 26)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.Lime
        Me.lblCode.Location = New System.Drawing.Point(212, 444)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 5
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'gbNalog
        '
        Me.gbNalog.Controls.Add(Me.lblNalog)
        Me.gbNalog.Controls.Add(Me.lblVN)
        Me.gbNalog.Controls.Add(Me.lbnVN)
        Me.gbNalog.Controls.Add(Me.txtVN)
        Me.gbNalog.Controls.Add(Me.txtDatNalog)
        Me.gbNalog.Controls.Add(Me.txtNalog)
        Me.gbNalog.Location = New System.Drawing.Point(10, 12)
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
        Me.lbnVN.DefaultNumber = 0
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
        Me.txtVN.DefaultNumber = 0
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
        Me.txtDatNalog.DefaultNumber = 0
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
        Me.txtNalog.DefaultNumber = 0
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
        Me.gbKonto.Controls.Add(Me.lblOpisEng)
        Me.gbKonto.Controls.Add(Me.txtOpisEng)
        Me.gbKonto.Controls.Add(Me.lblOpisLoc)
        Me.gbKonto.Controls.Add(Me.lblPotrazuje)
        Me.gbKonto.Controls.Add(Me.lblDuguje)
        Me.gbKonto.Controls.Add(Me.lblSifra)
        Me.gbKonto.Controls.Add(Me.lbnSifra)
        Me.gbKonto.Controls.Add(Me.txtOpisLoc)
        Me.gbKonto.Controls.Add(Me.txtPotrazuje)
        Me.gbKonto.Controls.Add(Me.txtDuguje)
        Me.gbKonto.Controls.Add(Me.lblDok)
        Me.gbKonto.Controls.Add(Me.txtDatDok)
        Me.gbKonto.Controls.Add(Me.txtDok)
        Me.gbKonto.Controls.Add(Me.txtSifra)
        Me.gbKonto.Location = New System.Drawing.Point(10, 99)
        Me.gbKonto.Name = "gbKonto"
        Me.gbKonto.Size = New System.Drawing.Size(498, 189)
        Me.gbKonto.TabIndex = 1
        Me.gbKonto.TabStop = False
        '
        'lblPDVNe
        '
        Me.lblPDVNe.AutoSize = True
        Me.lblPDVNe.Location = New System.Drawing.Point(12, 102)
        Me.lblPDVNe.Name = "lblPDVNe"
        Me.lblPDVNe.Size = New System.Drawing.Size(49, 13)
        Me.lblPDVNe.TabIndex = 8
        Me.lblPDVNe.Text = "lblPDVNe"
        '
        'lblPDVDa
        '
        Me.lblPDVDa.AutoSize = True
        Me.lblPDVDa.Location = New System.Drawing.Point(13, 77)
        Me.lblPDVDa.Name = "lblPDVDa"
        Me.lblPDVDa.Size = New System.Drawing.Size(49, 13)
        Me.lblPDVDa.TabIndex = 6
        Me.lblPDVDa.Text = "lblPDVDa"
        '
        'txtPDVNe
        '
        Me.txtPDVNe.Decimals = 2
        Me.txtPDVNe.DefaultNumber = 0
        Me.txtPDVNe.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPDVNe.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPDVNe.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPDVNe.Location = New System.Drawing.Point(121, 99)
        Me.txtPDVNe.MandatoryErrorText = Nothing
        Me.txtPDVNe.MaxLength = 32
        Me.txtPDVNe.Name = "txtPDVNe"
        Me.txtPDVNe.Size = New System.Drawing.Size(132, 21)
        Me.txtPDVNe.TabIndex = 9
        Me.txtPDVNe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPDVDa
        '
        Me.txtPDVDa.Decimals = 2
        Me.txtPDVDa.DefaultNumber = 0
        Me.txtPDVDa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPDVDa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPDVDa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPDVDa.Location = New System.Drawing.Point(121, 74)
        Me.txtPDVDa.MandatoryErrorText = Nothing
        Me.txtPDVDa.MaxLength = 32
        Me.txtPDVDa.Name = "txtPDVDa"
        Me.txtPDVDa.Size = New System.Drawing.Size(132, 21)
        Me.txtPDVDa.TabIndex = 7
        Me.txtPDVDa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblProtu
        '
        Me.lblProtu.AutoSize = True
        Me.lblProtu.Location = New System.Drawing.Point(13, 50)
        Me.lblProtu.Name = "lblProtu"
        Me.lblProtu.Size = New System.Drawing.Size(43, 13)
        Me.lblProtu.TabIndex = 3
        Me.lblProtu.TabStop = True
        Me.lblProtu.Text = "lblProtu"
        '
        'lblOpisLoc
        '
        Me.lblOpisLoc.AutoSize = True
        Me.lblOpisLoc.Location = New System.Drawing.Point(15, 131)
        Me.lblOpisLoc.Name = "lblOpisLoc"
        Me.lblOpisLoc.Size = New System.Drawing.Size(54, 13)
        Me.lblOpisLoc.TabIndex = 10
        Me.lblOpisLoc.TabStop = True
        Me.lblOpisLoc.Text = "lblOpisLoc"
        '
        'lblPotrazuje
        '
        Me.lblPotrazuje.AutoSize = True
        Me.lblPotrazuje.Location = New System.Drawing.Point(15, 104)
        Me.lblPotrazuje.Name = "lblPotrazuje"
        Me.lblPotrazuje.Size = New System.Drawing.Size(63, 13)
        Me.lblPotrazuje.TabIndex = 8
        Me.lblPotrazuje.TabStop = True
        Me.lblPotrazuje.Text = "lblPotrazuje"
        '
        'lblDuguje
        '
        Me.lblDuguje.AutoSize = True
        Me.lblDuguje.Location = New System.Drawing.Point(16, 77)
        Me.lblDuguje.Name = "lblDuguje"
        Me.lblDuguje.Size = New System.Drawing.Size(51, 13)
        Me.lblDuguje.TabIndex = 6
        Me.lblDuguje.TabStop = True
        Me.lblDuguje.Text = "lblDuguje"
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(13, 23)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(53, 13)
        Me.lblPartner.TabIndex = 0
        Me.lblPartner.TabStop = True
        Me.lblPartner.Text = "lblPartner"
        '
        'lblSifra
        '
        Me.lblSifra.AutoSize = True
        Me.lblSifra.Location = New System.Drawing.Point(15, 23)
        Me.lblSifra.Name = "lblSifra"
        Me.lblSifra.Size = New System.Drawing.Size(39, 13)
        Me.lblSifra.TabIndex = 0
        Me.lblSifra.TabStop = True
        Me.lblSifra.Text = "lblSifra"
        '
        'lbnProtu
        '
        Me.lbnProtu.BackColor = System.Drawing.SystemColors.Control
        Me.lbnProtu.DefaultNumber = 0
        Me.lbnProtu.Enabled = False
        Me.lbnProtu.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnProtu.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnProtu.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnProtu.Location = New System.Drawing.Point(259, 47)
        Me.lbnProtu.MandatoryErrorText = Nothing
        Me.lbnProtu.MaxLength = 32
        Me.lbnProtu.Name = "lbnProtu"
        Me.lbnProtu.Size = New System.Drawing.Size(230, 21)
        Me.lbnProtu.TabIndex = 5
        Me.lbnProtu.Text = "lbnProtu"
        '
        'lbnPartner
        '
        Me.lbnPartner.BackColor = System.Drawing.SystemColors.Control
        Me.lbnPartner.DefaultNumber = 0
        Me.lbnPartner.Enabled = False
        Me.lbnPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnPartner.Location = New System.Drawing.Point(259, 20)
        Me.lbnPartner.MandatoryErrorText = Nothing
        Me.lbnPartner.MaxLength = 32
        Me.lbnPartner.Name = "lbnPartner"
        Me.lbnPartner.Size = New System.Drawing.Size(230, 21)
        Me.lbnPartner.TabIndex = 2
        Me.lbnPartner.Text = "lbnPartner"
        '
        'lbnSifra
        '
        Me.lbnSifra.BackColor = System.Drawing.SystemColors.Control
        Me.lbnSifra.DefaultNumber = 0
        Me.lbnSifra.Enabled = False
        Me.lbnSifra.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lbnSifra.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.lbnSifra.LeaveFocusColor = System.Drawing.Color.White
        Me.lbnSifra.Location = New System.Drawing.Point(262, 20)
        Me.lbnSifra.MandatoryErrorText = Nothing
        Me.lbnSifra.MaxLength = 32
        Me.lbnSifra.Name = "lbnSifra"
        Me.lbnSifra.Size = New System.Drawing.Size(230, 21)
        Me.lbnSifra.TabIndex = 2
        Me.lbnSifra.Text = "lbnSifra"
        '
        'txtOpisLoc
        '
        Me.txtOpisLoc.DefaultNumber = 0
        Me.txtOpisLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisLoc.Location = New System.Drawing.Point(124, 128)
        Me.txtOpisLoc.MandatoryErrorText = Nothing
        Me.txtOpisLoc.MaxLength = 64
        Me.txtOpisLoc.Name = "txtOpisLoc"
        Me.txtOpisLoc.Size = New System.Drawing.Size(368, 21)
        Me.txtOpisLoc.TabIndex = 11
        '
        'txtPotrazuje
        '
        Me.txtPotrazuje.Decimals = 2
        Me.txtPotrazuje.DefaultNumber = 0
        Me.txtPotrazuje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPotrazuje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPotrazuje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPotrazuje.Location = New System.Drawing.Point(124, 101)
        Me.txtPotrazuje.MandatoryErrorText = Nothing
        Me.txtPotrazuje.MaxLength = 0
        Me.txtPotrazuje.Name = "txtPotrazuje"
        Me.txtPotrazuje.Size = New System.Drawing.Size(132, 21)
        Me.txtPotrazuje.TabIndex = 9
        Me.txtPotrazuje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDuguje
        '
        Me.txtDuguje.Decimals = 2
        Me.txtDuguje.DefaultNumber = 0
        Me.txtDuguje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDuguje.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtDuguje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDuguje.Location = New System.Drawing.Point(124, 74)
        Me.txtDuguje.MandatoryErrorText = Nothing
        Me.txtDuguje.MaxLength = 32
        Me.txtDuguje.Name = "txtDuguje"
        Me.txtDuguje.Size = New System.Drawing.Size(132, 21)
        Me.txtDuguje.TabIndex = 7
        Me.txtDuguje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDok
        '
        Me.lblDok.AutoSize = True
        Me.lblDok.Location = New System.Drawing.Point(15, 50)
        Me.lblDok.Name = "lblDok"
        Me.lblDok.Size = New System.Drawing.Size(35, 13)
        Me.lblDok.TabIndex = 3
        Me.lblDok.Text = "lblDok"
        '
        'txtDatDok
        '
        Me.txtDatDok.DefaultNumber = 0
        Me.txtDatDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatDok.Location = New System.Drawing.Point(262, 47)
        Me.txtDatDok.MandatoryErrorText = Nothing
        Me.txtDatDok.MaxLength = 0
        Me.txtDatDok.Name = "txtDatDok"
        Me.txtDatDok.Size = New System.Drawing.Size(230, 21)
        Me.txtDatDok.TabIndex = 5
        '
        'txtDok
        '
        Me.txtDok.DefaultNumber = 0
        Me.txtDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDok.Location = New System.Drawing.Point(124, 47)
        Me.txtDok.MandatoryErrorText = Nothing
        Me.txtDok.MaxLength = 32
        Me.txtDok.Name = "txtDok"
        Me.txtDok.Size = New System.Drawing.Size(132, 21)
        Me.txtDok.TabIndex = 4
        '
        'txtPartner
        '
        Me.txtPartner.DefaultNumber = 0
        Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartner.Location = New System.Drawing.Point(121, 20)
        Me.txtPartner.MandatoryErrorText = Nothing
        Me.txtPartner.MaxLength = 0
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(132, 21)
        Me.txtPartner.TabIndex = 1
        '
        'txtSifra
        '
        Me.txtSifra.DefaultNumber = 0
        Me.txtSifra.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSifra.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSifra.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSifra.Location = New System.Drawing.Point(124, 20)
        Me.txtSifra.MandatoryErrorText = Nothing
        Me.txtSifra.MaxLength = 16
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Size = New System.Drawing.Size(132, 21)
        Me.txtSifra.TabIndex = 1
        '
        'txtProtu
        '
        Me.txtProtu.DefaultNumber = 0
        Me.txtProtu.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProtu.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProtu.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProtu.Location = New System.Drawing.Point(121, 47)
        Me.txtProtu.MandatoryErrorText = Nothing
        Me.txtProtu.MaxLength = 16
        Me.txtProtu.Name = "txtProtu"
        Me.txtProtu.Size = New System.Drawing.Size(132, 21)
        Me.txtProtu.TabIndex = 4
        '
        'txtOpisEng
        '
        Me.txtOpisEng.DefaultNumber = 0
        Me.txtOpisEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisEng.Location = New System.Drawing.Point(124, 155)
        Me.txtOpisEng.MandatoryErrorText = Nothing
        Me.txtOpisEng.MaxLength = 64
        Me.txtOpisEng.Name = "txtOpisEng"
        Me.txtOpisEng.Size = New System.Drawing.Size(368, 21)
        Me.txtOpisEng.TabIndex = 13
        '
        'lblOpisEng
        '
        Me.lblOpisEng.AutoSize = True
        Me.lblOpisEng.Location = New System.Drawing.Point(16, 158)
        Me.lblOpisEng.Name = "lblOpisEng"
        Me.lblOpisEng.Size = New System.Drawing.Size(56, 13)
        Me.lblOpisEng.TabIndex = 12
        Me.lblOpisEng.TabStop = True
        Me.lblOpisEng.Text = "lblOpisEng"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPartner)
        Me.GroupBox1.Controls.Add(Me.txtPDVDa)
        Me.GroupBox1.Controls.Add(Me.lblPDVDa)
        Me.GroupBox1.Controls.Add(Me.lblProtu)
        Me.GroupBox1.Controls.Add(Me.lblPDVNe)
        Me.GroupBox1.Controls.Add(Me.lblPartner)
        Me.GroupBox1.Controls.Add(Me.lbnPartner)
        Me.GroupBox1.Controls.Add(Me.txtProtu)
        Me.GroupBox1.Controls.Add(Me.txtPDVNe)
        Me.GroupBox1.Controls.Add(Me.lbnProtu)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 298)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(498, 127)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'SSSingleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 471)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbKonto)
        Me.Controls.Add(Me.gbNalog)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SSSingleForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SSSingleForm"
        Me.gbNalog.ResumeLayout(False)
        Me.gbNalog.PerformLayout()
        Me.gbKonto.ResumeLayout(False)
        Me.gbKonto.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents gbNalog As System.Windows.Forms.GroupBox
    Friend WithEvents lblNalog As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVN As System.Windows.Forms.LinkLabel
    Friend WithEvents lbnVN As CalnoVex.ELTextVS8
    Friend WithEvents txtVN As CalnoVex.ELTextVS8
    Friend WithEvents txtDatNalog As CalnoVex.ELTextVS8
    Friend WithEvents txtNalog As CalnoVex.ELTextVS8
    Friend WithEvents gbKonto As System.Windows.Forms.GroupBox
    Friend WithEvents lblPDVNe As System.Windows.Forms.Label
    Friend WithEvents lblPDVDa As System.Windows.Forms.Label
    Friend WithEvents txtPDVNe As CalnoVex.ELTextVS8
    Friend WithEvents txtPDVDa As CalnoVex.ELTextVS8
    Friend WithEvents lblProtu As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOpisLoc As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPotrazuje As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDuguje As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPartner As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSifra As System.Windows.Forms.LinkLabel
    Friend WithEvents lbnProtu As CalnoVex.ELTextVS8
    Friend WithEvents lbnPartner As CalnoVex.ELTextVS8
    Friend WithEvents lbnSifra As CalnoVex.ELTextVS8
    Friend WithEvents txtOpisLoc As CalnoVex.ELTextVS8
    Friend WithEvents txtPotrazuje As CalnoVex.ELTextVS8
    Friend WithEvents txtDuguje As CalnoVex.ELTextVS8
    Friend WithEvents lblDok As System.Windows.Forms.Label
    Friend WithEvents txtDatDok As CalnoVex.ELTextVS8
    Friend WithEvents txtDok As CalnoVex.ELTextVS8
    Friend WithEvents txtPartner As CalnoVex.ELTextVS8
    Friend WithEvents txtSifra As CalnoVex.ELTextVS8
    Friend WithEvents lblOpisEng As System.Windows.Forms.LinkLabel
    Friend WithEvents txtOpisEng As CalnoVex.ELTextVS8
    Friend WithEvents txtProtu As CalnoVex.ELTextVS8
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TT As System.Windows.Forms.ToolTip
End Class
