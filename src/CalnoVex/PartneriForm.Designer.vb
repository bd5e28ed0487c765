<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartneriForm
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
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.lblAdresa = New System.Windows.Forms.Label()
        Me.txtAdresa = New CalnoVex.ELTextVS8()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.txtZip = New CalnoVex.ELTextVS8()
        Me.lblGrad = New System.Windows.Forms.Label()
        Me.cboGrad = New CalnoVex.ELComboVS8()
        Me.lblJIB = New System.Windows.Forms.Label()
        Me.txtJIB = New CalnoVex.ELTextVS8()
        Me.lblTelefon = New System.Windows.Forms.Label()
        Me.txtTelefon = New CalnoVex.ELTextVS8()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtFax = New CalnoVex.ELTextVS8()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.txtEMail = New CalnoVex.ELTextVS8()
        Me.lblRacun = New System.Windows.Forms.Label()
        Me.txtRacun = New CalnoVex.ELTextVS8()
        Me.lblOznaka = New System.Windows.Forms.Label()
        Me.txtOznaka = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(600, 339)
        Me.LV.TabIndex = 1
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
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 110
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 110
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(619, 186)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(619, 218)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 21
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(619, 250)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 22
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(619, 293)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(619, 325)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblNaziv)
        Me.PN.Controls.Add(Me.txtNaziv)
        Me.PN.Controls.Add(Me.lblAdresa)
        Me.PN.Controls.Add(Me.txtAdresa)
        Me.PN.Controls.Add(Me.lblZip)
        Me.PN.Controls.Add(Me.txtZip)
        Me.PN.Controls.Add(Me.lblGrad)
        Me.PN.Controls.Add(Me.cboGrad)
        Me.PN.Controls.Add(Me.lblJIB)
        Me.PN.Controls.Add(Me.txtJIB)
        Me.PN.Controls.Add(Me.lblTelefon)
        Me.PN.Controls.Add(Me.txtTelefon)
        Me.PN.Controls.Add(Me.lblFax)
        Me.PN.Controls.Add(Me.txtFax)
        Me.PN.Controls.Add(Me.lblEMail)
        Me.PN.Controls.Add(Me.txtEMail)
        Me.PN.Controls.Add(Me.lblRacun)
        Me.PN.Controls.Add(Me.txtRacun)
        Me.PN.Controls.Add(Me.lblOznaka)
        Me.PN.Controls.Add(Me.txtOznaka)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 401)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(600, 339)
        Me.PN.TabIndex = 32
        Me.PN.Visible = False
        '
        'lblNaziv
        '
        Me.lblNaziv.AutoSize = True
        Me.lblNaziv.Location = New System.Drawing.Point(14, 23)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(43, 13)
        Me.lblNaziv.TabIndex = 101
        Me.lblNaziv.Text = "lblNaziv"
        '
        'txtNaziv
        '
        Me.txtNaziv.DefaultNumber = 0.0R
        Me.txtNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaziv.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(180, 20)
        Me.txtNaziv.MandatoryErrorText = Nothing
        Me.txtNaziv.MaxLength = 255
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(350, 21)
        Me.txtNaziv.TabIndex = 1
        '
        'lblAdresa
        '
        Me.lblAdresa.AutoSize = True
        Me.lblAdresa.Location = New System.Drawing.Point(14, 50)
        Me.lblAdresa.Name = "lblAdresa"
        Me.lblAdresa.Size = New System.Drawing.Size(43, 13)
        Me.lblAdresa.TabIndex = 102
        Me.lblAdresa.Text = "lblAdresa"
        '
        'txtAdresa
        '
        Me.txtAdresa.DefaultNumber = 0.0R
        Me.txtAdresa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtAdresa.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtAdresa.LeaveFocusColor = System.Drawing.Color.White
        Me.txtAdresa.Location = New System.Drawing.Point(180, 47)
        Me.txtAdresa.MandatoryErrorText = Nothing
        Me.txtAdresa.MaxLength = 255
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.Size = New System.Drawing.Size(350, 21)
        Me.txtAdresa.TabIndex = 2
        '
        'lblZip
        '
        Me.lblZip.AutoSize = True
        Me.lblZip.Location = New System.Drawing.Point(14, 77)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(43, 13)
        Me.lblZip.TabIndex = 103
        Me.lblZip.Text = "lblZip"
        '
        'txtZip
        '
        Me.txtZip.DefaultNumber = 0.0R
        Me.txtZip.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtZip.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtZip.LeaveFocusColor = System.Drawing.Color.White
        Me.txtZip.Location = New System.Drawing.Point(180, 74)
        Me.txtZip.MandatoryErrorText = Nothing
        Me.txtZip.MaxLength = 16
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(80, 21)
        Me.txtZip.TabIndex = 3
        '
        'lblGrad
        '
        Me.lblGrad.AutoSize = True
        Me.lblGrad.Location = New System.Drawing.Point(14, 104)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(43, 13)
        Me.lblGrad.TabIndex = 104
        Me.lblGrad.Text = "lblGrad"
        '
        'cboGrad
        '
        Me.cboGrad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboGrad.FormattingEnabled = True
        Me.cboGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.cboGrad.Location = New System.Drawing.Point(180, 101)
        Me.cboGrad.Name = "cboGrad"
        Me.cboGrad.Size = New System.Drawing.Size(250, 21)
        Me.cboGrad.TabIndex = 4
        '
        'lblJIB
        '
        Me.lblJIB.AutoSize = True
        Me.lblJIB.Location = New System.Drawing.Point(14, 131)
        Me.lblJIB.Name = "lblJIB"
        Me.lblJIB.Size = New System.Drawing.Size(43, 13)
        Me.lblJIB.TabIndex = 105
        Me.lblJIB.Text = "lblJIB"
        '
        'txtJIB
        '
        Me.txtJIB.DefaultNumber = 0.0R
        Me.txtJIB.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtJIB.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtJIB.LeaveFocusColor = System.Drawing.Color.White
        Me.txtJIB.Location = New System.Drawing.Point(180, 128)
        Me.txtJIB.MandatoryErrorText = Nothing
        Me.txtJIB.MaxLength = 255
        Me.txtJIB.Name = "txtJIB"
        Me.txtJIB.Size = New System.Drawing.Size(150, 21)
        Me.txtJIB.TabIndex = 5
        '
        'lblTelefon
        '
        Me.lblTelefon.AutoSize = True
        Me.lblTelefon.Location = New System.Drawing.Point(14, 158)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(43, 13)
        Me.lblTelefon.TabIndex = 106
        Me.lblTelefon.Text = "lblTelefon"
        '
        'txtTelefon
        '
        Me.txtTelefon.DefaultNumber = 0.0R
        Me.txtTelefon.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTelefon.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtTelefon.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTelefon.Location = New System.Drawing.Point(180, 155)
        Me.txtTelefon.MandatoryErrorText = Nothing
        Me.txtTelefon.MaxLength = 255
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(150, 21)
        Me.txtTelefon.TabIndex = 6
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(14, 185)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(43, 13)
        Me.lblFax.TabIndex = 107
        Me.lblFax.Text = "lblFax"
        '
        'txtFax
        '
        Me.txtFax.DefaultNumber = 0.0R
        Me.txtFax.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtFax.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtFax.LeaveFocusColor = System.Drawing.Color.White
        Me.txtFax.Location = New System.Drawing.Point(180, 182)
        Me.txtFax.MandatoryErrorText = Nothing
        Me.txtFax.MaxLength = 255
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(150, 21)
        Me.txtFax.TabIndex = 7
        '
        'lblEMail
        '
        Me.lblEMail.AutoSize = True
        Me.lblEMail.Location = New System.Drawing.Point(14, 212)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(43, 13)
        Me.lblEMail.TabIndex = 108
        Me.lblEMail.Text = "lblEMail"
        '
        'txtEMail
        '
        Me.txtEMail.DefaultNumber = 0.0R
        Me.txtEMail.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtEMail.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtEMail.LeaveFocusColor = System.Drawing.Color.White
        Me.txtEMail.Location = New System.Drawing.Point(180, 209)
        Me.txtEMail.MandatoryErrorText = Nothing
        Me.txtEMail.MaxLength = 255
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(250, 21)
        Me.txtEMail.TabIndex = 8
        '
        'lblRacun
        '
        Me.lblRacun.AutoSize = True
        Me.lblRacun.Location = New System.Drawing.Point(14, 239)
        Me.lblRacun.Name = "lblRacun"
        Me.lblRacun.Size = New System.Drawing.Size(43, 13)
        Me.lblRacun.TabIndex = 109
        Me.lblRacun.Text = "lblRacun"
        '
        'txtRacun
        '
        Me.txtRacun.DefaultNumber = 0.0R
        Me.txtRacun.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRacun.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtRacun.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRacun.Location = New System.Drawing.Point(180, 236)
        Me.txtRacun.MandatoryErrorText = Nothing
        Me.txtRacun.MaxLength = 255
        Me.txtRacun.Name = "txtRacun"
        Me.txtRacun.Size = New System.Drawing.Size(250, 21)
        Me.txtRacun.TabIndex = 9
        '
        'lblOznaka
        '
        Me.lblOznaka.AutoSize = True
        Me.lblOznaka.Location = New System.Drawing.Point(14, 266)
        Me.lblOznaka.Name = "lblOznaka"
        Me.lblOznaka.Size = New System.Drawing.Size(43, 13)
        Me.lblOznaka.TabIndex = 110
        Me.lblOznaka.Text = "lblOznaka"
        '
        'txtOznaka
        '
        Me.txtOznaka.DefaultNumber = 0.0R
        Me.txtOznaka.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOznaka.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtOznaka.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOznaka.Location = New System.Drawing.Point(180, 263)
        Me.txtOznaka.MandatoryErrorText = Nothing
        Me.txtOznaka.MaxLength = 64
        Me.txtOznaka.Name = "txtOznaka"
        Me.txtOznaka.Size = New System.Drawing.Size(150, 21)
        Me.txtOznaka.TabIndex = 10
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(539, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'PartneriForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(717, 366)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PartneriForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PartneriForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblNaziv As System.Windows.Forms.Label
    Friend WithEvents txtNaziv As CalnoVex.ELTextVS8
    Friend WithEvents lblAdresa As System.Windows.Forms.Label
    Friend WithEvents txtAdresa As CalnoVex.ELTextVS8
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtZip As CalnoVex.ELTextVS8
    Friend WithEvents lblGrad As System.Windows.Forms.Label
    Friend WithEvents cboGrad As CalnoVex.ELComboVS8
    Friend WithEvents lblJIB As System.Windows.Forms.Label
    Friend WithEvents txtJIB As CalnoVex.ELTextVS8
    Friend WithEvents lblTelefon As System.Windows.Forms.Label
    Friend WithEvents txtTelefon As CalnoVex.ELTextVS8
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtFax As CalnoVex.ELTextVS8
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents txtEMail As CalnoVex.ELTextVS8
    Friend WithEvents lblRacun As System.Windows.Forms.Label
    Friend WithEvents txtRacun As CalnoVex.ELTextVS8
    Friend WithEvents lblOznaka As System.Windows.Forms.Label
    Friend WithEvents txtOznaka As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
