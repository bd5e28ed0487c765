<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RevolvingOptions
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rb03d = New System.Windows.Forms.RadioButton()
        Me.rb03c = New System.Windows.Forms.RadioButton()
        Me.rb03b = New System.Windows.Forms.RadioButton()
        Me.rb03a = New System.Windows.Forms.RadioButton()
        Me.rb02c = New System.Windows.Forms.RadioButton()
        Me.rb02b = New System.Windows.Forms.RadioButton()
        Me.rb02a = New System.Windows.Forms.RadioButton()
        Me.rb01B = New System.Windows.Forms.RadioButton()
        Me.rb01A = New System.Windows.Forms.RadioButton()
        Me.rb03dST = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 376)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(457, 376)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb03dST)
        Me.GroupBox1.Controls.Add(Me.rb03d)
        Me.GroupBox1.Controls.Add(Me.rb03c)
        Me.GroupBox1.Controls.Add(Me.rb03b)
        Me.GroupBox1.Controls.Add(Me.rb03a)
        Me.GroupBox1.Controls.Add(Me.rb02c)
        Me.GroupBox1.Controls.Add(Me.rb02b)
        Me.GroupBox1.Controls.Add(Me.rb02a)
        Me.GroupBox1.Controls.Add(Me.rb01B)
        Me.GroupBox1.Controls.Add(Me.rb01A)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(531, 367)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'rb03d
        '
        Me.rb03d.AutoSize = True
        Me.rb03d.Location = New System.Drawing.Point(34, 227)
        Me.rb03d.Name = "rb03d"
        Me.rb03d.Size = New System.Drawing.Size(314, 17)
        Me.rb03d.TabIndex = 8
        Me.rb03d.Text = "Lista projekata - Neispunjenost kriterija Banaka (E-RFEE-03c)"
        Me.rb03d.UseVisualStyleBackColor = True
        '
        'rb03c
        '
        Me.rb03c.AutoSize = True
        Me.rb03c.Location = New System.Drawing.Point(34, 250)
        Me.rb03c.Name = "rb03c"
        Me.rb03c.Size = New System.Drawing.Size(94, 17)
        Me.rb03c.TabIndex = 7
        Me.rb03c.Text = "Popis Partnera"
        Me.rb03c.UseVisualStyleBackColor = True
        '
        'rb03b
        '
        Me.rb03b.AutoSize = True
        Me.rb03b.Location = New System.Drawing.Point(34, 204)
        Me.rb03b.Name = "rb03b"
        Me.rb03b.Size = New System.Drawing.Size(437, 17)
        Me.rb03b.TabIndex = 6
        Me.rb03b.Text = "Lista projekata predloženih za finansiranje po provedenom javnom pozivu (E-RFEE-03" & _
    "b)"
        Me.rb03b.UseVisualStyleBackColor = True
        '
        'rb03a
        '
        Me.rb03a.AutoSize = True
        Me.rb03a.Location = New System.Drawing.Point(34, 181)
        Me.rb03a.Name = "rb03a"
        Me.rb03a.Size = New System.Drawing.Size(376, 17)
        Me.rb03a.TabIndex = 5
        Me.rb03a.Text = "Sumarni pregled tehničke ocjene i prijedlog za sufinansiranje (E-RFEE-03a)"
        Me.rb03a.UseVisualStyleBackColor = True
        '
        'rb02c
        '
        Me.rb02c.AutoSize = True
        Me.rb02c.Location = New System.Drawing.Point(34, 142)
        Me.rb02c.Name = "rb02c"
        Me.rb02c.Size = New System.Drawing.Size(371, 17)
        Me.rb02c.TabIndex = 4
        Me.rb02c.Text = "Evaluatorski list - Sumarni pregled stručnih ocjena po prijavi (E-RFEE-02c)"
        Me.rb02c.UseVisualStyleBackColor = True
        '
        'rb02b
        '
        Me.rb02b.AutoSize = True
        Me.rb02b.Location = New System.Drawing.Point(34, 119)
        Me.rb02b.Name = "rb02b"
        Me.rb02b.Size = New System.Drawing.Size(359, 17)
        Me.rb02b.TabIndex = 3
        Me.rb02b.Text = "Evaluatorski list - Zbirni pregled stručnih ocjena po prijavi (E-RFEE-02b)"
        Me.rb02b.UseVisualStyleBackColor = True
        '
        'rb02a
        '
        Me.rb02a.AutoSize = True
        Me.rb02a.Location = New System.Drawing.Point(34, 96)
        Me.rb02a.Name = "rb02a"
        Me.rb02a.Size = New System.Drawing.Size(350, 17)
        Me.rb02a.TabIndex = 2
        Me.rb02a.Text = "Evaluatorski list - Individualna stručna ocjena po prijavi (E-RFEE-02a)"
        Me.rb02a.UseVisualStyleBackColor = True
        '
        'rb01B
        '
        Me.rb01B.AutoSize = True
        Me.rb01B.Location = New System.Drawing.Point(34, 59)
        Me.rb01B.Name = "rb01B"
        Me.rb01B.Size = New System.Drawing.Size(361, 17)
        Me.rb01B.TabIndex = 1
        Me.rb01B.Text = "Zbirni pregled ispunjenosti formalnopravnih uslova prijave (E-RFEE-01b)"
        Me.rb01B.UseVisualStyleBackColor = True
        '
        'rb01A
        '
        Me.rb01A.AutoSize = True
        Me.rb01A.Checked = True
        Me.rb01A.Location = New System.Drawing.Point(34, 36)
        Me.rb01A.Name = "rb01A"
        Me.rb01A.Size = New System.Drawing.Size(333, 17)
        Me.rb01A.TabIndex = 0
        Me.rb01A.TabStop = True
        Me.rb01A.Text = "Pregled ispunjenosti formalnopravnih uslova prijave (E-RFEE-01a)"
        Me.rb01A.UseVisualStyleBackColor = True
        '
        'rb03dST
        '
        Me.rb03dST.AutoSize = True
        Me.rb03dST.Location = New System.Drawing.Point(34, 273)
        Me.rb03dST.Name = "rb03dST"
        Me.rb03dST.Size = New System.Drawing.Size(393, 17)
        Me.rb03dST.TabIndex = 9
        Me.rb03dST.Text = "Lista projekata - Neispunjenost minimalnih uslova za finansiranje (E-RFEE-03d)"
        Me.rb03dST.UseVisualStyleBackColor = True
        '
        'RevolvingOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 414)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RevolvingOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb01A As System.Windows.Forms.RadioButton
    Friend WithEvents rb01B As System.Windows.Forms.RadioButton
    Friend WithEvents rb02a As System.Windows.Forms.RadioButton
    Friend WithEvents rb02b As System.Windows.Forms.RadioButton
    Friend WithEvents rb02c As System.Windows.Forms.RadioButton
    Friend WithEvents rb03a As System.Windows.Forms.RadioButton
    Friend WithEvents rb03b As System.Windows.Forms.RadioButton
    Friend WithEvents rb03d As System.Windows.Forms.RadioButton
    Friend WithEvents rb03c As System.Windows.Forms.RadioButton
    Friend WithEvents rb03dST As RadioButton
End Class
