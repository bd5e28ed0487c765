<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KontaForm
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
        Me.lblKonto = New System.Windows.Forms.Label()
        Me.txtKonto = New CalnoVex.ELTextVS8()
        Me.lblKontoEng = New System.Windows.Forms.Label()
        Me.txtKontoEng = New CalnoVex.ELTextVS8()
        Me.lblKontoLoc = New System.Windows.Forms.Label()
        Me.txtKontoLoc = New CalnoVex.ELTextVS8()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.cboTip = New CalnoVex.ELComboVS8()
        Me.lblProjekat = New System.Windows.Forms.Label()
        Me.cboProjekat = New CalnoVex.ELComboVS8()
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
        Me.LV.Size = New System.Drawing.Size(560, 339)
        Me.LV.TabIndex = 1
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 170
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 170
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 60
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(579, 186)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(579, 218)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 21
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(579, 250)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 22
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(579, 293)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(579, 325)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblKonto)
        Me.PN.Controls.Add(Me.txtKonto)
        Me.PN.Controls.Add(Me.lblKontoEng)
        Me.PN.Controls.Add(Me.txtKontoEng)
        Me.PN.Controls.Add(Me.lblKontoLoc)
        Me.PN.Controls.Add(Me.txtKontoLoc)
        Me.PN.Controls.Add(Me.lblTip)
        Me.PN.Controls.Add(Me.cboTip)
        Me.PN.Controls.Add(Me.lblProjekat)
        Me.PN.Controls.Add(Me.cboProjekat)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 401)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(560, 339)
        Me.PN.TabIndex = 32
        Me.PN.Visible = False
        '
        'lblKonto
        '
        Me.lblKonto.AutoSize = True
        Me.lblKonto.Location = New System.Drawing.Point(14, 23)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(43, 13)
        Me.lblKonto.TabIndex = 101
        Me.lblKonto.Text = "lblKonto"
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0.0R
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(180, 20)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 16
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(120, 21)
        Me.txtKonto.TabIndex = 1
        '
        'lblKontoEng
        '
        Me.lblKontoEng.AutoSize = True
        Me.lblKontoEng.Location = New System.Drawing.Point(14, 50)
        Me.lblKontoEng.Name = "lblKontoEng"
        Me.lblKontoEng.Size = New System.Drawing.Size(43, 13)
        Me.lblKontoEng.TabIndex = 102
        Me.lblKontoEng.Text = "lblKontoEng"
        '
        'txtKontoEng
        '
        Me.txtKontoEng.DefaultNumber = 0.0R
        Me.txtKontoEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoEng.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKontoEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoEng.Location = New System.Drawing.Point(180, 47)
        Me.txtKontoEng.MandatoryErrorText = Nothing
        Me.txtKontoEng.MaxLength = 64
        Me.txtKontoEng.Name = "txtKontoEng"
        Me.txtKontoEng.Size = New System.Drawing.Size(300, 21)
        Me.txtKontoEng.TabIndex = 2
        '
        'lblKontoLoc
        '
        Me.lblKontoLoc.AutoSize = True
        Me.lblKontoLoc.Location = New System.Drawing.Point(14, 77)
        Me.lblKontoLoc.Name = "lblKontoLoc"
        Me.lblKontoLoc.Size = New System.Drawing.Size(43, 13)
        Me.lblKontoLoc.TabIndex = 103
        Me.lblKontoLoc.Text = "lblKontoLoc"
        '
        'txtKontoLoc
        '
        Me.txtKontoLoc.DefaultNumber = 0.0R
        Me.txtKontoLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoLoc.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKontoLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoLoc.Location = New System.Drawing.Point(180, 74)
        Me.txtKontoLoc.MandatoryErrorText = Nothing
        Me.txtKontoLoc.MaxLength = 64
        Me.txtKontoLoc.Name = "txtKontoLoc"
        Me.txtKontoLoc.Size = New System.Drawing.Size(300, 21)
        Me.txtKontoLoc.TabIndex = 3
        '
        'lblTip
        '
        Me.lblTip.AutoSize = True
        Me.lblTip.Location = New System.Drawing.Point(14, 104)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(43, 13)
        Me.lblTip.TabIndex = 104
        Me.lblTip.Text = "lblTip"
        '
        'cboTip
        '
        Me.cboTip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTip.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTip.FormattingEnabled = True
        Me.cboTip.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTip.Location = New System.Drawing.Point(180, 101)
        Me.cboTip.Name = "cboTip"
        Me.cboTip.Size = New System.Drawing.Size(193, 21)
        Me.cboTip.TabIndex = 4
        '
        'lblProjekat
        '
        Me.lblProjekat.AutoSize = True
        Me.lblProjekat.Location = New System.Drawing.Point(14, 131)
        Me.lblProjekat.Name = "lblProjekat"
        Me.lblProjekat.Size = New System.Drawing.Size(43, 13)
        Me.lblProjekat.TabIndex = 105
        Me.lblProjekat.Text = "lblProjekat"
        '
        'cboProjekat
        '
        Me.cboProjekat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProjekat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProjekat.FormattingEnabled = True
        Me.cboProjekat.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProjekat.Location = New System.Drawing.Point(180, 128)
        Me.cboProjekat.Name = "cboProjekat"
        Me.cboProjekat.Size = New System.Drawing.Size(193, 21)
        Me.cboProjekat.TabIndex = 5
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(499, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'KontaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(677, 366)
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
        Me.Name = "KontaForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KontaForm"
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
    Friend WithEvents lblKonto As System.Windows.Forms.Label
    Friend WithEvents txtKonto As CalnoVex.ELTextVS8
    Friend WithEvents lblKontoEng As System.Windows.Forms.Label
    Friend WithEvents txtKontoEng As CalnoVex.ELTextVS8
    Friend WithEvents lblKontoLoc As System.Windows.Forms.Label
    Friend WithEvents txtKontoLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents cboTip As CalnoVex.ELComboVS8
    Friend WithEvents lblProjekat As System.Windows.Forms.Label
    Friend WithEvents cboProjekat As CalnoVex.ELComboVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
