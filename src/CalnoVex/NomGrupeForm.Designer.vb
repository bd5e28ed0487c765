<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NomGrupeForm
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
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PN = New System.Windows.Forms.Panel()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.lblKonto = New System.Windows.Forms.Label()
        Me.txtKonto = New CalnoVex.ELTextVS8()
        Me.lblKontoISP = New System.Windows.Forms.Label()
        Me.txtKontoISP = New CalnoVex.ELTextVS8()
        Me.lblKontoAMO = New System.Windows.Forms.Label()
        Me.txtKontoAMO = New CalnoVex.ELTextVS8()
        Me.lblKontoRAS = New System.Windows.Forms.Label()
        Me.txtKontoRAS = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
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
        Me.ColumnHeader1.Width = 60
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 70
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 70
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
        Me.PN.Controls.Add(Me.lblNaziv)
        Me.PN.Controls.Add(Me.txtNaziv)
        Me.PN.Controls.Add(Me.lblKonto)
        Me.PN.Controls.Add(Me.txtKonto)
        Me.PN.Controls.Add(Me.lblKontoISP)
        Me.PN.Controls.Add(Me.txtKontoISP)
        Me.PN.Controls.Add(Me.lblKontoAMO)
        Me.PN.Controls.Add(Me.txtKontoAMO)
        Me.PN.Controls.Add(Me.lblKontoRAS)
        Me.PN.Controls.Add(Me.txtKontoRAS)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 401)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(560, 339)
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
        Me.txtNaziv.MaxLength = 50
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(300, 21)
        Me.txtNaziv.TabIndex = 1
        '
        'lblKonto
        '
        Me.lblKonto.AutoSize = True
        Me.lblKonto.Location = New System.Drawing.Point(14, 50)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(43, 13)
        Me.lblKonto.TabIndex = 102
        Me.lblKonto.Text = "lblKonto"
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0.0R
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(180, 47)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 16
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(120, 21)
        Me.txtKonto.TabIndex = 2
        '
        'lblKontoISP
        '
        Me.lblKontoISP.AutoSize = True
        Me.lblKontoISP.Location = New System.Drawing.Point(14, 77)
        Me.lblKontoISP.Name = "lblKontoISP"
        Me.lblKontoISP.Size = New System.Drawing.Size(43, 13)
        Me.lblKontoISP.TabIndex = 103
        Me.lblKontoISP.Text = "lblKontoISP"
        '
        'txtKontoISP
        '
        Me.txtKontoISP.DefaultNumber = 0.0R
        Me.txtKontoISP.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoISP.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKontoISP.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoISP.Location = New System.Drawing.Point(180, 74)
        Me.txtKontoISP.MandatoryErrorText = Nothing
        Me.txtKontoISP.MaxLength = 16
        Me.txtKontoISP.Name = "txtKontoISP"
        Me.txtKontoISP.Size = New System.Drawing.Size(120, 21)
        Me.txtKontoISP.TabIndex = 3
        '
        'lblKontoAMO
        '
        Me.lblKontoAMO.AutoSize = True
        Me.lblKontoAMO.Location = New System.Drawing.Point(14, 104)
        Me.lblKontoAMO.Name = "lblKontoAMO"
        Me.lblKontoAMO.Size = New System.Drawing.Size(43, 13)
        Me.lblKontoAMO.TabIndex = 104
        Me.lblKontoAMO.Text = "lblKontoAMO"
        '
        'txtKontoAMO
        '
        Me.txtKontoAMO.DefaultNumber = 0.0R
        Me.txtKontoAMO.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoAMO.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKontoAMO.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoAMO.Location = New System.Drawing.Point(180, 101)
        Me.txtKontoAMO.MandatoryErrorText = Nothing
        Me.txtKontoAMO.MaxLength = 16
        Me.txtKontoAMO.Name = "txtKontoAMO"
        Me.txtKontoAMO.Size = New System.Drawing.Size(120, 21)
        Me.txtKontoAMO.TabIndex = 4
        '
        'lblKontoRAS
        '
        Me.lblKontoRAS.AutoSize = True
        Me.lblKontoRAS.Location = New System.Drawing.Point(14, 131)
        Me.lblKontoRAS.Name = "lblKontoRAS"
        Me.lblKontoRAS.Size = New System.Drawing.Size(43, 13)
        Me.lblKontoRAS.TabIndex = 105
        Me.lblKontoRAS.Text = "lblKontoRAS"
        '
        'txtKontoRAS
        '
        Me.txtKontoRAS.DefaultNumber = 0.0R
        Me.txtKontoRAS.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKontoRAS.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtKontoRAS.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKontoRAS.Location = New System.Drawing.Point(180, 128)
        Me.txtKontoRAS.MandatoryErrorText = Nothing
        Me.txtKontoRAS.MaxLength = 16
        Me.txtKontoRAS.Name = "txtKontoRAS"
        Me.txtKontoRAS.Size = New System.Drawing.Size(120, 21)
        Me.txtKontoRAS.TabIndex = 5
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
        'NomGrupeForm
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
        Me.Name = "NomGrupeForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NomGrupeForm"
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
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblNaziv As System.Windows.Forms.Label
    Friend WithEvents txtNaziv As CalnoVex.ELTextVS8
    Friend WithEvents lblKonto As System.Windows.Forms.Label
    Friend WithEvents txtKonto As CalnoVex.ELTextVS8
    Friend WithEvents lblKontoISP As System.Windows.Forms.Label
    Friend WithEvents txtKontoISP As CalnoVex.ELTextVS8
    Friend WithEvents lblKontoAMO As System.Windows.Forms.Label
    Friend WithEvents txtKontoAMO As CalnoVex.ELTextVS8
    Friend WithEvents lblKontoRAS As System.Windows.Forms.Label
    Friend WithEvents txtKontoRAS As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
