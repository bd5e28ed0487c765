<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjectsForm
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
        Me.lblShortName = New System.Windows.Forms.Label()
        Me.txtShortName = New CalnoVex.ELTextVS8()
        Me.lblNazivEng = New System.Windows.Forms.Label()
        Me.txtNazivEng = New CalnoVex.ELTextVS8()
        Me.lblNazivLoc = New System.Windows.Forms.Label()
        Me.txtNazivLoc = New CalnoVex.ELTextVS8()
        Me.lblBrRacunSpec = New System.Windows.Forms.Label()
        Me.txtBrRacunSpec = New CalnoVex.ELTextVS8()
        Me.lblBrRacunLoc = New System.Windows.Forms.Label()
        Me.txtBrRacunLoc = New CalnoVex.ELTextVS8()
        Me.lblPrimaryLoanNo = New System.Windows.Forms.Label()
        Me.txtPrimaryLoanNo = New CalnoVex.ELTextVS8()
        Me.lblProjectManager = New System.Windows.Forms.Label()
        Me.txtProjectManager = New CalnoVex.ELTextVS8()
        Me.chkPosebnoTroskovi = New System.Windows.Forms.CheckBox()
        Me.chkKrediti = New System.Windows.Forms.CheckBox()
        Me.chkWeb = New System.Windows.Forms.CheckBox()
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
        Me.LV.Size = New System.Drawing.Size(460, 339)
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
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 170
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 170
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(479, 186)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(479, 218)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 21
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(479, 250)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 22
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(479, 293)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(479, 325)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblShortName)
        Me.PN.Controls.Add(Me.txtShortName)
        Me.PN.Controls.Add(Me.lblNazivEng)
        Me.PN.Controls.Add(Me.txtNazivEng)
        Me.PN.Controls.Add(Me.lblNazivLoc)
        Me.PN.Controls.Add(Me.txtNazivLoc)
        Me.PN.Controls.Add(Me.lblBrRacunSpec)
        Me.PN.Controls.Add(Me.txtBrRacunSpec)
        Me.PN.Controls.Add(Me.lblBrRacunLoc)
        Me.PN.Controls.Add(Me.txtBrRacunLoc)
        Me.PN.Controls.Add(Me.lblPrimaryLoanNo)
        Me.PN.Controls.Add(Me.txtPrimaryLoanNo)
        Me.PN.Controls.Add(Me.lblProjectManager)
        Me.PN.Controls.Add(Me.txtProjectManager)
        Me.PN.Controls.Add(Me.chkPosebnoTroskovi)
        Me.PN.Controls.Add(Me.chkKrediti)
        Me.PN.Controls.Add(Me.chkWeb)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 401)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(460, 339)
        Me.PN.TabIndex = 32
        Me.PN.Visible = False
        '
        'lblShortName
        '
        Me.lblShortName.AutoSize = True
        Me.lblShortName.Location = New System.Drawing.Point(14, 23)
        Me.lblShortName.Name = "lblShortName"
        Me.lblShortName.Size = New System.Drawing.Size(43, 13)
        Me.lblShortName.TabIndex = 101
        Me.lblShortName.Text = "lblShortName"
        '
        'txtShortName
        '
        Me.txtShortName.DefaultNumber = 0.0R
        Me.txtShortName.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtShortName.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtShortName.LeaveFocusColor = System.Drawing.Color.White
        Me.txtShortName.Location = New System.Drawing.Point(180, 20)
        Me.txtShortName.MandatoryErrorText = Nothing
        Me.txtShortName.MaxLength = 16
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(120, 21)
        Me.txtShortName.TabIndex = 1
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
        Me.txtNazivEng.Size = New System.Drawing.Size(260, 21)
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
        Me.txtNazivLoc.Size = New System.Drawing.Size(260, 21)
        Me.txtNazivLoc.TabIndex = 3
        '
        'lblBrRacunSpec
        '
        Me.lblBrRacunSpec.AutoSize = True
        Me.lblBrRacunSpec.Location = New System.Drawing.Point(14, 104)
        Me.lblBrRacunSpec.Name = "lblBrRacunSpec"
        Me.lblBrRacunSpec.Size = New System.Drawing.Size(43, 13)
        Me.lblBrRacunSpec.TabIndex = 104
        Me.lblBrRacunSpec.Text = "lblBrRacunSpec"
        '
        'txtBrRacunSpec
        '
        Me.txtBrRacunSpec.DefaultNumber = 0.0R
        Me.txtBrRacunSpec.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBrRacunSpec.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtBrRacunSpec.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBrRacunSpec.Location = New System.Drawing.Point(180, 101)
        Me.txtBrRacunSpec.MandatoryErrorText = Nothing
        Me.txtBrRacunSpec.MaxLength = 255
        Me.txtBrRacunSpec.Name = "txtBrRacunSpec"
        Me.txtBrRacunSpec.Size = New System.Drawing.Size(193, 21)
        Me.txtBrRacunSpec.TabIndex = 4
        '
        'lblBrRacunLoc
        '
        Me.lblBrRacunLoc.AutoSize = True
        Me.lblBrRacunLoc.Location = New System.Drawing.Point(14, 131)
        Me.lblBrRacunLoc.Name = "lblBrRacunLoc"
        Me.lblBrRacunLoc.Size = New System.Drawing.Size(43, 13)
        Me.lblBrRacunLoc.TabIndex = 105
        Me.lblBrRacunLoc.Text = "lblBrRacunLoc"
        '
        'txtBrRacunLoc
        '
        Me.txtBrRacunLoc.DefaultNumber = 0.0R
        Me.txtBrRacunLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBrRacunLoc.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtBrRacunLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBrRacunLoc.Location = New System.Drawing.Point(180, 128)
        Me.txtBrRacunLoc.MandatoryErrorText = Nothing
        Me.txtBrRacunLoc.MaxLength = 255
        Me.txtBrRacunLoc.Name = "txtBrRacunLoc"
        Me.txtBrRacunLoc.Size = New System.Drawing.Size(193, 21)
        Me.txtBrRacunLoc.TabIndex = 5
        '
        'lblPrimaryLoanNo
        '
        Me.lblPrimaryLoanNo.AutoSize = True
        Me.lblPrimaryLoanNo.Location = New System.Drawing.Point(14, 158)
        Me.lblPrimaryLoanNo.Name = "lblPrimaryLoanNo"
        Me.lblPrimaryLoanNo.Size = New System.Drawing.Size(43, 13)
        Me.lblPrimaryLoanNo.TabIndex = 106
        Me.lblPrimaryLoanNo.Text = "lblPrimaryLoanNo"
        '
        'txtPrimaryLoanNo
        '
        Me.txtPrimaryLoanNo.DefaultNumber = 0.0R
        Me.txtPrimaryLoanNo.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPrimaryLoanNo.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtPrimaryLoanNo.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPrimaryLoanNo.Location = New System.Drawing.Point(180, 155)
        Me.txtPrimaryLoanNo.MandatoryErrorText = Nothing
        Me.txtPrimaryLoanNo.MaxLength = 255
        Me.txtPrimaryLoanNo.Name = "txtPrimaryLoanNo"
        Me.txtPrimaryLoanNo.Size = New System.Drawing.Size(193, 21)
        Me.txtPrimaryLoanNo.TabIndex = 6
        '
        'lblProjectManager
        '
        Me.lblProjectManager.AutoSize = True
        Me.lblProjectManager.Location = New System.Drawing.Point(14, 185)
        Me.lblProjectManager.Name = "lblProjectManager"
        Me.lblProjectManager.Size = New System.Drawing.Size(43, 13)
        Me.lblProjectManager.TabIndex = 107
        Me.lblProjectManager.Text = "lblProjectManager"
        '
        'txtProjectManager
        '
        Me.txtProjectManager.DefaultNumber = 0.0R
        Me.txtProjectManager.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProjectManager.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtProjectManager.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProjectManager.Location = New System.Drawing.Point(180, 182)
        Me.txtProjectManager.MandatoryErrorText = Nothing
        Me.txtProjectManager.MaxLength = 255
        Me.txtProjectManager.Name = "txtProjectManager"
        Me.txtProjectManager.Size = New System.Drawing.Size(193, 21)
        Me.txtProjectManager.TabIndex = 7
        '
        'chkPosebnoTroskovi
        '
        Me.chkPosebnoTroskovi.AutoSize = True
        Me.chkPosebnoTroskovi.Location = New System.Drawing.Point(180, 209)
        Me.chkPosebnoTroskovi.Name = "chkPosebnoTroskovi"
        Me.chkPosebnoTroskovi.Size = New System.Drawing.Size(150, 17)
        Me.chkPosebnoTroskovi.TabIndex = 8
        Me.chkPosebnoTroskovi.Text = "chkPosebnoTroskovi"
        Me.chkPosebnoTroskovi.UseVisualStyleBackColor = True
        '
        'chkKrediti
        '
        Me.chkKrediti.AutoSize = True
        Me.chkKrediti.Location = New System.Drawing.Point(180, 234)
        Me.chkKrediti.Name = "chkKrediti"
        Me.chkKrediti.Size = New System.Drawing.Size(150, 17)
        Me.chkKrediti.TabIndex = 9
        Me.chkKrediti.Text = "chkKrediti"
        Me.chkKrediti.UseVisualStyleBackColor = True
        '
        'chkWeb
        '
        Me.chkWeb.AutoSize = True
        Me.chkWeb.Location = New System.Drawing.Point(180, 259)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(150, 17)
        Me.chkWeb.TabIndex = 10
        Me.chkWeb.Text = "chkWeb"
        Me.chkWeb.UseVisualStyleBackColor = True
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(399, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'ProjectsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(577, 366)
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
        Me.Name = "ProjectsForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProjectsForm"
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
    Friend WithEvents lblShortName As System.Windows.Forms.Label
    Friend WithEvents txtShortName As CalnoVex.ELTextVS8
    Friend WithEvents lblNazivEng As System.Windows.Forms.Label
    Friend WithEvents txtNazivEng As CalnoVex.ELTextVS8
    Friend WithEvents lblNazivLoc As System.Windows.Forms.Label
    Friend WithEvents txtNazivLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblBrRacunSpec As System.Windows.Forms.Label
    Friend WithEvents txtBrRacunSpec As CalnoVex.ELTextVS8
    Friend WithEvents lblBrRacunLoc As System.Windows.Forms.Label
    Friend WithEvents txtBrRacunLoc As CalnoVex.ELTextVS8
    Friend WithEvents lblPrimaryLoanNo As System.Windows.Forms.Label
    Friend WithEvents txtPrimaryLoanNo As CalnoVex.ELTextVS8
    Friend WithEvents lblProjectManager As System.Windows.Forms.Label
    Friend WithEvents txtProjectManager As CalnoVex.ELTextVS8
    Friend WithEvents chkPosebnoTroskovi As System.Windows.Forms.CheckBox
    Friend WithEvents chkKrediti As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeb As System.Windows.Forms.CheckBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
