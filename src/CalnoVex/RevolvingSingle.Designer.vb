<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RevolvingSingle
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
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New CalnoVex.ELComboVS8()
        Me.lblRedniBroj = New System.Windows.Forms.Label()
        Me.txtRedniBroj = New CalnoVex.ELTextVS8()
        Me.lblBrojProtokola = New System.Windows.Forms.Label()
        Me.txtBrojProtokola = New CalnoVex.ELTextVS8()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.txtNaziv = New CalnoVex.ELTextVS8()
        Me.lblPartner = New System.Windows.Forms.Label()
        Me.cboPartner = New CalnoVex.ELComboVS8()
        Me.lblLokacija = New System.Windows.Forms.Label()
        Me.cboLokacija = New CalnoVex.ELComboVS8()
        Me.lblVrstaKorisnika = New System.Windows.Forms.Label()
        Me.cboVrstaKorisnika = New CalnoVex.ELComboVS8()
        Me.lblVrstaProjekta = New System.Windows.Forms.Label()
        Me.cboVrstaProjekta = New CalnoVex.ELComboVS8()
        Me.lblKvalifikacija = New System.Windows.Forms.Label()
        Me.cboKvalifikacija = New CalnoVex.ELComboVS8()
        Me.lblPosto = New System.Windows.Forms.Label()
        Me.txtPosto = New CalnoVex.ELTextVS8()
        Me.lblIzvor = New System.Windows.Forms.Label()
        Me.cboIzvor = New CalnoVex.ELComboVS8()
        Me.lblSkor = New System.Windows.Forms.Label()
        Me.txtSkor = New CalnoVex.ELTextVS8()
        Me.lblUgovoreno = New System.Windows.Forms.Label()
        Me.txtUgovoreno = New CalnoVex.ELTextVS8()
        Me.lblNapomena = New System.Windows.Forms.Label()
        Me.txtNapomena = New CalnoVex.ELTextVS8()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Location = New System.Drawing.Point(12, 12)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(40, 13)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = ""
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Location = New System.Drawing.Point(12, 39)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(100, 13)
        Me.lblProject.TabIndex = 1
        Me.lblProject.Text = "lblProject"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProject.Location = New System.Drawing.Point(140, 36)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(120, 21)
        Me.cboProject.TabIndex = 2
        '
        'lblRedniBroj
        '
        Me.lblRedniBroj.AutoSize = True
        Me.lblRedniBroj.Location = New System.Drawing.Point(12, 66)
        Me.lblRedniBroj.Name = "lblRedniBroj"
        Me.lblRedniBroj.Size = New System.Drawing.Size(100, 13)
        Me.lblRedniBroj.TabIndex = 3
        Me.lblRedniBroj.Text = "lblRedniBroj"
        '
        'txtRedniBroj
        '
        Me.txtRedniBroj.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRedniBroj.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtRedniBroj.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtRedniBroj.LeaveFocusColor = System.Drawing.Color.White
        Me.txtRedniBroj.Location = New System.Drawing.Point(140, 63)
        Me.txtRedniBroj.MaxLength = 255
        Me.txtRedniBroj.Name = "txtRedniBroj"
        Me.txtRedniBroj.Size = New System.Drawing.Size(160, 21)
        Me.txtRedniBroj.TabIndex = 4
        '
        'lblBrojProtokola
        '
        Me.lblBrojProtokola.AutoSize = True
        Me.lblBrojProtokola.Location = New System.Drawing.Point(12, 93)
        Me.lblBrojProtokola.Name = "lblBrojProtokola"
        Me.lblBrojProtokola.Size = New System.Drawing.Size(100, 13)
        Me.lblBrojProtokola.TabIndex = 5
        Me.lblBrojProtokola.Text = "lblBrojProtokola"
        '
        'txtBrojProtokola
        '
        Me.txtBrojProtokola.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBrojProtokola.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtBrojProtokola.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtBrojProtokola.LeaveFocusColor = System.Drawing.Color.White
        Me.txtBrojProtokola.Location = New System.Drawing.Point(140, 90)
        Me.txtBrojProtokola.MaxLength = 255
        Me.txtBrojProtokola.Name = "txtBrojProtokola"
        Me.txtBrojProtokola.Size = New System.Drawing.Size(160, 21)
        Me.txtBrojProtokola.TabIndex = 6
        '
        'lblNaziv
        '
        Me.lblNaziv.AutoSize = True
        Me.lblNaziv.Location = New System.Drawing.Point(12, 120)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(100, 13)
        Me.lblNaziv.TabIndex = 7
        Me.lblNaziv.Text = "lblNaziv"
        '
        'txtNaziv
        '
        Me.txtNaziv.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNaziv.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNaziv.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNaziv.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNaziv.Location = New System.Drawing.Point(140, 117)
        Me.txtNaziv.MaxLength = 255
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(360, 21)
        Me.txtNaziv.TabIndex = 8
        '
        'lblPartner
        '
        Me.lblPartner.AutoSize = True
        Me.lblPartner.Location = New System.Drawing.Point(12, 147)
        Me.lblPartner.Name = "lblPartner"
        Me.lblPartner.Size = New System.Drawing.Size(100, 13)
        Me.lblPartner.TabIndex = 9
        Me.lblPartner.Text = "lblPartner"
        '
        'cboPartner
        '
        Me.cboPartner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartner.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboPartner.FormattingEnabled = True
        Me.cboPartner.LeaveFocusColor = System.Drawing.Color.White
        Me.cboPartner.Location = New System.Drawing.Point(140, 144)
        Me.cboPartner.Name = "cboPartner"
        Me.cboPartner.Size = New System.Drawing.Size(360, 21)
        Me.cboPartner.TabIndex = 10
        '
        'lblLokacija
        '
        Me.lblLokacija.AutoSize = True
        Me.lblLokacija.Location = New System.Drawing.Point(12, 174)
        Me.lblLokacija.Name = "lblLokacija"
        Me.lblLokacija.Size = New System.Drawing.Size(100, 13)
        Me.lblLokacija.TabIndex = 11
        Me.lblLokacija.Text = "lblLokacija"
        '
        'cboLokacija
        '
        Me.cboLokacija.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLokacija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboLokacija.FormattingEnabled = True
        Me.cboLokacija.LeaveFocusColor = System.Drawing.Color.White
        Me.cboLokacija.Location = New System.Drawing.Point(140, 171)
        Me.cboLokacija.Name = "cboLokacija"
        Me.cboLokacija.Size = New System.Drawing.Size(200, 21)
        Me.cboLokacija.TabIndex = 12
        '
        'lblVrstaKorisnika
        '
        Me.lblVrstaKorisnika.AutoSize = True
        Me.lblVrstaKorisnika.Location = New System.Drawing.Point(12, 201)
        Me.lblVrstaKorisnika.Name = "lblVrstaKorisnika"
        Me.lblVrstaKorisnika.Size = New System.Drawing.Size(100, 13)
        Me.lblVrstaKorisnika.TabIndex = 13
        Me.lblVrstaKorisnika.Text = "lblVrstaKorisnika"
        '
        'cboVrstaKorisnika
        '
        Me.cboVrstaKorisnika.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaKorisnika.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrstaKorisnika.FormattingEnabled = True
        Me.cboVrstaKorisnika.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrstaKorisnika.Location = New System.Drawing.Point(140, 198)
        Me.cboVrstaKorisnika.Name = "cboVrstaKorisnika"
        Me.cboVrstaKorisnika.Size = New System.Drawing.Size(360, 21)
        Me.cboVrstaKorisnika.TabIndex = 14
        '
        'lblVrstaProjekta
        '
        Me.lblVrstaProjekta.AutoSize = True
        Me.lblVrstaProjekta.Location = New System.Drawing.Point(12, 228)
        Me.lblVrstaProjekta.Name = "lblVrstaProjekta"
        Me.lblVrstaProjekta.Size = New System.Drawing.Size(100, 13)
        Me.lblVrstaProjekta.TabIndex = 15
        Me.lblVrstaProjekta.Text = "lblVrstaProjekta"
        '
        'cboVrstaProjekta
        '
        Me.cboVrstaProjekta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaProjekta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrstaProjekta.FormattingEnabled = True
        Me.cboVrstaProjekta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrstaProjekta.Location = New System.Drawing.Point(140, 225)
        Me.cboVrstaProjekta.Name = "cboVrstaProjekta"
        Me.cboVrstaProjekta.Size = New System.Drawing.Size(360, 21)
        Me.cboVrstaProjekta.TabIndex = 16
        '
        'lblKvalifikacija
        '
        Me.lblKvalifikacija.AutoSize = True
        Me.lblKvalifikacija.Location = New System.Drawing.Point(12, 255)
        Me.lblKvalifikacija.Name = "lblKvalifikacija"
        Me.lblKvalifikacija.Size = New System.Drawing.Size(100, 13)
        Me.lblKvalifikacija.TabIndex = 17
        Me.lblKvalifikacija.Text = "lblKvalifikacija"
        '
        'cboKvalifikacija
        '
        Me.cboKvalifikacija.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKvalifikacija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKvalifikacija.FormattingEnabled = True
        Me.cboKvalifikacija.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKvalifikacija.Location = New System.Drawing.Point(140, 252)
        Me.cboKvalifikacija.Name = "cboKvalifikacija"
        Me.cboKvalifikacija.Size = New System.Drawing.Size(360, 21)
        Me.cboKvalifikacija.TabIndex = 18
        '
        'lblPosto
        '
        Me.lblPosto.AutoSize = True
        Me.lblPosto.Location = New System.Drawing.Point(12, 282)
        Me.lblPosto.Name = "lblPosto"
        Me.lblPosto.Size = New System.Drawing.Size(100, 13)
        Me.lblPosto.TabIndex = 19
        Me.lblPosto.Text = "lblPosto"
        '
        'txtPosto
        '
        Me.txtPosto.Decimals = 2
        Me.txtPosto.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPosto.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtPosto.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtPosto.LeaveFocusColor = System.Drawing.Color.White
        Me.txtPosto.Location = New System.Drawing.Point(140, 279)
        Me.txtPosto.MaxLength = 255
        Me.txtPosto.Name = "txtPosto"
        Me.txtPosto.Size = New System.Drawing.Size(100, 21)
        Me.txtPosto.TabIndex = 20
        '
        'lblIzvor
        '
        Me.lblIzvor.AutoSize = True
        Me.lblIzvor.Location = New System.Drawing.Point(12, 309)
        Me.lblIzvor.Name = "lblIzvor"
        Me.lblIzvor.Size = New System.Drawing.Size(100, 13)
        Me.lblIzvor.TabIndex = 21
        Me.lblIzvor.Text = "lblIzvor"
        '
        'cboIzvor
        '
        Me.cboIzvor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIzvor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboIzvor.FormattingEnabled = True
        Me.cboIzvor.LeaveFocusColor = System.Drawing.Color.White
        Me.cboIzvor.Location = New System.Drawing.Point(140, 306)
        Me.cboIzvor.Name = "cboIzvor"
        Me.cboIzvor.Size = New System.Drawing.Size(360, 21)
        Me.cboIzvor.TabIndex = 22
        '
        'lblSkor
        '
        Me.lblSkor.AutoSize = True
        Me.lblSkor.Location = New System.Drawing.Point(12, 336)
        Me.lblSkor.Name = "lblSkor"
        Me.lblSkor.Size = New System.Drawing.Size(100, 13)
        Me.lblSkor.TabIndex = 23
        Me.lblSkor.Text = "lblSkor"
        '
        'txtSkor
        '
        Me.txtSkor.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSkor.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtSkor.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtSkor.LeaveFocusColor = System.Drawing.Color.White
        Me.txtSkor.Location = New System.Drawing.Point(140, 333)
        Me.txtSkor.MaxLength = 255
        Me.txtSkor.Name = "txtSkor"
        Me.txtSkor.Size = New System.Drawing.Size(100, 21)
        Me.txtSkor.TabIndex = 24
        '
        'lblUgovoreno
        '
        Me.lblUgovoreno.AutoSize = True
        Me.lblUgovoreno.Location = New System.Drawing.Point(12, 363)
        Me.lblUgovoreno.Name = "lblUgovoreno"
        Me.lblUgovoreno.Size = New System.Drawing.Size(100, 13)
        Me.lblUgovoreno.TabIndex = 25
        Me.lblUgovoreno.Text = "lblUgovoreno"
        '
        'txtUgovoreno
        '
        Me.txtUgovoreno.Decimals = 2
        Me.txtUgovoreno.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtUgovoreno.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtUgovoreno.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Brojevi
        Me.txtUgovoreno.LeaveFocusColor = System.Drawing.Color.White
        Me.txtUgovoreno.Location = New System.Drawing.Point(140, 360)
        Me.txtUgovoreno.MaxLength = 255
        Me.txtUgovoreno.Name = "txtUgovoreno"
        Me.txtUgovoreno.Size = New System.Drawing.Size(120, 21)
        Me.txtUgovoreno.TabIndex = 26
        '
        'lblNapomena
        '
        Me.lblNapomena.AutoSize = True
        Me.lblNapomena.Location = New System.Drawing.Point(12, 390)
        Me.lblNapomena.Name = "lblNapomena"
        Me.lblNapomena.Size = New System.Drawing.Size(100, 13)
        Me.lblNapomena.TabIndex = 27
        Me.lblNapomena.Text = "lblNapomena"
        '
        'txtNapomena
        '
        Me.txtNapomena.DefaultNumber = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNapomena.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtNapomena.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
        Me.txtNapomena.LeaveFocusColor = System.Drawing.Color.White
        Me.txtNapomena.Location = New System.Drawing.Point(140, 387)
        Me.txtNapomena.MaxLength = 4000
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.Size = New System.Drawing.Size(360, 60)
        Me.txtNapomena.TabIndex = 28
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 457)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 29
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(414, 457)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 30
        Me.cmdSave.Text = "save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'RevolvingSingle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 495)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtNapomena)
        Me.Controls.Add(Me.lblNapomena)
        Me.Controls.Add(Me.txtUgovoreno)
        Me.Controls.Add(Me.lblUgovoreno)
        Me.Controls.Add(Me.txtSkor)
        Me.Controls.Add(Me.lblSkor)
        Me.Controls.Add(Me.cboIzvor)
        Me.Controls.Add(Me.lblIzvor)
        Me.Controls.Add(Me.txtPosto)
        Me.Controls.Add(Me.lblPosto)
        Me.Controls.Add(Me.cboKvalifikacija)
        Me.Controls.Add(Me.lblKvalifikacija)
        Me.Controls.Add(Me.cboVrstaProjekta)
        Me.Controls.Add(Me.lblVrstaProjekta)
        Me.Controls.Add(Me.cboVrstaKorisnika)
        Me.Controls.Add(Me.lblVrstaKorisnika)
        Me.Controls.Add(Me.cboLokacija)
        Me.Controls.Add(Me.lblLokacija)
        Me.Controls.Add(Me.cboPartner)
        Me.Controls.Add(Me.lblPartner)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.lblNaziv)
        Me.Controls.Add(Me.txtBrojProtokola)
        Me.Controls.Add(Me.lblBrojProtokola)
        Me.Controls.Add(Me.txtRedniBroj)
        Me.Controls.Add(Me.lblRedniBroj)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.lblCode)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.KeyPreview = True
        Me.Name = "RevolvingSingle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RevolvingSingle"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As CalnoVex.ELComboVS8
    Friend WithEvents lblRedniBroj As System.Windows.Forms.Label
    Friend WithEvents txtRedniBroj As CalnoVex.ELTextVS8
    Friend WithEvents lblBrojProtokola As System.Windows.Forms.Label
    Friend WithEvents txtBrojProtokola As CalnoVex.ELTextVS8
    Friend WithEvents lblNaziv As System.Windows.Forms.Label
    Friend WithEvents txtNaziv As CalnoVex.ELTextVS8
    Friend WithEvents lblPartner As System.Windows.Forms.Label
    Friend WithEvents cboPartner As CalnoVex.ELComboVS8
    Friend WithEvents lblLokacija As System.Windows.Forms.Label
    Friend WithEvents cboLokacija As CalnoVex.ELComboVS8
    Friend WithEvents lblVrstaKorisnika As System.Windows.Forms.Label
    Friend WithEvents cboVrstaKorisnika As CalnoVex.ELComboVS8
    Friend WithEvents lblVrstaProjekta As System.Windows.Forms.Label
    Friend WithEvents cboVrstaProjekta As CalnoVex.ELComboVS8
    Friend WithEvents lblKvalifikacija As System.Windows.Forms.Label
    Friend WithEvents cboKvalifikacija As CalnoVex.ELComboVS8
    Friend WithEvents lblPosto As System.Windows.Forms.Label
    Friend WithEvents txtPosto As CalnoVex.ELTextVS8
    Friend WithEvents lblIzvor As System.Windows.Forms.Label
    Friend WithEvents cboIzvor As CalnoVex.ELComboVS8
    Friend WithEvents lblSkor As System.Windows.Forms.Label
    Friend WithEvents txtSkor As CalnoVex.ELTextVS8
    Friend WithEvents lblUgovoreno As System.Windows.Forms.Label
    Friend WithEvents txtUgovoreno As CalnoVex.ELTextVS8
    Friend WithEvents lblNapomena As System.Windows.Forms.Label
    Friend WithEvents txtNapomena As CalnoVex.ELTextVS8
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
End Class
