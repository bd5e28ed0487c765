<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenseForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LicenseForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLicenseKey = New System.Windows.Forms.Label()
        Me.lblControlKey = New System.Windows.Forms.Label()
        Me.lblRegUSer = New System.Windows.Forms.Label()
        Me.txtLicenseKey = New ELTextVS8()
        Me.txtControlKey = New ELTextVS8()
        Me.txtRegUser = New ELTextVS8()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(-14, -6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(638, 73)
        Me.Label1.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblLicenseKey)
        Me.GroupBox1.Controls.Add(Me.lblControlKey)
        Me.GroupBox1.Controls.Add(Me.lblRegUSer)
        Me.GroupBox1.Controls.Add(Me.txtLicenseKey)
        Me.GroupBox1.Controls.Add(Me.txtControlKey)
        Me.GroupBox1.Controls.Add(Me.txtRegUser)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(532, 137)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblLicenseKey
        '
        Me.lblLicenseKey.AutoSize = True
        Me.lblLicenseKey.Location = New System.Drawing.Point(15, 87)
        Me.lblLicenseKey.Name = "lblLicenseKey"
        Me.lblLicenseKey.Size = New System.Drawing.Size(70, 13)
        Me.lblLicenseKey.TabIndex = 4
        Me.lblLicenseKey.Text = "lblLicenseKey"
        '
        'lblControlKey
        '
        Me.lblControlKey.AutoSize = True
        Me.lblControlKey.Location = New System.Drawing.Point(15, 60)
        Me.lblControlKey.Name = "lblControlKey"
        Me.lblControlKey.Size = New System.Drawing.Size(70, 13)
        Me.lblControlKey.TabIndex = 2
        Me.lblControlKey.Text = "lblControlKey"
        '
        'lblRegUSer
        '
        Me.lblRegUSer.AutoSize = True
        Me.lblRegUSer.Location = New System.Drawing.Point(15, 33)
        Me.lblRegUSer.Name = "lblRegUSer"
        Me.lblRegUSer.Size = New System.Drawing.Size(59, 13)
        Me.lblRegUSer.TabIndex = 0
        Me.lblRegUSer.Text = "lblRegUSer"
        '
        'txtLicenseKey
        '
        Me.txtLicenseKey.DefaultNumber = 0R
        Me.txtLicenseKey.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtLicenseKey.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtLicenseKey.LeaveFocusColor = System.Drawing.Color.White
        Me.txtLicenseKey.Location = New System.Drawing.Point(132, 84)
        Me.txtLicenseKey.MandatoryErrorText = Nothing
        Me.txtLicenseKey.MaxLength = 220
        Me.txtLicenseKey.Name = "txtLicenseKey"
        Me.txtLicenseKey.Size = New System.Drawing.Size(375, 21)
        Me.txtLicenseKey.TabIndex = 5
        '
        'txtControlKey
        '
        Me.txtControlKey.DefaultNumber = 0R
        Me.txtControlKey.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtControlKey.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtControlKey.LeaveFocusColor = System.Drawing.Color.White
        Me.txtControlKey.Location = New System.Drawing.Point(132, 57)
        Me.txtControlKey.MandatoryErrorText = Nothing
        Me.txtControlKey.MaxLength = 128
        Me.txtControlKey.Name = "txtControlKey"
        Me.txtControlKey.ReadOnly = True
        Me.txtControlKey.Size = New System.Drawing.Size(375, 21)
        Me.txtControlKey.TabIndex = 3
        '
        'txtRegUser
        '
        Me.txtRegUser.DefaultNumber = 0R
        Me.txtRegUser.Enabled = False
        Me.txtRegUser.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRegUser.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtRegUser.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRegUser.Location = New System.Drawing.Point(132, 30)
        Me.txtRegUser.MandatoryErrorText = Nothing
        Me.txtRegUser.MaxLength = 32
        Me.txtRegUser.Name = "txtRegUser"
        Me.txtRegUser.Size = New System.Drawing.Size(375, 21)
        Me.txtRegUser.TabIndex = 1
        '
        'lblTip
        '
        Me.lblTip.BackColor = System.Drawing.Color.White
        Me.lblTip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTip.Location = New System.Drawing.Point(9, 9)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(479, 58)
        Me.lblTip.TabIndex = 3
        Me.lblTip.Text = "Please Log In"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(469, 213)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(12, 213)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(469, -6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(75, 73)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'LicenseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 245)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LicenseForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LicenseForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents txtLicenseKey As ELTextVS8
    Friend WithEvents txtControlKey As ELTextVS8
    Friend WithEvents txtRegUser As ELTextVS8
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblLicenseKey As System.Windows.Forms.Label
    Friend WithEvents lblControlKey As System.Windows.Forms.Label
    Friend WithEvents lblRegUSer As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
