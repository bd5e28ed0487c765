Partial Class PravnaWizardForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LVGodine = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.LVVrste = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVProjekti = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVObveznici = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVPolugodista = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVBrojRjesenja = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVDatumIzdavanjaRjesenja = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatumIzdavanjaRjesenja = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVDatumPrijemaRjesenja = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatumPrijemaRjesenja = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtBrojRjesenja = New System.Windows.Forms.TextBox()
        Me.txtObveznik = New System.Windows.Forms.TextBox()
        Me.LVIznosPotrazivanja = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colIznosPotrazivanja = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVUplaceniIznos = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colUplaceniIznos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVOstaloZaNaplatu = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colOstaloZaNaplatu = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVDatumUplate = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatumUplate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVZalbaNaRjesenje = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colZalbaNaRjesenje = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVOdluka2Stepenog = New System.Windows.Forms.ListView()
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colOdluka2Stepenog = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVDatumPadanjaUDocniju = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatumPodanjaUDocniju = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVDatumIzdavanjaOpomene = New System.Windows.Forms.ListView()
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatumIzdavanjaOpomene = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVDatumPrijemaOpomene = New System.Windows.Forms.ListView()
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatumPrijemaOpomene = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVDatumUplatePoOpomeni = New System.Windows.Forms.ListView()
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatumUplatePoOpomeni = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVKamata = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKamata = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVDatumDostavePrijedloga = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatumDostavePrijedloga = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVIznosGlavniceKamate = New System.Windows.Forms.ListView()
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colIznosGlavniceKamate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVIshod = New System.Windows.Forms.ListView()
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVNapomena = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtDatumIzdavanjaRjesenja = New System.Windows.Forms.TextBox()
        Me.txtDatumUplate = New System.Windows.Forms.TextBox()
        Me.lblOdDat = New System.Windows.Forms.Label()
        Me.txtIznosPotrazivanja = New System.Windows.Forms.TextBox()
        Me.txtStanjeNaDan = New CalnoVex.ELTextVS8()
        Me.txtUplaceniIznos = New System.Windows.Forms.TextBox()
        Me.txtOstaloZaNaplatu = New System.Windows.Forms.TextBox()
        Me.txtObracunKamate = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'LVGodine
        '
        Me.LVGodine.CheckBoxes = True
        Me.LVGodine.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11})
        Me.LVGodine.FullRowSelect = True
        Me.LVGodine.GridLines = True
        Me.LVGodine.HideSelection = False
        Me.LVGodine.Location = New System.Drawing.Point(12, 12)
        Me.LVGodine.MultiSelect = False
        Me.LVGodine.Name = "LVGodine"
        Me.LVGodine.Size = New System.Drawing.Size(229, 130)
        Me.LVGodine.TabIndex = 0
        Me.LVGodine.UseCompatibleStateImageBehavior = False
        Me.LVGodine.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Godina"
        Me.ColumnHeader11.Width = 202
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(1092, 692)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(86, 26)
        Me.cmdPrint.TabIndex = 101
        Me.cmdPrint.Text = "Printaj"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(12, 692)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(86, 26)
        Me.cmdExit.TabIndex = 102
        Me.cmdExit.Text = "Izlaz"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'LVVrste
        '
        Me.LVVrste.CheckBoxes = True
        Me.LVVrste.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LVVrste.FullRowSelect = True
        Me.LVVrste.GridLines = True
        Me.LVVrste.HideSelection = False
        Me.LVVrste.Location = New System.Drawing.Point(247, 12)
        Me.LVVrste.MultiSelect = False
        Me.LVVrste.Name = "LVVrste"
        Me.LVVrste.Size = New System.Drawing.Size(229, 130)
        Me.LVVrste.TabIndex = 1
        Me.LVVrste.UseCompatibleStateImageBehavior = False
        Me.LVVrste.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Vrsta"
        Me.ColumnHeader1.Width = 202
        '
        'LVProjekti
        '
        Me.LVProjekti.CheckBoxes = True
        Me.LVProjekti.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LVProjekti.FullRowSelect = True
        Me.LVProjekti.GridLines = True
        Me.LVProjekti.HideSelection = False
        Me.LVProjekti.Location = New System.Drawing.Point(482, 12)
        Me.LVProjekti.MultiSelect = False
        Me.LVProjekti.Name = "LVProjekti"
        Me.LVProjekti.Size = New System.Drawing.Size(229, 130)
        Me.LVProjekti.TabIndex = 2
        Me.LVProjekti.UseCompatibleStateImageBehavior = False
        Me.LVProjekti.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ""
        Me.ColumnHeader2.Width = 20
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Projekat"
        Me.ColumnHeader3.Width = 180
        '
        'LVObveznici
        '
        Me.LVObveznici.CheckBoxes = True
        Me.LVObveznici.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.LVObveznici.FullRowSelect = True
        Me.LVObveznici.GridLines = True
        Me.LVObveznici.HideSelection = False
        Me.LVObveznici.Location = New System.Drawing.Point(717, 32)
        Me.LVObveznici.MultiSelect = False
        Me.LVObveznici.Name = "LVObveznici"
        Me.LVObveznici.Size = New System.Drawing.Size(229, 246)
        Me.LVObveznici.TabIndex = 3
        Me.LVObveznici.UseCompatibleStateImageBehavior = False
        Me.LVObveznici.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = ""
        Me.ColumnHeader4.Width = 20
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "2. Obveznik uplate"
        Me.ColumnHeader5.Width = 180
        '
        'LVPolugodista
        '
        Me.LVPolugodista.CheckBoxes = True
        Me.LVPolugodista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6})
        Me.LVPolugodista.FullRowSelect = True
        Me.LVPolugodista.GridLines = True
        Me.LVPolugodista.HideSelection = False
        Me.LVPolugodista.Location = New System.Drawing.Point(12, 148)
        Me.LVPolugodista.MultiSelect = False
        Me.LVPolugodista.Name = "LVPolugodista"
        Me.LVPolugodista.Size = New System.Drawing.Size(229, 130)
        Me.LVPolugodista.TabIndex = 5
        Me.LVPolugodista.UseCompatibleStateImageBehavior = False
        Me.LVPolugodista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "3. Polugodište"
        Me.ColumnHeader6.Width = 202
        '
        'LVBrojRjesenja
        '
        Me.LVBrojRjesenja.CheckBoxes = True
        Me.LVBrojRjesenja.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7})
        Me.LVBrojRjesenja.FullRowSelect = True
        Me.LVBrojRjesenja.GridLines = True
        Me.LVBrojRjesenja.HideSelection = False
        Me.LVBrojRjesenja.Location = New System.Drawing.Point(952, 32)
        Me.LVBrojRjesenja.MultiSelect = False
        Me.LVBrojRjesenja.Name = "LVBrojRjesenja"
        Me.LVBrojRjesenja.Size = New System.Drawing.Size(229, 246)
        Me.LVBrojRjesenja.TabIndex = 4
        Me.LVBrojRjesenja.UseCompatibleStateImageBehavior = False
        Me.LVBrojRjesenja.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "4. Broj rješenja"
        Me.ColumnHeader7.Width = 202
        '
        'LVDatumIzdavanjaRjesenja
        '
        Me.LVDatumIzdavanjaRjesenja.CheckBoxes = True
        Me.LVDatumIzdavanjaRjesenja.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.colDatumIzdavanjaRjesenja})
        Me.LVDatumIzdavanjaRjesenja.FullRowSelect = True
        Me.LVDatumIzdavanjaRjesenja.GridLines = True
        Me.LVDatumIzdavanjaRjesenja.HideSelection = False
        Me.LVDatumIzdavanjaRjesenja.Location = New System.Drawing.Point(247, 166)
        Me.LVDatumIzdavanjaRjesenja.MultiSelect = False
        Me.LVDatumIzdavanjaRjesenja.Name = "LVDatumIzdavanjaRjesenja"
        Me.LVDatumIzdavanjaRjesenja.Size = New System.Drawing.Size(229, 112)
        Me.LVDatumIzdavanjaRjesenja.TabIndex = 6
        Me.LVDatumIzdavanjaRjesenja.UseCompatibleStateImageBehavior = False
        Me.LVDatumIzdavanjaRjesenja.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "5. Datum izdavanja rješenja"
        Me.ColumnHeader8.Width = 202
        '
        'colDatumIzdavanjaRjesenja
        '
        Me.colDatumIzdavanjaRjesenja.Text = "colDatumIzdavanjaRjesenja"
        Me.colDatumIzdavanjaRjesenja.Width = 100
        '
        'LVDatumPrijemaRjesenja
        '
        Me.LVDatumPrijemaRjesenja.CheckBoxes = True
        Me.LVDatumPrijemaRjesenja.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.colDatumPrijemaRjesenja})
        Me.LVDatumPrijemaRjesenja.FullRowSelect = True
        Me.LVDatumPrijemaRjesenja.GridLines = True
        Me.LVDatumPrijemaRjesenja.HideSelection = False
        Me.LVDatumPrijemaRjesenja.Location = New System.Drawing.Point(482, 148)
        Me.LVDatumPrijemaRjesenja.MultiSelect = False
        Me.LVDatumPrijemaRjesenja.Name = "LVDatumPrijemaRjesenja"
        Me.LVDatumPrijemaRjesenja.Size = New System.Drawing.Size(229, 130)
        Me.LVDatumPrijemaRjesenja.TabIndex = 7
        Me.LVDatumPrijemaRjesenja.UseCompatibleStateImageBehavior = False
        Me.LVDatumPrijemaRjesenja.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "6. Datum prijema rješenja"
        Me.ColumnHeader9.Width = 202
        '
        'colDatumPrijemaRjesenja
        '
        Me.colDatumPrijemaRjesenja.Text = "colDatumIzdavanjaRjesenja"
        Me.colDatumPrijemaRjesenja.Width = 100
        '
        'txtBrojRjesenja
        '
        Me.txtBrojRjesenja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBrojRjesenja.Location = New System.Drawing.Point(952, 12)
        Me.txtBrojRjesenja.Name = "txtBrojRjesenja"
        Me.txtBrojRjesenja.Size = New System.Drawing.Size(229, 21)
        Me.txtBrojRjesenja.TabIndex = 202
        '
        'txtObveznik
        '
        Me.txtObveznik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObveznik.Location = New System.Drawing.Point(717, 12)
        Me.txtObveznik.Name = "txtObveznik"
        Me.txtObveznik.Size = New System.Drawing.Size(229, 21)
        Me.txtObveznik.TabIndex = 201
        '
        'LVIznosPotrazivanja
        '
        Me.LVIznosPotrazivanja.CheckBoxes = True
        Me.LVIznosPotrazivanja.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.colIznosPotrazivanja})
        Me.LVIznosPotrazivanja.FullRowSelect = True
        Me.LVIznosPotrazivanja.GridLines = True
        Me.LVIznosPotrazivanja.HideSelection = False
        Me.LVIznosPotrazivanja.Location = New System.Drawing.Point(12, 303)
        Me.LVIznosPotrazivanja.MultiSelect = False
        Me.LVIznosPotrazivanja.Name = "LVIznosPotrazivanja"
        Me.LVIznosPotrazivanja.Size = New System.Drawing.Size(229, 111)
        Me.LVIznosPotrazivanja.TabIndex = 8
        Me.LVIznosPotrazivanja.UseCompatibleStateImageBehavior = False
        Me.LVIznosPotrazivanja.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "7. Iznos Potraživanja"
        Me.ColumnHeader10.Width = 202
        '
        'colIznosPotrazivanja
        '
        Me.colIznosPotrazivanja.Text = "colIznosPotrazivanja"
        Me.colIznosPotrazivanja.Width = 94
        '
        'LVUplaceniIznos
        '
        Me.LVUplaceniIznos.CheckBoxes = True
        Me.LVUplaceniIznos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.colUplaceniIznos})
        Me.LVUplaceniIznos.FullRowSelect = True
        Me.LVUplaceniIznos.GridLines = True
        Me.LVUplaceniIznos.HideSelection = False
        Me.LVUplaceniIznos.Location = New System.Drawing.Point(247, 303)
        Me.LVUplaceniIznos.MultiSelect = False
        Me.LVUplaceniIznos.Name = "LVUplaceniIznos"
        Me.LVUplaceniIznos.Size = New System.Drawing.Size(229, 111)
        Me.LVUplaceniIznos.TabIndex = 9
        Me.LVUplaceniIznos.UseCompatibleStateImageBehavior = False
        Me.LVUplaceniIznos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "8. Uplaćeni Iznos"
        Me.ColumnHeader12.Width = 202
        '
        'colUplaceniIznos
        '
        Me.colUplaceniIznos.Text = "colUplaceniIznos"
        Me.colUplaceniIznos.Width = 94
        '
        'LVOstaloZaNaplatu
        '
        Me.LVOstaloZaNaplatu.CheckBoxes = True
        Me.LVOstaloZaNaplatu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.colOstaloZaNaplatu})
        Me.LVOstaloZaNaplatu.FullRowSelect = True
        Me.LVOstaloZaNaplatu.GridLines = True
        Me.LVOstaloZaNaplatu.HideSelection = False
        Me.LVOstaloZaNaplatu.Location = New System.Drawing.Point(717, 303)
        Me.LVOstaloZaNaplatu.MultiSelect = False
        Me.LVOstaloZaNaplatu.Name = "LVOstaloZaNaplatu"
        Me.LVOstaloZaNaplatu.Size = New System.Drawing.Size(229, 111)
        Me.LVOstaloZaNaplatu.TabIndex = 11
        Me.LVOstaloZaNaplatu.UseCompatibleStateImageBehavior = False
        Me.LVOstaloZaNaplatu.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "10. Ostalo za Naplatu"
        Me.ColumnHeader13.Width = 202
        '
        'colOstaloZaNaplatu
        '
        Me.colOstaloZaNaplatu.Text = "colOstaloZaNaplatu"
        Me.colOstaloZaNaplatu.Width = 94
        '
        'LVDatumUplate
        '
        Me.LVDatumUplate.CheckBoxes = True
        Me.LVDatumUplate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.colDatumUplate})
        Me.LVDatumUplate.FullRowSelect = True
        Me.LVDatumUplate.GridLines = True
        Me.LVDatumUplate.HideSelection = False
        Me.LVDatumUplate.Location = New System.Drawing.Point(482, 303)
        Me.LVDatumUplate.MultiSelect = False
        Me.LVDatumUplate.Name = "LVDatumUplate"
        Me.LVDatumUplate.Size = New System.Drawing.Size(229, 111)
        Me.LVDatumUplate.TabIndex = 10
        Me.LVDatumUplate.UseCompatibleStateImageBehavior = False
        Me.LVDatumUplate.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "9. Datum uplate"
        Me.ColumnHeader14.Width = 202
        '
        'colDatumUplate
        '
        Me.colDatumUplate.Text = "colDatumUplate"
        Me.colDatumUplate.Width = 100
        '
        'LVZalbaNaRjesenje
        '
        Me.LVZalbaNaRjesenje.CheckBoxes = True
        Me.LVZalbaNaRjesenje.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.colZalbaNaRjesenje})
        Me.LVZalbaNaRjesenje.FullRowSelect = True
        Me.LVZalbaNaRjesenje.GridLines = True
        Me.LVZalbaNaRjesenje.HideSelection = False
        Me.LVZalbaNaRjesenje.Location = New System.Drawing.Point(952, 284)
        Me.LVZalbaNaRjesenje.MultiSelect = False
        Me.LVZalbaNaRjesenje.Name = "LVZalbaNaRjesenje"
        Me.LVZalbaNaRjesenje.Size = New System.Drawing.Size(229, 130)
        Me.LVZalbaNaRjesenje.TabIndex = 12
        Me.LVZalbaNaRjesenje.UseCompatibleStateImageBehavior = False
        Me.LVZalbaNaRjesenje.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "11. Žalba na rješenje"
        Me.ColumnHeader15.Width = 202
        '
        'colZalbaNaRjesenje
        '
        Me.colZalbaNaRjesenje.Text = "colZalbaNaRjesenje"
        Me.colZalbaNaRjesenje.Width = 100
        '
        'LVOdluka2Stepenog
        '
        Me.LVOdluka2Stepenog.CheckBoxes = True
        Me.LVOdluka2Stepenog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.colOdluka2Stepenog})
        Me.LVOdluka2Stepenog.FullRowSelect = True
        Me.LVOdluka2Stepenog.GridLines = True
        Me.LVOdluka2Stepenog.HideSelection = False
        Me.LVOdluka2Stepenog.Location = New System.Drawing.Point(12, 420)
        Me.LVOdluka2Stepenog.MultiSelect = False
        Me.LVOdluka2Stepenog.Name = "LVOdluka2Stepenog"
        Me.LVOdluka2Stepenog.Size = New System.Drawing.Size(229, 130)
        Me.LVOdluka2Stepenog.TabIndex = 13
        Me.LVOdluka2Stepenog.UseCompatibleStateImageBehavior = False
        Me.LVOdluka2Stepenog.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "12. Odluka II stepenog organa"
        Me.ColumnHeader16.Width = 202
        '
        'colOdluka2Stepenog
        '
        Me.colOdluka2Stepenog.Text = "colZalbaNaRjesenje"
        Me.colOdluka2Stepenog.Width = 100
        '
        'LVDatumPadanjaUDocniju
        '
        Me.LVDatumPadanjaUDocniju.CheckBoxes = True
        Me.LVDatumPadanjaUDocniju.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.colDatumPodanjaUDocniju})
        Me.LVDatumPadanjaUDocniju.FullRowSelect = True
        Me.LVDatumPadanjaUDocniju.GridLines = True
        Me.LVDatumPadanjaUDocniju.HideSelection = False
        Me.LVDatumPadanjaUDocniju.Location = New System.Drawing.Point(247, 420)
        Me.LVDatumPadanjaUDocniju.MultiSelect = False
        Me.LVDatumPadanjaUDocniju.Name = "LVDatumPadanjaUDocniju"
        Me.LVDatumPadanjaUDocniju.Size = New System.Drawing.Size(229, 130)
        Me.LVDatumPadanjaUDocniju.TabIndex = 14
        Me.LVDatumPadanjaUDocniju.UseCompatibleStateImageBehavior = False
        Me.LVDatumPadanjaUDocniju.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "13. Datum padanja u docniju"
        Me.ColumnHeader17.Width = 202
        '
        'colDatumPodanjaUDocniju
        '
        Me.colDatumPodanjaUDocniju.Text = "colDatumPodanjaUDocniju"
        Me.colDatumPodanjaUDocniju.Width = 94
        '
        'LVDatumIzdavanjaOpomene
        '
        Me.LVDatumIzdavanjaOpomene.CheckBoxes = True
        Me.LVDatumIzdavanjaOpomene.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.colDatumIzdavanjaOpomene})
        Me.LVDatumIzdavanjaOpomene.FullRowSelect = True
        Me.LVDatumIzdavanjaOpomene.GridLines = True
        Me.LVDatumIzdavanjaOpomene.HideSelection = False
        Me.LVDatumIzdavanjaOpomene.Location = New System.Drawing.Point(482, 420)
        Me.LVDatumIzdavanjaOpomene.MultiSelect = False
        Me.LVDatumIzdavanjaOpomene.Name = "LVDatumIzdavanjaOpomene"
        Me.LVDatumIzdavanjaOpomene.Size = New System.Drawing.Size(229, 130)
        Me.LVDatumIzdavanjaOpomene.TabIndex = 15
        Me.LVDatumIzdavanjaOpomene.UseCompatibleStateImageBehavior = False
        Me.LVDatumIzdavanjaOpomene.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "14. Datum izdavanja opomene"
        Me.ColumnHeader18.Width = 202
        '
        'colDatumIzdavanjaOpomene
        '
        Me.colDatumIzdavanjaOpomene.Text = "colDatumIzdavanjaOpomene"
        Me.colDatumIzdavanjaOpomene.Width = 94
        '
        'LVDatumPrijemaOpomene
        '
        Me.LVDatumPrijemaOpomene.CheckBoxes = True
        Me.LVDatumPrijemaOpomene.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.colDatumPrijemaOpomene})
        Me.LVDatumPrijemaOpomene.FullRowSelect = True
        Me.LVDatumPrijemaOpomene.GridLines = True
        Me.LVDatumPrijemaOpomene.HideSelection = False
        Me.LVDatumPrijemaOpomene.Location = New System.Drawing.Point(717, 420)
        Me.LVDatumPrijemaOpomene.MultiSelect = False
        Me.LVDatumPrijemaOpomene.Name = "LVDatumPrijemaOpomene"
        Me.LVDatumPrijemaOpomene.Size = New System.Drawing.Size(229, 130)
        Me.LVDatumPrijemaOpomene.TabIndex = 15
        Me.LVDatumPrijemaOpomene.UseCompatibleStateImageBehavior = False
        Me.LVDatumPrijemaOpomene.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "15. Datum prijema opomene"
        Me.ColumnHeader19.Width = 202
        '
        'colDatumPrijemaOpomene
        '
        Me.colDatumPrijemaOpomene.Text = "colDatumPrijemaOpomene"
        Me.colDatumPrijemaOpomene.Width = 94
        '
        'LVDatumUplatePoOpomeni
        '
        Me.LVDatumUplatePoOpomeni.CheckBoxes = True
        Me.LVDatumUplatePoOpomeni.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.colDatumUplatePoOpomeni})
        Me.LVDatumUplatePoOpomeni.FullRowSelect = True
        Me.LVDatumUplatePoOpomeni.GridLines = True
        Me.LVDatumUplatePoOpomeni.HideSelection = False
        Me.LVDatumUplatePoOpomeni.Location = New System.Drawing.Point(952, 420)
        Me.LVDatumUplatePoOpomeni.MultiSelect = False
        Me.LVDatumUplatePoOpomeni.Name = "LVDatumUplatePoOpomeni"
        Me.LVDatumUplatePoOpomeni.Size = New System.Drawing.Size(229, 130)
        Me.LVDatumUplatePoOpomeni.TabIndex = 17
        Me.LVDatumUplatePoOpomeni.UseCompatibleStateImageBehavior = False
        Me.LVDatumUplatePoOpomeni.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "16. Datum uplate po opomeni"
        Me.ColumnHeader20.Width = 202
        '
        'colDatumUplatePoOpomeni
        '
        Me.colDatumUplatePoOpomeni.Text = "colDatumUplatePoOpomeni"
        Me.colDatumUplatePoOpomeni.Width = 94
        '
        'LVKamata
        '
        Me.LVKamata.CheckBoxes = True
        Me.LVKamata.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.colKamata})
        Me.LVKamata.FullRowSelect = True
        Me.LVKamata.GridLines = True
        Me.LVKamata.HideSelection = False
        Me.LVKamata.Location = New System.Drawing.Point(12, 576)
        Me.LVKamata.MultiSelect = False
        Me.LVKamata.Name = "LVKamata"
        Me.LVKamata.Size = New System.Drawing.Size(229, 110)
        Me.LVKamata.TabIndex = 203
        Me.LVKamata.UseCompatibleStateImageBehavior = False
        Me.LVKamata.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "17. Obračun kamate"
        Me.ColumnHeader21.Width = 202
        '
        'colKamata
        '
        Me.colKamata.Text = "colKamata"
        '
        'LVDatumDostavePrijedloga
        '
        Me.LVDatumDostavePrijedloga.CheckBoxes = True
        Me.LVDatumDostavePrijedloga.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.colDatumDostavePrijedloga})
        Me.LVDatumDostavePrijedloga.FullRowSelect = True
        Me.LVDatumDostavePrijedloga.GridLines = True
        Me.LVDatumDostavePrijedloga.HideSelection = False
        Me.LVDatumDostavePrijedloga.Location = New System.Drawing.Point(247, 556)
        Me.LVDatumDostavePrijedloga.MultiSelect = False
        Me.LVDatumDostavePrijedloga.Name = "LVDatumDostavePrijedloga"
        Me.LVDatumDostavePrijedloga.Size = New System.Drawing.Size(229, 130)
        Me.LVDatumDostavePrijedloga.TabIndex = 204
        Me.LVDatumDostavePrijedloga.UseCompatibleStateImageBehavior = False
        Me.LVDatumDostavePrijedloga.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "18. Datum dostave prijedloga"
        Me.ColumnHeader22.Width = 202
        '
        'colDatumDostavePrijedloga
        '
        Me.colDatumDostavePrijedloga.Text = "colDatumDostavePrijedloga"
        Me.colDatumDostavePrijedloga.Width = 94
        '
        'LVIznosGlavniceKamate
        '
        Me.LVIznosGlavniceKamate.CheckBoxes = True
        Me.LVIznosGlavniceKamate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader23, Me.colIznosGlavniceKamate})
        Me.LVIznosGlavniceKamate.FullRowSelect = True
        Me.LVIznosGlavniceKamate.GridLines = True
        Me.LVIznosGlavniceKamate.HideSelection = False
        Me.LVIznosGlavniceKamate.Location = New System.Drawing.Point(482, 556)
        Me.LVIznosGlavniceKamate.MultiSelect = False
        Me.LVIznosGlavniceKamate.Name = "LVIznosGlavniceKamate"
        Me.LVIznosGlavniceKamate.Size = New System.Drawing.Size(229, 130)
        Me.LVIznosGlavniceKamate.TabIndex = 205
        Me.LVIznosGlavniceKamate.UseCompatibleStateImageBehavior = False
        Me.LVIznosGlavniceKamate.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "19. Iznos glavnice i kamate"
        Me.ColumnHeader23.Width = 202
        '
        'colIznosGlavniceKamate
        '
        Me.colIznosGlavniceKamate.Text = "colIznosGlavniceKamate"
        '
        'LVIshod
        '
        Me.LVIshod.CheckBoxes = True
        Me.LVIshod.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24})
        Me.LVIshod.FullRowSelect = True
        Me.LVIshod.GridLines = True
        Me.LVIshod.HideSelection = False
        Me.LVIshod.Location = New System.Drawing.Point(717, 556)
        Me.LVIshod.MultiSelect = False
        Me.LVIshod.Name = "LVIshod"
        Me.LVIshod.Size = New System.Drawing.Size(229, 130)
        Me.LVIshod.TabIndex = 206
        Me.LVIshod.UseCompatibleStateImageBehavior = False
        Me.LVIshod.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "20. Ishod izvršenog postupka"
        Me.ColumnHeader24.Width = 202
        '
        'LVNapomena
        '
        Me.LVNapomena.CheckBoxes = True
        Me.LVNapomena.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25})
        Me.LVNapomena.FullRowSelect = True
        Me.LVNapomena.GridLines = True
        Me.LVNapomena.HideSelection = False
        Me.LVNapomena.Location = New System.Drawing.Point(952, 556)
        Me.LVNapomena.MultiSelect = False
        Me.LVNapomena.Name = "LVNapomena"
        Me.LVNapomena.Size = New System.Drawing.Size(229, 130)
        Me.LVNapomena.TabIndex = 207
        Me.LVNapomena.UseCompatibleStateImageBehavior = False
        Me.LVNapomena.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "21. Napomena"
        Me.ColumnHeader25.Width = 202
        '
        'txtDatumIzdavanjaRjesenja
        '
        Me.txtDatumIzdavanjaRjesenja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDatumIzdavanjaRjesenja.Location = New System.Drawing.Point(247, 148)
        Me.txtDatumIzdavanjaRjesenja.Name = "txtDatumIzdavanjaRjesenja"
        Me.txtDatumIzdavanjaRjesenja.Size = New System.Drawing.Size(229, 21)
        Me.txtDatumIzdavanjaRjesenja.TabIndex = 208
        '
        'txtDatumUplate
        '
        Me.txtDatumUplate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDatumUplate.Location = New System.Drawing.Point(482, 284)
        Me.txtDatumUplate.Name = "txtDatumUplate"
        Me.txtDatumUplate.Size = New System.Drawing.Size(229, 21)
        Me.txtDatumUplate.TabIndex = 209
        '
        'lblOdDat
        '
        Me.lblOdDat.AutoSize = True
        Me.lblOdDat.Location = New System.Drawing.Point(479, 699)
        Me.lblOdDat.Name = "lblOdDat"
        Me.lblOdDat.Size = New System.Drawing.Size(78, 13)
        Me.lblOdDat.TabIndex = 210
        Me.lblOdDat.Text = "Stanje na dan:"
        '
        'txtIznosPotrazivanja
        '
        Me.txtIznosPotrazivanja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIznosPotrazivanja.Location = New System.Drawing.Point(12, 284)
        Me.txtIznosPotrazivanja.Name = "txtIznosPotrazivanja"
        Me.txtIznosPotrazivanja.Size = New System.Drawing.Size(229, 21)
        Me.txtIznosPotrazivanja.TabIndex = 212
        '
        'txtStanjeNaDan
        '
        Me.txtStanjeNaDan.DefaultNumber = 0.0R
        Me.txtStanjeNaDan.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtStanjeNaDan.InputDataType = CalnoVex.ELTextVS8.TipPodataka.Datum
        Me.txtStanjeNaDan.LeaveFocusColor = System.Drawing.Color.White
        Me.txtStanjeNaDan.Location = New System.Drawing.Point(596, 696)
        Me.txtStanjeNaDan.MandatoryErrorText = Nothing
        Me.txtStanjeNaDan.MaxLength = 16
        Me.txtStanjeNaDan.Name = "txtStanjeNaDan"
        Me.txtStanjeNaDan.Size = New System.Drawing.Size(115, 21)
        Me.txtStanjeNaDan.TabIndex = 211
        Me.txtStanjeNaDan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUplaceniIznos
        '
        Me.txtUplaceniIznos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUplaceniIznos.Location = New System.Drawing.Point(247, 284)
        Me.txtUplaceniIznos.Name = "txtUplaceniIznos"
        Me.txtUplaceniIznos.Size = New System.Drawing.Size(229, 21)
        Me.txtUplaceniIznos.TabIndex = 213
        '
        'txtOstaloZaNaplatu
        '
        Me.txtOstaloZaNaplatu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOstaloZaNaplatu.Location = New System.Drawing.Point(717, 284)
        Me.txtOstaloZaNaplatu.Name = "txtOstaloZaNaplatu"
        Me.txtOstaloZaNaplatu.Size = New System.Drawing.Size(229, 21)
        Me.txtOstaloZaNaplatu.TabIndex = 214
        '
        'txtObracunKamate
        '
        Me.txtObracunKamate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObracunKamate.Location = New System.Drawing.Point(12, 556)
        Me.txtObracunKamate.Name = "txtObracunKamate"
        Me.txtObracunKamate.Size = New System.Drawing.Size(229, 21)
        Me.txtObracunKamate.TabIndex = 215
        '
        'PravnaWizardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1190, 725)
        Me.Controls.Add(Me.txtObracunKamate)
        Me.Controls.Add(Me.txtOstaloZaNaplatu)
        Me.Controls.Add(Me.txtUplaceniIznos)
        Me.Controls.Add(Me.txtIznosPotrazivanja)
        Me.Controls.Add(Me.lblOdDat)
        Me.Controls.Add(Me.txtStanjeNaDan)
        Me.Controls.Add(Me.txtDatumUplate)
        Me.Controls.Add(Me.txtDatumIzdavanjaRjesenja)
        Me.Controls.Add(Me.LVNapomena)
        Me.Controls.Add(Me.LVIshod)
        Me.Controls.Add(Me.LVIznosGlavniceKamate)
        Me.Controls.Add(Me.LVDatumDostavePrijedloga)
        Me.Controls.Add(Me.LVKamata)
        Me.Controls.Add(Me.LVDatumUplatePoOpomeni)
        Me.Controls.Add(Me.LVDatumPrijemaOpomene)
        Me.Controls.Add(Me.LVDatumIzdavanjaOpomene)
        Me.Controls.Add(Me.LVDatumPadanjaUDocniju)
        Me.Controls.Add(Me.LVOdluka2Stepenog)
        Me.Controls.Add(Me.LVZalbaNaRjesenje)
        Me.Controls.Add(Me.LVDatumUplate)
        Me.Controls.Add(Me.LVOstaloZaNaplatu)
        Me.Controls.Add(Me.LVUplaceniIznos)
        Me.Controls.Add(Me.LVIznosPotrazivanja)
        Me.Controls.Add(Me.txtObveznik)
        Me.Controls.Add(Me.txtBrojRjesenja)
        Me.Controls.Add(Me.LVDatumPrijemaRjesenja)
        Me.Controls.Add(Me.LVDatumIzdavanjaRjesenja)
        Me.Controls.Add(Me.LVBrojRjesenja)
        Me.Controls.Add(Me.LVPolugodista)
        Me.Controls.Add(Me.LVObveznici)
        Me.Controls.Add(Me.LVProjekti)
        Me.Controls.Add(Me.LVVrste)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LVGodine)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PravnaWizardForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PravnaWizardForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
