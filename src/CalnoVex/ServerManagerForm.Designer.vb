<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerManagerForm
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

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServerManagerForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdContinue = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.txtPassword = New CalnoVex.ELTextVS8()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.cbVrsta = New System.Windows.Forms.CheckBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lblSQLServer = New System.Windows.Forms.Label()
        Me.txtUser = New CalnoVex.ELTextVS8()
        Me.txtSQLServer = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblOpis = New System.Windows.Forms.Label()
        Me.txtOpis = New CalnoVex.ELTextVS8()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PN.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(397, 325)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 0
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(425, 253)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdContinue
        '
        Me.cmdContinue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdContinue.Location = New System.Drawing.Point(425, 301)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.Size = New System.Drawing.Size(86, 36)
        Me.cmdContinue.TabIndex = 20
        Me.cmdContinue.Text = "Continue"
        Me.cmdContinue.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.None
        Me.cmdDelete.Location = New System.Drawing.Point(425, 221)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(425, 189)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(425, 157)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.txtPassword)
        Me.PN.Controls.Add(Me.lblUser)
        Me.PN.Controls.Add(Me.cbVrsta)
        Me.PN.Controls.Add(Me.lblPassword)
        Me.PN.Controls.Add(Me.lblSQLServer)
        Me.PN.Controls.Add(Me.txtUser)
        Me.PN.Controls.Add(Me.txtSQLServer)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.lblOpis)
        Me.PN.Controls.Add(Me.txtOpis)
        Me.PN.Location = New System.Drawing.Point(12, 371)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(397, 325)
        Me.PN.TabIndex = 22
        Me.PN.Visible = False
        '
        'txtPassword
        '
        Me.txtPassword.DefaultNumber = 0R
        Me.txtPassword.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPassword.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPassword.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPassword.Location = New System.Drawing.Point(146, 149)
        Me.txtPassword.MandatoryErrorText = Nothing
        Me.txtPassword.MaxLength = 64
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(233, 21)
        Me.txtPassword.TabIndex = 5
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(15, 124)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(39, 13)
        Me.lblUser.TabIndex = 11
        Me.lblUser.Text = "lblUser"
        '
        'cbVrsta
        '
        Me.cbVrsta.AutoSize = True
        Me.cbVrsta.Location = New System.Drawing.Point(146, 71)
        Me.cbVrsta.Name = "cbVrsta"
        Me.cbVrsta.Size = New System.Drawing.Size(62, 17)
        Me.cbVrsta.TabIndex = 2
        Me.cbVrsta.Text = "cbVrsta"
        Me.cbVrsta.UseVisualStyleBackColor = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(15, 151)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(63, 13)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "lblPassword"
        '
        'lblSQLServer
        '
        Me.lblSQLServer.AutoSize = True
        Me.lblSQLServer.Location = New System.Drawing.Point(15, 97)
        Me.lblSQLServer.Name = "lblSQLServer"
        Me.lblSQLServer.Size = New System.Drawing.Size(68, 13)
        Me.lblSQLServer.TabIndex = 2
        Me.lblSQLServer.Text = "lblSQLServer"
        '
        'txtUser
        '
        Me.txtUser.DefaultNumber = 0R
        Me.txtUser.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUser.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtUser.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUser.Location = New System.Drawing.Point(146, 121)
        Me.txtUser.MandatoryErrorText = Nothing
        Me.txtUser.MaxLength = 64
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(233, 21)
        Me.txtUser.TabIndex = 4
        '
        'txtSQLServer
        '
        Me.txtSQLServer.DefaultNumber = 0R
        Me.txtSQLServer.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSQLServer.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSQLServer.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSQLServer.Location = New System.Drawing.Point(146, 94)
        Me.txtSQLServer.MandatoryErrorText = Nothing
        Me.txtSQLServer.MaxLength = 64
        Me.txtSQLServer.Name = "txtSQLServer"
        Me.txtSQLServer.Size = New System.Drawing.Size(233, 21)
        Me.txtSQLServer.TabIndex = 3
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(3, 0)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'lblOpis
        '
        Me.lblOpis.AutoSize = True
        Me.lblOpis.Location = New System.Drawing.Point(15, 46)
        Me.lblOpis.Name = "lblOpis"
        Me.lblOpis.Size = New System.Drawing.Size(38, 13)
        Me.lblOpis.TabIndex = 0
        Me.lblOpis.Text = "lblOpis"
        '
        'txtOpis
        '
        Me.txtOpis.DefaultNumber = 0R
        Me.txtOpis.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpis.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpis.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpis.Location = New System.Drawing.Point(146, 43)
        Me.txtOpis.MandatoryErrorText = Nothing
        Me.txtOpis.MaxLength = 64
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.Size = New System.Drawing.Size(233, 21)
        Me.txtOpis.TabIndex = 1
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(445, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'ServerManagerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 350)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdContinue)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ServerManagerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ServerManagerForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdContinue As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblSQLServer As System.Windows.Forms.Label
    Friend WithEvents txtUser As CalnoVex.ELTextVS8
    Friend WithEvents txtSQLServer As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblOpis As System.Windows.Forms.Label
    Friend WithEvents txtOpis As CalnoVex.ELTextVS8
    Friend WithEvents cbVrsta As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As CalnoVex.ELTextVS8
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
