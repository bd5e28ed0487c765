<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RevolvingWizard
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
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.LVLokacije = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVPartneri = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVKantoni = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVIzvori = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVVrsteKorisnika = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVVrsteProjekta = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVKlasifikacijaProjekta = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbKlijent = New System.Windows.Forms.RadioButton()
        Me.rbKvalifikacijaProjekta = New System.Windows.Forms.RadioButton()
        Me.rbVrstaKorisnika = New System.Windows.Forms.RadioButton()
        Me.rbVrstaProjekta = New System.Windows.Forms.RadioButton()
        Me.rbKanton = New System.Windows.Forms.RadioButton()
        Me.rbLokacija = New System.Windows.Forms.RadioButton()
        Me.rbPoProjektu = New System.Windows.Forms.RadioButton()
        Me.cboUgovoreni = New CalnoVex.ELComboVS8()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LVProjekti
        '
        Me.LVProjekti.CheckBoxes = True
        Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LVProjekti.FullRowSelect = True
        Me.LVProjekti.GridLines = True
        Me.LVProjekti.HideSelection = False
        Me.LVProjekti.Location = New System.Drawing.Point(12, 12)
        Me.LVProjekti.MultiSelect = False
        Me.LVProjekti.Name = "LVProjekti"
        Me.LVProjekti.Size = New System.Drawing.Size(229, 198)
        Me.LVProjekti.TabIndex = 22
        Me.LVProjekti.UseCompatibleStateImageBehavior = False
        Me.LVProjekti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Projekat"
        Me.ColumnHeader2.Width = 180
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Location = New System.Drawing.Point(625, 626)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 27
        Me.cmdPrint.Text = "Printaj"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 626)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 28
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'LVLokacije
        '
        Me.LVLokacije.CheckBoxes = True
        Me.LVLokacije.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12})
        Me.LVLokacije.FullRowSelect = True
        Me.LVLokacije.GridLines = True
        Me.LVLokacije.HideSelection = False
        Me.LVLokacije.Location = New System.Drawing.Point(247, 12)
        Me.LVLokacije.MultiSelect = False
        Me.LVLokacije.Name = "LVLokacije"
        Me.LVLokacije.Size = New System.Drawing.Size(229, 198)
        Me.LVLokacije.TabIndex = 40
        Me.LVLokacije.UseCompatibleStateImageBehavior = False
        Me.LVLokacije.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = ""
        Me.ColumnHeader11.Width = 20
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Lokacija"
        Me.ColumnHeader12.Width = 180
        '
        'LVPartneri
        '
        Me.LVPartneri.CheckBoxes = True
        Me.LVPartneri.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.LVPartneri.FullRowSelect = True
        Me.LVPartneri.GridLines = True
        Me.LVPartneri.HideSelection = False
        Me.LVPartneri.Location = New System.Drawing.Point(482, 12)
        Me.LVPartneri.MultiSelect = False
        Me.LVPartneri.Name = "LVPartneri"
        Me.LVPartneri.Size = New System.Drawing.Size(229, 198)
        Me.LVPartneri.TabIndex = 41
        Me.LVPartneri.UseCompatibleStateImageBehavior = False
        Me.LVPartneri.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.Width = 20
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Partner"
        Me.ColumnHeader4.Width = 180
        '
        'LVKantoni
        '
        Me.LVKantoni.CheckBoxes = True
        Me.LVKantoni.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LVKantoni.FullRowSelect = True
        Me.LVKantoni.GridLines = True
        Me.LVKantoni.HideSelection = False
        Me.LVKantoni.Location = New System.Drawing.Point(12, 216)
        Me.LVKantoni.MultiSelect = False
        Me.LVKantoni.Name = "LVKantoni"
        Me.LVKantoni.Size = New System.Drawing.Size(229, 198)
        Me.LVKantoni.TabIndex = 42
        Me.LVKantoni.UseCompatibleStateImageBehavior = False
        Me.LVKantoni.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.Width = 20
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Kanton"
        Me.ColumnHeader6.Width = 180
        '
        'LVIzvori
        '
        Me.LVIzvori.CheckBoxes = True
        Me.LVIzvori.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.LVIzvori.FullRowSelect = True
        Me.LVIzvori.GridLines = True
        Me.LVIzvori.HideSelection = False
        Me.LVIzvori.Location = New System.Drawing.Point(247, 216)
        Me.LVIzvori.MultiSelect = False
        Me.LVIzvori.Name = "LVIzvori"
        Me.LVIzvori.Size = New System.Drawing.Size(229, 198)
        Me.LVIzvori.TabIndex = 43
        Me.LVIzvori.UseCompatibleStateImageBehavior = False
        Me.LVIzvori.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.Width = 20
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Izvor"
        Me.ColumnHeader8.Width = 180
        '
        'LVVrsteKorisnika
        '
        Me.LVVrsteKorisnika.CheckBoxes = True
        Me.LVVrsteKorisnika.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.LVVrsteKorisnika.FullRowSelect = True
        Me.LVVrsteKorisnika.GridLines = True
        Me.LVVrsteKorisnika.HideSelection = False
        Me.LVVrsteKorisnika.Location = New System.Drawing.Point(482, 216)
        Me.LVVrsteKorisnika.MultiSelect = False
        Me.LVVrsteKorisnika.Name = "LVVrsteKorisnika"
        Me.LVVrsteKorisnika.Size = New System.Drawing.Size(229, 198)
        Me.LVVrsteKorisnika.TabIndex = 44
        Me.LVVrsteKorisnika.UseCompatibleStateImageBehavior = False
        Me.LVVrsteKorisnika.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = ""
        Me.ColumnHeader9.Width = 20
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Vrsta Korisnika"
        Me.ColumnHeader10.Width = 180
        '
        'LVVrsteProjekta
        '
        Me.LVVrsteProjekta.CheckBoxes = True
        Me.LVVrsteProjekta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14})
        Me.LVVrsteProjekta.FullRowSelect = True
        Me.LVVrsteProjekta.GridLines = True
        Me.LVVrsteProjekta.HideSelection = False
        Me.LVVrsteProjekta.Location = New System.Drawing.Point(12, 420)
        Me.LVVrsteProjekta.MultiSelect = False
        Me.LVVrsteProjekta.Name = "LVVrsteProjekta"
        Me.LVVrsteProjekta.Size = New System.Drawing.Size(229, 198)
        Me.LVVrsteProjekta.TabIndex = 45
        Me.LVVrsteProjekta.UseCompatibleStateImageBehavior = False
        Me.LVVrsteProjekta.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = ""
        Me.ColumnHeader13.Width = 20
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Vrsta Projekta"
        Me.ColumnHeader14.Width = 180
        '
        'LVKlasifikacijaProjekta
        '
        Me.LVKlasifikacijaProjekta.CheckBoxes = True
        Me.LVKlasifikacijaProjekta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16})
        Me.LVKlasifikacijaProjekta.FullRowSelect = True
        Me.LVKlasifikacijaProjekta.GridLines = True
        Me.LVKlasifikacijaProjekta.HideSelection = False
        Me.LVKlasifikacijaProjekta.Location = New System.Drawing.Point(247, 420)
        Me.LVKlasifikacijaProjekta.MultiSelect = False
        Me.LVKlasifikacijaProjekta.Name = "LVKlasifikacijaProjekta"
        Me.LVKlasifikacijaProjekta.Size = New System.Drawing.Size(229, 198)
        Me.LVKlasifikacijaProjekta.TabIndex = 46
        Me.LVKlasifikacijaProjekta.UseCompatibleStateImageBehavior = False
        Me.LVKlasifikacijaProjekta.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = ""
        Me.ColumnHeader15.Width = 20
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Kvalifikacija Projekta"
        Me.ColumnHeader16.Width = 180
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbKlijent)
        Me.GroupBox1.Controls.Add(Me.rbKvalifikacijaProjekta)
        Me.GroupBox1.Controls.Add(Me.rbVrstaKorisnika)
        Me.GroupBox1.Controls.Add(Me.rbVrstaProjekta)
        Me.GroupBox1.Controls.Add(Me.rbKanton)
        Me.GroupBox1.Controls.Add(Me.rbLokacija)
        Me.GroupBox1.Controls.Add(Me.rbPoProjektu)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(482, 420)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 200)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grupiranje"
        '
        'rbKlijent
        '
        Me.rbKlijent.AutoSize = True
        Me.rbKlijent.Location = New System.Drawing.Point(46, 158)
        Me.rbKlijent.Name = "rbKlijent"
        Me.rbKlijent.Size = New System.Drawing.Size(75, 17)
        Me.rbKlijent.TabIndex = 7
        Me.rbKlijent.Text = "po Klijentu"
        Me.rbKlijent.UseVisualStyleBackColor = True
        '
        'rbKvalifikacijaProjekta
        '
        Me.rbKvalifikacijaProjekta.AutoSize = True
        Me.rbKvalifikacijaProjekta.Location = New System.Drawing.Point(46, 135)
        Me.rbKvalifikacijaProjekta.Name = "rbKvalifikacijaProjekta"
        Me.rbKvalifikacijaProjekta.Size = New System.Drawing.Size(134, 17)
        Me.rbKvalifikacijaProjekta.TabIndex = 6
        Me.rbKvalifikacijaProjekta.Text = "po Kvalifikaciji Projekta"
        Me.rbKvalifikacijaProjekta.UseVisualStyleBackColor = True
        '
        'rbVrstaKorisnika
        '
        Me.rbVrstaKorisnika.AutoSize = True
        Me.rbVrstaKorisnika.Location = New System.Drawing.Point(46, 112)
        Me.rbVrstaKorisnika.Name = "rbVrstaKorisnika"
        Me.rbVrstaKorisnika.Size = New System.Drawing.Size(106, 17)
        Me.rbVrstaKorisnika.TabIndex = 5
        Me.rbVrstaKorisnika.Text = "po Vrsti Korisnika"
        Me.rbVrstaKorisnika.UseVisualStyleBackColor = True
        '
        'rbVrstaProjekta
        '
        Me.rbVrstaProjekta.AutoSize = True
        Me.rbVrstaProjekta.Location = New System.Drawing.Point(46, 89)
        Me.rbVrstaProjekta.Name = "rbVrstaProjekta"
        Me.rbVrstaProjekta.Size = New System.Drawing.Size(104, 17)
        Me.rbVrstaProjekta.TabIndex = 4
        Me.rbVrstaProjekta.Text = "po Vrsti Projekta"
        Me.rbVrstaProjekta.UseVisualStyleBackColor = True
        '
        'rbKanton
        '
        Me.rbKanton.AutoSize = True
        Me.rbKanton.Location = New System.Drawing.Point(46, 66)
        Me.rbKanton.Name = "rbKanton"
        Me.rbKanton.Size = New System.Drawing.Size(80, 17)
        Me.rbKanton.TabIndex = 3
        Me.rbKanton.Text = "po Kantonu"
        Me.rbKanton.UseVisualStyleBackColor = True
        '
        'rbLokacija
        '
        Me.rbLokacija.AutoSize = True
        Me.rbLokacija.Location = New System.Drawing.Point(46, 43)
        Me.rbLokacija.Name = "rbLokacija"
        Me.rbLokacija.Size = New System.Drawing.Size(74, 17)
        Me.rbLokacija.TabIndex = 2
        Me.rbLokacija.Text = "po Lokaciji"
        Me.rbLokacija.UseVisualStyleBackColor = True
        '
        'rbPoProjektu
        '
        Me.rbPoProjektu.AutoSize = True
        Me.rbPoProjektu.Checked = True
        Me.rbPoProjektu.Location = New System.Drawing.Point(46, 20)
        Me.rbPoProjektu.Name = "rbPoProjektu"
        Me.rbPoProjektu.Size = New System.Drawing.Size(80, 17)
        Me.rbPoProjektu.TabIndex = 1
        Me.rbPoProjektu.TabStop = True
        Me.rbPoProjektu.Text = "po Projektu"
        Me.rbPoProjektu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbPoProjektu.UseVisualStyleBackColor = True
        '
        'cboUgovoreni
        '
        Me.cboUgovoreni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUgovoreni.DropDownWidth = 400
        Me.cboUgovoreni.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.cboUgovoreni.FormattingEnabled = True
        Me.cboUgovoreni.LeaveFocusColor = System.Drawing.Color.White
        Me.cboUgovoreni.Location = New System.Drawing.Point(482, 630)
        Me.cboUgovoreni.MaxDropDownItems = 24
        Me.cboUgovoreni.Name = "cboUgovoreni"
        Me.cboUgovoreni.Size = New System.Drawing.Size(137, 21)
        Me.cboUgovoreni.TabIndex = 48
        '
        'RevolvingWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(723, 664)
        Me.Controls.Add(Me.cboUgovoreni)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LVKlasifikacijaProjekta)
        Me.Controls.Add(Me.LVVrsteProjekta)
        Me.Controls.Add(Me.LVVrsteKorisnika)
        Me.Controls.Add(Me.LVIzvori)
        Me.Controls.Add(Me.LVKantoni)
        Me.Controls.Add(Me.LVPartneri)
        Me.Controls.Add(Me.LVLokacije)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LVProjekti)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RevolvingWizard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Revolving Wizard"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LVProjekti As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents LVLokacije As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVPartneri As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVKantoni As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVIzvori As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVVrsteKorisnika As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVVrsteProjekta As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVKlasifikacijaProjekta As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbKlijent As System.Windows.Forms.RadioButton
    Friend WithEvents rbKvalifikacijaProjekta As System.Windows.Forms.RadioButton
    Friend WithEvents rbVrstaKorisnika As System.Windows.Forms.RadioButton
    Friend WithEvents rbVrstaProjekta As System.Windows.Forms.RadioButton
    Friend WithEvents rbKanton As System.Windows.Forms.RadioButton
    Friend WithEvents rbLokacija As System.Windows.Forms.RadioButton
    Friend WithEvents rbPoProjektu As System.Windows.Forms.RadioButton
    Friend WithEvents cboUgovoreni As ELComboVS8
End Class
