<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VrsteNalogaForm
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
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblVNID = New System.Windows.Forms.Label()
        Me.txtVNID = New CalnoVex.ELTextVS8()
        Me.lblVNENG = New System.Windows.Forms.Label()
        Me.txtVNENG = New CalnoVex.ELTextVS8()
        Me.lblVNLOC = New System.Windows.Forms.Label()
        Me.txtVNLOC = New CalnoVex.ELTextVS8()
        Me.lblProjekat = New System.Windows.Forms.Label()
        Me.cboProjekat = New CalnoVex.ELComboVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PN.SuspendLayout()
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
        Me.LV.Size = New System.Drawing.Size(500, 339)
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
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(519, 186)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(519, 218)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 21
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(519, 250)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 22
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(519, 293)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(519, 325)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblVNID)
        Me.PN.Controls.Add(Me.txtVNID)
        Me.PN.Controls.Add(Me.lblVNENG)
        Me.PN.Controls.Add(Me.txtVNENG)
        Me.PN.Controls.Add(Me.lblVNLOC)
        Me.PN.Controls.Add(Me.txtVNLOC)
        Me.PN.Controls.Add(Me.lblProjekat)
        Me.PN.Controls.Add(Me.cboProjekat)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 401)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(500, 339)
        Me.PN.TabIndex = 32
        Me.PN.Visible = False
        '
        'lblVNID
        '
        Me.lblVNID.AutoSize = True
        Me.lblVNID.Location = New System.Drawing.Point(14, 23)
        Me.lblVNID.Name = "lblVNID"
        Me.lblVNID.Size = New System.Drawing.Size(43, 13)
        Me.lblVNID.TabIndex = 101
        Me.lblVNID.Text = "lblVNID"
        '
        'txtVNID
        '
        Me.txtVNID.DefaultNumber = 0.0R
        Me.txtVNID.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVNID.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtVNID.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVNID.Location = New System.Drawing.Point(180, 20)
        Me.txtVNID.MandatoryErrorText = Nothing
        Me.txtVNID.MaxLength = 4
        Me.txtVNID.Name = "txtVNID"
        Me.txtVNID.Size = New System.Drawing.Size(60, 21)
        Me.txtVNID.TabIndex = 1
        '
        'lblVNENG
        '
        Me.lblVNENG.AutoSize = True
        Me.lblVNENG.Location = New System.Drawing.Point(14, 50)
        Me.lblVNENG.Name = "lblVNENG"
        Me.lblVNENG.Size = New System.Drawing.Size(43, 13)
        Me.lblVNENG.TabIndex = 102
        Me.lblVNENG.Text = "lblVNENG"
        '
        'txtVNENG
        '
        Me.txtVNENG.DefaultNumber = 0.0R
        Me.txtVNENG.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVNENG.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtVNENG.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVNENG.Location = New System.Drawing.Point(180, 47)
        Me.txtVNENG.MandatoryErrorText = Nothing
        Me.txtVNENG.MaxLength = 255
        Me.txtVNENG.Name = "txtVNENG"
        Me.txtVNENG.Size = New System.Drawing.Size(300, 21)
        Me.txtVNENG.TabIndex = 2
        '
        'lblVNLOC
        '
        Me.lblVNLOC.AutoSize = True
        Me.lblVNLOC.Location = New System.Drawing.Point(14, 77)
        Me.lblVNLOC.Name = "lblVNLOC"
        Me.lblVNLOC.Size = New System.Drawing.Size(43, 13)
        Me.lblVNLOC.TabIndex = 103
        Me.lblVNLOC.Text = "lblVNLOC"
        '
        'txtVNLOC
        '
        Me.txtVNLOC.DefaultNumber = 0.0R
        Me.txtVNLOC.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtVNLOC.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtVNLOC.LeaveFocusColor = System.Drawing.Color.White
        Me.txtVNLOC.Location = New System.Drawing.Point(180, 74)
        Me.txtVNLOC.MandatoryErrorText = Nothing
        Me.txtVNLOC.MaxLength = 255
        Me.txtVNLOC.Name = "txtVNLOC"
        Me.txtVNLOC.Size = New System.Drawing.Size(300, 21)
        Me.txtVNLOC.TabIndex = 3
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
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(439, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'VrsteNalogaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(617, 366)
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
        Me.Name = "VrsteNalogaForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VrsteNalogaForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblVNID As System.Windows.Forms.Label
    Friend WithEvents txtVNID As CalnoVex.ELTextVS8
    Friend WithEvents lblVNENG As System.Windows.Forms.Label
    Friend WithEvents txtVNENG As CalnoVex.ELTextVS8
    Friend WithEvents lblVNLOC As System.Windows.Forms.Label
    Friend WithEvents txtVNLOC As CalnoVex.ELTextVS8
    Friend WithEvents lblProjekat As System.Windows.Forms.Label
    Friend WithEvents cboProjekat As CalnoVex.ELComboVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
