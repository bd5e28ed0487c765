<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoSingleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPredmet = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.lblDelegiraj = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtPredmet = New CalnoVex.ELTextVS8()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.cboDelegate = New CalnoVex.ELComboVS8()
        Me.txtTekst = New CalnoVex.ELTextVS8()
        Me.lblTekst = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout
        Me.SuspendLayout
        '
        'lblPredmet
        '
        Me.lblPredmet.AutoSize = true
        Me.lblPredmet.Location = New System.Drawing.Point(12, 23)
        Me.lblPredmet.Name = "lblPredmet"
        Me.lblPredmet.Size = New System.Drawing.Size(57, 13)
        Me.lblPredmet.TabIndex = 0
        Me.lblPredmet.Text = "lblPredmet"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = true
        Me.lblDatum.Location = New System.Drawing.Point(12, 50)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 4
        Me.lblDatum.Text = "lblDatum"
        '
        'lblDelegiraj
        '
        Me.lblDelegiraj.AutoSize = true
        Me.lblDelegiraj.Location = New System.Drawing.Point(12, 218)
        Me.lblDelegiraj.Name = "lblDelegiraj"
        Me.lblDelegiraj.Size = New System.Drawing.Size(59, 13)
        Me.lblDelegiraj.TabIndex = 10
        Me.lblDelegiraj.Text = "lblDelegiraj"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(272, 259)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(68, 26)
        Me.cmdSave.TabIndex = 5
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = true
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 259)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(68, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = true
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTekst)
        Me.GroupBox1.Controls.Add(Me.txtPredmet)
        Me.GroupBox1.Controls.Add(Me.lblPredmet)
        Me.GroupBox1.Controls.Add(Me.txtDatum)
        Me.GroupBox1.Controls.Add(Me.lblDelegiraj)
        Me.GroupBox1.Controls.Add(Me.lblDatum)
        Me.GroupBox1.Controls.Add(Me.cboDelegate)
        Me.GroupBox1.Controls.Add(Me.txtTekst)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 250)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = false
        '
        'lblCode
        '
        Me.lblCode.AutoSize = true
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblCode.Location = New System.Drawing.Point(116, 271)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 19
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = false
        '
        'txtPredmet
        '
        Me.txtPredmet.DefaultNumber = 0R
        Me.txtPredmet.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtPredmet.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPredmet.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPredmet.Location = New System.Drawing.Point(87, 20)
        Me.txtPredmet.MandatoryErrorText = Nothing
        Me.txtPredmet.MaxLength = 64
        Me.txtPredmet.Name = "txtPredmet"
        Me.txtPredmet.Size = New System.Drawing.Size(224, 21)
        Me.txtPredmet.TabIndex = 1
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0R
        Me.txtDatum.Enabled = false
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(87, 47)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 64
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(224, 21)
        Me.txtDatum.TabIndex = 2
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboDelegate
        '
        Me.cboDelegate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDelegate.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboDelegate.FormattingEnabled = true
        Me.cboDelegate.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDelegate.Location = New System.Drawing.Point(87, 215)
        Me.cboDelegate.Name = "cboDelegate"
        Me.cboDelegate.Size = New System.Drawing.Size(224, 21)
        Me.cboDelegate.TabIndex = 4
        '
        'txtTekst
        '
        Me.txtTekst.DefaultNumber = 0R
        Me.txtTekst.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtTekst.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTekst.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTekst.Location = New System.Drawing.Point(87, 74)
        Me.txtTekst.MandatoryErrorText = Nothing
        Me.txtTekst.MaxLength = 4000
        Me.txtTekst.Multiline = true
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTekst.Size = New System.Drawing.Size(224, 135)
        Me.txtTekst.TabIndex = 3
        '
        'lblTekst
        '
        Me.lblTekst.AutoSize = true
        Me.lblTekst.Location = New System.Drawing.Point(12, 74)
        Me.lblTekst.Name = "lblTekst"
        Me.lblTekst.Size = New System.Drawing.Size(43, 13)
        Me.lblTekst.TabIndex = 11
        Me.lblTekst.Text = "lblTekst"
        '
        'InfoSingleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ClientSize = New System.Drawing.Size(348, 293)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "InfoSingleForm"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "InfoSingleForm"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents lblPredmet As System.Windows.Forms.Label
    Friend WithEvents txtPredmet As ELTextVS8
    Friend WithEvents txtDatum As ELTextVS8
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents txtTekst As ELTextVS8
    Friend WithEvents cboDelegate As ELComboVS8
    Friend WithEvents lblDelegiraj As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblTekst As System.Windows.Forms.Label
End Class
