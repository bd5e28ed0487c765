<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GKSingleBEEP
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
        Me.gbNalog = New System.Windows.Forms.GroupBox()
        Me.lblNalog = New System.Windows.Forms.LinkLabel()
        Me.lblVN = New System.Windows.Forms.LinkLabel()
        Me.lbnVN = New CalnoVex.ELTextVS8()
        Me.txtVN = New CalnoVex.ELTextVS8()
        Me.txtDatNalog = New CalnoVex.ELTextVS8()
        Me.txtNalog = New CalnoVex.ELTextVS8()
        Me.gbDobavljac = New System.Windows.Forms.GroupBox()
        Me.cboShema = New CalnoVex.ELComboVS8()
        Me.lbnUgovor = New System.Windows.Forms.LinkLabel()
        Me.txtUgovor = New CalnoVex.ELTextVS8()
        Me.lblUgovor = New System.Windows.Forms.LinkLabel()
        Me.lblShema = New System.Windows.Forms.LinkLabel()
        Me.gbDok = New System.Windows.Forms.GroupBox()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.lblPDVDa = New System.Windows.Forms.LinkLabel()
        Me.chkPovrat = New System.Windows.Forms.CheckBox()
        Me.lblOpisLoc = New System.Windows.Forms.LinkLabel()
        Me.txtOpisEng = New CalnoVex.ELTextVS8()
        Me.lblPDVNe = New System.Windows.Forms.Label()
        Me.lblOpisEng = New System.Windows.Forms.LinkLabel()
        Me.txtPDVNe = New CalnoVex.ELTextVS8()
        Me.txtPDVDa = New CalnoVex.ELTextVS8()
        Me.lblDuguje = New System.Windows.Forms.LinkLabel()
        Me.txtOpisLoc = New CalnoVex.ELTextVS8()
        Me.txtIznos = New CalnoVex.ELTextVS8()
        Me.cmdCopyDatum = New System.Windows.Forms.Button()
        Me.lblDok = New System.Windows.Forms.Label()
        Me.txtDatDok = New CalnoVex.ELTextVS8()
        Me.txtDok = New CalnoVex.ELTextVS8()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.gbNalog.SuspendLayout()
        Me.gbDobavljac.SuspendLayout()
        Me.gbDok.SuspendLayout()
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
        Me.gbNalog.Location = New System.Drawing.Point(12, 12)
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
        Me.lblNalog.Size = New System.Drawing.Size(73, 13)
        Me.lblNalog.TabIndex = 3
        Me.lblNalog.TabStop = True
        Me.lblNalog.Text = "Nalog/Datum:"
        '
        'lblVN
        '
        Me.lblVN.AutoSize = True
        Me.lblVN.Location = New System.Drawing.Point(15, 23)
        Me.lblVN.Name = "lblVN"
        Me.lblVN.Size = New System.Drawing.Size(72, 13)
        Me.lblVN.TabIndex = 0
        Me.lblVN.TabStop = True
        Me.lblVN.Text = "Vrsta Naloga:"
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
        Me.txtDatNalog.TabIndex = 3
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
        Me.txtNalog.TabIndex = 2
        '
        'gbDobavljac
        '
        Me.gbDobavljac.Controls.Add(Me.cboShema)
        Me.gbDobavljac.Controls.Add(Me.lbnUgovor)
        Me.gbDobavljac.Controls.Add(Me.txtUgovor)
        Me.gbDobavljac.Controls.Add(Me.lblUgovor)
        Me.gbDobavljac.Controls.Add(Me.lblShema)
        Me.gbDobavljac.Location = New System.Drawing.Point(14, 99)
        Me.gbDobavljac.Name = "gbDobavljac"
        Me.gbDobavljac.Size = New System.Drawing.Size(496, 74)
        Me.gbDobavljac.TabIndex = 10
        Me.gbDobavljac.TabStop = False
        '
        'cboShema
        '
        Me.cboShema.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShema.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboShema.FormattingEnabled = True
        Me.cboShema.LeaveFocusColor = System.Drawing.Color.White
        Me.cboShema.Location = New System.Drawing.Point(122, 20)
        Me.cboShema.MaxDropDownItems = 16
        Me.cboShema.Name = "cboShema"
        Me.cboShema.Size = New System.Drawing.Size(368, 21)
        Me.cboShema.TabIndex = 11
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
        'txtUgovor
        '
        Me.txtUgovor.DefaultNumber = 0.0R
        Me.txtUgovor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUgovor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtUgovor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovor.Location = New System.Drawing.Point(121, 47)
        Me.txtUgovor.MandatoryErrorText = Nothing
        Me.txtUgovor.MaxLength = 32
        Me.txtUgovor.Name = "txtUgovor"
        Me.txtUgovor.Size = New System.Drawing.Size(132, 21)
        Me.txtUgovor.TabIndex = 12
        '
        'lblUgovor
        '
        Me.lblUgovor.AutoSize = True
        Me.lblUgovor.Location = New System.Drawing.Point(16, 50)
        Me.lblUgovor.Name = "lblUgovor"
        Me.lblUgovor.Size = New System.Drawing.Size(46, 13)
        Me.lblUgovor.TabIndex = 2
        Me.lblUgovor.TabStop = True
        Me.lblUgovor.Text = "Ugovor:"
        '
        'lblShema
        '
        Me.lblShema.AutoSize = True
        Me.lblShema.Location = New System.Drawing.Point(16, 23)
        Me.lblShema.Name = "lblShema"
        Me.lblShema.Size = New System.Drawing.Size(43, 13)
        Me.lblShema.TabIndex = 0
        Me.lblShema.TabStop = True
        Me.lblShema.Text = "Shema:"
        '
        'gbDok
        '
        Me.gbDok.Controls.Add(Me.cmdCopy)
        Me.gbDok.Controls.Add(Me.lblPDVDa)
        Me.gbDok.Controls.Add(Me.chkPovrat)
        Me.gbDok.Controls.Add(Me.lblOpisLoc)
        Me.gbDok.Controls.Add(Me.txtOpisEng)
        Me.gbDok.Controls.Add(Me.lblPDVNe)
        Me.gbDok.Controls.Add(Me.lblOpisEng)
        Me.gbDok.Controls.Add(Me.txtPDVNe)
        Me.gbDok.Controls.Add(Me.txtPDVDa)
        Me.gbDok.Controls.Add(Me.lblDuguje)
        Me.gbDok.Controls.Add(Me.txtOpisLoc)
        Me.gbDok.Controls.Add(Me.txtIznos)
        Me.gbDok.Controls.Add(Me.cmdCopyDatum)
        Me.gbDok.Controls.Add(Me.lblDok)
        Me.gbDok.Controls.Add(Me.txtDatDok)
        Me.gbDok.Controls.Add(Me.txtDok)
        Me.gbDok.Location = New System.Drawing.Point(14, 179)
        Me.gbDok.Name = "gbDok"
        Me.gbDok.Size = New System.Drawing.Size(496, 160)
        Me.gbDok.TabIndex = 20
        Me.gbDok.TabStop = False
        '
        'cmdCopy
        '
        Me.cmdCopy.Location = New System.Drawing.Point(468, 126)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(20, 23)
        Me.cmdCopy.TabIndex = 44
        Me.cmdCopy.Text = ">"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'lblPDVDa
        '
        Me.lblPDVDa.Location = New System.Drawing.Point(259, 47)
        Me.lblPDVDa.Name = "lblPDVDa"
        Me.lblPDVDa.Size = New System.Drawing.Size(47, 21)
        Me.lblPDVDa.TabIndex = 41
        Me.lblPDVDa.TabStop = True
        Me.lblPDVDa.Text = "PDV:"
        Me.lblPDVDa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkPovrat
        '
        Me.chkPovrat.BackColor = System.Drawing.Color.Transparent
        Me.chkPovrat.Location = New System.Drawing.Point(431, 50)
        Me.chkPovrat.Name = "chkPovrat"
        Me.chkPovrat.Size = New System.Drawing.Size(64, 18)
        Me.chkPovrat.TabIndex = 40
        Me.chkPovrat.Text = "Povrat"
        Me.chkPovrat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPovrat.UseVisualStyleBackColor = False
        '
        'lblOpisLoc
        '
        Me.lblOpisLoc.AutoSize = True
        Me.lblOpisLoc.Location = New System.Drawing.Point(12, 104)
        Me.lblOpisLoc.Name = "lblOpisLoc"
        Me.lblOpisLoc.Size = New System.Drawing.Size(105, 13)
        Me.lblOpisLoc.TabIndex = 45
        Me.lblOpisLoc.TabStop = True
        Me.lblOpisLoc.Text = "Opis Knjiženja (Loc):"
        '
        'txtOpisEng
        '
        Me.txtOpisEng.DefaultNumber = 0.0R
        Me.txtOpisEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisEng.Location = New System.Drawing.Point(121, 128)
        Me.txtOpisEng.MandatoryErrorText = Nothing
        Me.txtOpisEng.MaxLength = 64
        Me.txtOpisEng.Name = "txtOpisEng"
        Me.txtOpisEng.Size = New System.Drawing.Size(343, 21)
        Me.txtOpisEng.TabIndex = 27
        '
        'lblPDVNe
        '
        Me.lblPDVNe.AutoSize = True
        Me.lblPDVNe.Location = New System.Drawing.Point(259, 77)
        Me.lblPDVNe.Name = "lblPDVNe"
        Me.lblPDVNe.Size = New System.Drawing.Size(46, 13)
        Me.lblPDVNe.TabIndex = 38
        Me.lblPDVNe.Text = "PDV Ne:"
        Me.lblPDVNe.Visible = False
        '
        'lblOpisEng
        '
        Me.lblOpisEng.AutoSize = True
        Me.lblOpisEng.Location = New System.Drawing.Point(12, 131)
        Me.lblOpisEng.Name = "lblOpisEng"
        Me.lblOpisEng.Size = New System.Drawing.Size(107, 13)
        Me.lblOpisEng.TabIndex = 42
        Me.lblOpisEng.TabStop = True
        Me.lblOpisEng.Text = "Opis Knjiženja (Eng):"
        '
        'txtPDVNe
        '
        Me.txtPDVNe.Decimals = 2
        Me.txtPDVNe.DefaultNumber = 0.0R
        Me.txtPDVNe.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPDVNe.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPDVNe.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPDVNe.Location = New System.Drawing.Point(314, 74)
        Me.txtPDVNe.MandatoryErrorText = Nothing
        Me.txtPDVNe.MaxLength = 32
        Me.txtPDVNe.Name = "txtPDVNe"
        Me.txtPDVNe.Size = New System.Drawing.Size(110, 21)
        Me.txtPDVNe.TabIndex = 25
        Me.txtPDVNe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPDVNe.Visible = False
        '
        'txtPDVDa
        '
        Me.txtPDVDa.Decimals = 2
        Me.txtPDVDa.DefaultNumber = 0.0R
        Me.txtPDVDa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPDVDa.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPDVDa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPDVDa.Location = New System.Drawing.Point(314, 47)
        Me.txtPDVDa.MandatoryErrorText = Nothing
        Me.txtPDVDa.MaxLength = 32
        Me.txtPDVDa.Name = "txtPDVDa"
        Me.txtPDVDa.Size = New System.Drawing.Size(110, 21)
        Me.txtPDVDa.TabIndex = 24
        Me.txtPDVDa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDuguje
        '
        Me.lblDuguje.AutoSize = True
        Me.lblDuguje.Location = New System.Drawing.Point(12, 50)
        Me.lblDuguje.Name = "lblDuguje"
        Me.lblDuguje.Size = New System.Drawing.Size(37, 13)
        Me.lblDuguje.TabIndex = 35
        Me.lblDuguje.TabStop = True
        Me.lblDuguje.Text = "Iznos:"
        '
        'txtOpisLoc
        '
        Me.txtOpisLoc.DefaultNumber = 0.0R
        Me.txtOpisLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisLoc.Location = New System.Drawing.Point(121, 101)
        Me.txtOpisLoc.MandatoryErrorText = Nothing
        Me.txtOpisLoc.MaxLength = 64
        Me.txtOpisLoc.Name = "txtOpisLoc"
        Me.txtOpisLoc.Size = New System.Drawing.Size(368, 21)
        Me.txtOpisLoc.TabIndex = 26
        '
        'txtIznos
        '
        Me.txtIznos.Decimals = 2
        Me.txtIznos.DefaultNumber = 0.0R
        Me.txtIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIznos.Location = New System.Drawing.Point(121, 47)
        Me.txtIznos.MandatoryErrorText = Nothing
        Me.txtIznos.MaxLength = 32
        Me.txtIznos.Name = "txtIznos"
        Me.txtIznos.Size = New System.Drawing.Size(132, 21)
        Me.txtIznos.TabIndex = 23
        Me.txtIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdCopyDatum
        '
        Me.cmdCopyDatum.Location = New System.Drawing.Point(469, 18)
        Me.cmdCopyDatum.Name = "cmdCopyDatum"
        Me.cmdCopyDatum.Size = New System.Drawing.Size(20, 23)
        Me.cmdCopyDatum.TabIndex = 34
        Me.cmdCopyDatum.Text = ">"
        Me.cmdCopyDatum.UseVisualStyleBackColor = True
        '
        'lblDok
        '
        Me.lblDok.AutoSize = True
        Me.lblDok.Location = New System.Drawing.Point(12, 23)
        Me.lblDok.Name = "lblDok"
        Me.lblDok.Size = New System.Drawing.Size(94, 13)
        Me.lblDok.TabIndex = 31
        Me.lblDok.Text = "Dokument/Datum:"
        '
        'txtDatDok
        '
        Me.txtDatDok.DefaultNumber = 0.0R
        Me.txtDatDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatDok.Location = New System.Drawing.Point(259, 20)
        Me.txtDatDok.MandatoryErrorText = Nothing
        Me.txtDatDok.MaxLength = 0
        Me.txtDatDok.Name = "txtDatDok"
        Me.txtDatDok.Size = New System.Drawing.Size(206, 21)
        Me.txtDatDok.TabIndex = 22
        '
        'txtDok
        '
        Me.txtDok.DefaultNumber = 0.0R
        Me.txtDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDok.Location = New System.Drawing.Point(121, 20)
        Me.txtDok.MandatoryErrorText = Nothing
        Me.txtDok.MaxLength = 32
        Me.txtDok.Name = "txtDok"
        Me.txtDok.Size = New System.Drawing.Size(132, 21)
        Me.txtDok.TabIndex = 21
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Location = New System.Drawing.Point(423, 352)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 101
        Me.cmdSave.Text = "Snimi"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(14, 352)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(86, 26)
        Me.cmdCancel.TabIndex = 102
        Me.cmdCancel.Text = "Otkaži"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'GKSingleBEEP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 390)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.gbDok)
        Me.Controls.Add(Me.gbDobavljac)
        Me.Controls.Add(Me.gbNalog)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GKSingleBEEP"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Novi (BEEP)"
        Me.gbNalog.ResumeLayout(False)
        Me.gbNalog.PerformLayout()
        Me.gbDobavljac.ResumeLayout(False)
        Me.gbDobavljac.PerformLayout()
        Me.gbDok.ResumeLayout(False)
        Me.gbDok.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbNalog As System.Windows.Forms.GroupBox
    Friend WithEvents lblNalog As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVN As System.Windows.Forms.LinkLabel
    Friend WithEvents lbnVN As CalnoVex.ELTextVS8
    Friend WithEvents txtVN As CalnoVex.ELTextVS8
    Friend WithEvents txtDatNalog As CalnoVex.ELTextVS8
    Friend WithEvents txtNalog As CalnoVex.ELTextVS8
    Friend WithEvents gbDobavljac As System.Windows.Forms.GroupBox
    Friend WithEvents lbnUgovor As System.Windows.Forms.LinkLabel
    Friend WithEvents txtUgovor As CalnoVex.ELTextVS8
    Friend WithEvents lblUgovor As System.Windows.Forms.LinkLabel
    Friend WithEvents lblShema As System.Windows.Forms.LinkLabel
    Friend WithEvents cboShema As CalnoVex.ELComboVS8
    Friend WithEvents gbDok As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCopyDatum As System.Windows.Forms.Button
    Friend WithEvents lblDok As System.Windows.Forms.Label
    Friend WithEvents txtDatDok As CalnoVex.ELTextVS8
    Friend WithEvents txtDok As CalnoVex.ELTextVS8
    Friend WithEvents lblPDVDa As System.Windows.Forms.LinkLabel
    Friend WithEvents chkPovrat As System.Windows.Forms.CheckBox
    Friend WithEvents lblPDVNe As System.Windows.Forms.Label
    Friend WithEvents txtPDVNe As CalnoVex.ELTextVS8
    Friend WithEvents txtPDVDa As CalnoVex.ELTextVS8
    Friend WithEvents lblDuguje As System.Windows.Forms.LinkLabel
    Friend WithEvents txtIznos As CalnoVex.ELTextVS8
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents lblOpisLoc As System.Windows.Forms.LinkLabel
    Friend WithEvents txtOpisEng As CalnoVex.ELTextVS8
    Friend WithEvents lblOpisEng As System.Windows.Forms.LinkLabel
    Friend WithEvents txtOpisLoc As CalnoVex.ELTextVS8
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
