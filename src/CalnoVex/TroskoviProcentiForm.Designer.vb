<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TroskoviProcentiForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TroskoviProcentiForm))
        Me.LB = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PN = New System.Windows.Forms.Panel()
        Me.txtProject = New CalnoVex.ELTextVS8()
        Me.cboTrosak = New CalnoVex.ELComboVS8()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.txtDatum = New CalnoVex.ELTextVS8()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lblTrosak = New System.Windows.Forms.Label()
        Me.lblPosto = New System.Windows.Forms.Label()
        Me.txtPosto = New CalnoVex.ELTextVS8()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.cmdNew = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LB.Size = New System.Drawing.Size(105, 586)
        Me.LB.TabIndex = 3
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
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(123, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(698, 584)
        Me.LV.TabIndex = 4
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 150
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 210
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(836, 572)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(836, 540)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Location = New System.Drawing.Point(836, 488)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 18
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(850, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'PN
        '
        Me.PN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PN.Controls.Add(Me.txtProject)
        Me.PN.Controls.Add(Me.cboTrosak)
        Me.PN.Controls.Add(Me.lblDatum)
        Me.PN.Controls.Add(Me.txtDatum)
        Me.PN.Controls.Add(Me.lblProject)
        Me.PN.Controls.Add(Me.lblTrosak)
        Me.PN.Controls.Add(Me.lblPosto)
        Me.PN.Controls.Add(Me.txtPosto)
        Me.PN.Controls.Add(Me.lblCode)
        Me.PN.Location = New System.Drawing.Point(21, 405)
        Me.PN.Name = "PN"
        Me.PN.Size = New System.Drawing.Size(809, 584)
        Me.PN.TabIndex = 23
        Me.PN.Visible = False
        '
        'txtProject
        '
        Me.txtProject.DefaultNumber = 0.0R
        Me.txtProject.Enabled = False
        Me.txtProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtProject.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtProject.LeaveFocusColor = System.Drawing.Color.White
        Me.txtProject.Location = New System.Drawing.Point(227, 39)
        Me.txtProject.MandatoryErrorText = Nothing
        Me.txtProject.MaxLength = 64
        Me.txtProject.Name = "txtProject"
        Me.txtProject.Size = New System.Drawing.Size(270, 21)
        Me.txtProject.TabIndex = 13
        '
        'cboTrosak
        '
        Me.cboTrosak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTrosak.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTrosak.FormattingEnabled = True
        Me.cboTrosak.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTrosak.Location = New System.Drawing.Point(227, 66)
        Me.cboTrosak.Name = "cboTrosak"
        Me.cboTrosak.Size = New System.Drawing.Size(270, 21)
        Me.cboTrosak.TabIndex = 4
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(107, 123)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(48, 13)
        Me.lblDatum.TabIndex = 12
        Me.lblDatum.Text = "lblDatum"
        '
        'txtDatum
        '
        Me.txtDatum.Decimals = 2
        Me.txtDatum.DefaultNumber = 0.0R
        Me.txtDatum.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatum.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatum.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatum.Location = New System.Drawing.Point(227, 120)
        Me.txtDatum.MandatoryErrorText = Nothing
        Me.txtDatum.MaxLength = 64
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(149, 21)
        Me.txtDatum.TabIndex = 11
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(107, 42)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(51, 13)
        Me.lblProject.TabIndex = 10
        Me.lblProject.Text = "lblProject"
        '
        'lblTrosak
        '
        Me.lblTrosak.AutoSize = True
        Me.lblTrosak.Location = New System.Drawing.Point(107, 69)
        Me.lblTrosak.Name = "lblTrosak"
        Me.lblTrosak.Size = New System.Drawing.Size(49, 13)
        Me.lblTrosak.TabIndex = 9
        Me.lblTrosak.Text = "lblTrosak"
        '
        'lblPosto
        '
        Me.lblPosto.AutoSize = True
        Me.lblPosto.Location = New System.Drawing.Point(107, 96)
        Me.lblPosto.Name = "lblPosto"
        Me.lblPosto.Size = New System.Drawing.Size(44, 13)
        Me.lblPosto.TabIndex = 6
        Me.lblPosto.Text = "lblPosto"
        '
        'txtPosto
        '
        Me.txtPosto.Decimals = 2
        Me.txtPosto.DefaultNumber = 0.0R
        Me.txtPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPosto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPosto.Location = New System.Drawing.Point(227, 93)
        Me.txtPosto.MandatoryErrorText = Nothing
        Me.txtPosto.MaxLength = 64
        Me.txtPosto.Name = "txtPosto"
        Me.txtPosto.Size = New System.Drawing.Size(149, 21)
        Me.txtPosto.TabIndex = 5
        Me.txtPosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(374, 10)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(42, 13)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = "lblCode"
        Me.lblCode.Visible = False
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(836, 456)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 24
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'TroskoviProcentiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 608)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.PN)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.LB)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TroskoviProcentiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TroskoviProcentiForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PN As System.Windows.Forms.Panel
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents lblTrosak As System.Windows.Forms.Label
    Friend WithEvents lblPosto As System.Windows.Forms.Label
    Friend WithEvents txtPosto As CalnoVex.ELTextVS8
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents txtDatum As CalnoVex.ELTextVS8
    Friend WithEvents cboTrosak As CalnoVex.ELComboVS8
    Friend WithEvents txtProject As CalnoVex.ELTextVS8
End Class
