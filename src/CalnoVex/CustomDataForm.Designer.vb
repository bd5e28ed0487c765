<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomDataForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomDataForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVStavke = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblTipType = New System.Windows.Forms.Label()
        Me.lblTipNazivLoc = New System.Windows.Forms.Label()
        Me.lblTipNazivEng = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cbIzbornik = New System.Windows.Forms.CheckBox()
        Me.cmdIzbornik = New System.Windows.Forms.Button()
        Me.cboTipType = New CalnoVex.ELComboVS8()
        Me.txtTipNazivLoc = New CalnoVex.ELTextVS8()
        Me.txtTipNazivEng = New CalnoVex.ELTextVS8()
        Me.PN.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 13)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(105, 339)
        Me.LV.TabIndex = 3
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 80
        '
        'LVStavke
        '
        Me.LVStavke.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LVStavke.FullRowSelect = True
        Me.LVStavke.GridLines = True
        Me.LVStavke.HideSelection = False
        Me.LVStavke.Location = New System.Drawing.Point(123, 13)
        Me.LVStavke.MultiSelect = False
        Me.LVStavke.Name = "LVStavke"
        Me.LVStavke.Size = New System.Drawing.Size(321, 339)
        Me.LVStavke.TabIndex = 4
        Me.LVStavke.UseCompatibleStateImageBehavior = False
        Me.LVStavke.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 140
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 150
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(450, 324)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(450, 292)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(450, 249)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(450, 217)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(450, 185)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.cmdIzbornik)
        Me.PN.Controls.Add(Me.cbIzbornik)
        Me.PN.Controls.Add(Me.lblTipType)
        Me.PN.Controls.Add(Me.cboTipType)
        Me.PN.Controls.Add(Me.lblTipNazivLoc)
        Me.PN.Controls.Add(Me.txtTipNazivLoc)
        Me.PN.Controls.Add(Me.lblTipNazivEng)
        Me.PN.Controls.Add(Me.txtTipNazivEng)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 384)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(432, 339)
        Me.PN.TabIndex = 22
        Me.PN.Visible = False
        '
        'lblTipType
        '
        Me.lblTipType.AutoSize = True
        Me.lblTipType.Location = New System.Drawing.Point(19, 87)
        Me.lblTipType.Name = "lblTipType"
        Me.lblTipType.Size = New System.Drawing.Size(55, 13)
        Me.lblTipType.TabIndex = 13
        Me.lblTipType.Text = "lblTipType"
        '
        'lblTipNazivLoc
        '
        Me.lblTipNazivLoc.AutoSize = True
        Me.lblTipNazivLoc.Location = New System.Drawing.Point(19, 60)
        Me.lblTipNazivLoc.Name = "lblTipNazivLoc"
        Me.lblTipNazivLoc.Size = New System.Drawing.Size(73, 13)
        Me.lblTipNazivLoc.TabIndex = 11
        Me.lblTipNazivLoc.Text = "lblTipNazivLoc"
        '
        'lblTipNazivEng
        '
        Me.lblTipNazivEng.AutoSize = True
        Me.lblTipNazivEng.Location = New System.Drawing.Point(19, 33)
        Me.lblTipNazivEng.Name = "lblTipNazivEng"
        Me.lblTipNazivEng.Size = New System.Drawing.Size(75, 13)
        Me.lblTipNazivEng.TabIndex = 6
        Me.lblTipNazivEng.Text = "lblTipNazivEng"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(374, 10)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(468, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'cbIzbornik
        '
        Me.cbIzbornik.AutoSize = True
        Me.cbIzbornik.Location = New System.Drawing.Point(146, 117)
        Me.cbIzbornik.Name = "cbIzbornik"
        Me.cbIzbornik.Size = New System.Drawing.Size(75, 17)
        Me.cbIzbornik.TabIndex = 14
        Me.cbIzbornik.Text = "cbIzbornik"
        Me.cbIzbornik.UseVisualStyleBackColor = True
        '
        'cmdIzbornik
        '
        Me.cmdIzbornik.Location = New System.Drawing.Point(343, 111)
        Me.cmdIzbornik.Name = "cmdIzbornik"
        Me.cmdIzbornik.Size = New System.Drawing.Size(33, 23)
        Me.cmdIzbornik.TabIndex = 15
        Me.cmdIzbornik.Text = "..."
        Me.cmdIzbornik.UseVisualStyleBackColor = True
        '
        'cboTipType
        '
        Me.cboTipType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipType.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTipType.FormattingEnabled = True
        Me.cboTipType.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTipType.Location = New System.Drawing.Point(146, 84)
        Me.cboTipType.Name = "cboTipType"
        Me.cboTipType.Size = New System.Drawing.Size(230, 21)
        Me.cboTipType.TabIndex = 12
        '
        'txtTipNazivLoc
        '
        Me.txtTipNazivLoc.DefaultNumber = 0.0R
        Me.txtTipNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTipNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTipNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTipNazivLoc.Location = New System.Drawing.Point(146, 57)
        Me.txtTipNazivLoc.MandatoryErrorText = Nothing
        Me.txtTipNazivLoc.MaxLength = 64
        Me.txtTipNazivLoc.Name = "txtTipNazivLoc"
        Me.txtTipNazivLoc.Size = New System.Drawing.Size(230, 21)
        Me.txtTipNazivLoc.TabIndex = 7
        '
        'txtTipNazivEng
        '
        Me.txtTipNazivEng.DefaultNumber = 0.0R
        Me.txtTipNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTipNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTipNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTipNazivEng.Location = New System.Drawing.Point(146, 30)
        Me.txtTipNazivEng.MandatoryErrorText = Nothing
        Me.txtTipNazivEng.MaxLength = 64
        Me.txtTipNazivEng.Name = "txtTipNazivEng"
        Me.txtTipNazivEng.Size = New System.Drawing.Size(230, 21)
        Me.txtTipNazivEng.TabIndex = 5
        '
        'CustomDataForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(548, 368)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LVStavke)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomDataForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CustomDataForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVStavke As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblTipNazivLoc As System.Windows.Forms.Label
    Friend WithEvents txtTipNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblTipNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtTipNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblTipType As System.Windows.Forms.Label
    Friend WithEvents cboTipType As CalnoVex.ELComboVS8
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cbIzbornik As System.Windows.Forms.CheckBox
    Friend WithEvents cmdIzbornik As System.Windows.Forms.Button
End Class
