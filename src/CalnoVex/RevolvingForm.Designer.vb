<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RevolvingForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RevolvingForm))
        Me.LV = New System.Windows.Forms.ListView()
        Me.colSifra = New System.Windows.Forms.ColumnHeader()
        Me.colProjekat = New System.Windows.Forms.ColumnHeader()
        Me.colProgram = New System.Windows.Forms.ColumnHeader()
        Me.colObveznik = New System.Windows.Forms.ColumnHeader()
        Me.colLokacija = New System.Windows.Forms.ColumnHeader()
        Me.colVrstaKorisnika = New System.Windows.Forms.ColumnHeader()
        Me.colVrstaProjekta = New System.Windows.Forms.ColumnHeader()
        Me.colKvalifikacija = New System.Windows.Forms.ColumnHeader()
        Me.colNaziv = New System.Windows.Forms.ColumnHeader()
        Me.colKanton = New System.Windows.Forms.ColumnHeader()
        Me.colNapomena = New System.Windows.Forms.ColumnHeader()
        Me.colSVE = New System.Windows.Forms.ColumnHeader()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdModify = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtSifra = New System.Windows.Forms.TextBox()
        Me.txtNaziv = New System.Windows.Forms.TextBox()
        Me.txtKanton = New System.Windows.Forms.TextBox()
        Me.txtNapomena = New System.Windows.Forms.TextBox()
        Me.txtProgram = New System.Windows.Forms.TextBox()
        Me.cboProjekat = New CalnoVex.ELComboVS8()
        Me.cboKvalifikacija = New CalnoVex.ELComboVS8()
        Me.cboVrstaProjekta = New CalnoVex.ELComboVS8()
        Me.cboVrstaKorisnika = New CalnoVex.ELComboVS8()
        Me.cboLokacija = New CalnoVex.ELComboVS8()
        Me.cboObveznik = New CalnoVex.ELComboVS8()
        Me.cbSelect = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colSifra, Me.colProjekat, Me.colProgram, Me.colObveznik, Me.colLokacija, Me.colVrstaKorisnika, Me.colVrstaProjekta, Me.colKvalifikacija, Me.colNaziv, Me.colKanton, Me.colNapomena, Me.colSVE})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.Location = New System.Drawing.Point(12, 39)
        Me.LV.MultiSelect = False
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(838, 597)
        Me.LV.TabIndex = 216
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'colSifra
        '
        Me.colSifra.Text = "Šifra"
        '
        'colProjekat
        '
        Me.colProjekat.Text = "Projekat"
        '
        'colProgram
        '
        Me.colProgram.Text = "Program-Rbr"
        '
        'colObveznik
        '
        Me.colObveznik.Text = "Klijent"
        Me.colObveznik.Width = 80
        '
        'colLokacija
        '
        Me.colLokacija.Text = "Lokacija"
        Me.colLokacija.Width = 65
        '
        'colVrstaKorisnika
        '
        Me.colVrstaKorisnika.Text = "Vrsta Korisnika"
        Me.colVrstaKorisnika.Width = 80
        '
        'colVrstaProjekta
        '
        Me.colVrstaProjekta.Text = "Vrsta Projekta"
        Me.colVrstaProjekta.Width = 80
        '
        'colKvalifikacija
        '
        Me.colKvalifikacija.Text = "Kvalifikacija"
        Me.colKvalifikacija.Width = 70
        '
        'colNaziv
        '
        Me.colNaziv.Text = "Naziv"
        Me.colNaziv.Width = 70
        '
        'colKanton
        '
        Me.colKanton.Text = "Kanton"
        '
        'colNapomena
        '
        Me.colNapomena.Text = "Napomena"
        Me.colNapomena.Width = 70
        '
        'colSVE
        '
        Me.colSVE.Text = "Skor"
        Me.colSVE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colSVE.Width = 50
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(856, 609)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 215
        Me.cmdExit.Text = "exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(856, 577)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 214
        Me.cmdPrint.Text = "print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDelete.Location = New System.Drawing.Point(856, 534)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 26)
        Me.cmdDelete.TabIndex = 213
        Me.cmdDelete.Text = "delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdModify.Location = New System.Drawing.Point(856, 502)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(86, 26)
        Me.cmdModify.TabIndex = 212
        Me.cmdModify.Text = "modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(856, 470)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(86, 26)
        Me.cmdNew.TabIndex = 211
        Me.cmdNew.Text = "new"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.Location = New System.Drawing.Point(869, 39)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 210
        Me.PictureBox1.TabStop = False
        '
        'txtSifra
        '
        Me.txtSifra.Location = New System.Drawing.Point(32, 13)
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Size = New System.Drawing.Size(40, 20)
        Me.txtSifra.TabIndex = 217
        '
        'txtNaziv
        '
        Me.txtNaziv.Location = New System.Drawing.Point(584, 13)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(73, 20)
        Me.txtNaziv.TabIndex = 222
        '
        'txtKanton
        '
        Me.txtKanton.Location = New System.Drawing.Point(663, 13)
        Me.txtKanton.Name = "txtKanton"
        Me.txtKanton.Size = New System.Drawing.Size(53, 20)
        Me.txtKanton.TabIndex = 223
        '
        'txtNapomena
        '
        Me.txtNapomena.Location = New System.Drawing.Point(722, 14)
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.Size = New System.Drawing.Size(96, 20)
        Me.txtNapomena.TabIndex = 224
        '
        'txtProgram
        '
        Me.txtProgram.Location = New System.Drawing.Point(137, 14)
        Me.txtProgram.Name = "txtProgram"
        Me.txtProgram.Size = New System.Drawing.Size(60, 20)
        Me.txtProgram.TabIndex = 226
        '
        'cboProjekat
        '
        Me.cboProjekat.DropDownHeight = 200
        Me.cboProjekat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProjekat.DropDownWidth = 200
        Me.cboProjekat.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboProjekat.FormattingEnabled = True
        Me.cboProjekat.IntegralHeight = False
        Me.cboProjekat.LeaveFocusColor = System.Drawing.Color.White
        Me.cboProjekat.Location = New System.Drawing.Point(78, 14)
        Me.cboProjekat.MaxDropDownItems = 16
        Me.cboProjekat.Name = "cboProjekat"
        Me.cboProjekat.Size = New System.Drawing.Size(56, 21)
        Me.cboProjekat.TabIndex = 225
        '
        'cboKvalifikacija
        '
        Me.cboKvalifikacija.DropDownHeight = 200
        Me.cboKvalifikacija.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKvalifikacija.DropDownWidth = 200
        Me.cboKvalifikacija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboKvalifikacija.FormattingEnabled = True
        Me.cboKvalifikacija.IntegralHeight = False
        Me.cboKvalifikacija.LeaveFocusColor = System.Drawing.Color.White
        Me.cboKvalifikacija.Location = New System.Drawing.Point(511, 12)
        Me.cboKvalifikacija.MaxDropDownItems = 16
        Me.cboKvalifikacija.Name = "cboKvalifikacija"
        Me.cboKvalifikacija.Size = New System.Drawing.Size(67, 21)
        Me.cboKvalifikacija.TabIndex = 221
        '
        'cboVrstaProjekta
        '
        Me.cboVrstaProjekta.DropDownHeight = 200
        Me.cboVrstaProjekta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaProjekta.DropDownWidth = 200
        Me.cboVrstaProjekta.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrstaProjekta.FormattingEnabled = True
        Me.cboVrstaProjekta.IntegralHeight = False
        Me.cboVrstaProjekta.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrstaProjekta.Location = New System.Drawing.Point(421, 14)
        Me.cboVrstaProjekta.MaxDropDownItems = 16
        Me.cboVrstaProjekta.Name = "cboVrstaProjekta"
        Me.cboVrstaProjekta.Size = New System.Drawing.Size(75, 21)
        Me.cboVrstaProjekta.TabIndex = 220
        '
        'cboVrstaKorisnika
        '
        Me.cboVrstaKorisnika.DropDownHeight = 200
        Me.cboVrstaKorisnika.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaKorisnika.DropDownWidth = 200
        Me.cboVrstaKorisnika.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboVrstaKorisnika.FormattingEnabled = True
        Me.cboVrstaKorisnika.IntegralHeight = False
        Me.cboVrstaKorisnika.LeaveFocusColor = System.Drawing.Color.White
        Me.cboVrstaKorisnika.Location = New System.Drawing.Point(344, 12)
        Me.cboVrstaKorisnika.MaxDropDownItems = 16
        Me.cboVrstaKorisnika.Name = "cboVrstaKorisnika"
        Me.cboVrstaKorisnika.Size = New System.Drawing.Size(71, 21)
        Me.cboVrstaKorisnika.TabIndex = 219
        '
        'cboLokacija
        '
        Me.cboLokacija.DropDownHeight = 200
        Me.cboLokacija.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLokacija.DropDownWidth = 200
        Me.cboLokacija.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboLokacija.FormattingEnabled = True
        Me.cboLokacija.IntegralHeight = False
        Me.cboLokacija.LeaveFocusColor = System.Drawing.Color.White
        Me.cboLokacija.Location = New System.Drawing.Point(277, 13)
        Me.cboLokacija.MaxDropDownItems = 16
        Me.cboLokacija.Name = "cboLokacija"
        Me.cboLokacija.Size = New System.Drawing.Size(61, 21)
        Me.cboLokacija.TabIndex = 218
        '
        'cboObveznik
        '
        Me.cboObveznik.DropDownHeight = 200
        Me.cboObveznik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboObveznik.DropDownWidth = 200
        Me.cboObveznik.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboObveznik.FormattingEnabled = True
        Me.cboObveznik.IntegralHeight = False
        Me.cboObveznik.LeaveFocusColor = System.Drawing.Color.White
        Me.cboObveznik.Location = New System.Drawing.Point(203, 12)
        Me.cboObveznik.MaxDropDownItems = 16
        Me.cboObveznik.Name = "cboObveznik"
        Me.cboObveznik.Size = New System.Drawing.Size(68, 21)
        Me.cboObveznik.TabIndex = 209
        '
        'cbSelect
        '
        Me.cbSelect.AutoSize = True
        Me.cbSelect.Location = New System.Drawing.Point(12, 17)
        Me.cbSelect.Name = "cbSelect"
        Me.cbSelect.Size = New System.Drawing.Size(15, 14)
        Me.cbSelect.TabIndex = 227
        Me.cbSelect.UseVisualStyleBackColor = True
        '
        'RevolvingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 648)
        Me.Controls.Add(Me.cbSelect)
        Me.Controls.Add(Me.txtProgram)
        Me.Controls.Add(Me.cboProjekat)
        Me.Controls.Add(Me.txtNapomena)
        Me.Controls.Add(Me.txtKanton)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.cboKvalifikacija)
        Me.Controls.Add(Me.cboVrstaProjekta)
        Me.Controls.Add(Me.cboVrstaKorisnika)
        Me.Controls.Add(Me.cboLokacija)
        Me.Controls.Add(Me.txtSifra)
        Me.Controls.Add(Me.LV)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdModify)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cboObveznik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(960, 676)
        Me.Name = "RevolvingForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Revolving"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents colSifra As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVrstaKorisnika As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVrstaProjekta As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKvalifikacija As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNaziv As System.Windows.Forms.ColumnHeader
    Friend WithEvents colObveznik As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLokacija As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNapomena As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cboObveznik As CalnoVex.ELComboVS8
    Friend WithEvents txtSifra As System.Windows.Forms.TextBox
    Friend WithEvents cboLokacija As CalnoVex.ELComboVS8
    Friend WithEvents cboVrstaKorisnika As CalnoVex.ELComboVS8
    Friend WithEvents cboVrstaProjekta As CalnoVex.ELComboVS8
    Friend WithEvents cboKvalifikacija As CalnoVex.ELComboVS8
    Friend WithEvents txtNaziv As System.Windows.Forms.TextBox
    Friend WithEvents colKanton As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtKanton As System.Windows.Forms.TextBox
    Friend WithEvents txtNapomena As System.Windows.Forms.TextBox
    Friend WithEvents colProjekat As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProgram As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboProjekat As CalnoVex.ELComboVS8
    Friend WithEvents txtProgram As System.Windows.Forms.TextBox
    Friend WithEvents colSVE As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbSelect As System.Windows.Forms.CheckBox
End Class
