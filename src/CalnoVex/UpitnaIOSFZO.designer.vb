<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpitnaIOSFZO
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
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.lblNaziv = New System.Windows.Forms.Label
		Me.lblSifra = New System.Windows.Forms.LinkLabel
		Me.txtSifra = New CalnoVex.ELTextVS8
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.LVProjekti = New System.Windows.Forms.ListView
		Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
		Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
		Me.rbNajznacajnija = New System.Windows.Forms.RadioButton
		Me.rbStrukturaPotrazivanja = New System.Windows.Forms.RadioButton
		Me.chkBezKonta = New System.Windows.Forms.CheckBox
		Me.rbSamoSaSaldomNula = New System.Windows.Forms.RadioButton
		Me.rbPrikaziSamoSaObaveznama = New System.Windows.Forms.RadioButton
		Me.rbPrikaziSavPromet = New System.Windows.Forms.RadioButton
		Me.lblStanjeNaDan = New System.Windows.Forms.Label
		Me.txtStanjeNaDan = New CalnoVex.ELTextVS8
		Me.cmdExit = New System.Windows.Forms.Button
		Me.cmdPrint = New System.Windows.Forms.Button
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.lblNaziv)
		Me.GroupBox1.Controls.Add(Me.lblSifra)
		Me.GroupBox1.Controls.Add(Me.txtSifra)
		Me.GroupBox1.Controls.Add(Me.GroupBox2)
		Me.GroupBox1.Controls.Add(Me.lblStanjeNaDan)
		Me.GroupBox1.Controls.Add(Me.txtStanjeNaDan)
		Me.GroupBox1.Location = New System.Drawing.Point(10, 9)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(262, 408)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		'
		'lblNaziv
		'
		Me.lblNaziv.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.lblNaziv.Location = New System.Drawing.Point(106, 71)
		Me.lblNaziv.Name = "lblNaziv"
		Me.lblNaziv.Size = New System.Drawing.Size(150, 26)
		Me.lblNaziv.TabIndex = 204
		Me.lblNaziv.Text = "lblNaziv"
		'
		'lblSifra
		'
		Me.lblSifra.AutoSize = True
		Me.lblSifra.Location = New System.Drawing.Point(23, 50)
		Me.lblSifra.Name = "lblSifra"
		Me.lblSifra.Size = New System.Drawing.Size(39, 13)
		Me.lblSifra.TabIndex = 202
		Me.lblSifra.TabStop = True
		Me.lblSifra.Text = "lblSifra"
		'
		'txtSifra
		'
		Me.txtSifra.DefaultNumber = 0
		Me.txtSifra.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtSifra.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Tekst
		Me.txtSifra.LeaveFocusColor = System.Drawing.Color.White
		Me.txtSifra.Location = New System.Drawing.Point(109, 47)
		Me.txtSifra.MandatoryErrorText = Nothing
		Me.txtSifra.MaxLength = 16
		Me.txtSifra.Name = "txtSifra"
		Me.txtSifra.Size = New System.Drawing.Size(115, 21)
		Me.txtSifra.TabIndex = 203
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.LVProjekti)
		Me.GroupBox2.Controls.Add(Me.rbNajznacajnija)
		Me.GroupBox2.Controls.Add(Me.rbStrukturaPotrazivanja)
		Me.GroupBox2.Controls.Add(Me.chkBezKonta)
		Me.GroupBox2.Controls.Add(Me.rbSamoSaSaldomNula)
		Me.GroupBox2.Controls.Add(Me.rbPrikaziSamoSaObaveznama)
		Me.GroupBox2.Controls.Add(Me.rbPrikaziSavPromet)
		Me.GroupBox2.Location = New System.Drawing.Point(6, 92)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(250, 310)
		Me.GroupBox2.TabIndex = 201
		Me.GroupBox2.TabStop = False
		'
		'LVProjekti
		'
		Me.LVProjekti.CheckBoxes = True
		Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
		Me.LVProjekti.FullRowSelect = True
		Me.LVProjekti.GridLines = True
		Me.LVProjekti.HideSelection = False
		Me.LVProjekti.Location = New System.Drawing.Point(6, 172)
		Me.LVProjekti.MultiSelect = False
		Me.LVProjekti.Name = "LVProjekti"
		Me.LVProjekti.Size = New System.Drawing.Size(238, 132)
		Me.LVProjekti.TabIndex = 22
		Me.LVProjekti.UseCompatibleStateImageBehavior = False
		Me.LVProjekti.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Width = 20
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Width = 180
		'
		'rbNajznacajnija
		'
		Me.rbNajznacajnija.AutoSize = True
		Me.rbNajznacajnija.Location = New System.Drawing.Point(20, 149)
		Me.rbNajznacajnija.Name = "rbNajznacajnija"
		Me.rbNajznacajnija.Size = New System.Drawing.Size(152, 17)
		Me.rbNajznacajnija.TabIndex = 5
		Me.rbNajznacajnija.Text = "Najznačajnija Potraživanja"
		Me.rbNajznacajnija.UseVisualStyleBackColor = True
		'
		'rbStrukturaPotrazivanja
		'
		Me.rbStrukturaPotrazivanja.AutoSize = True
		Me.rbStrukturaPotrazivanja.Location = New System.Drawing.Point(20, 126)
		Me.rbStrukturaPotrazivanja.Name = "rbStrukturaPotrazivanja"
		Me.rbStrukturaPotrazivanja.Size = New System.Drawing.Size(133, 17)
		Me.rbStrukturaPotrazivanja.TabIndex = 4
		Me.rbStrukturaPotrazivanja.Text = "Struktura Potraživanja"
		Me.rbStrukturaPotrazivanja.UseVisualStyleBackColor = True
		'
		'chkBezKonta
		'
		Me.chkBezKonta.AutoSize = True
		Me.chkBezKonta.Location = New System.Drawing.Point(41, 89)
		Me.chkBezKonta.Name = "chkBezKonta"
		Me.chkBezKonta.Size = New System.Drawing.Size(91, 17)
		Me.chkBezKonta.TabIndex = 3
		Me.chkBezKonta.Text = "Zbirni Pregled"
		Me.chkBezKonta.UseVisualStyleBackColor = True
		'
		'rbSamoSaSaldomNula
		'
		Me.rbSamoSaSaldomNula.AutoSize = True
		Me.rbSamoSaSaldomNula.Location = New System.Drawing.Point(20, 66)
		Me.rbSamoSaSaldomNula.Name = "rbSamoSaSaldomNula"
		Me.rbSamoSaSaldomNula.Size = New System.Drawing.Size(124, 17)
		Me.rbSamoSaSaldomNula.TabIndex = 2
		Me.rbSamoSaSaldomNula.Text = "Samo sa saldom nula"
		Me.rbSamoSaSaldomNula.UseVisualStyleBackColor = True
		'
		'rbPrikaziSamoSaObaveznama
		'
		Me.rbPrikaziSamoSaObaveznama.AutoSize = True
		Me.rbPrikaziSamoSaObaveznama.Checked = True
		Me.rbPrikaziSamoSaObaveznama.Location = New System.Drawing.Point(20, 43)
		Me.rbPrikaziSamoSaObaveznama.Name = "rbPrikaziSamoSaObaveznama"
		Me.rbPrikaziSamoSaObaveznama.Size = New System.Drawing.Size(155, 17)
		Me.rbPrikaziSamoSaObaveznama.TabIndex = 1
		Me.rbPrikaziSamoSaObaveznama.TabStop = True
		Me.rbPrikaziSamoSaObaveznama.Text = "Prikaži samo sa obavezama"
		Me.rbPrikaziSamoSaObaveznama.UseVisualStyleBackColor = True
		'
		'rbPrikaziSavPromet
		'
		Me.rbPrikaziSavPromet.AutoSize = True
		Me.rbPrikaziSavPromet.Location = New System.Drawing.Point(20, 20)
		Me.rbPrikaziSavPromet.Name = "rbPrikaziSavPromet"
		Me.rbPrikaziSavPromet.Size = New System.Drawing.Size(112, 17)
		Me.rbPrikaziSavPromet.TabIndex = 0
		Me.rbPrikaziSavPromet.Text = "Prikaži sav promet"
		Me.rbPrikaziSavPromet.UseVisualStyleBackColor = True
		'
		'lblStanjeNaDan
		'
		Me.lblStanjeNaDan.AutoSize = True
		Me.lblStanjeNaDan.Location = New System.Drawing.Point(23, 23)
		Me.lblStanjeNaDan.Name = "lblStanjeNaDan"
		Me.lblStanjeNaDan.Size = New System.Drawing.Size(80, 13)
		Me.lblStanjeNaDan.TabIndex = 6
		Me.lblStanjeNaDan.Text = "lblStanjeNaDan"
		'
		'txtStanjeNaDan
		'
		Me.txtStanjeNaDan.DefaultNumber = 0
		Me.txtStanjeNaDan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
		Me.txtStanjeNaDan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
		Me.txtStanjeNaDan.LeaveFocusColor = System.Drawing.Color.White
		Me.txtStanjeNaDan.Location = New System.Drawing.Point(109, 20)
		Me.txtStanjeNaDan.MandatoryErrorText = Nothing
		Me.txtStanjeNaDan.MaxLength = 16
		Me.txtStanjeNaDan.Name = "txtStanjeNaDan"
		Me.txtStanjeNaDan.Size = New System.Drawing.Size(115, 21)
		Me.txtStanjeNaDan.TabIndex = 1
		Me.txtStanjeNaDan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'cmdExit
		'
		Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdExit.Location = New System.Drawing.Point(10, 423)
		Me.cmdExit.Name = "cmdExit"
		Me.cmdExit.Size = New System.Drawing.Size(86, 26)
		Me.cmdExit.TabIndex = 102
		Me.cmdExit.Text = "exit"
		Me.cmdExit.UseVisualStyleBackColor = True
		'
		'cmdPrint
		'
		Me.cmdPrint.Location = New System.Drawing.Point(186, 423)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
		Me.cmdPrint.TabIndex = 101
		Me.cmdPrint.Text = "print"
		Me.cmdPrint.UseVisualStyleBackColor = True
		'
		'UpitnaIOSFZO
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.cmdExit
		Me.ClientSize = New System.Drawing.Size(284, 461)
		Me.Controls.Add(Me.cmdExit)
		Me.Controls.Add(Me.cmdPrint)
		Me.Controls.Add(Me.GroupBox1)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "UpitnaIOSFZO"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "IOS BRITENEX"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents cmdExit As System.Windows.Forms.Button
	Friend WithEvents cmdPrint As System.Windows.Forms.Button
	Friend WithEvents lblStanjeNaDan As System.Windows.Forms.Label
	Friend WithEvents txtStanjeNaDan As CalnoVex.ELTextVS8
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents rbSamoSaSaldomNula As System.Windows.Forms.RadioButton
	Friend WithEvents rbPrikaziSamoSaObaveznama As System.Windows.Forms.RadioButton
	Friend WithEvents rbPrikaziSavPromet As System.Windows.Forms.RadioButton
	Friend WithEvents chkBezKonta As System.Windows.Forms.CheckBox
	Friend WithEvents lblNaziv As System.Windows.Forms.Label
	Friend WithEvents lblSifra As System.Windows.Forms.LinkLabel
	Friend WithEvents txtSifra As CalnoVex.ELTextVS8
	Friend WithEvents rbStrukturaPotrazivanja As System.Windows.Forms.RadioButton
	Friend WithEvents rbNajznacajnija As System.Windows.Forms.RadioButton
	Friend WithEvents LVProjekti As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
End Class
