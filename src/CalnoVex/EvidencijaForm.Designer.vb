<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvidencijaForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EvidencijaForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PN = New System.Windows.Forms.Panel()
        Me.LVA = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblNapomena = New System.Windows.Forms.Label()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.lblSati = New System.Windows.Forms.Label()
        Me.txtSati = New CalnoVex.ELTextVS8()
        Me.lblVrstaRada = New System.Windows.Forms.Label()
        Me.cboVrstaRada = New CalnoVex.ELComboVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.lblAktivnost = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.txtDan = New CalnoVex.ELTextVS8()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.cbGrupe = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(605, 456)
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
        Me.ColumnHeader2.Text = "dan"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "datum"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 140
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "sati"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 120
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(636, 465)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(636, 433)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(636, 390)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(636, 358)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(636, 326)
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
        Me.PictureBox1.Location = New System.Drawing.Point(657, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.LVA)
        Me.PN.Controls.Add(Me.lblNapomena)
        Me.PN.Controls.Add(Me.txtNapomena)
        Me.PN.Controls.Add(Me.lblSati)
        Me.PN.Controls.Add(Me.txtSati)
        Me.PN.Controls.Add(Me.lblVrstaRada)
        Me.PN.Controls.Add(Me.cboVrstaRada)
        Me.PN.Controls.Add(Me.lblProject)
        Me.PN.Controls.Add(Me.cboProject)
        Me.PN.Controls.Add(Me.lblAktivnost)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.txtDan)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(25, 279)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(605, 478)
        Me.PN.TabIndex = 0
        Me.PN.Visible = False
        '
        'LVA
        '
        Me.LVA.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.LVA.FullRowSelect = True
        Me.LVA.GridLines = True
        Me.LVA.HideSelection = False
        Me.LVA.Location = New System.Drawing.Point(51, 108)
        Me.LVA.MultiSelect = False
        Me.LVA.Name = "LVA"
        Me.LVA.Size = New System.Drawing.Size(549, 309)
        Me.LVA.TabIndex = 13
        Me.LVA.UseCompatibleStateImageBehavior = False
        Me.LVA.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "pro"
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "loc"
        Me.ColumnHeader10.Width = 220
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "eng"
        Me.ColumnHeader11.Width = 220
        '
        'lblNapomena
        '
        Me.lblNapomena.AutoSize = True
        Me.lblNapomena.Location = New System.Drawing.Point(48, 453)
        Me.lblNapomena.Name = "lblNapomena"
        Me.lblNapomena.Size = New System.Drawing.Size(68, 13)
        Me.lblNapomena.TabIndex = 11
        Me.lblNapomena.Text = "lblNapomena"
        '
        'txtNapomena
        '
        Me.txtNapomena.Decimals = 2
        Me.txtNapomena.DefaultNumber = 0R
        Me.txtNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomena.Location = New System.Drawing.Point(202, 450)
        Me.txtNapomena.MandatoryErrorText = Nothing
        Me.txtNapomena.MaxLength = 64
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.Size = New System.Drawing.Size(284, 21)
        Me.txtNapomena.TabIndex = 12
        '
        'lblSati
        '
        Me.lblSati.AutoSize = True
        Me.lblSati.Location = New System.Drawing.Point(48, 426)
        Me.lblSati.Name = "lblSati"
        Me.lblSati.Size = New System.Drawing.Size(35, 13)
        Me.lblSati.TabIndex = 9
        Me.lblSati.Text = "lblSati"
        '
        'txtSati
        '
        Me.txtSati.DefaultNumber = 0R
        Me.txtSati.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSati.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtSati.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSati.Location = New System.Drawing.Point(202, 423)
        Me.txtSati.MandatoryErrorText = Nothing
        Me.txtSati.MaxLength = 0
        Me.txtSati.Name = "txtSati"
        Me.txtSati.Size = New System.Drawing.Size(139, 21)
        Me.txtSati.TabIndex = 10
        Me.txtSati.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVrstaRada
        '
        Me.lblVrstaRada.AutoSize = True
        Me.lblVrstaRada.Location = New System.Drawing.Point(48, 43)
        Me.lblVrstaRada.Name = "lblVrstaRada"
        Me.lblVrstaRada.Size = New System.Drawing.Size(67, 13)
        Me.lblVrstaRada.TabIndex = 2
        Me.lblVrstaRada.Text = "lblVrstaRada"
        '
        'cboVrstaRada
        '
        Me.cboVrstaRada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaRada.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrstaRada.FormattingEnabled = True
        Me.cboVrstaRada.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrstaRada.Location = New System.Drawing.Point(202, 40)
        Me.cboVrstaRada.MaxDropDownItems = 16
        Me.cboVrstaRada.Name = "cboVrstaRada"
        Me.cboVrstaRada.Size = New System.Drawing.Size(139, 21)
        Me.cboVrstaRada.TabIndex = 3
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(48, 13)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 0
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(202, 10)
        Me.cboProject.MaxDropDownItems = 16
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(139, 21)
        Me.cboProject.TabIndex = 1
        '
        'lblAktivnost
        '
        Me.lblAktivnost.AutoSize = True
        Me.lblAktivnost.Location = New System.Drawing.Point(48, 92)
        Me.lblAktivnost.Name = "lblAktivnost"
        Me.lblAktivnost.Size = New System.Drawing.Size(62, 13)
        Me.lblAktivnost.TabIndex = 7
        Me.lblAktivnost.Text = "lblAktivnost"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(48, 70)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 4
        Me.lblDatum.Text = "lblDatum"
        '
        'txtDan
        '
        Me.txtDan.DefaultNumber = 0R
        Me.txtDan.Enabled = False
        Me.txtDan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDan.Location = New System.Drawing.Point(347, 67)
        Me.txtDan.MandatoryErrorText = Nothing
        Me.txtDan.MaxLength = 64
        Me.txtDan.Name = "txtDan"
        Me.txtDan.Size = New System.Drawing.Size(139, 21)
        Me.txtDan.TabIndex = 6
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(202, 67)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 0
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(139, 21)
        Me.txtDatum.TabIndex = 5
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'cbGrupe
        '
        Me.cbGrupe.AutoSize = True
        Me.cbGrupe.Checked = True
        Me.cbGrupe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGrupe.Location = New System.Drawing.Point(12, 474)
        Me.cbGrupe.Name = "cbGrupe"
        Me.cbGrupe.Size = New System.Drawing.Size(66, 17)
        Me.cbGrupe.TabIndex = 23
        Me.cbGrupe.Text = "cbGrupe"
        Me.cbGrupe.UseVisualStyleBackColor = True
        '
        'EvidencijaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 501)
        Me.Controls.Add(Me.cbGrupe)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EvidencijaForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EvidencijaForm"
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
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As ELComboVS8
    Friend WithEvents lblAktivnost As System.Windows.Forms.Label
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents txtDan As ELTextVS8
    Friend WithEvents txtDatum As ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblVrstaRada As System.Windows.Forms.Label
    Friend WithEvents cboVrstaRada As ELComboVS8
    Friend WithEvents lblNapomena As System.Windows.Forms.Label
    Friend WithEvents txtNapomena As ELTextVS8
    Friend WithEvents lblSati As System.Windows.Forms.Label
    Friend WithEvents txtSati As ELTextVS8
    Friend WithEvents cbGrupe As System.Windows.Forms.CheckBox
    Friend WithEvents LVA As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
End Class
