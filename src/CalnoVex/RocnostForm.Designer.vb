<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RocnostForm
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
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbZrak = New System.Windows.Forms.RadioButton()
        Me.rbAmbalaza = New System.Windows.Forms.RadioButton()
        Me.lblVrstaOtpada = New System.Windows.Forms.Label()
        Me.cboVrstaOtpada = New CalnoVex.ELComboVS8()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbAna = New System.Windows.Forms.RadioButton()
        Me.rbSin = New System.Windows.Forms.RadioButton()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(12, 15)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(60, 13)
        Me.lblOdDat.TabIndex = 0
        Me.lblOdDat.Text = "lblOdDat"
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0.0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(97, 12)
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(100, 21)
        Me.txtOdDat.TabIndex = 1
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = True
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(202, 12)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 2
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(12, 42)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(60, 13)
        Me.lblDoDat.TabIndex = 3
        Me.lblDoDat.Text = "lblDoDat"
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0.0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(97, 39)
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(100, 21)
        Me.txtDoDat.TabIndex = 4
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbZrak)
        Me.GroupBox1.Controls.Add(Me.rbAmbalaza)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 75)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'rbZrak
        '
        Me.rbZrak.AutoSize = True
        Me.rbZrak.Location = New System.Drawing.Point(10, 20)
        Me.rbZrak.Name = "rbZrak"
        Me.rbZrak.Size = New System.Drawing.Size(120, 17)
        Me.rbZrak.TabIndex = 6
        Me.rbZrak.Text = "rbZrak"
        Me.rbZrak.UseVisualStyleBackColor = True
        '
        'rbAmbalaza
        '
        Me.rbAmbalaza.AutoSize = True
        Me.rbAmbalaza.Location = New System.Drawing.Point(10, 45)
        Me.rbAmbalaza.Name = "rbAmbalaza"
        Me.rbAmbalaza.Size = New System.Drawing.Size(120, 17)
        Me.rbAmbalaza.TabIndex = 7
        Me.rbAmbalaza.Text = "rbAmbalaza"
        Me.rbAmbalaza.UseVisualStyleBackColor = True
        '
        'lblVrstaOtpada
        '
        Me.lblVrstaOtpada.AutoSize = True
        Me.lblVrstaOtpada.Location = New System.Drawing.Point(12, 157)
        Me.lblVrstaOtpada.Name = "lblVrstaOtpada"
        Me.lblVrstaOtpada.Size = New System.Drawing.Size(60, 13)
        Me.lblVrstaOtpada.TabIndex = 8
        Me.lblVrstaOtpada.Text = "lblVrstaOtpada"
        '
        'cboVrstaOtpada
        '
        Me.cboVrstaOtpada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaOtpada.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrstaOtpada.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboVrstaOtpada.FormattingEnabled = True
        Me.cboVrstaOtpada.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrstaOtpada.Location = New System.Drawing.Point(97, 154)
        Me.cboVrstaOtpada.Name = "cboVrstaOtpada"
        Me.cboVrstaOtpada.Size = New System.Drawing.Size(150, 21)
        Me.cboVrstaOtpada.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbAna)
        Me.GroupBox2.Controls.Add(Me.rbSin)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 185)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 50)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'rbAna
        '
        Me.rbAna.AutoSize = True
        Me.rbAna.Location = New System.Drawing.Point(10, 20)
        Me.rbAna.Name = "rbAna"
        Me.rbAna.Size = New System.Drawing.Size(120, 17)
        Me.rbAna.TabIndex = 11
        Me.rbAna.Text = "rbAna"
        Me.rbAna.UseVisualStyleBackColor = True
        '
        'rbSin
        '
        Me.rbSin.AutoSize = True
        Me.rbSin.Location = New System.Drawing.Point(170, 20)
        Me.rbSin.Name = "rbSin"
        Me.rbSin.Size = New System.Drawing.Size(120, 17)
        Me.rbSin.TabIndex = 12
        Me.rbSin.Text = "rbSin"
        Me.rbSin.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(12, 250)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 13
        Me.cmdExit.Text = "cmdExit"
        Me.cmdExit.UseVisualStyleBackColor = True
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(256, 250)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 14
        Me.cmdPrint.Text = "cmdPrint"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'RocnostForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 288)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cboVrstaOtpada)
        Me.Controls.Add(Me.lblVrstaOtpada)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtDoDat)
        Me.Controls.Add(Me.lblDoDat)
        Me.Controls.Add(Me.cboDatum)
        Me.Controls.Add(Me.txtOdDat)
        Me.Controls.Add(Me.lblOdDat)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "RocnostForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ročnost"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents cboDatum As CalnoVex.ELComboVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbZrak As System.Windows.Forms.RadioButton
    Friend WithEvents rbAmbalaza As System.Windows.Forms.RadioButton
    Friend WithEvents lblVrstaOtpada As System.Windows.Forms.Label
    Friend WithEvents cboVrstaOtpada As CalnoVex.ELComboVS8
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAna As System.Windows.Forms.RadioButton
    Friend WithEvents rbSin As System.Windows.Forms.RadioButton
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
End Class
