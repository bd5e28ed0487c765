<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVerzija = New System.Windows.Forms.Label()
        Me.lblLicenca = New System.Windows.Forms.Label()
        Me.lblCopyRight = New System.Windows.Forms.Label()
        Me.lblLicenseTo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSQLServer = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblOnLineFirma = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(253, 218)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(251, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "FMS.Sys - Financial Management System"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVerzija
        '
        Me.lblVerzija.AutoSize = True
        Me.lblVerzija.Location = New System.Drawing.Point(17, 22)
        Me.lblVerzija.Name = "lblVerzija"
        Me.lblVerzija.Size = New System.Drawing.Size(49, 13)
        Me.lblVerzija.TabIndex = 5
        Me.lblVerzija.Text = "lblVerzija"
        '
        'lblLicenca
        '
        Me.lblLicenca.AutoSize = True
        Me.lblLicenca.Location = New System.Drawing.Point(17, 38)
        Me.lblLicenca.Name = "lblLicenca"
        Me.lblLicenca.Size = New System.Drawing.Size(52, 13)
        Me.lblLicenca.TabIndex = 6
        Me.lblLicenca.Text = "lblLicenca"
        '
        'lblCopyRight
        '
        Me.lblCopyRight.AutoSize = True
        Me.lblCopyRight.Location = New System.Drawing.Point(17, 70)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(67, 13)
        Me.lblCopyRight.TabIndex = 7
        Me.lblCopyRight.Text = "lblCopyRight"
        '
        'lblLicenseTo
        '
        Me.lblLicenseTo.AutoSize = True
        Me.lblLicenseTo.Location = New System.Drawing.Point(17, 54)
        Me.lblLicenseTo.Name = "lblLicenseTo"
        Me.lblLicenseTo.Size = New System.Drawing.Size(64, 13)
        Me.lblLicenseTo.TabIndex = 8
        Me.lblLicenseTo.Text = "lblLicenseTo"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblOnLineFirma)
        Me.GroupBox1.Controls.Add(Me.lblSQLServer)
        Me.GroupBox1.Controls.Add(Me.lblVerzija)
        Me.GroupBox1.Controls.Add(Me.lblCopyRight)
        Me.GroupBox1.Controls.Add(Me.lblLicenseTo)
        Me.GroupBox1.Controls.Add(Me.lblLicenca)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 137)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'lblSQLServer
        '
        Me.lblSQLServer.AutoSize = True
        Me.lblSQLServer.Location = New System.Drawing.Point(17, 102)
        Me.lblSQLServer.Name = "lblSQLServer"
        Me.lblSQLServer.Size = New System.Drawing.Size(68, 13)
        Me.lblSQLServer.TabIndex = 9
        Me.lblSQLServer.Text = "lblSQLServer"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(-10, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(379, 73)
        Me.Label2.TabIndex = 10
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(289, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'lblOnLineFirma
        '
        Me.lblOnLineFirma.AutoSize = True
        Me.lblOnLineFirma.Location = New System.Drawing.Point(17, 86)
        Me.lblOnLineFirma.Name = "lblOnLineFirma"
        Me.lblOnLineFirma.Size = New System.Drawing.Size(76, 13)
        Me.lblOnLineFirma.TabIndex = 10
        Me.lblOnLineFirma.Text = "lblOnLineFirma"
        '
        'AboutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(351, 252)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AboutForma"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVerzija As System.Windows.Forms.Label
    Friend WithEvents lblLicenca As System.Windows.Forms.Label
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents lblLicenseTo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSQLServer As System.Windows.Forms.Label
    Friend WithEvents lblOnLineFirma As System.Windows.Forms.Label
End Class
