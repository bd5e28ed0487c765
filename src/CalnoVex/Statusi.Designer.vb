<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Statusi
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
        Me.lblSystem = New System.Windows.Forms.Label()
        Me.cboSystem = New CalnoVex.ELComboVS8()
        Me.lblStatusEng = New System.Windows.Forms.Label()
        Me.lblStatusLoc = New System.Windows.Forms.Label()
        Me.txtStatusEng = New CalnoVex.ELTextVS8()
        Me.txtStatusLoc = New CalnoVex.ELTextVS8()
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
        Me.LV.Location = New System.Drawing.Point(12, 14)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(605, 478)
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
        Me.ColumnHeader2.Width = 220
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 220
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 130
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(636, 467)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(636, 435)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(636, 392)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(636, 360)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(636, 328)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblSystem)
        Me.PN.Controls.Add(Me.cboSystem)
        Me.PN.Controls.Add(Me.lblStatusEng)
        Me.PN.Controls.Add(Me.lblStatusLoc)
        Me.PN.Controls.Add(Me.txtStatusEng)
        Me.PN.Controls.Add(Me.txtStatusLoc)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(25, 189)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(605, 478)
        Me.PN.TabIndex = 22
        Me.PN.Visible = False
        '
        'lblSystem
        '
        Me.lblSystem.AutoSize = True
        Me.lblSystem.Location = New System.Drawing.Point(36, 193)
        Me.lblSystem.Name = "lblSystem"
        Me.lblSystem.Size = New System.Drawing.Size(52, 13)
        Me.lblSystem.TabIndex = 9
        Me.lblSystem.Text = "lblSystem"
        '
        'cboSystem
        '
        Me.cboSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSystem.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboSystem.FormattingEnabled = True
        Me.cboSystem.LeaveFocusColor = System.Drawing.Color.White
        Me.cboSystem.Location = New System.Drawing.Point(202, 190)
        Me.cboSystem.Name = "cboSystem"
        Me.cboSystem.Size = New System.Drawing.Size(372, 21)
        Me.cboSystem.TabIndex = 8
        '
        'lblStatusEng
        '
        Me.lblStatusEng.AutoSize = True
        Me.lblStatusEng.Location = New System.Drawing.Point(36, 166)
        Me.lblStatusEng.Name = "lblStatusEng"
        Me.lblStatusEng.Size = New System.Drawing.Size(66, 13)
        Me.lblStatusEng.TabIndex = 4
        Me.lblStatusEng.Text = "lblStatusEng"
        '
        'lblStatusLoc
        '
        Me.lblStatusLoc.AutoSize = True
        Me.lblStatusLoc.Location = New System.Drawing.Point(36, 139)
        Me.lblStatusLoc.Name = "lblStatusLoc"
        Me.lblStatusLoc.Size = New System.Drawing.Size(64, 13)
        Me.lblStatusLoc.TabIndex = 2
        Me.lblStatusLoc.Text = "lblStatusLoc"
        '
        'txtStatusEng
        '
        Me.txtStatusEng.DefaultNumber = 0.0R
        Me.txtStatusEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtStatusEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtStatusEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtStatusEng.Location = New System.Drawing.Point(202, 163)
        Me.txtStatusEng.MandatoryErrorText = Nothing
        Me.txtStatusEng.MaxLength = 64
        Me.txtStatusEng.Name = "txtStatusEng"
        Me.txtStatusEng.Size = New System.Drawing.Size(372, 21)
        Me.txtStatusEng.TabIndex = 5
        '
        'txtStatusLoc
        '
        Me.txtStatusLoc.DefaultNumber = 0.0R
        Me.txtStatusLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtStatusLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtStatusLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtStatusLoc.Location = New System.Drawing.Point(202, 136)
        Me.txtStatusLoc.MandatoryErrorText = Nothing
        Me.txtStatusLoc.MaxLength = 64
        Me.txtStatusLoc.Name = "txtStatusLoc"
        Me.txtStatusLoc.Size = New System.Drawing.Size(372, 21)
        Me.txtStatusLoc.TabIndex = 3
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
        'Statusi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 504)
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
        Me.Name = "Statusi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statusi"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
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
    Friend WithEvents lblSystem As System.Windows.Forms.Label
    Friend WithEvents cboSystem As CalnoVex.ELComboVS8
    Friend WithEvents lblStatusEng As System.Windows.Forms.Label
    Friend WithEvents lblStatusLoc As System.Windows.Forms.Label
    Friend WithEvents txtStatusEng As CalnoVex.ELTextVS8
    Friend WithEvents txtStatusLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
