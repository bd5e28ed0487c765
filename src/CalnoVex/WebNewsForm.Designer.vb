<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebNewsForm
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
        Me.LV = New System.Windows.Forms.ListView()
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
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lbnProject = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.lblTraje = New System.Windows.Forms.Label()
        Me.txtTraje = New CalnoVex.ELTextVS8()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtTitle = New CalnoVex.ELTextVS8()
        Me.lblSubTitle = New System.Windows.Forms.Label()
        Me.txtSubTitle = New CalnoVex.ELTextVS8()
        Me.lblTekst = New System.Windows.Forms.Label()
        Me.txtTekst = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PN.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB
        '
        Me.LB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LB.FullRowSelect = True
        Me.LB.GridLines = True
        Me.LB.HideSelection = False
        Me.LB.Location = New System.Drawing.Point(12, 12)
        Me.LB.MultiSelect = False
        Me.LB.Name = "LB"
        Me.LB.Size = New System.Drawing.Size(105, 485)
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
        Me.ColumnHeader2.Width = 80
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(125, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(480, 485)
        Me.LV.TabIndex = 2
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 75
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 75
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 300
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(612, 332)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 20
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(612, 364)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 21
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(612, 396)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 22
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(612, 439)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(612, 471)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 24
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.lblProject)
        Me.PN.Controls.Add(Me.lbnProject)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Controls.Add(Me.lblTraje)
        Me.PN.Controls.Add(Me.txtTraje)
        Me.PN.Controls.Add(Me.lblTitle)
        Me.PN.Controls.Add(Me.txtTitle)
        Me.PN.Controls.Add(Me.lblSubTitle)
        Me.PN.Controls.Add(Me.txtSubTitle)
        Me.PN.Controls.Add(Me.lblTekst)
        Me.PN.Controls.Add(Me.txtTekst)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(12, 547)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(593, 485)
        Me.PN.TabIndex = 33
        Me.PN.Visible = False
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(14, 23)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(43, 13)
        Me.lblProject.TabIndex = 101
        Me.lblProject.Text = "lblProject"
        '
        'lbnProject
        '
        Me.lbnProject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbnProject.Location = New System.Drawing.Point(180, 20)
        Me.lbnProject.Name = "lbnProject"
        Me.lbnProject.Size = New System.Drawing.Size(150, 21)
        Me.lbnProject.TabIndex = 101
        Me.lbnProject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(14, 50)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(43, 13)
        Me.lblDatum.TabIndex = 102
        Me.lblDatum.Text = "lblDatum"
        '
        'txtDatum
        '
        Me.txtDatum.DefaultNumber = 0.0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(180, 47)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(100, 21)
        Me.txtDatum.TabIndex = 2
        '
        'lblTraje
        '
        Me.lblTraje.AutoSize = True
        Me.lblTraje.Location = New System.Drawing.Point(14, 77)
        Me.lblTraje.Name = "lblTraje"
        Me.lblTraje.Size = New System.Drawing.Size(43, 13)
        Me.lblTraje.TabIndex = 103
        Me.lblTraje.Text = "lblTraje"
        '
        'txtTraje
        '
        Me.txtTraje.DefaultNumber = 0.0R
        Me.txtTraje.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTraje.InputDataType = ELTextVS8.TipPodataka.Datum
        Me.txtTraje.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTraje.Location = New System.Drawing.Point(180, 74)
        Me.txtTraje.MandatoryErrorText = Nothing
        Me.txtTraje.Name = "txtTraje"
        Me.txtTraje.Size = New System.Drawing.Size(100, 21)
        Me.txtTraje.TabIndex = 3
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(14, 104)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(43, 13)
        Me.lblTitle.TabIndex = 104
        Me.lblTitle.Text = "lblTitle"
        '
        'txtTitle
        '
        Me.txtTitle.DefaultNumber = 0.0R
        Me.txtTitle.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTitle.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtTitle.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTitle.Location = New System.Drawing.Point(180, 101)
        Me.txtTitle.MandatoryErrorText = Nothing
        Me.txtTitle.MaxLength = 255
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(400, 21)
        Me.txtTitle.TabIndex = 4
        '
        'lblSubTitle
        '
        Me.lblSubTitle.AutoSize = True
        Me.lblSubTitle.Location = New System.Drawing.Point(14, 131)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(43, 13)
        Me.lblSubTitle.TabIndex = 105
        Me.lblSubTitle.Text = "lblSubTitle"
        '
        'txtSubTitle
        '
        Me.txtSubTitle.DefaultNumber = 0.0R
        Me.txtSubTitle.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSubTitle.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtSubTitle.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSubTitle.Location = New System.Drawing.Point(180, 128)
        Me.txtSubTitle.MandatoryErrorText = Nothing
        Me.txtSubTitle.MaxLength = 255
        Me.txtSubTitle.Name = "txtSubTitle"
        Me.txtSubTitle.Size = New System.Drawing.Size(400, 21)
        Me.txtSubTitle.TabIndex = 5
        '
        'lblTekst
        '
        Me.lblTekst.AutoSize = True
        Me.lblTekst.Location = New System.Drawing.Point(14, 158)
        Me.lblTekst.Name = "lblTekst"
        Me.lblTekst.Size = New System.Drawing.Size(43, 13)
        Me.lblTekst.TabIndex = 106
        Me.lblTekst.Text = "lblTekst"
        '
        'txtTekst
        '
        Me.txtTekst.DefaultNumber = 0.0R
        Me.txtTekst.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtTekst.InputDataType = ELTextVS8.TipPodataka.Tekst
        Me.txtTekst.LeaveFocusColor = System.Drawing.Color.White
        Me.txtTekst.Location = New System.Drawing.Point(180, 155)
        Me.txtTekst.MandatoryErrorText = Nothing
        Me.txtTekst.MaxLength = 4000
        Me.txtTekst.Multiline = True
        Me.txtTekst.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.Size = New System.Drawing.Size(400, 250)
        Me.txtTekst.TabIndex = 6
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(532, 3)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 99
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'WebNewsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(710, 512)
        Me.Controls.Add(Me.PN)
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
        Me.Name = "WebNewsForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WebNewsForm"
        Me.PN.ResumeLayout(False)
        Me.PN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV As System.Windows.Forms.ListView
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
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents lbnProject As System.Windows.Forms.Label
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents txtDatum As CalnoVex.ELTextVS8
    Friend WithEvents lblTraje As System.Windows.Forms.Label
    Friend WithEvents txtTraje As CalnoVex.ELTextVS8
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As CalnoVex.ELTextVS8
    Friend WithEvents lblSubTitle As System.Windows.Forms.Label
    Friend WithEvents txtSubTitle As CalnoVex.ELTextVS8
    Friend WithEvents lblTekst As System.Windows.Forms.Label
    Friend WithEvents txtTekst As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
End Class
