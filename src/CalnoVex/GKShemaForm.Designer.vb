<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GKShemaForm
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
        Me.gbKonto = New System.Windows.Forms.GroupBox()
        Me.lblShema = New System.Windows.Forms.Label()
        Me.cboShema = New CalnoVex.ELComboVS8()
        Me.cmdCopyDatum = New System.Windows.Forms.Button()
        Me.lblIznos = New System.Windows.Forms.LinkLabel()
        Me.txtIznos = New CalnoVex.ELTextVS8()
        Me.lblDok = New System.Windows.Forms.Label()
        Me.txtDatDok = New CalnoVex.ELTextVS8()
        Me.txtDok = New CalnoVex.ELTextVS8()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.gbNalog.SuspendLayout()
        Me.gbKonto.SuspendLayout()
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
        '
        'txtVN
        '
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
        'gbKonto
        '
        Me.gbKonto.Controls.Add(Me.lblShema)
        Me.gbKonto.Controls.Add(Me.cboShema)
        Me.gbKonto.Controls.Add(Me.cmdCopyDatum)
        Me.gbKonto.Controls.Add(Me.lblIznos)
        Me.gbKonto.Controls.Add(Me.txtIznos)
        Me.gbKonto.Controls.Add(Me.lblDok)
        Me.gbKonto.Controls.Add(Me.txtDatDok)
        Me.gbKonto.Controls.Add(Me.txtDok)
        Me.gbKonto.Location = New System.Drawing.Point(12, 111)
        Me.gbKonto.Name = "gbKonto"
        Me.gbKonto.Size = New System.Drawing.Size(498, 129)
        Me.gbKonto.TabIndex = 10
        Me.gbKonto.TabStop = False
        '
        'lblShema
        '
        Me.lblShema.AutoSize = True
        Me.lblShema.Location = New System.Drawing.Point(15, 23)
        Me.lblShema.Name = "lblShema"
        Me.lblShema.Size = New System.Drawing.Size(49, 13)
        Me.lblShema.TabIndex = 32
        Me.lblShema.Text = "lblShema"
        '
        'cboShema
        '
        Me.cboShema.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShema.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboShema.FormattingEnabled = True
        Me.cboShema.LeaveFocusColor = System.Drawing.Color.White
        Me.cboShema.Location = New System.Drawing.Point(124, 20)
        Me.cboShema.Name = "cboShema"
        Me.cboShema.Size = New System.Drawing.Size(344, 21)
        Me.cboShema.TabIndex = 11
        '
        'cmdCopyDatum
        '
        Me.cmdCopyDatum.Location = New System.Drawing.Point(472, 46)
        Me.cmdCopyDatum.Name = "cmdCopyDatum"
        Me.cmdCopyDatum.Size = New System.Drawing.Size(20, 23)
        Me.cmdCopyDatum.TabIndex = 30
        Me.cmdCopyDatum.Text = ">"
        Me.cmdCopyDatum.UseVisualStyleBackColor = True
        '
        'lblIznos
        '
        Me.lblIznos.AutoSize = True
        Me.lblIznos.Location = New System.Drawing.Point(15, 76)
        Me.lblIznos.Name = "lblIznos"
        Me.lblIznos.Size = New System.Drawing.Size(43, 13)
        Me.lblIznos.TabIndex = 12
        Me.lblIznos.TabStop = True
        Me.lblIznos.Text = "lblIznos"
        '
        'txtIznos
        '
        Me.txtIznos.Decimals = 2
        Me.txtIznos.DefaultNumber = 0.0R
        Me.txtIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIznos.Location = New System.Drawing.Point(124, 73)
        Me.txtIznos.MandatoryErrorText = Nothing
        Me.txtIznos.MaxLength = 32
        Me.txtIznos.Name = "txtIznos"
        Me.txtIznos.Size = New System.Drawing.Size(132, 21)
        Me.txtIznos.TabIndex = 14
        Me.txtIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDok
        '
        Me.lblDok.AutoSize = True
        Me.lblDok.Location = New System.Drawing.Point(15, 49)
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
        Me.txtDatDok.Location = New System.Drawing.Point(262, 46)
        Me.txtDatDok.MandatoryErrorText = Nothing
        Me.txtDatDok.MaxLength = 0
        Me.txtDatDok.Name = "txtDatDok"
        Me.txtDatDok.Size = New System.Drawing.Size(206, 21)
        Me.txtDatDok.TabIndex = 13
        '
        'txtDok
        '
        Me.txtDok.DefaultNumber = 0.0R
        Me.txtDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDok.Location = New System.Drawing.Point(124, 46)
        Me.txtDok.MandatoryErrorText = Nothing
        Me.txtDok.MaxLength = 32
        Me.txtDok.Name = "txtDok"
        Me.txtDok.Size = New System.Drawing.Size(132, 21)
        Me.txtDok.TabIndex = 12
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(424, 246)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 101
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(12, 246)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(86, 26)
        Me.cmdCancel.TabIndex = 102
        Me.cmdCancel.Text = "cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'GKShemaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 284)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.gbKonto)
        Me.Controls.Add(Me.gbNalog)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GKShemaForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GKShemaForm"
        Me.gbNalog.ResumeLayout(False)
        Me.gbNalog.PerformLayout()
        Me.gbKonto.ResumeLayout(False)
        Me.gbKonto.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbNalog As System.Windows.Forms.GroupBox
    Friend WithEvents lblNalog As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVN As System.Windows.Forms.LinkLabel
    Friend WithEvents lbnVN As ELTextVS8
    Friend WithEvents txtVN As ELTextVS8
    Friend WithEvents txtDatNalog As ELTextVS8
    Friend WithEvents txtNalog As ELTextVS8
    Friend WithEvents gbKonto As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCopyDatum As System.Windows.Forms.Button
    Friend WithEvents lblIznos As System.Windows.Forms.LinkLabel
    Friend WithEvents txtIznos As ELTextVS8
    Friend WithEvents lblDok As System.Windows.Forms.Label
    Friend WithEvents txtDok As ELTextVS8
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblShema As System.Windows.Forms.Label
    Friend WithEvents cboShema As ELComboVS8
    Friend WithEvents txtDatDok As ELTextVS8
End Class
