<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TelefoniForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TelefoniForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txfDatum = New System.Windows.Forms.TextBox()
        Me.txfTelefon = New System.Windows.Forms.TextBox()
        Me.txfZvao = New System.Windows.Forms.TextBox()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblZvao = New System.Windows.Forms.Label()
        Me.lblTelefon = New System.Windows.Forms.Label()
        Me.txtZvao = New CalnoVex.ELTextVS8()
        Me.txtTelefon = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 47)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(662, 509)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 139
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 316
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(696, 531)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(696, 499)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(696, 456)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(696, 424)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(696, 392)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(710, 47)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'txfDatum
        '
        Me.txfDatum.Location = New System.Drawing.Point(12, 12)
        Me.txfDatum.Name = "txfDatum"
        Me.txfDatum.Size = New System.Drawing.Size(138, 21)
        Me.txfDatum.TabIndex = 23
        '
        'txfTelefon
        '
        Me.txfTelefon.Location = New System.Drawing.Point(156, 12)
        Me.txfTelefon.Name = "txfTelefon"
        Me.txfTelefon.Size = New System.Drawing.Size(171, 21)
        Me.txfTelefon.TabIndex = 24
        '
        'txfZvao
        '
        Me.txfZvao.Location = New System.Drawing.Point(333, 12)
        Me.txfZvao.Name = "txfZvao"
        Me.txfZvao.Size = New System.Drawing.Size(317, 21)
        Me.txfZvao.TabIndex = 25
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblZvao)
        Me.PN.Controls.Add(Me.lblTelefon)
        Me.PN.Controls.Add(Me.txtZvao)
        Me.PN.Controls.Add(Me.txtTelefon)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Location = New System.Drawing.Point(133, 196)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(662, 544)
        Me.PN.TabIndex = 26
        Me.PN.Visible = False
        '
        'lblZvao
        '
        Me.lblZvao.AutoSize = True
        Me.lblZvao.Location = New System.Drawing.Point(34, 240)
        Me.lblZvao.Name = "lblZvao"
        Me.lblZvao.Size = New System.Drawing.Size(41, 13)
        Me.lblZvao.TabIndex = 4
        Me.lblZvao.Text = "lblZvao"
        '
        'lblTelefon
        '
        Me.lblTelefon.AutoSize = True
        Me.lblTelefon.Location = New System.Drawing.Point(34, 213)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(53, 13)
        Me.lblTelefon.TabIndex = 2
        Me.lblTelefon.Text = "lblTelefon"
        '
        'txtZvao
        '
        Me.txtZvao.DefaultNumber = 0R
        Me.txtZvao.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZvao.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtZvao.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZvao.Location = New System.Drawing.Point(200, 237)
        Me.txtZvao.MandatoryErrorText = Nothing
        Me.txtZvao.MaxLength = 50
        Me.txtZvao.Name = "txtZvao"
        Me.txtZvao.Size = New System.Drawing.Size(372, 21)
        Me.txtZvao.TabIndex = 5
        '
        'txtTelefon
        '
        Me.txtTelefon.DefaultNumber = 0R
        Me.txtTelefon.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTelefon.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTelefon.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTelefon.Location = New System.Drawing.Point(200, 210)
        Me.txtTelefon.MandatoryErrorText = Nothing
        Me.txtTelefon.MaxLength = 30
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(372, 21)
        Me.txtTelefon.TabIndex = 3
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(377, 87)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(34, 186)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 0
        Me.lblDatum.Text = "lblDatum"
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0R
        Me.txtDatum.Enabled = False
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(200, 183)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 16
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(192, 21)
        Me.txtDatum.TabIndex = 1
        '
        'TelefoniForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.txfZvao)
        Me.Controls.Add(Me.txfTelefon)
        Me.Controls.Add(Me.txfDatum)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TelefoniForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelefoniForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txfDatum As TextBox
    Friend WithEvents txfTelefon As TextBox
    Friend WithEvents txfZvao As TextBox
    Friend WithEvents PN As Panel
    Friend WithEvents lblZvao As Label
    Friend WithEvents lblTelefon As Label
    Friend WithEvents txtZvao As ELTextVS8
    Friend WithEvents txtTelefon As ELTextVS8
    Friend WithEvents lblCode As Label
    Friend WithEvents lblDatum As Label
    Friend WithEvents txtDatum As ELTextVS8
End Class
