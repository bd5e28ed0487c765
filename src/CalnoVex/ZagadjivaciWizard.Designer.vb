<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZagadjivaciWizard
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
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblDoDat = New System.Windows.Forms.Label()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.txtDoDat = New CalnoVex.ELTextVS8()
        Me.txtOdDat = New CalnoVex.ELTextVS8()
        Me.cboPravna = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbPravnaPregled = New System.Windows.Forms.RadioButton()
        Me.rbPregledEmisija = New System.Windows.Forms.RadioButton()
        Me.cboGodina = New System.Windows.Forms.ComboBox()
        Me.lblWBCode = New System.Windows.Forms.Label()
        Me.rbStatusKanton = New System.Windows.Forms.RadioButton()
        Me.rbKantonStatus = New System.Windows.Forms.RadioButton()
        Me.chkPageBreak = New System.Windows.Forms.CheckBox()
        Me.rbKorisnik = New System.Windows.Forms.RadioButton()
        Me.rbNacin = New System.Windows.Forms.RadioButton()
        Me.rbMjeritelj = New System.Windows.Forms.RadioButton()
        Me.rbGrana = New System.Windows.Forms.RadioButton()
        Me.rbGrad = New System.Windows.Forms.RadioButton()
        Me.rbZagadjivac = New System.Windows.Forms.RadioButton()
        Me.rbStatusi = New System.Windows.Forms.RadioButton()
        Me.chkBezStornoRjesenja = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(11, 491)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(325, 491)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkBezStornoRjesenja)
        Me.GroupBox1.Controls.Add(Me.lblDoDat)
        Me.GroupBox1.Controls.Add(Me.lblOdDat)
        Me.GroupBox1.Controls.Add(Me.txtDoDat)
        Me.GroupBox1.Controls.Add(Me.txtOdDat)
        Me.GroupBox1.Controls.Add(Me.cboPravna)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.rbPravnaPregled)
        Me.GroupBox1.Controls.Add(Me.rbPregledEmisija)
        Me.GroupBox1.Controls.Add(Me.cboGodina)
        Me.GroupBox1.Controls.Add(Me.lblWBCode)
        Me.GroupBox1.Controls.Add(Me.rbStatusKanton)
        Me.GroupBox1.Controls.Add(Me.rbKantonStatus)
        Me.GroupBox1.Controls.Add(Me.chkPageBreak)
        Me.GroupBox1.Controls.Add(Me.rbKorisnik)
        Me.GroupBox1.Controls.Add(Me.rbNacin)
        Me.GroupBox1.Controls.Add(Me.rbMjeritelj)
        Me.GroupBox1.Controls.Add(Me.rbGrana)
        Me.GroupBox1.Controls.Add(Me.rbGrad)
        Me.GroupBox1.Controls.Add(Me.rbZagadjivac)
        Me.GroupBox1.Controls.Add(Me.rbStatusi)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(399, 473)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'lblDoDat
        '
        Me.lblDoDat.AutoSize = True
        Me.lblDoDat.Location = New System.Drawing.Point(66, 416)
        Me.lblDoDat.Name = "lblDoDat"
        Me.lblDoDat.Size = New System.Drawing.Size(64, 13)
        Me.lblDoDat.TabIndex = 55
        Me.lblDoDat.Text = "Do Datuma:"
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(66, 389)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(65, 13)
        Me.lblOdDat.TabIndex = 53
        Me.lblOdDat.Text = "Od Datuma:"
        '
        'txtDoDat
        '
        Me.txtDoDat.DefaultNumber = 0.0R
        Me.txtDoDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtDoDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtDoDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtDoDat.Location = New System.Drawing.Point(183, 413)
        Me.txtDoDat.MandatoryErrorText = Nothing
        Me.txtDoDat.MaxLength = 16
        Me.txtDoDat.Name = "txtDoDat"
        Me.txtDoDat.Size = New System.Drawing.Size(115, 21)
        Me.txtDoDat.TabIndex = 56
        Me.txtDoDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOdDat
        '
        Me.txtOdDat.DefaultNumber = 0.0R
        Me.txtOdDat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtOdDat.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtOdDat.LeaveFocusColor = System.Drawing.Color.White
        Me.txtOdDat.Location = New System.Drawing.Point(183, 386)
        Me.txtOdDat.MandatoryErrorText = Nothing
        Me.txtOdDat.MaxLength = 16
        Me.txtOdDat.Name = "txtOdDat"
        Me.txtOdDat.Size = New System.Drawing.Size(115, 21)
        Me.txtOdDat.TabIndex = 54
        Me.txtOdDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboPravna
        '
        Me.cboPravna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPravna.FormattingEnabled = True
        Me.cboPravna.Location = New System.Drawing.Point(183, 359)
        Me.cboPravna.MaxDropDownItems = 19
        Me.cboPravna.Name = "cboPravna"
        Me.cboPravna.Size = New System.Drawing.Size(175, 21)
        Me.cboPravna.TabIndex = 44
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 339)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Pravna Služba:"
        '
        'rbPravnaPregled
        '
        Me.rbPravnaPregled.AutoSize = True
        Me.rbPravnaPregled.Location = New System.Drawing.Point(53, 360)
        Me.rbPravnaPregled.Name = "rbPravnaPregled"
        Me.rbPravnaPregled.Size = New System.Drawing.Size(124, 17)
        Me.rbPravnaPregled.TabIndex = 27
        Me.rbPravnaPregled.Text = "Pregled potraživanja"
        Me.rbPravnaPregled.UseVisualStyleBackColor = True
        '
        'rbPregledEmisija
        '
        Me.rbPregledEmisija.AutoSize = True
        Me.rbPregledEmisija.Location = New System.Drawing.Point(53, 312)
        Me.rbPregledEmisija.Name = "rbPregledEmisija"
        Me.rbPregledEmisija.Size = New System.Drawing.Size(96, 17)
        Me.rbPregledEmisija.TabIndex = 26
        Me.rbPregledEmisija.Text = "Pregled Emisija"
        Me.rbPregledEmisija.UseVisualStyleBackColor = True
        '
        'cboGodina
        '
        Me.cboGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodina.FormattingEnabled = True
        Me.cboGodina.Location = New System.Drawing.Point(139, 31)
        Me.cboGodina.MaxDropDownItems = 16
        Me.cboGodina.Name = "cboGodina"
        Me.cboGodina.Size = New System.Drawing.Size(219, 21)
        Me.cboGodina.TabIndex = 24
        '
        'lblWBCode
        '
        Me.lblWBCode.AutoSize = True
        Me.lblWBCode.Location = New System.Drawing.Point(41, 34)
        Me.lblWBCode.Name = "lblWBCode"
        Me.lblWBCode.Size = New System.Drawing.Size(44, 13)
        Me.lblWBCode.TabIndex = 25
        Me.lblWBCode.Text = "Godina:"
        '
        'rbStatusKanton
        '
        Me.rbStatusKanton.AutoSize = True
        Me.rbStatusKanton.Location = New System.Drawing.Point(53, 242)
        Me.rbStatusKanton.Name = "rbStatusKanton"
        Me.rbStatusKanton.Size = New System.Drawing.Size(131, 17)
        Me.rbStatusKanton.TabIndex = 9
        Me.rbStatusKanton.Text = "po Statusima/Kantonu"
        Me.rbStatusKanton.UseVisualStyleBackColor = True
        '
        'rbKantonStatus
        '
        Me.rbKantonStatus.AutoSize = True
        Me.rbKantonStatus.Location = New System.Drawing.Point(53, 219)
        Me.rbKantonStatus.Name = "rbKantonStatus"
        Me.rbKantonStatus.Size = New System.Drawing.Size(131, 17)
        Me.rbKantonStatus.TabIndex = 8
        Me.rbKantonStatus.Text = "po Kantonu/Statusima"
        Me.rbKantonStatus.UseVisualStyleBackColor = True
        '
        'chkPageBreak
        '
        Me.chkPageBreak.AutoSize = True
        Me.chkPageBreak.Location = New System.Drawing.Point(53, 274)
        Me.chkPageBreak.Name = "chkPageBreak"
        Me.chkPageBreak.Size = New System.Drawing.Size(80, 17)
        Me.chkPageBreak.TabIndex = 7
        Me.chkPageBreak.Text = "Page Break"
        Me.chkPageBreak.UseVisualStyleBackColor = True
        '
        'rbKorisnik
        '
        Me.rbKorisnik.AutoSize = True
        Me.rbKorisnik.Location = New System.Drawing.Point(53, 196)
        Me.rbKorisnik.Name = "rbKorisnik"
        Me.rbKorisnik.Size = New System.Drawing.Size(82, 17)
        Me.rbKorisnik.TabIndex = 6
        Me.rbKorisnik.Text = "po Korisniku"
        Me.rbKorisnik.UseVisualStyleBackColor = True
        '
        'rbNacin
        '
        Me.rbNacin.AutoSize = True
        Me.rbNacin.Location = New System.Drawing.Point(53, 173)
        Me.rbNacin.Name = "rbNacin"
        Me.rbNacin.Size = New System.Drawing.Size(126, 17)
        Me.rbNacin.TabIndex = 5
        Me.rbNacin.Text = "po Načinu Zagađenja"
        Me.rbNacin.UseVisualStyleBackColor = True
        '
        'rbMjeritelj
        '
        Me.rbMjeritelj.AutoSize = True
        Me.rbMjeritelj.Location = New System.Drawing.Point(53, 150)
        Me.rbMjeritelj.Name = "rbMjeritelj"
        Me.rbMjeritelj.Size = New System.Drawing.Size(84, 17)
        Me.rbMjeritelj.TabIndex = 4
        Me.rbMjeritelj.Text = "po Mjeritelju"
        Me.rbMjeritelj.UseVisualStyleBackColor = True
        '
        'rbGrana
        '
        Me.rbGrana.AutoSize = True
        Me.rbGrana.Location = New System.Drawing.Point(53, 127)
        Me.rbGrana.Name = "rbGrana"
        Me.rbGrana.Size = New System.Drawing.Size(114, 17)
        Me.rbGrana.TabIndex = 3
        Me.rbGrana.Text = "po Grani Industrije"
        Me.rbGrana.UseVisualStyleBackColor = True
        '
        'rbGrad
        '
        Me.rbGrad.AutoSize = True
        Me.rbGrad.Location = New System.Drawing.Point(53, 104)
        Me.rbGrad.Name = "rbGrad"
        Me.rbGrad.Size = New System.Drawing.Size(80, 17)
        Me.rbGrad.TabIndex = 2
        Me.rbGrad.Text = "po Kantonu"
        Me.rbGrad.UseVisualStyleBackColor = True
        '
        'rbZagadjivac
        '
        Me.rbZagadjivac.AutoSize = True
        Me.rbZagadjivac.Location = New System.Drawing.Point(53, 81)
        Me.rbZagadjivac.Name = "rbZagadjivac"
        Me.rbZagadjivac.Size = New System.Drawing.Size(95, 17)
        Me.rbZagadjivac.TabIndex = 1
        Me.rbZagadjivac.Text = "po Zagađivaču"
        Me.rbZagadjivac.UseVisualStyleBackColor = True
        '
        'rbStatusi
        '
        Me.rbStatusi.AutoSize = True
        Me.rbStatusi.Checked = True
        Me.rbStatusi.Location = New System.Drawing.Point(53, 58)
        Me.rbStatusi.Name = "rbStatusi"
        Me.rbStatusi.Size = New System.Drawing.Size(87, 17)
        Me.rbStatusi.TabIndex = 0
        Me.rbStatusi.TabStop = True
        Me.rbStatusi.Text = "po Statusima"
        Me.rbStatusi.UseVisualStyleBackColor = True
        '
        'chkBezStornoRjesenja
        '
        Me.chkBezStornoRjesenja.AutoSize = True
        Me.chkBezStornoRjesenja.Location = New System.Drawing.Point(183, 440)
        Me.chkBezStornoRjesenja.Name = "chkBezStornoRjesenja"
        Me.chkBezStornoRjesenja.Size = New System.Drawing.Size(140, 17)
        Me.chkBezStornoRjesenja.TabIndex = 57
        Me.chkBezStornoRjesenja.Text = "Bez STORNO RJEŠENJA"
        Me.chkBezStornoRjesenja.UseVisualStyleBackColor = True
        '
        'ZagadjivaciWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 529)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZagadjivaciWizard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZagadjivaciWizard"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbStatusi As System.Windows.Forms.RadioButton
    Friend WithEvents rbKorisnik As System.Windows.Forms.RadioButton
    Friend WithEvents rbNacin As System.Windows.Forms.RadioButton
    Friend WithEvents rbMjeritelj As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrana As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrad As System.Windows.Forms.RadioButton
    Friend WithEvents rbZagadjivac As System.Windows.Forms.RadioButton
    Friend WithEvents chkPageBreak As System.Windows.Forms.CheckBox
    Friend WithEvents rbKantonStatus As System.Windows.Forms.RadioButton
    Friend WithEvents rbStatusKanton As System.Windows.Forms.RadioButton
    Friend WithEvents cboGodina As System.Windows.Forms.ComboBox
    Friend WithEvents lblWBCode As System.Windows.Forms.Label
    Friend WithEvents rbPregledEmisija As System.Windows.Forms.RadioButton
    Friend WithEvents rbPravnaPregled As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboPravna As System.Windows.Forms.ComboBox
    Friend WithEvents lblDoDat As System.Windows.Forms.Label
    Friend WithEvents lblOdDat As System.Windows.Forms.Label
    Friend WithEvents txtDoDat As CalnoVex.ELTextVS8
    Friend WithEvents txtOdDat As CalnoVex.ELTextVS8
    Friend WithEvents chkBezStornoRjesenja As System.Windows.Forms.CheckBox
End Class
