<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProtokolForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProtokolForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblCopy = New System.Windows.Forms.LinkLabel()
        Me.lblNapomena = New System.Windows.Forms.Label()
        Me.lblBrojDatumDok = New System.Windows.Forms.Label()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.txtBrojDatumDok = New CalnoVex.ELTextVS8()
        Me.txtPrimalac = New CalnoVex.ELTextVS8()
        Me.txtPosiljalac = New CalnoVex.ELTextVS8()
        Me.lblPrimalac = New System.Windows.Forms.Label()
        Me.lblPosiljalac = New System.Windows.Forms.Label()
        Me.lblDatumPrijema = New System.Windows.Forms.Label()
        Me.lblPredmet = New System.Windows.Forms.Label()
        Me.txtDatumPrijema = New CalnoVex.ELTextVS8()
        Me.txtPredmet = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblRBr = New System.Windows.Forms.Label()
        Me.txtRbr = New CalnoVex.ELTextVS8()
        Me.cboGodina = New CalnoVex.ELComboVS8()
        Me.txfPrimalac = New CalnoVex.ELTextVS8()
        Me.txfPosiljalac = New CalnoVex.ELTextVS8()
        Me.txfPredmet = New CalnoVex.ELTextVS8()
        Me.cboMjesec = New CalnoVex.ELComboVS8()
        Me.txfDok = New CalnoVex.ELTextVS8()
        Me.txfNapomena = New CalnoVex.ELTextVS8()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 36)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(858, 660)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 160
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 160
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 160
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 130
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(876, 671)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(876, 639)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(876, 596)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(876, 564)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(876, 532)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(900, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblCopy)
        Me.PN.Controls.Add(Me.lblNapomena)
        Me.PN.Controls.Add(Me.lblBrojDatumDok)
        Me.PN.Controls.Add(Me.txtNapomena)
        Me.PN.Controls.Add(Me.txtBrojDatumDok)
        Me.PN.Controls.Add(Me.txtPrimalac)
        Me.PN.Controls.Add(Me.txtPosiljalac)
        Me.PN.Controls.Add(Me.lblPrimalac)
        Me.PN.Controls.Add(Me.lblPosiljalac)
        Me.PN.Controls.Add(Me.lblDatumPrijema)
        Me.PN.Controls.Add(Me.lblPredmet)
        Me.PN.Controls.Add(Me.txtDatumPrijema)
        Me.PN.Controls.Add(Me.txtPredmet)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.lblRBr)
        Me.PN.Controls.Add(Me.txtRbr)
        Me.PN.Location = New System.Drawing.Point(12, 693)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(858, 688)
        Me.PN.TabIndex = 27
        Me.PN.Visible = False
        '
        'lblCopy
        '
        Me.lblCopy.AutoSize = True
        Me.lblCopy.Location = New System.Drawing.Point(721, 26)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Size = New System.Drawing.Size(42, 13)
        Me.lblCopy.TabIndex = 16
        Me.lblCopy.TabStop = True
        Me.lblCopy.Text = "lblCopy"
        '
        'lblNapomena
        '
        Me.lblNapomena.AutoSize = True
        Me.lblNapomena.Location = New System.Drawing.Point(106, 425)
        Me.lblNapomena.Name = "lblNapomena"
        Me.lblNapomena.Size = New System.Drawing.Size(68, 13)
        Me.lblNapomena.TabIndex = 15
        Me.lblNapomena.Text = "lblNapomena"
        '
        'lblBrojDatumDok
        '
        Me.lblBrojDatumDok.AutoSize = True
        Me.lblBrojDatumDok.Location = New System.Drawing.Point(106, 401)
        Me.lblBrojDatumDok.Name = "lblBrojDatumDok"
        Me.lblBrojDatumDok.Size = New System.Drawing.Size(85, 13)
        Me.lblBrojDatumDok.TabIndex = 14
        Me.lblBrojDatumDok.Text = "lblBrojDatumDok"
        '
        'txtNapomena
        '
        Me.txtNapomena.DefaultNumber = 0.0R
        Me.txtNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomena.Location = New System.Drawing.Point(272, 425)
        Me.txtNapomena.MandatoryErrorText = Nothing
        Me.txtNapomena.MaxLength = 512
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNapomena.Size = New System.Drawing.Size(505, 88)
        Me.txtNapomena.TabIndex = 13
        '
        'txtBrojDatumDok
        '
        Me.txtBrojDatumDok.DefaultNumber = 0.0R
        Me.txtBrojDatumDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBrojDatumDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBrojDatumDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBrojDatumDok.Location = New System.Drawing.Point(272, 398)
        Me.txtBrojDatumDok.MandatoryErrorText = Nothing
        Me.txtBrojDatumDok.MaxLength = 128
        Me.txtBrojDatumDok.Name = "txtBrojDatumDok"
        Me.txtBrojDatumDok.Size = New System.Drawing.Size(505, 21)
        Me.txtBrojDatumDok.TabIndex = 12
        '
        'txtPrimalac
        '
        Me.txtPrimalac.DefaultNumber = 0.0R
        Me.txtPrimalac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrimalac.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPrimalac.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrimalac.Location = New System.Drawing.Point(272, 316)
        Me.txtPrimalac.MandatoryErrorText = Nothing
        Me.txtPrimalac.MaxLength = 512
        Me.txtPrimalac.Multiline = True
        Me.txtPrimalac.Name = "txtPrimalac"
        Me.txtPrimalac.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrimalac.Size = New System.Drawing.Size(505, 76)
        Me.txtPrimalac.TabIndex = 11
        '
        'txtPosiljalac
        '
        Me.txtPosiljalac.DefaultNumber = 0.0R
        Me.txtPosiljalac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPosiljalac.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPosiljalac.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPosiljalac.Location = New System.Drawing.Point(272, 239)
        Me.txtPosiljalac.MandatoryErrorText = Nothing
        Me.txtPosiljalac.MaxLength = 512
        Me.txtPosiljalac.Multiline = True
        Me.txtPosiljalac.Name = "txtPosiljalac"
        Me.txtPosiljalac.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPosiljalac.Size = New System.Drawing.Size(505, 71)
        Me.txtPosiljalac.TabIndex = 10
        '
        'lblPrimalac
        '
        Me.lblPrimalac.AutoSize = True
        Me.lblPrimalac.Location = New System.Drawing.Point(106, 316)
        Me.lblPrimalac.Name = "lblPrimalac"
        Me.lblPrimalac.Size = New System.Drawing.Size(56, 13)
        Me.lblPrimalac.TabIndex = 9
        Me.lblPrimalac.Text = "lblPrimalac"
        '
        'lblPosiljalac
        '
        Me.lblPosiljalac.AutoSize = True
        Me.lblPosiljalac.Location = New System.Drawing.Point(106, 239)
        Me.lblPosiljalac.Name = "lblPosiljalac"
        Me.lblPosiljalac.Size = New System.Drawing.Size(60, 13)
        Me.lblPosiljalac.TabIndex = 6
        Me.lblPosiljalac.Text = "lblPosiljalac"
        '
        'lblDatumPrijema
        '
        Me.lblDatumPrijema.AutoSize = True
        Me.lblDatumPrijema.Location = New System.Drawing.Point(106, 215)
        Me.lblDatumPrijema.Name = "lblDatumPrijema"
        Me.lblDatumPrijema.Size = New System.Drawing.Size(83, 13)
        Me.lblDatumPrijema.TabIndex = 4
        Me.lblDatumPrijema.Text = "lblDatumPrijema"
        '
        'lblPredmet
        '
        Me.lblPredmet.AutoSize = True
        Me.lblPredmet.Location = New System.Drawing.Point(106, 142)
        Me.lblPredmet.Name = "lblPredmet"
        Me.lblPredmet.Size = New System.Drawing.Size(57, 13)
        Me.lblPredmet.TabIndex = 2
        Me.lblPredmet.Text = "lblPredmet"
        '
        'txtDatumPrijema
        '
        Me.txtDatumPrijema.DefaultNumber = 0.0R
        Me.txtDatumPrijema.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatumPrijema.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatumPrijema.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatumPrijema.Location = New System.Drawing.Point(272, 212)
        Me.txtDatumPrijema.MandatoryErrorText = Nothing
        Me.txtDatumPrijema.MaxLength = 64
        Me.txtDatumPrijema.Name = "txtDatumPrijema"
        Me.txtDatumPrijema.Size = New System.Drawing.Size(139, 21)
        Me.txtDatumPrijema.TabIndex = 5
        '
        'txtPredmet
        '
        Me.txtPredmet.DefaultNumber = 0.0R
        Me.txtPredmet.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPredmet.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPredmet.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPredmet.Location = New System.Drawing.Point(272, 142)
        Me.txtPredmet.MandatoryErrorText = Nothing
        Me.txtPredmet.MaxLength = 512
        Me.txtPredmet.Multiline = True
        Me.txtPredmet.Name = "txtPredmet"
        Me.txtPredmet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPredmet.Size = New System.Drawing.Size(505, 64)
        Me.txtPredmet.TabIndex = 3
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(379, 13)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'lblRBr
        '
        Me.lblRBr.AutoSize = True
        Me.lblRBr.Location = New System.Drawing.Point(106, 118)
        Me.lblRBr.Name = "lblRBr"
        Me.lblRBr.Size = New System.Drawing.Size(34, 13)
        Me.lblRBr.TabIndex = 0
        Me.lblRBr.Text = "lblRBr"
        '
        'txtRbr
        '
        Me.txtRbr.DefaultNumber = 0.0R
        Me.txtRbr.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRbr.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtRbr.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRbr.Location = New System.Drawing.Point(272, 115)
        Me.txtRbr.MandatoryErrorText = Nothing
        Me.txtRbr.MaxLength = 16
        Me.txtRbr.Name = "txtRbr"
        Me.txtRbr.Size = New System.Drawing.Size(139, 21)
        Me.txtRbr.TabIndex = 1
        '
        'cboGodina
        '
        Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGodina.FormattingEnabled = True
        Me.cboGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGodina.Location = New System.Drawing.Point(12, 9)
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(55, 21)
        Me.cboGodina.TabIndex = 26
        '
        'txfPrimalac
        '
        Me.txfPrimalac.DefaultNumber = 0.0R
        Me.txfPrimalac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfPrimalac.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfPrimalac.LeaveFocusColor = System.Drawing.Color.White
        Me.txfPrimalac.Location = New System.Drawing.Point(471, 9)
        Me.txfPrimalac.MandatoryErrorText = Nothing
        Me.txfPrimalac.MaxLength = 64
        Me.txfPrimalac.Name = "txfPrimalac"
        Me.txfPrimalac.Size = New System.Drawing.Size(157, 21)
        Me.txfPrimalac.TabIndex = 25
        '
        'txfPosiljalac
        '
        Me.txfPosiljalac.DefaultNumber = 0.0R
        Me.txfPosiljalac.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfPosiljalac.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfPosiljalac.LeaveFocusColor = System.Drawing.Color.White
        Me.txfPosiljalac.Location = New System.Drawing.Point(314, 9)
        Me.txfPosiljalac.MandatoryErrorText = Nothing
        Me.txfPosiljalac.MaxLength = 64
        Me.txfPosiljalac.Name = "txfPosiljalac"
        Me.txfPosiljalac.Size = New System.Drawing.Size(151, 21)
        Me.txfPosiljalac.TabIndex = 24
        '
        'txfPredmet
        '
        Me.txfPredmet.DefaultNumber = 0.0R
        Me.txfPredmet.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfPredmet.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfPredmet.LeaveFocusColor = System.Drawing.Color.White
        Me.txfPredmet.Location = New System.Drawing.Point(73, 9)
        Me.txfPredmet.MandatoryErrorText = Nothing
        Me.txfPredmet.MaxLength = 64
        Me.txfPredmet.Name = "txfPredmet"
        Me.txfPredmet.Size = New System.Drawing.Size(152, 21)
        Me.txfPredmet.TabIndex = 23
        '
        'cboMjesec
        '
        Me.cboMjesec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMjesec.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboMjesec.FormattingEnabled = True
        Me.cboMjesec.LeaveFocusColor = System.Drawing.Color.White
        Me.cboMjesec.Location = New System.Drawing.Point(231, 9)
        Me.cboMjesec.Name = "cboMjesec"
        Me.cboMjesec.Size = New System.Drawing.Size(77, 21)
        Me.cboMjesec.TabIndex = 28
        '
        'txfDok
        '
        Me.txfDok.DefaultNumber = 0.0R
        Me.txfDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txfDok.Location = New System.Drawing.Point(633, 9)
        Me.txfDok.MandatoryErrorText = Nothing
        Me.txfDok.MaxLength = 64
        Me.txfDok.Name = "txfDok"
        Me.txfDok.Size = New System.Drawing.Size(76, 21)
        Me.txfDok.TabIndex = 29
        '
        'txfNapomena
        '
        Me.txfNapomena.DefaultNumber = 0.0R
        Me.txfNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txfNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txfNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txfNapomena.Location = New System.Drawing.Point(715, 9)
        Me.txfNapomena.MandatoryErrorText = Nothing
        Me.txfNapomena.MaxLength = 64
        Me.txfNapomena.Name = "txfNapomena"
        Me.txfNapomena.Size = New System.Drawing.Size(128, 21)
        Me.txfNapomena.TabIndex = 30
        '
        'ProtokolForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 708)
        Me.Controls.Add(Me.txfNapomena)
        Me.Controls.Add(Me.txfDok)
        Me.Controls.Add(Me.cboMjesec)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cboGodina)
        Me.Controls.Add(Me.txfPrimalac)
        Me.Controls.Add(Me.txfPosiljalac)
        Me.Controls.Add(Me.txfPredmet)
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
        Me.Name = "ProtokolForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProtokolForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txfPredmet As ELTextVS8
    Friend WithEvents txfPosiljalac As ELTextVS8
    Friend WithEvents txfPrimalac As ELTextVS8
    Friend WithEvents cboGodina As ELComboVS8
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblNapomena As System.Windows.Forms.Label
    Friend WithEvents lblBrojDatumDok As System.Windows.Forms.Label
    Friend WithEvents txtNapomena As CalnoVex.ELTextVS8
    Friend WithEvents txtBrojDatumDok As CalnoVex.ELTextVS8
    Friend WithEvents txtPrimalac As CalnoVex.ELTextVS8
    Friend WithEvents txtPosiljalac As CalnoVex.ELTextVS8
    Friend WithEvents lblPrimalac As System.Windows.Forms.Label
    Friend WithEvents lblPosiljalac As System.Windows.Forms.Label
    Friend WithEvents lblDatumPrijema As System.Windows.Forms.Label
    Friend WithEvents lblPredmet As System.Windows.Forms.Label
    Friend WithEvents txtDatumPrijema As CalnoVex.ELTextVS8
    Friend WithEvents txtPredmet As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblRBr As System.Windows.Forms.Label
    Friend WithEvents txtRbr As CalnoVex.ELTextVS8
    Friend WithEvents lblCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents cboMjesec As ELComboVS8
    Friend WithEvents txfDok As ELTextVS8
    Friend WithEvents txfNapomena As ELTextVS8
End Class
