<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ObrJediniceForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ObrJediniceForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.lblNazivEng = New System.Windows.Forms.Label()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblObrJedID = New System.Windows.Forms.Label()
        Me.txtObrJedID = New CalnoVex.ELTextVS8()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PN.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 13)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(440, 339)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 175
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 175
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(459, 326)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(459, 294)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(459, 251)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(459, 219)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(459, 187)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblNazivLoc)
        Me.PN.Controls.Add(Me.lblNazivEng)
        Me.PN.Controls.Add(Me.txtNazivLoc)
        Me.PN.Controls.Add(Me.txtNazivEng)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.lblObrJedID)
        Me.PN.Controls.Add(Me.txtObrJedID)
        Me.PN.Location = New System.Drawing.Point(12, 387)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(440, 340)
        Me.PN.TabIndex = 22
        Me.PN.Visible = False
        '
        'lblNazivLoc
        '
        Me.lblNazivLoc.AutoSize = True
        Me.lblNazivLoc.Location = New System.Drawing.Point(14, 79)
        Me.lblNazivLoc.Name = "lblNazivLoc"
        Me.lblNazivLoc.Size = New System.Drawing.Size(59, 13)
        Me.lblNazivLoc.TabIndex = 8
        Me.lblNazivLoc.Text = "lblNazivLoc"
        '
        'lblNazivEng
        '
        Me.lblNazivEng.AutoSize = True
        Me.lblNazivEng.Location = New System.Drawing.Point(14, 52)
        Me.lblNazivEng.Name = "lblNazivEng"
        Me.lblNazivEng.Size = New System.Drawing.Size(61, 13)
        Me.lblNazivEng.TabIndex = 7
        Me.lblNazivEng.Text = "lblNazivEng"
        '
        'txtNazivLoc
        '
        Me.txtNazivLoc.DefaultNumber = 0.0R
        Me.txtNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivLoc.Location = New System.Drawing.Point(145, 76)
        Me.txtNazivLoc.MandatoryErrorText = Nothing
        Me.txtNazivLoc.MaxLength = 64
        Me.txtNazivLoc.Name = "txtNazivLoc"
        Me.txtNazivLoc.Size = New System.Drawing.Size(276, 21)
        Me.txtNazivLoc.TabIndex = 5
        '
        'txtNazivEng
        '
        Me.txtNazivEng.DefaultNumber = 0.0R
        Me.txtNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivEng.Location = New System.Drawing.Point(145, 49)
        Me.txtNazivEng.MandatoryErrorText = Nothing
        Me.txtNazivEng.MaxLength = 64
        Me.txtNazivEng.Name = "txtNazivEng"
        Me.txtNazivEng.Size = New System.Drawing.Size(276, 21)
        Me.txtNazivEng.TabIndex = 4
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
        'lblObrJedID
        '
        Me.lblObrJedID.AutoSize = True
        Me.lblObrJedID.Location = New System.Drawing.Point(14, 25)
        Me.lblObrJedID.Name = "lblObrJedID"
        Me.lblObrJedID.Size = New System.Drawing.Size(63, 13)
        Me.lblObrJedID.TabIndex = 2
        Me.lblObrJedID.Text = "lblObrJedID"
        '
        'txtObrJedID
        '
        Me.txtObrJedID.DefaultNumber = 0.0R
        Me.txtObrJedID.Enabled = False
        Me.txtObrJedID.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtObrJedID.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtObrJedID.LeaveFocusColor = System.Drawing.Color.White
        Me.txtObrJedID.Location = New System.Drawing.Point(145, 22)
        Me.txtObrJedID.MandatoryErrorText = Nothing
        Me.txtObrJedID.MaxLength = 4
        Me.txtObrJedID.Name = "txtObrJedID"
        Me.txtObrJedID.Size = New System.Drawing.Size(84, 21)
        Me.txtObrJedID.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(479, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'ObrJediniceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 362)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PN)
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
        Me.Name = "ObrJediniceForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ObrJediniceForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblNazivLoc As System.Windows.Forms.Label
    Friend WithEvents lblNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents txtNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblObrJedID As System.Windows.Forms.Label
    Friend WithEvents txtObrJedID As CalnoVex.ELTextVS8
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
