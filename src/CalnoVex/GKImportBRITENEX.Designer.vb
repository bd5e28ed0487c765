<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GKImportBRITENEX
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
        Me.rbVodne = New System.Windows.Forms.RadioButton()
        Me.rb100 = New System.Windows.Forms.RadioButton()
        Me.rb70 = New System.Windows.Forms.RadioButton()
        Me.rb30 = New System.Windows.Forms.RadioButton()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.txtIzvodBroj = New System.Windows.Forms.TextBox()
        Me.lblBrojIzvoda = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbVodne)
        Me.GroupBox1.Controls.Add(Me.rb100)
        Me.GroupBox1.Controls.Add(Me.rb70)
        Me.GroupBox1.Controls.Add(Me.rb30)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 183)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'rbVodne
        '
        Me.rbVodne.AutoSize = True
        Me.rbVodne.Location = New System.Drawing.Point(45, 103)
        Me.rbVodne.Name = "rbVodne"
        Me.rbVodne.Size = New System.Drawing.Size(55, 17)
        Me.rbVodne.TabIndex = 5
        Me.rbVodne.Text = "Vodne"
        Me.rbVodne.UseVisualStyleBackColor = True
        '
        'rb100
        '
        Me.rb100.AutoSize = True
        Me.rb100.Location = New System.Drawing.Point(45, 80)
        Me.rb100.Name = "rb100"
        Me.rb100.Size = New System.Drawing.Size(54, 17)
        Me.rb100.TabIndex = 4
        Me.rb100.Text = "100%"
        Me.rb100.UseVisualStyleBackColor = True
        '
        'rb70
        '
        Me.rb70.AutoSize = True
        Me.rb70.Location = New System.Drawing.Point(45, 57)
        Me.rb70.Name = "rb70"
        Me.rb70.Size = New System.Drawing.Size(48, 17)
        Me.rb70.TabIndex = 3
        Me.rb70.Text = "70%"
        Me.rb70.UseVisualStyleBackColor = True
        '
        'rb30
        '
        Me.rb30.AutoSize = True
        Me.rb30.Checked = True
        Me.rb30.Location = New System.Drawing.Point(45, 34)
        Me.rb30.Name = "rb30"
        Me.rb30.Size = New System.Drawing.Size(48, 17)
        Me.rb30.TabIndex = 2
        Me.rb30.TabStop = True
        Me.rb30.Text = "30%"
        Me.rb30.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 228)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdImport
        '
        Me.cmdImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdImport.Location = New System.Drawing.Point(194, 228)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(86, 26)
        Me.cmdImport.TabIndex = 100
        Me.cmdImport.Text = "Import"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'txtIzvodBroj
        '
        Me.txtIzvodBroj.Location = New System.Drawing.Point(138, 13)
        Me.txtIzvodBroj.Name = "txtIzvodBroj"
        Me.txtIzvodBroj.Size = New System.Drawing.Size(142, 21)
        Me.txtIzvodBroj.TabIndex = 0
        '
        'lblBrojIzvoda
        '
        Me.lblBrojIzvoda.AutoSize = True
        Me.lblBrojIzvoda.Location = New System.Drawing.Point(9, 16)
        Me.lblBrojIzvoda.Name = "lblBrojIzvoda"
        Me.lblBrojIzvoda.Size = New System.Drawing.Size(66, 13)
        Me.lblBrojIzvoda.TabIndex = 6
        Me.lblBrojIzvoda.Text = "Broj Izvoda:"
        '
        'GKImportBRITENEX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.lblBrojIzvoda)
        Me.Controls.Add(Me.txtIzvodBroj)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdImport)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GKImportBRITENEX"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import BRITENEX"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb30 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rb70 As System.Windows.Forms.RadioButton
    Friend WithEvents txtIzvodBroj As System.Windows.Forms.TextBox
    Friend WithEvents lblBrojIzvoda As System.Windows.Forms.Label
    Friend WithEvents rb100 As System.Windows.Forms.RadioButton
    Friend WithEvents rbVodne As System.Windows.Forms.RadioButton
End Class
