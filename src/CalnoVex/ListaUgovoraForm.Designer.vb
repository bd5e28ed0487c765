<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListaUgovoraForm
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
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.cbUgovori = New System.Windows.Forms.CheckBox()
        Me.lblValuta = New System.Windows.Forms.Label()
        Me.lblProjekat = New System.Windows.Forms.Label()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.cboValuta = New CalnoVex.ELComboVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.cboProjekat = New CalnoVex.ELComboVS8()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbIzvoriFond = New System.Windows.Forms.RadioButton()
        Me.rbFondIzvori = New System.Windows.Forms.RadioButton()
        Me.rbFond = New System.Windows.Forms.RadioButton()
        Me.rbUgovoreno = New System.Windows.Forms.RadioButton()
        Me.rbBilten = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.HideSelection = False
        Me.LV.Location = New System.Drawing.Point(12, 12)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(710, 340)
        Me.LV.TabIndex = 8
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 210
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 390
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 465)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 6
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(636, 465)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(166, 417)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(47, 13)
        Me.lblDoDat.TabIndex = 2
        Me.lblDoDat.Text = "lblDoDat"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(165, 390)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(48, 13)
        Me.lblOdDat.TabIndex = 0
        Me.lblOdDat.Text = "lblOdDat"
        '
        'cbUgovori
        '
        Me.cbUgovori.AutoSize = True
        Me.cbUgovori.Location = New System.Drawing.Point(12, 358)
        Me.cbUgovori.Name = "cbUgovori"
        Me.cbUgovori.Size = New System.Drawing.Size(74, 17)
        Me.cbUgovori.TabIndex = 7
        Me.cbUgovori.Text = "cbUgovori"
        Me.cbUgovori.UseVisualStyleBackColor = True
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = True
        Me.lblValuta.Location = New System.Drawing.Point(166, 444)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(47, 13)
        Me.lblValuta.TabIndex = 17
        Me.lblValuta.Text = "lblValuta"
        '
        'lblProjekat
        '
        Me.lblProjekat.AutoSize = True
        Me.lblProjekat.Location = New System.Drawing.Point(166, 363)
        Me.lblProjekat.Name = "lblProjekat"
        Me.lblProjekat.Size = New System.Drawing.Size(57, 13)
        Me.lblProjekat.TabIndex = 18
        Me.lblProjekat.Text = "lblProjekat"
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(292, 414)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 0
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(127, 21)
        Me.txtDoDat.TabIndex = 3
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboValuta
        '
        Me.cboValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboValuta.FormattingEnabled = True
        Me.cboValuta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboValuta.Location = New System.Drawing.Point(292, 441)
        Me.cboValuta.MaxDropDownItems = 16
        Me.cboValuta.Name = "cboValuta"
        Me.cboValuta.Size = New System.Drawing.Size(127, 21)
        Me.cboValuta.TabIndex = 4
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(292, 387)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 0
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(127, 21)
        Me.txtOdDat.TabIndex = 2
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboProjekat
        '
        Me.cboProjekat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProjekat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProjekat.FormattingEnabled = True
        Me.cboProjekat.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProjekat.Location = New System.Drawing.Point(292, 360)
        Me.cboProjekat.MaxDropDownItems = 16
        Me.cboProjekat.Name = "cboProjekat"
        Me.cboProjekat.Size = New System.Drawing.Size(127, 21)
        Me.cboProjekat.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbBilten)
        Me.GroupBox1.Controls.Add(Me.rbIzvoriFond)
        Me.GroupBox1.Controls.Add(Me.rbFondIzvori)
        Me.GroupBox1.Controls.Add(Me.rbFond)
        Me.GroupBox1.Controls.Add(Me.rbUgovoreno)
        Me.GroupBox1.Location = New System.Drawing.Point(425, 358)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(205, 133)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'rbIzvoriFond
        '
        Me.rbIzvoriFond.AutoSize = True
        Me.rbIzvoriFond.Location = New System.Drawing.Point(21, 86)
        Me.rbIzvoriFond.Name = "rbIzvoriFond"
        Me.rbIzvoriFond.Size = New System.Drawing.Size(86, 17)
        Me.rbIzvoriFond.TabIndex = 3
        Me.rbIzvoriFond.Text = "rbIzvoriFond"
        Me.rbIzvoriFond.UseVisualStyleBackColor = True
        '
        'rbFondIzvori
        '
        Me.rbFondIzvori.AutoSize = True
        Me.rbFondIzvori.Location = New System.Drawing.Point(21, 64)
        Me.rbFondIzvori.Name = "rbFondIzvori"
        Me.rbFondIzvori.Size = New System.Drawing.Size(86, 17)
        Me.rbFondIzvori.TabIndex = 2
        Me.rbFondIzvori.Text = "rbFondIzvori"
        Me.rbFondIzvori.UseVisualStyleBackColor = True
        '
        'rbFond
        '
        Me.rbFond.AutoSize = True
        Me.rbFond.Location = New System.Drawing.Point(21, 42)
        Me.rbFond.Name = "rbFond"
        Me.rbFond.Size = New System.Drawing.Size(59, 17)
        Me.rbFond.TabIndex = 1
        Me.rbFond.Text = "rbFond"
        Me.rbFond.UseVisualStyleBackColor = True
        '
        'rbUgovoreno
        '
        Me.rbUgovoreno.AutoSize = True
        Me.rbUgovoreno.Checked = True
        Me.rbUgovoreno.Location = New System.Drawing.Point(21, 20)
        Me.rbUgovoreno.Name = "rbUgovoreno"
        Me.rbUgovoreno.Size = New System.Drawing.Size(88, 17)
        Me.rbUgovoreno.TabIndex = 0
        Me.rbUgovoreno.TabStop = True
        Me.rbUgovoreno.Text = "rbUgovoreno"
        Me.rbUgovoreno.UseVisualStyleBackColor = True
        '
        'rbBilten
        '
        Me.rbBilten.AutoSize = True
        Me.rbBilten.Location = New System.Drawing.Point(21, 108)
        Me.rbBilten.Name = "rbBilten"
        Me.rbBilten.Size = New System.Drawing.Size(61, 17)
        Me.rbBilten.TabIndex = 4
        Me.rbBilten.Text = "rbBilten"
        Me.rbBilten.UseVisualStyleBackColor = True
        '
        'ListaUgovoraForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 503)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblProjekat)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.lblDoDat)
        Me.Controls.Add(Me.cbUgovori)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.txtDoDat)
        Me.Controls.Add(Me.cboValuta)
        Me.Controls.Add(Me.txtOdDat)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cboProjekat)
        Me.Controls.Add(Me.LV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ListaUgovoraForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ListaUgovoraForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboProjekat As CalnoVex.ELComboVS8
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents cboValuta As CalnoVex.ELComboVS8
    Friend WithEvents cbUgovori As System.Windows.Forms.CheckBox
    Friend WithEvents lblValuta As System.Windows.Forms.Label
    Friend WithEvents lblProjekat As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbFond As System.Windows.Forms.RadioButton
    Friend WithEvents rbUgovoreno As System.Windows.Forms.RadioButton
    Friend WithEvents rbFondIzvori As System.Windows.Forms.RadioButton
    Friend WithEvents rbIzvoriFond As System.Windows.Forms.RadioButton
    Friend WithEvents rbBilten As System.Windows.Forms.RadioButton
End Class
