<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SitniForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SitniForm))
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
        Me.lblIznos = New System.Windows.Forms.Label()
        Me.lblKol = New System.Windows.Forms.Label()
        Me.lblCijena = New System.Windows.Forms.Label()
        Me.txtIznos = New CalnoVex.ELTextVS8()
        Me.txtKol = New CalnoVex.ELTextVS8()
        Me.txtCijena = New CalnoVex.ELTextVS8()
        Me.lblNazivEng = New System.Windows.Forms.Label()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblSifra = New System.Windows.Forms.Label()
        Me.txtSifra = New CalnoVex.ELTextVS8()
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
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(605, 478)
        Me.LV.TabIndex = 5
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 100
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(636, 467)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 31
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(636, 435)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 30
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(636, 392)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 29
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(636, 360)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 28
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(636, 328)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 27
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblIznos)
        Me.PN.Controls.Add(Me.lblKol)
        Me.PN.Controls.Add(Me.lblCijena)
        Me.PN.Controls.Add(Me.txtIznos)
        Me.PN.Controls.Add(Me.txtKol)
        Me.PN.Controls.Add(Me.txtCijena)
        Me.PN.Controls.Add(Me.lblNazivEng)
        Me.PN.Controls.Add(Me.txtNazivEng)
        Me.PN.Controls.Add(Me.lblNazivLoc)
        Me.PN.Controls.Add(Me.txtNazivLoc)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Controls.Add(Me.lblSifra)
        Me.PN.Controls.Add(Me.txtSifra)
        Me.PN.Location = New System.Drawing.Point(12, 540)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(605, 478)
        Me.PN.TabIndex = 0
        Me.PN.Visible = False
        '
        'lblIznos
        '
        Me.lblIznos.AutoSize = True
        Me.lblIznos.Location = New System.Drawing.Point(36, 225)
        Me.lblIznos.Name = "lblIznos"
        Me.lblIznos.Size = New System.Drawing.Size(43, 13)
        Me.lblIznos.TabIndex = 12
        Me.lblIznos.Text = "lblIznos"
        '
        'lblKol
        '
        Me.lblKol.AutoSize = True
        Me.lblKol.Location = New System.Drawing.Point(36, 196)
        Me.lblKol.Name = "lblKol"
        Me.lblKol.Size = New System.Drawing.Size(31, 13)
        Me.lblKol.TabIndex = 10
        Me.lblKol.Text = "lblKol"
        '
        'lblCijena
        '
        Me.lblCijena.AutoSize = True
        Me.lblCijena.Location = New System.Drawing.Point(36, 169)
        Me.lblCijena.Name = "lblCijena"
        Me.lblCijena.Size = New System.Drawing.Size(47, 13)
        Me.lblCijena.TabIndex = 8
        Me.lblCijena.Text = "lblCijena"
        '
        'txtIznos
        '
        Me.txtIznos.Decimals = 2
        Me.txtIznos.DefaultNumber = 0R
        Me.txtIznos.Enabled = False
        Me.txtIznos.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIznos.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtIznos.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIznos.Location = New System.Drawing.Point(202, 222)
        Me.txtIznos.MandatoryErrorText = Nothing
        Me.txtIznos.MaxLength = 0
        Me.txtIznos.Name = "txtIznos"
        Me.txtIznos.Size = New System.Drawing.Size(139, 21)
        Me.txtIznos.TabIndex = 13
        Me.txtIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKol
        '
        Me.txtKol.Decimals = 2
        Me.txtKol.DefaultNumber = 0R
        Me.txtKol.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKol.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtKol.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKol.Location = New System.Drawing.Point(202, 193)
        Me.txtKol.MandatoryErrorText = Nothing
        Me.txtKol.MaxLength = 0
        Me.txtKol.Name = "txtKol"
        Me.txtKol.Size = New System.Drawing.Size(139, 21)
        Me.txtKol.TabIndex = 11
        Me.txtKol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCijena
        '
        Me.txtCijena.Decimals = 2
        Me.txtCijena.DefaultNumber = 0R
        Me.txtCijena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtCijena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtCijena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtCijena.Location = New System.Drawing.Point(202, 166)
        Me.txtCijena.MandatoryErrorText = Nothing
        Me.txtCijena.MaxLength = 0
        Me.txtCijena.Name = "txtCijena"
        Me.txtCijena.Size = New System.Drawing.Size(139, 21)
        Me.txtCijena.TabIndex = 9
        Me.txtCijena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNazivEng
        '
        Me.lblNazivEng.AutoSize = True
        Me.lblNazivEng.Location = New System.Drawing.Point(36, 142)
        Me.lblNazivEng.Name = "lblNazivEng"
        Me.lblNazivEng.Size = New System.Drawing.Size(61, 13)
        Me.lblNazivEng.TabIndex = 4
        Me.lblNazivEng.Text = "lblNazivEng"
        '
        'txtNazivEng
        '
        Me.txtNazivEng.DefaultNumber = 0R
        Me.txtNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivEng.Location = New System.Drawing.Point(202, 139)
        Me.txtNazivEng.MandatoryErrorText = Nothing
        Me.txtNazivEng.MaxLength = 64
        Me.txtNazivEng.Name = "txtNazivEng"
        Me.txtNazivEng.Size = New System.Drawing.Size(372, 21)
        Me.txtNazivEng.TabIndex = 5
        '
        'lblNazivLoc
        '
        Me.lblNazivLoc.AutoSize = True
        Me.lblNazivLoc.Location = New System.Drawing.Point(36, 112)
        Me.lblNazivLoc.Name = "lblNazivLoc"
        Me.lblNazivLoc.Size = New System.Drawing.Size(59, 13)
        Me.lblNazivLoc.TabIndex = 2
        Me.lblNazivLoc.Text = "lblNazivLoc"
        '
        'txtNazivLoc
        '
        Me.txtNazivLoc.DefaultNumber = 0R
        Me.txtNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivLoc.Location = New System.Drawing.Point(202, 109)
        Me.txtNazivLoc.MandatoryErrorText = Nothing
        Me.txtNazivLoc.MaxLength = 64
        Me.txtNazivLoc.Name = "txtNazivLoc"
        Me.txtNazivLoc.Size = New System.Drawing.Size(372, 21)
        Me.txtNazivLoc.TabIndex = 3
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
        'lblSifra
        '
        Me.lblSifra.AutoSize = True
        Me.lblSifra.Location = New System.Drawing.Point(36, 85)
        Me.lblSifra.Name = "lblSifra"
        Me.lblSifra.Size = New System.Drawing.Size(39, 13)
        Me.lblSifra.TabIndex = 0
        Me.lblSifra.Text = "lblSifra"
        '
        'txtSifra
        '
        Me.txtSifra.DefaultNumber = 0R
        Me.txtSifra.Enabled = False
        Me.txtSifra.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSifra.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSifra.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSifra.Location = New System.Drawing.Point(202, 82)
        Me.txtSifra.MandatoryErrorText = Nothing
        Me.txtSifra.MaxLength = 16
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Size = New System.Drawing.Size(139, 21)
        Me.txtSifra.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(652, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'SitniForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(734, 507)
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
        Me.Name = "SitniForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SitniForm"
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
    Friend WithEvents lblNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblNazivLoc As System.Windows.Forms.Label
    Friend WithEvents txtNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblSifra As System.Windows.Forms.Label
    Friend WithEvents txtSifra As CalnoVex.ELTextVS8
    Friend WithEvents txtIznos As CalnoVex.ELTextVS8
    Friend WithEvents txtKol As CalnoVex.ELTextVS8
    Friend WithEvents txtCijena As CalnoVex.ELTextVS8
    Friend WithEvents lblIznos As System.Windows.Forms.Label
    Friend WithEvents lblKol As System.Windows.Forms.Label
    Friend WithEvents lblCijena As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
