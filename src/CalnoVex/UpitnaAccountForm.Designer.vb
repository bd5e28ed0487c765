<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpitnaAccountForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpitnaAccountForm))
        Me.LVKonta = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVGrupe = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbbreakdown = New System.Windows.Forms.RadioButton()
        Me.rb1e = New System.Windows.Forms.RadioButton()
        Me.rbana = New System.Windows.Forms.RadioButton()
        Me.rbsin = New System.Windows.Forms.RadioButton()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me.cmdUp = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.re1 = New System.Windows.Forms.RadioButton()
        Me.re2 = New System.Windows.Forms.RadioButton()
        Me.re3 = New System.Windows.Forms.RadioButton()
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.GroupBox1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.SuspendLayout
        '
        'LVKonta
        '
        Me.LVKonta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LVKonta.FullRowSelect = true
        Me.LVKonta.GridLines = true
        Me.LVKonta.HideSelection = false
        Me.LVKonta.Location = New System.Drawing.Point(12, 12)
        Me.LVKonta.MultiSelect = false
        Me.LVKonta.Name = "LVKonta"
        Me.LVKonta.Size = New System.Drawing.Size(570, 230)
        Me.LVKonta.TabIndex = 1
        Me.LVKonta.UseCompatibleStateImageBehavior = false
        Me.LVKonta.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 420
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 0
        '
        'LVGrupe
        '
        Me.LVGrupe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.LVGrupe.CheckBoxes = true
        Me.LVGrupe.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LVGrupe.FullRowSelect = true
        Me.LVGrupe.GridLines = true
        Me.LVGrupe.HideSelection = false
        Me.LVGrupe.Location = New System.Drawing.Point(12, 248)
        Me.LVGrupe.MultiSelect = false
        Me.LVGrupe.Name = "LVGrupe"
        Me.LVGrupe.Size = New System.Drawing.Size(191, 276)
        Me.LVGrupe.TabIndex = 2
        Me.LVGrupe.UseCompatibleStateImageBehavior = false
        Me.LVGrupe.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 20
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 145
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboDatum)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lblValuta)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.cboValuta)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Location = New System.Drawing.Point(246, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 276)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = false
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.cboProject)
        Me.GroupBox2.Controls.Add(Me.rbbreakdown)
        Me.GroupBox2.Controls.Add(Me.rb1e)
        Me.GroupBox2.Controls.Add(Me.rbana)
        Me.GroupBox2.Controls.Add(Me.rbsin)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 101)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(321, 169)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = false
        '
        'rbbreakdown
        '
        Me.rbbreakdown.AutoSize = true
        Me.rbbreakdown.Location = New System.Drawing.Point(19, 146)
        Me.rbbreakdown.Name = "rbbreakdown"
        Me.rbbreakdown.Size = New System.Drawing.Size(88, 17)
        Me.rbbreakdown.TabIndex = 3
        Me.rbbreakdown.Text = "rbbreakdown"
        Me.rbbreakdown.UseVisualStyleBackColor = true
        '
        'rb1e
        '
        Me.rb1e.AutoSize = true
        Me.rb1e.Location = New System.Drawing.Point(19, 108)
        Me.rb1e.Name = "rb1e"
        Me.rb1e.Size = New System.Drawing.Size(47, 17)
        Me.rb1e.TabIndex = 2
        Me.rb1e.Text = "rb1e"
        Me.rb1e.UseVisualStyleBackColor = true
        '
        'rbana
        '
        Me.rbana.AutoSize = true
        Me.rbana.Location = New System.Drawing.Point(19, 63)
        Me.rbana.Name = "rbana"
        Me.rbana.Size = New System.Drawing.Size(53, 17)
        Me.rbana.TabIndex = 1
        Me.rbana.Text = "rbana"
        Me.rbana.UseVisualStyleBackColor = true
        '
        'rbsin
        '
        Me.rbsin.AutoSize = true
        Me.rbsin.Checked = true
        Me.rbsin.Location = New System.Drawing.Point(19, 20)
        Me.rbsin.Name = "rbsin"
        Me.rbsin.Size = New System.Drawing.Size(48, 17)
        Me.rbsin.TabIndex = 0
        Me.rbsin.TabStop = true
        Me.rbsin.Text = "rbsin"
        Me.rbsin.UseVisualStyleBackColor = true
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = true
        Me.lblValuta.Location = New System.Drawing.Point(6, 77)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 11
        Me.lblValuta.Text = "lblValuta"
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = true
        Me.lblDoDat.Location = New System.Drawing.Point(6, 50)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 2
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = true
        Me.lblOdDat.Location = New System.Drawing.Point(6, 23)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 0
        Me.lblOdDat.Text = "lblOdDat"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 530)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 7
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = true
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(496, 530)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 6
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = true
        '
        'cmdDown
        '
        Me.cmdDown.Image = CType(resources.GetObject("cmdDown.Image"),System.Drawing.Image)
        Me.cmdDown.Location = New System.Drawing.Point(209, 501)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(22, 23)
        Me.cmdDown.TabIndex = 28
        Me.cmdDown.Text = "-"
        Me.cmdDown.UseVisualStyleBackColor = true
        '
        'cmdUp
        '
        Me.cmdUp.Enabled = false
        Me.cmdUp.Image = CType(resources.GetObject("cmdUp.Image"),System.Drawing.Image)
        Me.cmdUp.Location = New System.Drawing.Point(209, 472)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(22, 23)
        Me.cmdUp.TabIndex = 27
        Me.cmdUp.Text = "-"
        Me.cmdUp.UseVisualStyleBackColor = true
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.re3)
        Me.GroupBox3.Controls.Add(Me.re2)
        Me.GroupBox3.Controls.Add(Me.re1)
        Me.GroupBox3.Location = New System.Drawing.Point(112, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 72)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = false
        '
        're1
        '
        Me.re1.AutoSize = true
        Me.re1.Checked = true
        Me.re1.Location = New System.Drawing.Point(6, 12)
        Me.re1.Name = "re1"
        Me.re1.Size = New System.Drawing.Size(41, 17)
        Me.re1.TabIndex = 1
        Me.re1.Text = "re1"
        Me.re1.UseVisualStyleBackColor = true
        '
        're2
        '
        Me.re2.AutoSize = true
        Me.re2.Location = New System.Drawing.Point(6, 32)
        Me.re2.Name = "re2"
        Me.re2.Size = New System.Drawing.Size(41, 17)
        Me.re2.TabIndex = 2
        Me.re2.Text = "re2"
        Me.re2.UseVisualStyleBackColor = true
        '
        're3
        '
        Me.re3.AutoSize = true
        Me.re3.Location = New System.Drawing.Point(6, 52)
        Me.re3.Name = "re3"
        Me.re3.Size = New System.Drawing.Size(41, 17)
        Me.re3.TabIndex = 3
        Me.re3.Text = "re3"
        Me.re3.UseVisualStyleBackColor = true
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = true
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(201, 20)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 34
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboProject.FormattingEnabled = true
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(112, 107)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(203, 21)
        Me.cboProject.TabIndex = 11
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.cboValuta.FormattingEnabled = true
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(89, 74)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(106, 21)
        Me.cboValuta.TabIndex = 10
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(89, 47)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 0
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(106, 21)
        Me.txtDoDat.TabIndex = 3
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181,Byte),Integer), CType(CType(190,Byte),Integer), CType(CType(214,Byte),Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(89, 20)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 0
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(106, 21)
        Me.txtOdDat.TabIndex = 1
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UpitnaAccountForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 568)
        Me.Controls.Add(Me.cmdDown)
        Me.Controls.Add(Me.cmdUp)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LVGrupe)
        Me.Controls.Add(Me.LVKonta)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "UpitnaAccountForm"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UpitnaAccountForm"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents LVKonta As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVGrupe As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cmdDown As System.Windows.Forms.Button
    Friend WithEvents cmdUp As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As Windows.Forms.GroupBox
    Friend WithEvents rbbreakdown As Windows.Forms.RadioButton
    Friend WithEvents rb1e As Windows.Forms.RadioButton
    Friend WithEvents rbana As Windows.Forms.RadioButton
    Friend WithEvents rbsin As Windows.Forms.RadioButton
    Friend WithEvents cboProject As ELComboVS8
    Friend WithEvents cboDatum As ELComboVS8
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents re3 As Windows.Forms.RadioButton
    Friend WithEvents re2 As Windows.Forms.RadioButton
    Friend WithEvents re1 As Windows.Forms.RadioButton
End Class
