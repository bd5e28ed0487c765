<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TipUgovoraForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TipUgovoraForm))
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
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblTipUgovoraNazivEng = New System.Windows.Forms.Label()
        Me.lblTipUgovoraNazivLoc = New System.Windows.Forms.Label()
        Me.txtTipUgovoraNazivLoc = New CalnoVex.ELTextVS8()
        Me.txtTipUgovoraNazivEng = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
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
        Me.LV.Location = New System.Drawing.Point(12, 13)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(440, 339)
        Me.LV.TabIndex = 2
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 200
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(459, 327)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 16
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(459, 295)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 15
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(459, 252)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 14
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(459, 220)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 13
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(459, 188)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 12
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(480, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblTipUgovoraNazivEng)
        Me.PN.Controls.Add(Me.lblTipUgovoraNazivLoc)
        Me.PN.Controls.Add(Me.txtTipUgovoraNazivLoc)
        Me.PN.Controls.Add(Me.txtTipUgovoraNazivEng)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 380)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(440, 340)
        Me.PN.TabIndex = 18
        Me.PN.Visible = False
        '
        'lblTipUgovoraNazivEng
        '
        Me.lblTipUgovoraNazivEng.AutoSize = True
        Me.lblTipUgovoraNazivEng.Location = New System.Drawing.Point(14, 52)
        Me.lblTipUgovoraNazivEng.Name = "lblTipUgovoraNazivEng"
        Me.lblTipUgovoraNazivEng.Size = New System.Drawing.Size(116, 13)
        Me.lblTipUgovoraNazivEng.TabIndex = 8
        Me.lblTipUgovoraNazivEng.Text = "lblTipUgovoraNazivEng"
        '
        'lblTipUgovoraNazivLoc
        '
        Me.lblTipUgovoraNazivLoc.AutoSize = True
        Me.lblTipUgovoraNazivLoc.Location = New System.Drawing.Point(14, 79)
        Me.lblTipUgovoraNazivLoc.Name = "lblTipUgovoraNazivLoc"
        Me.lblTipUgovoraNazivLoc.Size = New System.Drawing.Size(114, 13)
        Me.lblTipUgovoraNazivLoc.TabIndex = 7
        Me.lblTipUgovoraNazivLoc.Text = "lblTipUgovoraNazivLoc"
        '
        'txtTipUgovoraNazivLoc
        '
        Me.txtTipUgovoraNazivLoc.DefaultNumber = 0R
        Me.txtTipUgovoraNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTipUgovoraNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTipUgovoraNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTipUgovoraNazivLoc.Location = New System.Drawing.Point(180, 76)
        Me.txtTipUgovoraNazivLoc.MandatoryErrorText = Nothing
        Me.txtTipUgovoraNazivLoc.MaxLength = 64
        Me.txtTipUgovoraNazivLoc.Name = "txtTipUgovoraNazivLoc"
        Me.txtTipUgovoraNazivLoc.Size = New System.Drawing.Size(193, 21)
        Me.txtTipUgovoraNazivLoc.TabIndex = 5
        '
        'txtTipUgovoraNazivEng
        '
        Me.txtTipUgovoraNazivEng.DefaultNumber = 0R
        Me.txtTipUgovoraNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTipUgovoraNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTipUgovoraNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTipUgovoraNazivEng.Location = New System.Drawing.Point(180, 49)
        Me.txtTipUgovoraNazivEng.MandatoryErrorText = Nothing
        Me.txtTipUgovoraNazivEng.MaxLength = 64
        Me.txtTipUgovoraNazivEng.Name = "txtTipUgovoraNazivEng"
        Me.txtTipUgovoraNazivEng.Size = New System.Drawing.Size(193, 21)
        Me.txtTipUgovoraNazivEng.TabIndex = 4
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(379, 13)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'TipUgovoraForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(557, 367)
        Me.Controls.Add(Me.PN)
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
        Me.Name = "TipUgovoraForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TipUgovoraForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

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
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblTipUgovoraNazivEng As System.Windows.Forms.Label
    Friend WithEvents lblTipUgovoraNazivLoc As System.Windows.Forms.Label
    Friend WithEvents txtTipUgovoraNazivLoc As ELTextVS8
    Friend WithEvents txtTipUgovoraNazivEng As ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
