<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IzvoriForma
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IzvoriForma))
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
        Me.lblFond = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lblIzvorNazivLoc = New System.Windows.Forms.Label()
        Me.lblIzvorNazivEng = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV = New System.Windows.Forms.ListView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblOrgValuta = New System.Windows.Forms.Label()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.txtFond = New CalnoVex.ELTextVS8()
        Me.txtIzvorNazivLoc = New CalnoVex.ELTextVS8()
        Me.txtIzvorNazivEng = New CalnoVex.ELTextVS8()
        Me.PN.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LVStavke
        '
        Me.LVStavke.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LVStavke.FullRowSelect = True
        Me.LVStavke.GridLines = True
        Me.LVStavke.HideSelection = False
        Me.LVStavke.Location = New System.Drawing.Point(123, 11)
        Me.LVStavke.MultiSelect = False
        Me.LVStavke.Name = "LVStavke"
        Me.LVStavke.Size = New System.Drawing.Size(407, 423)
        Me.LVStavke.TabIndex = 3
        Me.LVStavke.UseCompatibleStateImageBehavior = False
        Me.LVStavke.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 160
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 160
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(536, 413)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 16
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(536, 381)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 15
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(536, 338)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 14
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(536, 306)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 13
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(536, 274)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 12
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblOrgValuta)
        Me.PN.Controls.Add(Me.cboValuta)
        Me.PN.Controls.Add(Me.lblFond)
        Me.PN.Controls.Add(Me.txtFond)
        Me.PN.Controls.Add(Me.lblProject)
        Me.PN.Controls.Add(Me.lblIzvorNazivLoc)
        Me.PN.Controls.Add(Me.txtIzvorNazivLoc)
        Me.PN.Controls.Add(Me.lblIzvorNazivEng)
        Me.PN.Controls.Add(Me.txtIzvorNazivEng)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(123, 86)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(518, 422)
        Me.PN.TabIndex = 17
        Me.PN.Visible = False
        '
        'lblFond
        '
        Me.lblFond.AutoSize = True
        Me.lblFond.Location = New System.Drawing.Point(62, 117)
        Me.lblFond.Name = "lblFond"
        Me.lblFond.Size = New System.Drawing.Size(41, 13)
        Me.lblFond.TabIndex = 19
        Me.lblFond.Text = "lblFond"
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProject.Location = New System.Drawing.Point(62, 40)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(61, 13)
        Me.lblProject.TabIndex = 17
        Me.lblProject.Text = "lblProject"
        '
        'lblIzvorNazivLoc
        '
        Me.lblIzvorNazivLoc.AutoSize = True
        Me.lblIzvorNazivLoc.Location = New System.Drawing.Point(62, 90)
        Me.lblIzvorNazivLoc.Name = "lblIzvorNazivLoc"
        Me.lblIzvorNazivLoc.Size = New System.Drawing.Size(84, 13)
        Me.lblIzvorNazivLoc.TabIndex = 11
        Me.lblIzvorNazivLoc.Text = "lblIzvorNazivLoc"
        '
        'lblIzvorNazivEng
        '
        Me.lblIzvorNazivEng.AutoSize = True
        Me.lblIzvorNazivEng.Location = New System.Drawing.Point(62, 63)
        Me.lblIzvorNazivEng.Name = "lblIzvorNazivEng"
        Me.lblIzvorNazivEng.Size = New System.Drawing.Size(86, 13)
        Me.lblIzvorNazivEng.TabIndex = 6
        Me.lblIzvorNazivEng.Text = "lblIzvorNazivEng"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(417, 40)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 80
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 11)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(105, 423)
        Me.LV.TabIndex = 2
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(554, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'lblOrgValuta
        '
        Me.lblOrgValuta.AutoSize = True
        Me.lblOrgValuta.Location = New System.Drawing.Point(62, 144)
        Me.lblOrgValuta.Name = "lblOrgValuta"
        Me.lblOrgValuta.Size = New System.Drawing.Size(65, 13)
        Me.lblOrgValuta.TabIndex = 21
        Me.lblOrgValuta.Text = "lblOrgValuta"
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(189, 141)
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(64, 21)
        Me.cboValuta.TabIndex = 20
        '
        'txtFond
        '
        Me.txtFond.DefaultNumber = 0R
        Me.txtFond.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFond.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtFond.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFond.Location = New System.Drawing.Point(189, 114)
        Me.txtFond.MandatoryErrorText = Nothing
        Me.txtFond.MaxLength = 2
        Me.txtFond.Name = "txtFond"
        Me.txtFond.Size = New System.Drawing.Size(64, 21)
        Me.txtFond.TabIndex = 8
        '
        'txtIzvorNazivLoc
        '
        Me.txtIzvorNazivLoc.DefaultNumber = 0R
        Me.txtIzvorNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIzvorNazivLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtIzvorNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIzvorNazivLoc.Location = New System.Drawing.Point(189, 87)
        Me.txtIzvorNazivLoc.MandatoryErrorText = Nothing
        Me.txtIzvorNazivLoc.MaxLength = 64
        Me.txtIzvorNazivLoc.Name = "txtIzvorNazivLoc"
        Me.txtIzvorNazivLoc.Size = New System.Drawing.Size(230, 21)
        Me.txtIzvorNazivLoc.TabIndex = 7
        '
        'txtIzvorNazivEng
        '
        Me.txtIzvorNazivEng.DefaultNumber = 0R
        Me.txtIzvorNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtIzvorNazivEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtIzvorNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtIzvorNazivEng.Location = New System.Drawing.Point(189, 60)
        Me.txtIzvorNazivEng.MandatoryErrorText = Nothing
        Me.txtIzvorNazivEng.MaxLength = 64
        Me.txtIzvorNazivEng.Name = "txtIzvorNazivEng"
        Me.txtIzvorNazivEng.Size = New System.Drawing.Size(230, 21)
        Me.txtIzvorNazivEng.TabIndex = 5
        '
        'IzvoriForma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 448)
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
        Me.Name = "IzvoriForma"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IzvoriForma"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtIzvorNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblIzvorNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtIzvorNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblIzvorNazivLoc As System.Windows.Forms.Label
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblFond As System.Windows.Forms.Label
    Friend WithEvents txtFond As CalnoVex.ELTextVS8
    Friend WithEvents lblOrgValuta As System.Windows.Forms.Label
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
End Class
