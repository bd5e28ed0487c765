<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KarticeForm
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
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.LVKonta = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVProjects = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboDatum = New CalnoVex.ELComboVS8()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.cboVrsta = New CalnoVex.ELComboVS8()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.lblVrsta = New System.Windows.Forms.Label()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.txtOznaka = New System.Windows.Forms.TextBox()
        Me.txfTrazi = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 470)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(396, 471)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'LVKonta
        '
        Me.LVKonta.CheckBoxes = True
        Me.LVKonta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5})
        Me.LVKonta.FullRowSelect = True
        Me.LVKonta.GridLines = True
        Me.LVKonta.HideSelection = False
        Me.LVKonta.Location = New System.Drawing.Point(12, 40)
        Me.LVKonta.MultiSelect = False
        Me.LVKonta.Name = "LVKonta"
        Me.LVKonta.Size = New System.Drawing.Size(470, 202)
        Me.LVKonta.TabIndex = 0
        Me.LVKonta.UseCompatibleStateImageBehavior = False
        Me.LVKonta.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 320
        '
        'LVProjects
        '
        Me.LVProjects.CheckBoxes = True
        Me.LVProjects.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LVProjects.FullRowSelect = True
        Me.LVProjects.GridLines = True
        Me.LVProjects.HideSelection = False
        Me.LVProjects.Location = New System.Drawing.Point(12, 248)
        Me.LVProjects.MultiSelect = False
        Me.LVProjects.Name = "LVProjects"
        Me.LVProjects.Size = New System.Drawing.Size(470, 110)
        Me.LVProjects.TabIndex = 1
        Me.LVProjects.UseCompatibleStateImageBehavior = False
        Me.LVProjects.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 20
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 420
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboDatum)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 364)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 100)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'cboDatum
        '
        Me.cboDatum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatum.DropDownWidth = 200
        Me.cboDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboDatum.FormattingEnabled = True
        Me.cboDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDatum.Location = New System.Drawing.Point(204, 30)
        Me.cboDatum.Name = "cboDatum"
        Me.cboDatum.Size = New System.Drawing.Size(18, 21)
        Me.cboDatum.TabIndex = 35
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(6, 59)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 2
        Me.lblDoDat.Text = "lblDoDat"
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(89, 56)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 0
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(109, 21)
        Me.txtDoDat.TabIndex = 3
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(89, 29)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 0
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(109, 21)
        Me.txtOdDat.TabIndex = 1
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(6, 32)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 0
        Me.lblOdDat.Text = "lblOdDat"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb3)
        Me.GroupBox2.Controls.Add(Me.rb2)
        Me.GroupBox2.Controls.Add(Me.rb1)
        Me.GroupBox2.Location = New System.Drawing.Point(255, 365)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(227, 100)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(61, 66)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(41, 17)
        Me.rb3.TabIndex = 2
        Me.rb3.Text = "rb3"
        Me.rb3.UseVisualStyleBackColor = True
        Me.rb3.Visible = False
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(61, 43)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(41, 17)
        Me.rb2.TabIndex = 1
        Me.rb2.Text = "rb2"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Checked = True
        Me.rb1.Location = New System.Drawing.Point(61, 20)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(41, 17)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "rb1"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'cboVrsta
        '
        Me.cboVrsta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrsta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrsta.FormattingEnabled = True
        Me.cboVrsta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrsta.Location = New System.Drawing.Point(137, 555)
        Me.cboVrsta.Name = "cboVrsta"
        Me.cboVrsta.Size = New System.Drawing.Size(128, 21)
        Me.cboVrsta.TabIndex = 10
        Me.cboVrsta.Visible = False
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(326, 474)
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(64, 21)
        Me.cboValuta.TabIndex = 9
        Me.cboValuta.Visible = False
        '
        'lblVrsta
        '
        Me.lblVrsta.AutoSize = True
        Me.lblVrsta.Location = New System.Drawing.Point(24, 558)
        Me.lblVrsta.Name = "lblVrsta"
        Me.lblVrsta.Size = New System.Drawing.Size(42, 13)
        Me.lblVrsta.TabIndex = 11
        Me.lblVrsta.Text = "lblVrsta"
        Me.lblVrsta.Visible = False
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(82, 558)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 12
        Me.lblValuta.Text = "lblValuta"
        Me.lblValuta.Visible = False
        '
        'txtOznaka
        '
        Me.txtOznaka.Location = New System.Drawing.Point(255, 474)
        Me.txtOznaka.Name = "txtOznaka"
        Me.txtOznaka.Size = New System.Drawing.Size(65, 21)
        Me.txtOznaka.TabIndex = 13
        Me.txtOznaka.Visible = False
        '
        'txfTrazi
        '
        Me.txfTrazi.Location = New System.Drawing.Point(12, 13)
        Me.txfTrazi.Name = "txfTrazi"
        Me.txfTrazi.Size = New System.Drawing.Size(470, 21)
        Me.txfTrazi.TabIndex = 20
        '
        'KarticeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 503)
        Me.Controls.Add(Me.txfTrazi)
        Me.Controls.Add(Me.txtOznaka)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.lblVrsta)
        Me.Controls.Add(Me.cboVrsta)
        Me.Controls.Add(Me.cboValuta)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LVProjects)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LVKonta)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KarticeForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KarticeForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents LVKonta As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVProjects As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents cboVrsta As CalnoVex.ELComboVS8
    Friend WithEvents lblVrsta As System.Windows.Forms.Label
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents cboDatum As CalnoVex.ELComboVS8
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents txtOznaka As System.Windows.Forms.TextBox
    Friend WithEvents txfTrazi As System.Windows.Forms.TextBox
End Class
