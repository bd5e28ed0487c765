<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StalnaForm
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
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblInvBroj = New System.Windows.Forms.Label()
        Me.txtInvBroj = New CalnoVex.ELTextVS8()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.lblNazivEng = New System.Windows.Forms.Label()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.lblProjekat = New System.Windows.Forms.Label()
        Me.cboProjekat = New CalnoVex.ELComboVS8()
        Me.lblDatNabavke = New System.Windows.Forms.Label()
        Me.txtDatNabavke = New CalnoVex.ELTextVS8()
        Me.lblNomGrupa = New System.Windows.Forms.Label()
        Me.cboNomGrupa = New CalnoVex.ELComboVS8()
        Me.lblCode = New System.Windows.Forms.Label()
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
        Me.LV.Size = New System.Drawing.Size(680, 339)
        Me.LV.TabIndex = 1
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 60
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 170
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 170
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 60
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 75
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 50
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(699, 186)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(699, 218)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 21
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(699, 250)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 22
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(699, 293)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(699, 325)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblInvBroj)
        Me.PN.Controls.Add(Me.txtInvBroj)
        Me.PN.Controls.Add(Me.lblNazivLoc)
        Me.PN.Controls.Add(Me.txtNazivLoc)
        Me.PN.Controls.Add(Me.lblNazivEng)
        Me.PN.Controls.Add(Me.txtNazivEng)
        Me.PN.Controls.Add(Me.lblProjekat)
        Me.PN.Controls.Add(Me.cboProjekat)
        Me.PN.Controls.Add(Me.lblDatNabavke)
        Me.PN.Controls.Add(Me.txtDatNabavke)
        Me.PN.Controls.Add(Me.lblNomGrupa)
        Me.PN.Controls.Add(Me.cboNomGrupa)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 401)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(680, 339)
        Me.PN.TabIndex = 32
        Me.PN.Visible = False
        '
        'lblInvBroj
        '
        Me.lblInvBroj.AutoSize = True
        Me.lblInvBroj.Location = New System.Drawing.Point(14, 23)
        Me.lblInvBroj.Name = "lblInvBroj"
        Me.lblInvBroj.Size = New System.Drawing.Size(43, 13)
        Me.lblInvBroj.TabIndex = 101
        Me.lblInvBroj.Text = "lblInvBroj"
        '
        'txtInvBroj
        '
        Me.txtInvBroj.DefaultNumber = 0.0R
        Me.txtInvBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtInvBroj.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtInvBroj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtInvBroj.Location = New System.Drawing.Point(180, 20)
        Me.txtInvBroj.MandatoryErrorText = Nothing
        Me.txtInvBroj.MaxLength = 255
        Me.txtInvBroj.Name = "txtInvBroj"
        Me.txtInvBroj.Size = New System.Drawing.Size(120, 21)
        Me.txtInvBroj.TabIndex = 1
        '
        'lblNazivLoc
        '
        Me.lblNazivLoc.AutoSize = True
        Me.lblNazivLoc.Location = New System.Drawing.Point(14, 50)
        Me.lblNazivLoc.Name = "lblNazivLoc"
        Me.lblNazivLoc.Size = New System.Drawing.Size(43, 13)
        Me.lblNazivLoc.TabIndex = 102
        Me.lblNazivLoc.Text = "lblNazivLoc"
        '
        'txtNazivLoc
        '
        Me.txtNazivLoc.DefaultNumber = 0.0R
        Me.txtNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivLoc.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivLoc.Location = New System.Drawing.Point(180, 47)
        Me.txtNazivLoc.MandatoryErrorText = Nothing
        Me.txtNazivLoc.MaxLength = 64
        Me.txtNazivLoc.Name = "txtNazivLoc"
        Me.txtNazivLoc.Size = New System.Drawing.Size(300, 21)
        Me.txtNazivLoc.TabIndex = 2
        '
        'lblNazivEng
        '
        Me.lblNazivEng.AutoSize = True
        Me.lblNazivEng.Location = New System.Drawing.Point(14, 77)
        Me.lblNazivEng.Name = "lblNazivEng"
        Me.lblNazivEng.Size = New System.Drawing.Size(43, 13)
        Me.lblNazivEng.TabIndex = 103
        Me.lblNazivEng.Text = "lblNazivEng"
        '
        'txtNazivEng
        '
        Me.txtNazivEng.DefaultNumber = 0.0R
        Me.txtNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivEng.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivEng.Location = New System.Drawing.Point(180, 74)
        Me.txtNazivEng.MandatoryErrorText = Nothing
        Me.txtNazivEng.MaxLength = 64
        Me.txtNazivEng.Name = "txtNazivEng"
        Me.txtNazivEng.Size = New System.Drawing.Size(300, 21)
        Me.txtNazivEng.TabIndex = 3
        '
        'lblProjekat
        '
        Me.lblProjekat.AutoSize = True
        Me.lblProjekat.Location = New System.Drawing.Point(14, 104)
        Me.lblProjekat.Name = "lblProjekat"
        Me.lblProjekat.Size = New System.Drawing.Size(43, 13)
        Me.lblProjekat.TabIndex = 104
        Me.lblProjekat.Text = "lblProjekat"
        '
        'cboProjekat
        '
        Me.cboProjekat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProjekat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProjekat.FormattingEnabled = True
        Me.cboProjekat.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProjekat.Location = New System.Drawing.Point(180, 101)
        Me.cboProjekat.Name = "cboProjekat"
        Me.cboProjekat.Size = New System.Drawing.Size(193, 21)
        Me.cboProjekat.TabIndex = 4
        '
        'lblDatNabavke
        '
        Me.lblDatNabavke.AutoSize = True
        Me.lblDatNabavke.Location = New System.Drawing.Point(14, 131)
        Me.lblDatNabavke.Name = "lblDatNabavke"
        Me.lblDatNabavke.Size = New System.Drawing.Size(43, 13)
        Me.lblDatNabavke.TabIndex = 105
        Me.lblDatNabavke.Text = "lblDatNabavke"
        '
        'txtDatNabavke
        '
        Me.txtDatNabavke.DefaultNumber = 0.0R
        Me.txtDatNabavke.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatNabavke.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtDatNabavke.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatNabavke.Location = New System.Drawing.Point(180, 128)
        Me.txtDatNabavke.MandatoryErrorText = Nothing
        Me.txtDatNabavke.Name = "txtDatNabavke"
        Me.txtDatNabavke.Size = New System.Drawing.Size(100, 21)
        Me.txtDatNabavke.TabIndex = 5
        '
        'lblNomGrupa
        '
        Me.lblNomGrupa.AutoSize = True
        Me.lblNomGrupa.Location = New System.Drawing.Point(14, 158)
        Me.lblNomGrupa.Name = "lblNomGrupa"
        Me.lblNomGrupa.Size = New System.Drawing.Size(43, 13)
        Me.lblNomGrupa.TabIndex = 106
        Me.lblNomGrupa.Text = "lblNomGrupa"
        '
        'cboNomGrupa
        '
        Me.cboNomGrupa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNomGrupa.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboNomGrupa.FormattingEnabled = True
        Me.cboNomGrupa.LeaveFocusColor = System.Drawing.Color.White
        Me.cboNomGrupa.Location = New System.Drawing.Point(180, 155)
        Me.cboNomGrupa.Name = "cboNomGrupa"
        Me.cboNomGrupa.Size = New System.Drawing.Size(300, 21)
        Me.cboNomGrupa.TabIndex = 6
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(619, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'StalnaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(797, 366)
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
        Me.Name = "StalnaForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "StalnaForm"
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
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblInvBroj As System.Windows.Forms.Label
    Friend WithEvents txtInvBroj As CalnoVex.ELTextVS8
    Friend WithEvents lblNazivLoc As System.Windows.Forms.Label
    Friend WithEvents txtNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblProjekat As System.Windows.Forms.Label
    Friend WithEvents cboProjekat As CalnoVex.ELComboVS8
    Friend WithEvents lblDatNabavke As System.Windows.Forms.Label
    Friend WithEvents txtDatNabavke As CalnoVex.ELTextVS8
    Friend WithEvents lblNomGrupa As System.Windows.Forms.Label
    Friend WithEvents cboNomGrupa As CalnoVex.ELComboVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
