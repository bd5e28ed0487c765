<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GKPrintForm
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
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboGodina = New System.Windows.Forms.ComboBox()
        Me.lblGodina = New System.Windows.Forms.Label()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdPrint
        '
        Me.cmdPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrint.Location = New System.Drawing.Point(194, 228)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 228)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 19
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTip)
        Me.GroupBox1.Controls.Add(Me.cboGodina)
        Me.GroupBox1.Controls.Add(Me.lblGodina)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 210)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'cboGodina
        '
        Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodina.FormattingEnabled = True
        Me.cboGodina.Location = New System.Drawing.Point(119, 85)
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(121, 21)
        Me.cboGodina.TabIndex = 1
        '
        'lblGodina
        '
        Me.lblGodina.AutoSize = True
        Me.lblGodina.Location = New System.Drawing.Point(36, 88)
        Me.lblGodina.Name = "lblGodina"
        Me.lblGodina.Size = New System.Drawing.Size(50, 13)
        Me.lblGodina.TabIndex = 0
        Me.lblGodina.Text = "lblGodina"
        '
        'lblTip
        '
        Me.lblTip.Location = New System.Drawing.Point(6, 17)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(256, 48)
        Me.lblTip.TabIndex = 2
        Me.lblTip.Text = "lblTip"
        '
        'GKPrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GKPrintForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GKPrintForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblGodina As System.Windows.Forms.Label
    Friend WithEvents cboGodina As System.Windows.Forms.ComboBox
    Friend WithEvents lblTip As System.Windows.Forms.Label
End Class
