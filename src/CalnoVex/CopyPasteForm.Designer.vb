<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CopyPasteForm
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
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblIzvor = New System.Windows.Forms.Label()
        Me.cboIzvor = New CalnoVex.ELComboVS8()
        Me.lblDatDok = New System.Windows.Forms.Label()
        Me.lblDOK = New System.Windows.Forms.Label()
        Me.txtDatDok = New CalnoVex.ELTextVS8()
        Me.txtDOK = New CalnoVex.ELTextVS8()
        Me.lblDatNalog = New System.Windows.Forms.Label()
        Me.lblNalog = New System.Windows.Forms.Label()
        Me.txtDatNalog = New CalnoVex.ELTextVS8()
        Me.txtNalog = New CalnoVex.ELTextVS8()
        Me.lblVN = New System.Windows.Forms.Label()
        Me.cboVN = New CalnoVex.ELComboVS8()
        Me.chkObrni = New System.Windows.Forms.CheckBox()
        Me.txtPotrKonto = New CalnoVex.ELTextVS8()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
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
        Me.LV.Size = New System.Drawing.Size(438, 332)
        Me.LV.TabIndex = 4
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 140
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 100
        '
        'cmdCopy
        '
        Me.cmdCopy.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCopy.Location = New System.Drawing.Point(364, 382)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(86, 26)
        Me.cmdCopy.TabIndex = 20
        Me.cmdCopy.Text = "copy"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(363, 414)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 19
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblIzvor)
        Me.GroupBox1.Controls.Add(Me.cboIzvor)
        Me.GroupBox1.Controls.Add(Me.lblDatDok)
        Me.GroupBox1.Controls.Add(Me.lblDOK)
        Me.GroupBox1.Controls.Add(Me.txtDatDok)
        Me.GroupBox1.Controls.Add(Me.txtDOK)
        Me.GroupBox1.Controls.Add(Me.lblDatNalog)
        Me.GroupBox1.Controls.Add(Me.lblNalog)
        Me.GroupBox1.Controls.Add(Me.txtDatNalog)
        Me.GroupBox1.Controls.Add(Me.txtNalog)
        Me.GroupBox1.Controls.Add(Me.lblVN)
        Me.GroupBox1.Controls.Add(Me.cboVN)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 350)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(333, 185)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        '
        'lblIzvor
        '
        Me.lblIzvor.AutoSize = True
        Me.lblIzvor.Location = New System.Drawing.Point(23, 156)
        Me.lblIzvor.Name = "lblIzvor"
        Me.lblIzvor.Size = New System.Drawing.Size(36, 13)
        Me.lblIzvor.TabIndex = 32
        Me.lblIzvor.Text = "Izvor:"
        '
        'cboIzvor
        '
        Me.cboIzvor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor.DropDownWidth = 250
        Me.cboIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor.FormattingEnabled = True
        Me.cboIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor.Location = New System.Drawing.Point(145, 153)
        Me.cboIzvor.Name = "cboIzvor"
        Me.cboIzvor.Size = New System.Drawing.Size(145, 21)
        Me.cboIzvor.TabIndex = 29
        '
        'lblDatDok
        '
        Me.lblDatDok.AutoSize = True
        Me.lblDatDok.Location = New System.Drawing.Point(23, 129)
        Me.lblDatDok.Name = "lblDatDok"
        Me.lblDatDok.Size = New System.Drawing.Size(52, 13)
        Me.lblDatDok.TabIndex = 30
        Me.lblDatDok.Text = "lblDatDok"
        '
        'lblDOK
        '
        Me.lblDOK.AutoSize = True
        Me.lblDOK.Location = New System.Drawing.Point(23, 103)
        Me.lblDOK.Name = "lblDOK"
        Me.lblDOK.Size = New System.Drawing.Size(38, 13)
        Me.lblDOK.TabIndex = 29
        Me.lblDOK.Text = "lblDOK"
        '
        'txtDatDok
        '
        Me.txtDatDok.DefaultNumber = 0.0R
        Me.txtDatDok.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatDok.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatDok.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatDok.Location = New System.Drawing.Point(145, 126)
        Me.txtDatDok.MandatoryErrorText = Nothing
        Me.txtDatDok.MaxLength = 0
        Me.txtDatDok.Name = "txtDatDok"
        Me.txtDatDok.Size = New System.Drawing.Size(145, 21)
        Me.txtDatDok.TabIndex = 28
        Me.txtDatDok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDOK
        '
        Me.txtDOK.DefaultNumber = 0.0R
        Me.txtDOK.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDOK.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtDOK.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDOK.Location = New System.Drawing.Point(145, 100)
        Me.txtDOK.MandatoryErrorText = Nothing
        Me.txtDOK.MaxLength = 32
        Me.txtDOK.Name = "txtDOK"
        Me.txtDOK.Size = New System.Drawing.Size(145, 21)
        Me.txtDOK.TabIndex = 27
        '
        'lblDatNalog
        '
        Me.lblDatNalog.AutoSize = True
        Me.lblDatNalog.Location = New System.Drawing.Point(23, 77)
        Me.lblDatNalog.Name = "lblDatNalog"
        Me.lblDatNalog.Size = New System.Drawing.Size(61, 13)
        Me.lblDatNalog.TabIndex = 26
        Me.lblDatNalog.Text = "lblDatNalog"
        '
        'lblNalog
        '
        Me.lblNalog.AutoSize = True
        Me.lblNalog.Location = New System.Drawing.Point(23, 50)
        Me.lblNalog.Name = "lblNalog"
        Me.lblNalog.Size = New System.Drawing.Size(44, 13)
        Me.lblNalog.TabIndex = 25
        Me.lblNalog.Text = "lblNalog"
        '
        'txtDatNalog
        '
        Me.txtDatNalog.DefaultNumber = 0.0R
        Me.txtDatNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDatNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDatNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDatNalog.Location = New System.Drawing.Point(145, 73)
        Me.txtDatNalog.MandatoryErrorText = Nothing
        Me.txtDatNalog.MaxLength = 0
        Me.txtDatNalog.Name = "txtDatNalog"
        Me.txtDatNalog.Size = New System.Drawing.Size(145, 21)
        Me.txtDatNalog.TabIndex = 24
        Me.txtDatNalog.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNalog
        '
        Me.txtNalog.DefaultNumber = 0.0R
        Me.txtNalog.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNalog.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNalog.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNalog.Location = New System.Drawing.Point(145, 47)
        Me.txtNalog.MandatoryErrorText = Nothing
        Me.txtNalog.MaxLength = 32
        Me.txtNalog.Name = "txtNalog"
        Me.txtNalog.Size = New System.Drawing.Size(145, 21)
        Me.txtNalog.TabIndex = 23
        '
        'lblVN
        '
        Me.lblVN.AutoSize = True
        Me.lblVN.Location = New System.Drawing.Point(23, 23)
        Me.lblVN.Name = "lblVN"
        Me.lblVN.Size = New System.Drawing.Size(30, 13)
        Me.lblVN.TabIndex = 22
        Me.lblVN.Text = "lblVN"
        '
        'cboVN
        '
        Me.cboVN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVN.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVN.FormattingEnabled = True
        Me.cboVN.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVN.Location = New System.Drawing.Point(145, 20)
        Me.cboVN.Name = "cboVN"
        Me.cboVN.Size = New System.Drawing.Size(145, 21)
        Me.cboVN.TabIndex = 21
        '
        'chkObrni
        '
        Me.chkObrni.AutoSize = True
        Me.chkObrni.Location = New System.Drawing.Point(363, 499)
        Me.chkObrni.Name = "chkObrni"
        Me.chkObrni.Size = New System.Drawing.Size(66, 17)
        Me.chkObrni.TabIndex = 23
        Me.chkObrni.Text = "Obrnuto"
        Me.chkObrni.UseVisualStyleBackColor = True
        '
        'txtPotrKonto
        '
        Me.txtPotrKonto.DefaultNumber = 0.0R
        Me.txtPotrKonto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPotrKonto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtPotrKonto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPotrKonto.Location = New System.Drawing.Point(363, 472)
        Me.txtPotrKonto.MandatoryErrorText = Nothing
        Me.txtPotrKonto.MaxLength = 32
        Me.txtPotrKonto.Name = "txtPotrKonto"
        Me.txtPotrKonto.Size = New System.Drawing.Size(87, 21)
        Me.txtPotrKonto.TabIndex = 28
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(361, 458)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Potražni Konto:"
        '
        'CopyPasteForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 540)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPotrKonto)
        Me.Controls.Add(Me.chkObrni)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CopyPasteForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CopyPasteForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cboVN As CalnoVex.ELComboVS8
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblVN As System.Windows.Forms.Label
    Friend WithEvents txtNalog As CalnoVex.ELTextVS8
    Friend WithEvents lblDatNalog As System.Windows.Forms.Label
    Friend WithEvents lblNalog As System.Windows.Forms.Label
    Friend WithEvents txtDatNalog As CalnoVex.ELTextVS8
    Friend WithEvents lblDatDok As System.Windows.Forms.Label
    Friend WithEvents lblDOK As System.Windows.Forms.Label
    Friend WithEvents txtDatDok As CalnoVex.ELTextVS8
    Friend WithEvents txtDOK As CalnoVex.ELTextVS8
    Friend WithEvents chkObrni As System.Windows.Forms.CheckBox
    Friend WithEvents txtPotrKonto As CalnoVex.ELTextVS8
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblIzvor As System.Windows.Forms.Label
    Friend WithEvents cboIzvor As CalnoVex.ELComboVS8
End Class
