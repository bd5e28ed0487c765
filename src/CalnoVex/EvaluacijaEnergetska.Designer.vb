<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EvaluacijaEnergetska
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
        Me.cbSelect = New System.Windows.Forms.CheckBox()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.txtRBR = New CalnoVex.ELTextVS8()
        Me.txtProtokol = New CalnoVex.ELTextVS8()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.txtPartner = New CalnoVex.ELTextVS8()
        Me.txtGrad = New CalnoVex.ELTextVS8()
        Me.txtTip = New CalnoVex.ELTextVS8()
        Me.txtRegija = New CalnoVex.ELTextVS8()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cbPreseseni = New System.Windows.Forms.CheckBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cbSelect
        '
        Me.cbSelect.AutoSize = True
        Me.cbSelect.Location = New System.Drawing.Point(14, 15)
        Me.cbSelect.Name = "cbSelect"
        Me.cbSelect.Size = New System.Drawing.Size(15, 14)
        Me.cbSelect.TabIndex = 0
        Me.cbSelect.Text = ""
        Me.cbSelect.UseVisualStyleBackColor = True
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(62, 12)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(60, 21)
        Me.cboProject.TabIndex = 1
        '
        'txtRBR
        '
        Me.txtRBR.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRBR.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRBR.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRBR.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRBR.Location = New System.Drawing.Point(122, 12)
        Me.txtRBR.Name = "txtRBR"
        Me.txtRBR.Size = New System.Drawing.Size(60, 21)
        Me.txtRBR.TabIndex = 2
        '
        'txtProtokol
        '
        Me.txtProtokol.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtProtokol.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProtokol.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProtokol.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProtokol.Location = New System.Drawing.Point(182, 12)
        Me.txtProtokol.Name = "txtProtokol"
        Me.txtProtokol.Size = New System.Drawing.Size(70, 21)
        Me.txtProtokol.TabIndex = 3
        '
        'txtNaziv
        '
        Me.txtNaziv.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(252, 12)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(120, 21)
        Me.txtNaziv.TabIndex = 4
        '
        'txtPartner
        '
        Me.txtPartner.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPartner.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPartner.Location = New System.Drawing.Point(372, 12)
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(100, 21)
        Me.txtPartner.TabIndex = 5
        '
        'txtGrad
        '
        Me.txtGrad.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGrad.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtGrad.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtGrad.LeaveFocusColor = System.Drawing.Color.White
        Me.txtGrad.Location = New System.Drawing.Point(472, 12)
        Me.txtGrad.Name = "txtGrad"
        Me.txtGrad.Size = New System.Drawing.Size(80, 21)
        Me.txtGrad.TabIndex = 6
        '
        'txtTip
        '
        Me.txtTip.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTip.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTip.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtTip.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTip.Location = New System.Drawing.Point(552, 12)
        Me.txtTip.Name = "txtTip"
        Me.txtTip.Size = New System.Drawing.Size(80, 21)
        Me.txtTip.TabIndex = 7
        '
        'txtRegija
        '
        Me.txtRegija.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRegija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRegija.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRegija.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRegija.Location = New System.Drawing.Point(632, 12)
        Me.txtRegija.Name = "txtRegija"
        Me.txtRegija.Size = New System.Drawing.Size(60, 21)
        Me.txtRegija.TabIndex = 8
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 36)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(738, 480)
        Me.LV.TabIndex = 9
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ColumnHeader1"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ColumnHeader2"
        Me.ColumnHeader2.Width = 60
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ColumnHeader3"
        Me.ColumnHeader3.Width = 60
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ColumnHeader4"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ColumnHeader5"
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ColumnHeader6"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ColumnHeader7"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ColumnHeader8"
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ColumnHeader9"
        Me.ColumnHeader9.Width = 60
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ColumnHeader10"
        Me.ColumnHeader10.Width = 50
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 522)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 10
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cbPreseseni
        '
        Me.cbPreseseni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbPreseseni.AutoSize = True
        Me.cbPreseseni.Location = New System.Drawing.Point(110, 528)
        Me.cbPreseseni.Name = "cbPreseseni"
        Me.cbPreseseni.Size = New System.Drawing.Size(200, 17)
        Me.cbPreseseni.TabIndex = 11
        Me.cbPreseseni.Text = "cbPreseseni"
        Me.cbPreseseni.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(480, 522)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 12
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(572, 522)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 13
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(664, 522)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 14
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'EvaluacijaEnergetska
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 556)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cbPreseseni)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.txtRegija)
        Me.Controls.Add(Me.txtTip)
        Me.Controls.Add(Me.txtGrad)
        Me.Controls.Add(Me.txtPartner)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.txtProtokol)
        Me.Controls.Add(Me.txtRBR)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.cbSelect)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.Name = "EvaluacijaEnergetska"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EvaluacijaEnergetska"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbSelect As System.Windows.Forms.CheckBox
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents txtRBR As CalnoVex.ELTextVS8
    Friend WithEvents txtProtokol As CalnoVex.ELTextVS8
    Friend WithEvents txtNaziv As CalnoVex.ELTextVS8
    Friend WithEvents txtPartner As CalnoVex.ELTextVS8
    Friend WithEvents txtGrad As CalnoVex.ELTextVS8
    Friend WithEvents txtTip As CalnoVex.ELTextVS8
    Friend WithEvents txtRegija As CalnoVex.ELTextVS8
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cbPreseseni As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
End Class
