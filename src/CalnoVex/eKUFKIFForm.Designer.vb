<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eKUFKIFForm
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbEKIF = New System.Windows.Forms.RadioButton()
        Me.rbEKUF = New System.Windows.Forms.RadioButton()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.cboGodina = New CalnoVex.ELComboVS8()
        Me.cboMjesec = New CalnoVex.ELComboVS8()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbEKIF)
        Me.GroupBox2.Controls.Add(Me.rbEKUF)
        Me.GroupBox2.Location = New System.Drawing.Point(367, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(103, 75)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        '
        'rbEKIF
        '
        Me.rbEKIF.AutoSize = True
        Me.rbEKIF.Location = New System.Drawing.Point(16, 35)
        Me.rbEKIF.Name = "rbEKIF"
        Me.rbEKIF.Size = New System.Drawing.Size(47, 17)
        Me.rbEKIF.TabIndex = 1
        Me.rbEKIF.Text = "eKIF"
        Me.rbEKIF.UseVisualStyleBackColor = True
        '
        'rbEKUF
        '
        Me.rbEKUF.AutoSize = True
        Me.rbEKUF.Checked = True
        Me.rbEKUF.Location = New System.Drawing.Point(16, 12)
        Me.rbEKUF.Name = "rbEKUF"
        Me.rbEKUF.Size = New System.Drawing.Size(50, 17)
        Me.rbEKUF.TabIndex = 0
        Me.rbEKUF.TabStop = True
        Me.rbEKUF.Text = "eKUF"
        Me.rbEKUF.UseVisualStyleBackColor = True
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(120, 39)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(44, 13)
        Me.lblValuta.TabIndex = 23
        Me.lblValuta.Text = "Mjesec:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(120, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Godina:"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(120, 93)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(42, 13)
        Me.lblOdDat.TabIndex = 26
        Me.lblOdDat.Text = "Datum:"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(496, 162)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 28
        Me.cmdPrint.Text = "Export"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 162)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 29
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'SFD
        '
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0.0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(199, 90)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 16
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(136, 21)
        Me.txtDatum.TabIndex = 27
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboGodina
        '
        Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGodina.FormattingEnabled = True
        Me.cboGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGodina.Location = New System.Drawing.Point(199, 63)
        Me.cboGodina.MaxDropDownItems = 16
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(136, 21)
        Me.cboGodina.TabIndex = 24
        '
        'cboMjesec
        '
        Me.cboMjesec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMjesec.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboMjesec.FormattingEnabled = True
        Me.cboMjesec.LeaveFocusColor = System.Drawing.Color.White
        Me.cboMjesec.Location = New System.Drawing.Point(199, 36)
        Me.cboMjesec.MaxDropDownItems = 16
        Me.cboMjesec.Name = "cboMjesec"
        Me.cboMjesec.Size = New System.Drawing.Size(136, 21)
        Me.cboMjesec.TabIndex = 22
        '
        'eKUFKIFForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(594, 196)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtDatum)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.cboGodina)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboMjesec)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "eKUFKIFForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "eKUF/eKIF"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbEKIF As System.Windows.Forms.RadioButton
    Friend WithEvents rbEKUF As System.Windows.Forms.RadioButton
    Friend WithEvents cboMjesec As CalnoVex.ELComboVS8
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cboGodina As CalnoVex.ELComboVS8
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDatum As CalnoVex.ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
End Class
