<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrowseKonta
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
        Me.LV = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.txtKonto = New CalnoVex.ELTextVS8
        Me.txtOpisLoc = New CalnoVex.ELTextVS8
        Me.txtOpisEng = New CalnoVex.ELTextVS8
        Me.cboTip = New CalnoVex.ELComboVS8
        Me.cboProjekat = New CalnoVex.ELComboVS8
        Me.cmdPrihvati = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 39)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(710, 424)
        Me.LV.TabIndex = 5
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 100
        '
        'txtKonto
        '
        Me.txtKonto.DefaultNumber = 0
        Me.txtKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtKonto.Location = New System.Drawing.Point(12, 12)
        Me.txtKonto.MandatoryErrorText = Nothing
        Me.txtKonto.MaxLength = 64
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.Size = New System.Drawing.Size(78, 21)
        Me.txtKonto.TabIndex = 20
        '
        'txtOpisLoc
        '
        Me.txtOpisLoc.DefaultNumber = 0
        Me.txtOpisLoc.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisLoc.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisLoc.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisLoc.Location = New System.Drawing.Point(96, 12)
        Me.txtOpisLoc.MandatoryErrorText = Nothing
        Me.txtOpisLoc.MaxLength = 64
        Me.txtOpisLoc.Name = "txtOpisLoc"
        Me.txtOpisLoc.Size = New System.Drawing.Size(195, 21)
        Me.txtOpisLoc.TabIndex = 21
        '
        'txtOpisEng
        '
        Me.txtOpisEng.DefaultNumber = 0
        Me.txtOpisEng.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOpisEng.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtOpisEng.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOpisEng.Location = New System.Drawing.Point(297, 12)
        Me.txtOpisEng.MandatoryErrorText = Nothing
        Me.txtOpisEng.MaxLength = 64
        Me.txtOpisEng.Name = "txtOpisEng"
        Me.txtOpisEng.Size = New System.Drawing.Size(194, 21)
        Me.txtOpisEng.TabIndex = 22
        '
        'cboTip
        '
        Me.cboTip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTip.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboTip.FormattingEnabled = True
        Me.cboTip.LeaveFocusColor = System.Drawing.Color.White
        Me.cboTip.Location = New System.Drawing.Point(497, 12)
        Me.cboTip.Name = "cboTip"
        Me.cboTip.Size = New System.Drawing.Size(101, 21)
        Me.cboTip.TabIndex = 23
        '
        'cboProjekat
        '
        Me.cboProjekat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProjekat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProjekat.FormattingEnabled = True
        Me.cboProjekat.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProjekat.Location = New System.Drawing.Point(604, 12)
        Me.cboProjekat.Name = "cboProjekat"
        Me.cboProjekat.Size = New System.Drawing.Size(87, 21)
        Me.cboProjekat.TabIndex = 24
        '
        'cmdPrihvati
        '
        Me.cmdPrihvati.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrihvati.Location = New System.Drawing.Point(636, 470)
        Me.cmdPrihvati.Name = "cmdPrihvati"
        Me.cmdPrihvati.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrihvati.TabIndex = 26
        Me.cmdPrihvati.Text = "prihvati"
        Me.cmdPrihvati.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 470)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 25
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'BrowseKonta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(734, 508)
        Me.Controls.Add(Me.cmdPrihvati)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cboProjekat)
        Me.Controls.Add(Me.cboTip)
        Me.Controls.Add(Me.txtOpisEng)
        Me.Controls.Add(Me.txtOpisLoc)
        Me.Controls.Add(Me.txtKonto)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BrowseKonta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrowseKonta"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtKonto As CalnoVex.ELTextVS8
    Friend WithEvents txtOpisLoc As CalnoVex.ELTextVS8
    Friend WithEvents txtOpisEng As CalnoVex.ELTextVS8
    Friend WithEvents cboTip As CalnoVex.ELComboVS8
    Friend WithEvents cboProjekat As CalnoVex.ELComboVS8
    Friend WithEvents cmdPrihvati As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
End Class
