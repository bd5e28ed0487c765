<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebOrganization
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
        Me.cmdBold = New System.Windows.Forms.Button()
        Me.cmdItalic = New System.Windows.Forms.Button()
        Me.cmdRed = New System.Windows.Forms.Button()
        Me.cmdBlack = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtNoteEng = New System.Windows.Forms.RichTextBox()
        Me.txtNoteLoc = New System.Windows.Forms.RichTextBox()
        Me.lblImage = New System.Windows.Forms.Label()
        Me.txtImage = New CalnoVex.ELTextVS8()
        Me.cmdImage = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdBold
        '
        Me.cmdBold.Location = New System.Drawing.Point(12, 12)
        Me.cmdBold.Name = "cmdBold"
        Me.cmdBold.Size = New System.Drawing.Size(26, 23)
        Me.cmdBold.TabIndex = 0
        Me.cmdBold.Text = "B"
        Me.cmdBold.UseVisualStyleBackColor = True
        '
        'cmdItalic
        '
        Me.cmdItalic.Location = New System.Drawing.Point(40, 12)
        Me.cmdItalic.Name = "cmdItalic"
        Me.cmdItalic.Size = New System.Drawing.Size(26, 23)
        Me.cmdItalic.TabIndex = 1
        Me.cmdItalic.Text = "I"
        Me.cmdItalic.UseVisualStyleBackColor = True
        '
        'cmdRed
        '
        Me.cmdRed.Location = New System.Drawing.Point(68, 12)
        Me.cmdRed.Name = "cmdRed"
        Me.cmdRed.Size = New System.Drawing.Size(26, 23)
        Me.cmdRed.TabIndex = 2
        Me.cmdRed.Text = "R"
        Me.cmdRed.UseVisualStyleBackColor = True
        '
        'cmdBlack
        '
        Me.cmdBlack.Location = New System.Drawing.Point(96, 12)
        Me.cmdBlack.Name = "cmdBlack"
        Me.cmdBlack.Size = New System.Drawing.Size(26, 23)
        Me.cmdBlack.TabIndex = 3
        Me.cmdBlack.Text = "K"
        Me.cmdBlack.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(560, 330)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtNoteEng)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(552, 304)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Text = "English"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtNoteLoc)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(552, 304)
        Me.TabPage2.TabIndex = 6
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Text = "Local"
        '
        'txtNoteEng
        '
        Me.txtNoteEng.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteEng.Location = New System.Drawing.Point(3, 3)
        Me.txtNoteEng.Name = "txtNoteEng"
        Me.txtNoteEng.Size = New System.Drawing.Size(546, 298)
        Me.txtNoteEng.TabIndex = 7
        '
        'txtNoteLoc
        '
        Me.txtNoteLoc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteLoc.Location = New System.Drawing.Point(3, 3)
        Me.txtNoteLoc.Name = "txtNoteLoc"
        Me.txtNoteLoc.Size = New System.Drawing.Size(546, 298)
        Me.txtNoteLoc.TabIndex = 8
        '
        'lblImage
        '
        Me.lblImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblImage.AutoSize = True
        Me.lblImage.Location = New System.Drawing.Point(12, 380)
        Me.lblImage.Name = "lblImage"
        Me.lblImage.Size = New System.Drawing.Size(40, 13)
        Me.lblImage.TabIndex = 9
        Me.lblImage.Text = "lblImage"
        '
        'txtImage
        '
        Me.txtImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtImage.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtImage.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtImage.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtImage.LeaveFocusColor = System.Drawing.Color.White
        Me.txtImage.Location = New System.Drawing.Point(80, 377)
        Me.txtImage.MaxLength = 255
        Me.txtImage.Name = "txtImage"
        Me.txtImage.Size = New System.Drawing.Size(400, 21)
        Me.txtImage.TabIndex = 10
        '
        'cmdImage
        '
        Me.cmdImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdImage.Location = New System.Drawing.Point(486, 375)
        Me.cmdImage.Name = "cmdImage"
        Me.cmdImage.Size = New System.Drawing.Size(86, 26)
        Me.cmdImage.TabIndex = 11
        Me.cmdImage.Text = "browse"
        Me.cmdImage.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 412)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 12
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(486, 412)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 13
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'ofd
        '
        '
        'WebOrganization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 450)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdImage)
        Me.Controls.Add(Me.txtImage)
        Me.Controls.Add(Me.lblImage)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdBlack)
        Me.Controls.Add(Me.cmdRed)
        Me.Controls.Add(Me.cmdItalic)
        Me.Controls.Add(Me.cmdBold)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.Name = "WebOrganization"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WebOrganization"
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdBold As System.Windows.Forms.Button
    Friend WithEvents cmdItalic As System.Windows.Forms.Button
    Friend WithEvents cmdRed As System.Windows.Forms.Button
    Friend WithEvents cmdBlack As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtNoteEng As System.Windows.Forms.RichTextBox
    Friend WithEvents txtNoteLoc As System.Windows.Forms.RichTextBox
    Friend WithEvents lblImage As System.Windows.Forms.Label
    Friend WithEvents txtImage As CalnoVex.ELTextVS8
    Friend WithEvents cmdImage As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
End Class
