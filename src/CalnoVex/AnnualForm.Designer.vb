<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnnualForm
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
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LVKonta = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.lblValuta = New System.Windows.Forms.Label
        Me.rb4 = New System.Windows.Forms.RadioButton
        Me.rb3 = New System.Windows.Forms.RadioButton
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.lblProject = New System.Windows.Forms.Label
        Me.lblDoDat = New System.Windows.Forms.Label
        Me.cboIzvor2 = New CalnoVex.ELComboVS8
        Me.cboIzvor = New CalnoVex.ELComboVS8
        Me.cboProject = New CalnoVex.ELComboVS8
        Me.cboValuta = New CalnoVex.ELComboVS8
        Me.txtDoDat = New CalnoVex.ELTextVS8
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 453)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(366, 453)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.chk1)
        Me.GroupBox1.Controls.Add(Me.lblValuta)
        Me.GroupBox1.Controls.Add(Me.lblProject)
        Me.GroupBox1.Controls.Add(Me.cboProject)
        Me.GroupBox1.Controls.Add(Me.cboValuta)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 435)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboIzvor2)
        Me.GroupBox2.Controls.Add(Me.LVKonta)
        Me.GroupBox2.Controls.Add(Me.rb4)
        Me.GroupBox2.Controls.Add(Me.rb3)
        Me.GroupBox2.Controls.Add(Me.cboIzvor)
        Me.GroupBox2.Controls.Add(Me.rb2)
        Me.GroupBox2.Controls.Add(Me.rb1)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 129)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(406, 291)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        '
        'LVKonta
        '
        Me.LVKonta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LVKonta.Enabled = False
        Me.LVKonta.FullRowSelect = True
        Me.LVKonta.GridLines = True
        Me.LVKonta.HideSelection = False
        Me.LVKonta.Location = New System.Drawing.Point(18, 144)
        Me.LVKonta.MultiSelect = False
        Me.LVKonta.Name = "LVKonta"
        Me.LVKonta.Size = New System.Drawing.Size(379, 136)
        Me.LVKonta.TabIndex = 40
        Me.LVKonta.UseCompatibleStateImageBehavior = False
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
        Me.ColumnHeader5.Width = 220
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 0
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(87, 77)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 17
        Me.lblValuta.Text = "lblValuta"
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(18, 121)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(117, 17)
        Me.rb4.TabIndex = 39
        Me.rb4.Text = "Account Statement"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(18, 85)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(130, 17)
        Me.rb3.TabIndex = 38
        Me.rb3.Text = "Project Balance Sheet"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(18, 52)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(258, 17)
        Me.rb2.TabIndex = 1
        Me.rb2.Text = "Summary of Sources and Uses of Funds - Source"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Checked = True
        Me.rb1.Location = New System.Drawing.Point(18, 20)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(249, 17)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Summary of Sources and Uses of Funds - Total"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Checked = True
        Me.chk1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk1.Location = New System.Drawing.Point(202, 106)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(48, 17)
        Me.chk1.TabIndex = 41
        Me.chk1.Text = "chk1"
        Me.chk1.UseVisualStyleBackColor = True
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(87, 23)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 12
        Me.lblProject.Text = "lblProject"
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(87, 50)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 14
        Me.lblDoDat.Text = "lblDoDat"
        '
        'cboIzvor2
        '
        Me.cboIzvor2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor2.Enabled = False
        Me.cboIzvor2.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor2.FormattingEnabled = True
        Me.cboIzvor2.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor2.Location = New System.Drawing.Point(282, 84)
        Me.cboIzvor2.MaxDropDownItems = 16
        Me.cboIzvor2.Name = "cboIzvor2"
        Me.cboIzvor2.Size = New System.Drawing.Size(115, 21)
        Me.cboIzvor2.TabIndex = 41
        '
        'cboIzvor
        '
        Me.cboIzvor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor.Enabled = False
        Me.cboIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor.FormattingEnabled = True
        Me.cboIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor.Location = New System.Drawing.Point(282, 51)
        Me.cboIzvor.MaxDropDownItems = 16
        Me.cboIzvor.Name = "cboIzvor"
        Me.cboIzvor.Size = New System.Drawing.Size(115, 21)
        Me.cboIzvor.TabIndex = 37
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(204, 20)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(115, 21)
        Me.cboProject.TabIndex = 13
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(204, 74)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(115, 21)
        Me.cboValuta.TabIndex = 16
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(204, 47)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(115, 21)
        Me.txtDoDat.TabIndex = 15
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AnnualForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 491)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AnnualForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AnnualForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents cboIzvor As CalnoVex.ELComboVS8
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents LVKonta As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboIzvor2 As CalnoVex.ELComboVS8
End Class
