<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LiveUpdateForm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LiveUpdateForm))
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.lblTip = New System.Windows.Forms.Label()
    Me.cmdExit = New System.Windows.Forms.Button()
    Me.PG1 = New System.Windows.Forms.ProgressBar()
    Me.lblProgress = New System.Windows.Forms.Label()
    Me.cmdUpdate = New System.Windows.Forms.Button()
    Me.lblNovosti = New System.Windows.Forms.Label()
    Me.chkForceMain = New System.Windows.Forms.CheckBox()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PictureBox1
    '
    Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(136, 296)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox1.TabIndex = 10
    Me.PictureBox1.TabStop = False
    '
    'lblTip
    '
    Me.lblTip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lblTip.Location = New System.Drawing.Point(154, 12)
    Me.lblTip.Name = "lblTip"
    Me.lblTip.Size = New System.Drawing.Size(248, 69)
    Me.lblTip.TabIndex = 11
    Me.lblTip.Text = "lblTip"
    '
    'cmdExit
    '
    Me.cmdExit.Location = New System.Drawing.Point(154, 282)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Size = New System.Drawing.Size(97, 23)
    Me.cmdExit.TabIndex = 19
    Me.cmdExit.Text = "Exit"
    Me.cmdExit.UseVisualStyleBackColor = True
    '
    'PG1
    '
    Me.PG1.Location = New System.Drawing.Point(154, 253)
    Me.PG1.Name = "PG1"
    Me.PG1.Size = New System.Drawing.Size(248, 23)
    Me.PG1.TabIndex = 18
    Me.PG1.Visible = False
    '
    'lblProgress
    '
    Me.lblProgress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lblProgress.Location = New System.Drawing.Point(154, 233)
    Me.lblProgress.Name = "lblProgress"
    Me.lblProgress.Size = New System.Drawing.Size(248, 17)
    Me.lblProgress.TabIndex = 17
    Me.lblProgress.Text = "lblProgress"
    Me.lblProgress.Visible = False
    '
    'cmdUpdate
    '
    Me.cmdUpdate.Location = New System.Drawing.Point(305, 283)
    Me.cmdUpdate.Name = "cmdUpdate"
    Me.cmdUpdate.Size = New System.Drawing.Size(97, 23)
    Me.cmdUpdate.TabIndex = 16
    Me.cmdUpdate.Text = "Update"
    Me.cmdUpdate.UseVisualStyleBackColor = True
    '
    'lblNovosti
    '
    Me.lblNovosti.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lblNovosti.Location = New System.Drawing.Point(154, 80)
    Me.lblNovosti.Name = "lblNovosti"
    Me.lblNovosti.Size = New System.Drawing.Size(248, 115)
    Me.lblNovosti.TabIndex = 20
    Me.lblNovosti.Text = "lblNovosti"
    Me.lblNovosti.Visible = False
    '
    'chkForceMain
    '
    Me.chkForceMain.AutoSize = True
    Me.chkForceMain.Location = New System.Drawing.Point(154, 213)
    Me.chkForceMain.Name = "chkForceMain"
    Me.chkForceMain.Size = New System.Drawing.Size(91, 17)
    Me.chkForceMain.TabIndex = 22
    Me.chkForceMain.Text = "Force Update"
    Me.chkForceMain.UseVisualStyleBackColor = True
    '
    'LiveUpdateForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(414, 318)
    Me.Controls.Add(Me.chkForceMain)
    Me.Controls.Add(Me.lblNovosti)
    Me.Controls.Add(Me.cmdExit)
    Me.Controls.Add(Me.PG1)
    Me.Controls.Add(Me.lblProgress)
    Me.Controls.Add(Me.cmdUpdate)
    Me.Controls.Add(Me.lblTip)
    Me.Controls.Add(Me.PictureBox1)
    Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "LiveUpdateForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "LiveUpdateForm"
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PG1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents lblNovosti As System.Windows.Forms.Label
    Friend WithEvents chkForceMain As System.Windows.Forms.CheckBox
End Class
