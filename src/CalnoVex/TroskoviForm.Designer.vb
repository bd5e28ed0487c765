<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TroskoviForm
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
        Me.LB = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PNG = New System.Windows.Forms.Panel()
        Me.lblGrupaEng = New System.Windows.Forms.Label()
        Me.txtGrupaEng = New CalnoVex.ELTextVS8()
        Me.lblGrupaLoc = New System.Windows.Forms.Label()
        Me.txtGrupaLoc = New CalnoVex.ELTextVS8()
        Me.lblProjekat = New System.Windows.Forms.Label()
        Me.cboProjekat = New CalnoVex.ELComboVS8()
        Me.lblCodeG = New System.Windows.Forms.Label()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblGrupa = New System.Windows.Forms.Label()
        Me.lbnGrupa = New System.Windows.Forms.Label()
        Me.lblNazivEng = New System.Windows.Forms.Label()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PNG.SuspendLayout()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB
        '
        Me.LB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LB.FullRowSelect = True
        Me.LB.GridLines = True
        Me.LB.HideSelection = False
        Me.LB.Location = New System.Drawing.Point(12, 12)
        Me.LB.MultiSelect = False
        Me.LB.Name = "LB"
        Me.LB.Size = New System.Drawing.Size(240, 400)
        Me.LB.TabIndex = 1
        Me.LB.UseCompatibleStateImageBehavior = False
        Me.LB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 160
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 60
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(260, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(372, 400)
        Me.LV.TabIndex = 2
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 175
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 175
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(639, 247)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(639, 279)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 21
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(639, 311)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 22
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(639, 354)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(639, 386)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PNG
        '
        Me.PNG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PNG.Controls.Add(Me.lblGrupaEng)
        Me.PNG.Controls.Add(Me.txtGrupaEng)
        Me.PNG.Controls.Add(Me.lblGrupaLoc)
        Me.PNG.Controls.Add(Me.txtGrupaLoc)
        Me.PNG.Controls.Add(Me.lblProjekat)
        Me.PNG.Controls.Add(Me.cboProjekat)
        Me.PNG.Controls.Add(Me.lblCodeG)
        Me.PNG.Location = New System.Drawing.Point(12, 462)
        Me.PNG.Name = "PNG"
        Me.PNG.Size = New System.Drawing.Size(620, 400)
        Me.PNG.TabIndex = 33
        Me.PNG.Visible = False
        '
        'lblGrupaEng
        '
        Me.lblGrupaEng.AutoSize = True
        Me.lblGrupaEng.Location = New System.Drawing.Point(14, 23)
        Me.lblGrupaEng.Name = "lblGrupaEng"
        Me.lblGrupaEng.Size = New System.Drawing.Size(43, 13)
        Me.lblGrupaEng.TabIndex = 101
        Me.lblGrupaEng.Text = "lblGrupaEng"
        '
        'txtGrupaEng
        '
        Me.txtGrupaEng.DefaultNumber = 0.0R
        Me.txtGrupaEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGrupaEng.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtGrupaEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGrupaEng.Location = New System.Drawing.Point(180, 20)
        Me.txtGrupaEng.MandatoryErrorText = Nothing
        Me.txtGrupaEng.MaxLength = 64
        Me.txtGrupaEng.Name = "txtGrupaEng"
        Me.txtGrupaEng.Size = New System.Drawing.Size(300, 21)
        Me.txtGrupaEng.TabIndex = 1
        '
        'lblGrupaLoc
        '
        Me.lblGrupaLoc.AutoSize = True
        Me.lblGrupaLoc.Location = New System.Drawing.Point(14, 50)
        Me.lblGrupaLoc.Name = "lblGrupaLoc"
        Me.lblGrupaLoc.Size = New System.Drawing.Size(43, 13)
        Me.lblGrupaLoc.TabIndex = 102
        Me.lblGrupaLoc.Text = "lblGrupaLoc"
        '
        'txtGrupaLoc
        '
        Me.txtGrupaLoc.DefaultNumber = 0.0R
        Me.txtGrupaLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGrupaLoc.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtGrupaLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGrupaLoc.Location = New System.Drawing.Point(180, 47)
        Me.txtGrupaLoc.MandatoryErrorText = Nothing
        Me.txtGrupaLoc.MaxLength = 255
        Me.txtGrupaLoc.Name = "txtGrupaLoc"
        Me.txtGrupaLoc.Size = New System.Drawing.Size(300, 21)
        Me.txtGrupaLoc.TabIndex = 2
        '
        'lblProjekat
        '
        Me.lblProjekat.AutoSize = True
        Me.lblProjekat.Location = New System.Drawing.Point(14, 77)
        Me.lblProjekat.Name = "lblProjekat"
        Me.lblProjekat.Size = New System.Drawing.Size(43, 13)
        Me.lblProjekat.TabIndex = 103
        Me.lblProjekat.Text = "lblProjekat"
        '
        'cboProjekat
        '
        Me.cboProjekat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProjekat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProjekat.FormattingEnabled = True
        Me.cboProjekat.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProjekat.Location = New System.Drawing.Point(180, 74)
        Me.cboProjekat.Name = "cboProjekat"
        Me.cboProjekat.Size = New System.Drawing.Size(193, 21)
        Me.cboProjekat.TabIndex = 3
        '
        'lblCodeG
        '
        Me.lblCodeG.AutoSize = True
        Me.lblCodeG.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCodeG.Location = New System.Drawing.Point(559, 3)
        Me.lblCodeG.Name = "lblCodeG"
        Me.lblCodeG.Size = New System.Drawing.Size(42, 13)
        Me.lblCodeG.TabIndex = 99
        Me.lblCodeG.Text = "lblCodeG"
        Me.lblCodeG.Visible = False
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblGrupa)
        Me.PN.Controls.Add(Me.lbnGrupa)
        Me.PN.Controls.Add(Me.lblNazivEng)
        Me.PN.Controls.Add(Me.txtNazivEng)
        Me.PN.Controls.Add(Me.lblNazivLoc)
        Me.PN.Controls.Add(Me.txtNazivLoc)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 462)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(620, 400)
        Me.PN.TabIndex = 34
        Me.PN.Visible = False
        '
        'lblGrupa
        '
        Me.lblGrupa.AutoSize = True
        Me.lblGrupa.Location = New System.Drawing.Point(14, 23)
        Me.lblGrupa.Name = "lblGrupa"
        Me.lblGrupa.Size = New System.Drawing.Size(43, 13)
        Me.lblGrupa.TabIndex = 101
        Me.lblGrupa.Text = "lblGrupa"
        '
        'lbnGrupa
        '
        Me.lbnGrupa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbnGrupa.Location = New System.Drawing.Point(180, 20)
        Me.lbnGrupa.Name = "lbnGrupa"
        Me.lbnGrupa.Size = New System.Drawing.Size(300, 21)
        Me.lbnGrupa.TabIndex = 101
        Me.lbnGrupa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNazivEng
        '
        Me.lblNazivEng.AutoSize = True
        Me.lblNazivEng.Location = New System.Drawing.Point(14, 50)
        Me.lblNazivEng.Name = "lblNazivEng"
        Me.lblNazivEng.Size = New System.Drawing.Size(43, 13)
        Me.lblNazivEng.TabIndex = 102
        Me.lblNazivEng.Text = "lblNazivEng"
        '
        'txtNazivEng
        '
        Me.txtNazivEng.DefaultNumber = 0.0R
        Me.txtNazivEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivEng.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNazivEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivEng.Location = New System.Drawing.Point(180, 47)
        Me.txtNazivEng.MandatoryErrorText = Nothing
        Me.txtNazivEng.MaxLength = 255
        Me.txtNazivEng.Name = "txtNazivEng"
        Me.txtNazivEng.Size = New System.Drawing.Size(300, 21)
        Me.txtNazivEng.TabIndex = 2
        '
        'lblNazivLoc
        '
        Me.lblNazivLoc.AutoSize = True
        Me.lblNazivLoc.Location = New System.Drawing.Point(14, 77)
        Me.lblNazivLoc.Name = "lblNazivLoc"
        Me.lblNazivLoc.Size = New System.Drawing.Size(43, 13)
        Me.lblNazivLoc.TabIndex = 103
        Me.lblNazivLoc.Text = "lblNazivLoc"
        '
        'txtNazivLoc
        '
        Me.txtNazivLoc.DefaultNumber = 0.0R
        Me.txtNazivLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNazivLoc.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtNazivLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNazivLoc.Location = New System.Drawing.Point(180, 74)
        Me.txtNazivLoc.MandatoryErrorText = Nothing
        Me.txtNazivLoc.MaxLength = 255
        Me.txtNazivLoc.Name = "txtNazivLoc"
        Me.txtNazivLoc.Size = New System.Drawing.Size(300, 21)
        Me.txtNazivLoc.TabIndex = 3
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(559, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'TroskoviForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(737, 427)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.PNG)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.LB)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TroskoviForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TroskoviForm"
        Me.PNG.ResumeLayout(False)
        Me.PNG.PerformLayout()
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PNG As System.Windows.Forms.Panel
    Friend WithEvents lblGrupaEng As System.Windows.Forms.Label
    Friend WithEvents txtGrupaEng As CalnoVex.ELTextVS8
    Friend WithEvents lblGrupaLoc As System.Windows.Forms.Label
    Friend WithEvents txtGrupaLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblProjekat As System.Windows.Forms.Label
    Friend WithEvents cboProjekat As CalnoVex.ELComboVS8
    Friend WithEvents lblCodeG As System.Windows.Forms.Label
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblGrupa As System.Windows.Forms.Label
    Friend WithEvents lbnGrupa As System.Windows.Forms.Label
    Friend WithEvents lblNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblNazivLoc As System.Windows.Forms.Label
    Friend WithEvents txtNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
