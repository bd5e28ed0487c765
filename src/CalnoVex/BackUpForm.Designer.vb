<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackUpForm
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
        Me.lblPutanja = New System.Windows.Forms.Label()
        Me.txtPutanja = New CalnoVex.ELTextVS8()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdBackup = New System.Windows.Forms.Button()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'lblPutanja
        '
        Me.lblPutanja.AutoSize = True
        Me.lblPutanja.Location = New System.Drawing.Point(12, 18)
        Me.lblPutanja.Name = "lblPutanja"
        Me.lblPutanja.Size = New System.Drawing.Size(60, 13)
        Me.lblPutanja.TabIndex = 0
        Me.lblPutanja.Text = "lblPutanja"
        '
        'txtPutanja
        '
        Me.txtPutanja.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPutanja.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPutanja.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPutanja.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPutanja.Location = New System.Drawing.Point(12, 36)
        Me.txtPutanja.MaxLength = 260
        Me.txtPutanja.Name = "txtPutanja"
        Me.txtPutanja.Size = New System.Drawing.Size(380, 21)
        Me.txtPutanja.TabIndex = 1
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(398, 34)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(86, 26)
        Me.cmdBrowse.TabIndex = 2
        Me.cmdBrowse.Text = "browse"
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 80)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdBackup
        '
        Me.cmdBackup.Location = New System.Drawing.Point(398, 80)
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.Size = New System.Drawing.Size(86, 26)
        Me.cmdBackup.TabIndex = 4
        Me.cmdBackup.Text = "backup"
        Me.cmdBackup.UseVisualStyleBackColor = True
        '
        'sfd
        '
        '
        'BackUpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 118)
        Me.Controls.Add(Me.cmdBackup)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.txtPutanja)
        Me.Controls.Add(Me.lblPutanja)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.Name = "BackUpForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BackUpForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPutanja As System.Windows.Forms.Label
    Friend WithEvents txtPutanja As CalnoVex.ELTextVS8
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdBackup As System.Windows.Forms.Button
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
End Class
