<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Evaluacija2Wizard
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
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbPartner = New System.Windows.Forms.RadioButton()
        Me.rbProjekat = New System.Windows.Forms.RadioButton()
        Me.rbRang = New System.Windows.Forms.RadioButton()
        Me.rbKategorija = New System.Windows.Forms.RadioButton()
        Me.rbTip = New System.Windows.Forms.RadioButton()
        Me.rbLokacija = New System.Windows.Forms.RadioButton()
        Me.rbStatusi = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rtNe = New System.Windows.Forms.RadioButton()
        Me.rtDa = New System.Windows.Forms.RadioButton()
        Me.rtSvi = New System.Windows.Forms.RadioButton()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 298)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(296, 298)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbPartner)
        Me.GroupBox1.Controls.Add(Me.rbProjekat)
        Me.GroupBox1.Controls.Add(Me.rbRang)
        Me.GroupBox1.Controls.Add(Me.rbKategorija)
        Me.GroupBox1.Controls.Add(Me.rbTip)
        Me.GroupBox1.Controls.Add(Me.rbLokacija)
        Me.GroupBox1.Controls.Add(Me.rbStatusi)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 183)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pregled po"
        '
        'rbPartner
        '
        Me.rbPartner.AutoSize = True
        Me.rbPartner.Location = New System.Drawing.Point(46, 158)
        Me.rbPartner.Name = "rbPartner"
        Me.rbPartner.Size = New System.Drawing.Size(84, 17)
        Me.rbPartner.TabIndex = 7
        Me.rbPartner.Text = "po Aplikantu"
        Me.rbPartner.UseVisualStyleBackColor = True
        '
        'rbProjekat
        '
        Me.rbProjekat.AutoSize = True
        Me.rbProjekat.Location = New System.Drawing.Point(46, 135)
        Me.rbProjekat.Name = "rbProjekat"
        Me.rbProjekat.Size = New System.Drawing.Size(80, 17)
        Me.rbProjekat.TabIndex = 6
        Me.rbProjekat.Text = "po Projektu"
        Me.rbProjekat.UseVisualStyleBackColor = True
        '
        'rbRang
        '
        Me.rbRang.AutoSize = True
        Me.rbRang.Location = New System.Drawing.Point(46, 112)
        Me.rbRang.Name = "rbRang"
        Me.rbRang.Size = New System.Drawing.Size(71, 17)
        Me.rbRang.TabIndex = 5
        Me.rbRang.Text = "po Rangu"
        Me.rbRang.UseVisualStyleBackColor = True
        '
        'rbKategorija
        '
        Me.rbKategorija.AutoSize = True
        Me.rbKategorija.Location = New System.Drawing.Point(46, 89)
        Me.rbKategorija.Name = "rbKategorija"
        Me.rbKategorija.Size = New System.Drawing.Size(130, 17)
        Me.rbKategorija.TabIndex = 4
        Me.rbKategorija.Text = "po Kategoriji Korisnika"
        Me.rbKategorija.UseVisualStyleBackColor = True
        '
        'rbTip
        '
        Me.rbTip.AutoSize = True
        Me.rbTip.Location = New System.Drawing.Point(46, 66)
        Me.rbTip.Name = "rbTip"
        Me.rbTip.Size = New System.Drawing.Size(135, 17)
        Me.rbTip.TabIndex = 3
        Me.rbTip.Text = "po Programskoj Oblasti"
        Me.rbTip.UseVisualStyleBackColor = True
        '
        'rbLokacija
        '
        Me.rbLokacija.AutoSize = True
        Me.rbLokacija.Location = New System.Drawing.Point(46, 43)
        Me.rbLokacija.Name = "rbLokacija"
        Me.rbLokacija.Size = New System.Drawing.Size(74, 17)
        Me.rbLokacija.TabIndex = 2
        Me.rbLokacija.Text = "po Lokaciji"
        Me.rbLokacija.UseVisualStyleBackColor = True
        '
        'rbStatusi
        '
        Me.rbStatusi.AutoSize = True
        Me.rbStatusi.Checked = True
        Me.rbStatusi.Location = New System.Drawing.Point(46, 20)
        Me.rbStatusi.Name = "rbStatusi"
        Me.rbStatusi.Size = New System.Drawing.Size(87, 17)
        Me.rbStatusi.TabIndex = 1
        Me.rbStatusi.TabStop = True
        Me.rbStatusi.Text = "po Statusima"
        Me.rbStatusi.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rtNe)
        Me.GroupBox2.Controls.Add(Me.rtDa)
        Me.GroupBox2.Controls.Add(Me.rtSvi)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 237)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(370, 48)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Prebačen u tender"
        '
        'rtNe
        '
        Me.rtNe.AutoSize = True
        Me.rtNe.Location = New System.Drawing.Point(305, 20)
        Me.rtNe.Name = "rtNe"
        Me.rtNe.Size = New System.Drawing.Size(38, 17)
        Me.rtNe.TabIndex = 10
        Me.rtNe.Text = "Ne"
        Me.rtNe.UseVisualStyleBackColor = True
        '
        'rtDa
        '
        Me.rtDa.AutoSize = True
        Me.rtDa.Location = New System.Drawing.Point(154, 20)
        Me.rtDa.Name = "rtDa"
        Me.rtDa.Size = New System.Drawing.Size(38, 17)
        Me.rtDa.TabIndex = 9
        Me.rtDa.Text = "Da"
        Me.rtDa.UseVisualStyleBackColor = True
        '
        'rtSvi
        '
        Me.rtSvi.AutoSize = True
        Me.rtSvi.Checked = True
        Me.rtSvi.Location = New System.Drawing.Point(16, 20)
        Me.rtSvi.Name = "rtSvi"
        Me.rtSvi.Size = New System.Drawing.Size(39, 17)
        Me.rtSvi.TabIndex = 8
        Me.rtSvi.TabStop = True
        Me.rtSvi.Text = "Svi"
        Me.rtSvi.UseVisualStyleBackColor = True
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(131, 12)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(151, 21)
        Me.cboProject.TabIndex = 9
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(55, 15)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(47, 13)
        Me.lblProject.TabIndex = 10
        Me.lblProject.Text = "Projekat"
        '
        'Evaluacija2Wizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(394, 336)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Evaluacija2Wizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evaluacija2Wizard"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbStatusi As System.Windows.Forms.RadioButton
    Friend WithEvents rbLokacija As System.Windows.Forms.RadioButton
    Friend WithEvents rbRang As System.Windows.Forms.RadioButton
    Friend WithEvents rbKategorija As System.Windows.Forms.RadioButton
    Friend WithEvents rbTip As System.Windows.Forms.RadioButton
    Friend WithEvents rbPartner As System.Windows.Forms.RadioButton
    Friend WithEvents rbProjekat As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rtNe As System.Windows.Forms.RadioButton
    Friend WithEvents rtDa As System.Windows.Forms.RadioButton
    Friend WithEvents rtSvi As System.Windows.Forms.RadioButton
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
End Class
