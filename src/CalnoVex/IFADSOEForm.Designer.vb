<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IFADSOEForm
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
        Me.lblLoanNo = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblApplicationNo = New System.Windows.Forms.Label()
        Me.LVIzvori = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbSOW = New System.Windows.Forms.RadioButton()
        Me.rbTotal = New System.Windows.Forms.RadioButton()
        Me.rbSS1_B = New System.Windows.Forms.RadioButton()
        Me.rbSS2_B_Sin = New System.Windows.Forms.RadioButton()
        Me.rbSS2_B = New System.Windows.Forms.RadioButton()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.txtApplicationNo = New CalnoVex.ELTextVS8()
        Me.txtLoanNo = New CalnoVex.ELTextVS8()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.rbSOW2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLoanNo
        '
        Me.lblLoanNo.AutoSize = True
        Me.lblLoanNo.Location = New System.Drawing.Point(36, 123)
        Me.lblLoanNo.Name = "lblLoanNo"
        Me.lblLoanNo.Size = New System.Drawing.Size(53, 13)
        Me.lblLoanNo.TabIndex = 41
        Me.lblLoanNo.Text = "lblLoanNo"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(9, 442)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 36
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblApplicationNo
        '
        Me.lblApplicationNo.AutoSize = True
        Me.lblApplicationNo.Location = New System.Drawing.Point(36, 96)
        Me.lblApplicationNo.Name = "lblApplicationNo"
        Me.lblApplicationNo.Size = New System.Drawing.Size(82, 13)
        Me.lblApplicationNo.TabIndex = 39
        Me.lblApplicationNo.Text = "lblApplicationNo"
        '
        'LVIzvori
        '
        Me.LVIzvori.CheckBoxes = True
        Me.LVIzvori.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LVIzvori.FullRowSelect = True
        Me.LVIzvori.GridLines = True
        Me.LVIzvori.HideSelection = False
        Me.LVIzvori.Location = New System.Drawing.Point(298, 12)
        Me.LVIzvori.MultiSelect = False
        Me.LVIzvori.Name = "LVIzvori"
        Me.LVIzvori.Size = New System.Drawing.Size(185, 169)
        Me.LVIzvori.TabIndex = 37
        Me.LVIzvori.UseCompatibleStateImageBehavior = False
        Me.LVIzvori.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 20
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 140
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(424, 442)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 35
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(36, 15)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 29
        Me.lblProject.Text = "lblProject"
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(36, 69)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 34
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(36, 42)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 32
        Me.lblOdDat.Text = "lblOdDat"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbSOW2)
        Me.GroupBox1.Controls.Add(Me.rbSOW)
        Me.GroupBox1.Controls.Add(Me.rbTotal)
        Me.GroupBox1.Controls.Add(Me.rbSS1_B)
        Me.GroupBox1.Controls.Add(Me.rbSS2_B_Sin)
        Me.GroupBox1.Controls.Add(Me.rbSS2_B)
        Me.GroupBox1.Location = New System.Drawing.Point(153, 179)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 164)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        '
        'rbSOW
        '
        Me.rbSOW.AutoSize = True
        Me.rbSOW.Location = New System.Drawing.Point(17, 112)
        Me.rbSOW.Name = "rbSOW"
        Me.rbSOW.Size = New System.Drawing.Size(176, 17)
        Me.rbSOW.TabIndex = 4
        Me.rbSOW.Text = "Schedule of Withdrawal (OPEC)"
        Me.rbSOW.UseVisualStyleBackColor = True
        '
        'rbTotal
        '
        Me.rbTotal.AutoSize = True
        Me.rbTotal.Location = New System.Drawing.Point(17, 89)
        Me.rbTotal.Name = "rbTotal"
        Me.rbTotal.Size = New System.Drawing.Size(49, 17)
        Me.rbTotal.TabIndex = 3
        Me.rbTotal.Text = "Total"
        Me.rbTotal.UseVisualStyleBackColor = True
        '
        'rbSS1_B
        '
        Me.rbSS1_B.AutoSize = True
        Me.rbSS1_B.Location = New System.Drawing.Point(17, 66)
        Me.rbSS1_B.Name = "rbSS1_B"
        Me.rbSS1_B.Size = New System.Drawing.Size(100, 17)
        Me.rbSS1_B.TabIndex = 2
        Me.rbSS1_B.Text = "Summary Sheet"
        Me.rbSS1_B.UseVisualStyleBackColor = True
        '
        'rbSS2_B_Sin
        '
        Me.rbSS2_B_Sin.AutoSize = True
        Me.rbSS2_B_Sin.Checked = True
        Me.rbSS2_B_Sin.Location = New System.Drawing.Point(16, 20)
        Me.rbSS2_B_Sin.Name = "rbSS2_B_Sin"
        Me.rbSS2_B_Sin.Size = New System.Drawing.Size(207, 17)
        Me.rbSS2_B_Sin.TabIndex = 1
        Me.rbSS2_B_Sin.TabStop = True
        Me.rbSS2_B_Sin.Text = "Statement of Expenditures (Sintetički)"
        Me.rbSS2_B_Sin.UseVisualStyleBackColor = True
        '
        'rbSS2_B
        '
        Me.rbSS2_B.AutoSize = True
        Me.rbSS2_B.Location = New System.Drawing.Point(17, 43)
        Me.rbSS2_B.Name = "rbSS2_B"
        Me.rbSS2_B.Size = New System.Drawing.Size(206, 17)
        Me.rbSS2_B.TabIndex = 0
        Me.rbSS2_B.Text = "Statement of Expenditures (Analitički)"
        Me.rbSS2_B.UseVisualStyleBackColor = True
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(36, 150)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 44
        Me.lblValuta.Text = "lblValuta"
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(153, 147)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(139, 21)
        Me.cboValuta.TabIndex = 43
        '
        'txtApplicationNo
        '
        Me.txtApplicationNo.DefaultNumber = 0R
        Me.txtApplicationNo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtApplicationNo.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtApplicationNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtApplicationNo.Location = New System.Drawing.Point(153, 93)
        Me.txtApplicationNo.MandatoryErrorText = Nothing
        Me.txtApplicationNo.MaxLength = 64
        Me.txtApplicationNo.Name = "txtApplicationNo"
        Me.txtApplicationNo.Size = New System.Drawing.Size(139, 21)
        Me.txtApplicationNo.TabIndex = 38
        '
        'txtLoanNo
        '
        Me.txtLoanNo.DefaultNumber = 0R
        Me.txtLoanNo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLoanNo.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtLoanNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLoanNo.Location = New System.Drawing.Point(153, 120)
        Me.txtLoanNo.MandatoryErrorText = Nothing
        Me.txtLoanNo.MaxLength = 64
        Me.txtLoanNo.Name = "txtLoanNo"
        Me.txtLoanNo.Size = New System.Drawing.Size(139, 21)
        Me.txtLoanNo.TabIndex = 40
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(153, 12)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(139, 21)
        Me.cboProject.TabIndex = 30
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(153, 66)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(139, 21)
        Me.txtDoDat.TabIndex = 33
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(153, 39)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(139, 21)
        Me.txtOdDat.TabIndex = 31
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbSOW2
        '
        Me.rbSOW2.AutoSize = True
        Me.rbSOW2.Location = New System.Drawing.Point(17, 135)
        Me.rbSOW2.Name = "rbSOW2"
        Me.rbSOW2.Size = New System.Drawing.Size(194, 17)
        Me.rbSOW2.TabIndex = 5
        Me.rbSOW2.Text = "Schedule of Withdrawal (Category)"
        Me.rbSOW2.UseVisualStyleBackColor = True
        '
        'IFADSOEForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 477)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.cboValuta)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblLoanNo)
        Me.Controls.Add(Me.txtApplicationNo)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtLoanNo)
        Me.Controls.Add(Me.lblApplicationNo)
        Me.Controls.Add(Me.LVIzvori)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.lblDoDat)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.txtDoDat)
        Me.Controls.Add(Me.txtOdDat)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IFADSOEForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IFADSOEForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLoanNo As System.Windows.Forms.Label
    Friend WithEvents txtApplicationNo As CalnoVex.ELTextVS8
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txtLoanNo As CalnoVex.ELTextVS8
    Friend WithEvents lblApplicationNo As System.Windows.Forms.Label
    Friend WithEvents LVIzvori As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSS2_B As System.Windows.Forms.RadioButton
    Friend WithEvents rbSS2_B_Sin As System.Windows.Forms.RadioButton
    Friend WithEvents rbSS1_B As System.Windows.Forms.RadioButton
    Friend WithEvents rbTotal As System.Windows.Forms.RadioButton
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents rbSOW As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOW2 As System.Windows.Forms.RadioButton
End Class
