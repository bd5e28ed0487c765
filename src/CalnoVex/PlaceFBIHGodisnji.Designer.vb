<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlaceFBIHGodisnji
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb8 = New System.Windows.Forms.RadioButton()
        Me.rb7 = New System.Windows.Forms.RadioButton()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblMjesec = New System.Windows.Forms.Label()
        Me.lblGodina = New System.Windows.Forms.Label()
        Me.lblDo = New System.Windows.Forms.Label()
        Me.lblOd = New System.Windows.Forms.Label()
        Me.cboDoMjesec = New CalnoVex.ELComboVS8()
        Me.cboOdMjesec = New CalnoVex.ELComboVS8()
        Me.cboDoGodina = New CalnoVex.ELComboVS8()
        Me.cboOdGodina = New CalnoVex.ELComboVS8()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.rb9 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb9)
        Me.GroupBox1.Controls.Add(Me.rb8)
        Me.GroupBox1.Controls.Add(Me.rb7)
        Me.GroupBox1.Controls.Add(Me.rb6)
        Me.GroupBox1.Controls.Add(Me.rb5)
        Me.GroupBox1.Controls.Add(Me.rb4)
        Me.GroupBox1.Controls.Add(Me.rb3)
        Me.GroupBox1.Controls.Add(Me.rb2)
        Me.GroupBox1.Controls.Add(Me.rb1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(302, 239)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'rb8
        '
        Me.rb8.AutoSize = True
        Me.rb8.Location = New System.Drawing.Point(89, 181)
        Me.rb8.Name = "rb8"
        Me.rb8.Size = New System.Drawing.Size(41, 17)
        Me.rb8.TabIndex = 9
        Me.rb8.Text = "rb8"
        Me.rb8.UseVisualStyleBackColor = True
        '
        'rb7
        '
        Me.rb7.AutoSize = True
        Me.rb7.Location = New System.Drawing.Point(89, 158)
        Me.rb7.Name = "rb7"
        Me.rb7.Size = New System.Drawing.Size(41, 17)
        Me.rb7.TabIndex = 8
        Me.rb7.Text = "rb7"
        Me.rb7.UseVisualStyleBackColor = True
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(89, 135)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(41, 17)
        Me.rb6.TabIndex = 7
        Me.rb6.Text = "rb6"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(89, 112)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(41, 17)
        Me.rb5.TabIndex = 6
        Me.rb5.Text = "rb5"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(89, 89)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(41, 17)
        Me.rb4.TabIndex = 5
        Me.rb4.Text = "rb4"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(89, 66)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(41, 17)
        Me.rb3.TabIndex = 4
        Me.rb3.Text = "rb3"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(89, 43)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(41, 17)
        Me.rb2.TabIndex = 3
        Me.rb2.Text = "rb2"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Checked = True
        Me.rb1.Location = New System.Drawing.Point(89, 20)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(41, 17)
        Me.rb1.TabIndex = 2
        Me.rb1.TabStop = True
        Me.rb1.Text = "rb1"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 366)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(229, 366)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblMjesec)
        Me.GroupBox2.Controls.Add(Me.lblGodina)
        Me.GroupBox2.Controls.Add(Me.lblDo)
        Me.GroupBox2.Controls.Add(Me.lblOd)
        Me.GroupBox2.Controls.Add(Me.cboDoMjesec)
        Me.GroupBox2.Controls.Add(Me.cboOdMjesec)
        Me.GroupBox2.Controls.Add(Me.cboDoGodina)
        Me.GroupBox2.Controls.Add(Me.cboOdGodina)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(302, 100)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'lblMjesec
        '
        Me.lblMjesec.AutoSize = True
        Me.lblMjesec.Location = New System.Drawing.Point(186, 17)
        Me.lblMjesec.Name = "lblMjesec"
        Me.lblMjesec.Size = New System.Drawing.Size(50, 13)
        Me.lblMjesec.TabIndex = 1
        Me.lblMjesec.Text = "lblMjesec"
        '
        'lblGodina
        '
        Me.lblGodina.AutoSize = True
        Me.lblGodina.Location = New System.Drawing.Point(73, 17)
        Me.lblGodina.Name = "lblGodina"
        Me.lblGodina.Size = New System.Drawing.Size(50, 13)
        Me.lblGodina.TabIndex = 0
        Me.lblGodina.Text = "lblGodina"
        '
        'lblDo
        '
        Me.lblDo.AutoSize = True
        Me.lblDo.Location = New System.Drawing.Point(15, 64)
        Me.lblDo.Name = "lblDo"
        Me.lblDo.Size = New System.Drawing.Size(30, 13)
        Me.lblDo.TabIndex = 5
        Me.lblDo.Text = "lblDo"
        '
        'lblOd
        '
        Me.lblOd.AutoSize = True
        Me.lblOd.Location = New System.Drawing.Point(15, 37)
        Me.lblOd.Name = "lblOd"
        Me.lblOd.Size = New System.Drawing.Size(31, 13)
        Me.lblOd.TabIndex = 2
        Me.lblOd.Text = "lblOd"
        '
        'cboDoMjesec
        '
        Me.cboDoMjesec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDoMjesec.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDoMjesec.FormattingEnabled = True
        Me.cboDoMjesec.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDoMjesec.Location = New System.Drawing.Point(189, 61)
        Me.cboDoMjesec.Name = "cboDoMjesec"
        Me.cboDoMjesec.Size = New System.Drawing.Size(107, 21)
        Me.cboDoMjesec.TabIndex = 7
        '
        'cboOdMjesec
        '
        Me.cboOdMjesec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOdMjesec.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboOdMjesec.FormattingEnabled = True
        Me.cboOdMjesec.LeaveFocusColor = System.Drawing.Color.White
        Me.cboOdMjesec.Location = New System.Drawing.Point(189, 34)
        Me.cboOdMjesec.Name = "cboOdMjesec"
        Me.cboOdMjesec.Size = New System.Drawing.Size(107, 21)
        Me.cboOdMjesec.TabIndex = 4
        '
        'cboDoGodina
        '
        Me.cboDoGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDoGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboDoGodina.FormattingEnabled = True
        Me.cboDoGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.cboDoGodina.Location = New System.Drawing.Point(76, 61)
        Me.cboDoGodina.Name = "cboDoGodina"
        Me.cboDoGodina.Size = New System.Drawing.Size(107, 21)
        Me.cboDoGodina.TabIndex = 6
        '
        'cboOdGodina
        '
        Me.cboOdGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOdGodina.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboOdGodina.FormattingEnabled = True
        Me.cboOdGodina.LeaveFocusColor = System.Drawing.Color.White
        Me.cboOdGodina.Location = New System.Drawing.Point(76, 34)
        Me.cboOdGodina.Name = "cboOdGodina"
        Me.cboOdGodina.Size = New System.Drawing.Size(107, 21)
        Me.cboOdGodina.TabIndex = 3
        '
        'rb9
        '
        Me.rb9.AutoSize = True
        Me.rb9.Location = New System.Drawing.Point(89, 204)
        Me.rb9.Name = "rb9"
        Me.rb9.Size = New System.Drawing.Size(41, 17)
        Me.rb9.TabIndex = 10
        Me.rb9.Text = "rb9"
        Me.rb9.UseVisualStyleBackColor = True
        '
        'PlaceFBIHGodisnji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(327, 404)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlaceFBIHGodisnji"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PlaceFBIHGodisnji"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb8 As System.Windows.Forms.RadioButton
    Friend WithEvents rb7 As System.Windows.Forms.RadioButton
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cboOdGodina As ELComboVS8
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDoGodina As ELComboVS8
    Friend WithEvents cboDoMjesec As ELComboVS8
    Friend WithEvents cboOdMjesec As ELComboVS8
    Friend WithEvents lblMjesec As System.Windows.Forms.Label
    Friend WithEvents lblGodina As System.Windows.Forms.Label
    Friend WithEvents lblDo As System.Windows.Forms.Label
    Friend WithEvents lblOd As System.Windows.Forms.Label
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents rb9 As System.Windows.Forms.RadioButton
End Class
