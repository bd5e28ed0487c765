' The jobs of the Fixed assets and Financial menus, each opened from the main window as the user does.
<Collection("StandIn")>
Public Class MenuFAFITests

    ''' <summary>
    ''' The collection's database fixture; Seed and the checks run their SQL through its Scalar.
    ''' </summary>
    Private ReadOnly db As StandIn

    ''' <summary>
    ''' xUnit makes a new instance for every test, so Seed runs before each one; its inserts are
    ''' guarded so that repeating it adds no second copy.
    ''' </summary>
    Public Sub New(db As StandIn)
        Me.db = db
        Seed()
    End Sub

    ' A day of this year, as the date fields show it.
    Private Shared ReadOnly Dan As Date = New Date(Now.Year, 1, 15)
    ''' <summary>
    ''' The day as yyyy-MM-dd text, pasted into the SQL literals of Seed.
    ''' </summary>
    Private Shared ReadOnly DanSql As String = Dan.ToString("yyyy-MM-dd")

    ' Project FAFI (the administrator's), journal type FA, nomenclature group 901, assets 901 and 902, and the
    ' posted fixed asset journals FA/7001 (asset 901, 1500.00 debit) and FA/7002 (asset 902, 250.00 debit).
    Private Sub Seed()
        ' Every later statement finds the project by its short name FAFI, so this row must exist
        ' before them.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI') " &
                  "INSERT INTO dbo.tblProjects (ProjectShortName, ProjectLongNameLoc, ProjectLongNameEng) VALUES (N'FAFI', N'Projekt FAFI', N'Project FAFI')")
        ' Deleting the link first makes the insert below always run, so on every construction the
        ' link of user 1 to FAFI is recreated with access level 2.
        db.Scalar("DELETE FROM dbo.tblUsersProjects WHERE UserID = 1 AND ProjectID = (SELECT ProjectID FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI')")
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblUsersProjects WHERE UserID = 1 AND ProjectID = (SELECT ProjectID FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI')) " &
                  "INSERT INTO dbo.tblUsersProjects (UserID, ProjectID, AccessLevel) SELECT 1, ProjectID, 2 FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI'")
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblVrsteNaloga WHERE VNID = N'FA') INSERT INTO dbo.tblVrsteNaloga (VNID, VNLoc, VNEng) VALUES (N'FA', N'Stalna', N'Fixed')")
        ' Group 901 with account 0230; the lists report later shows it as "901 - Oprema".
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblNomGrupe WHERE NomenklaturaID = 901) INSERT INTO dbo.tblNomGrupe (NomenklaturaID, Naziv, Konto) VALUES (901, N'Oprema', N'0230')")
        ' Asset 901 of project FAFI, bought on Dan, in group 901; the two asset inserts differ
        ' only in code, names and inventory number.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblStalnaSredstva WHERE Sifra = 901) " &
                  "INSERT INTO dbo.tblStalnaSredstva (Sifra, NazivLoc, NazivEng, InvBroj, ProjekatID, DatNabavke, NomGrupaID) " &
                  "SELECT 901, N'Racunar', N'Computer', N'INV-901', ProjectID, '" & DanSql & "', 901 FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI'")
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblStalnaSredstva WHERE Sifra = 902) " &
                  "INSERT INTO dbo.tblStalnaSredstva (Sifra, NazivLoc, NazivEng, InvBroj, ProjekatID, DatNabavke, NomGrupaID) " &
                  "SELECT 902, N'Stol', N'Desk', N'INV-902', ProjectID, '" & DanSql & "', 901 FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI'")
        ' Posted journal FA/7001 for asset 901, 1500 debit, document R-1. The guard looks only at
        ' type and number, so a change a test makes to the row, such as unposting, stays through
        ' later constructions.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblSSMaster WHERE VNID = N'FA' AND Nalog = 7001) " &
                  "INSERT INTO dbo.tblSSMaster (VNID, Nalog, DatNalog, Sifra, Dok, DatDok, Duguje, Potrazuje, OpisLoc, OpisEng, knjizeno) " &
                  "VALUES (N'FA', 7001, '" & DanSql & "', 901, N'R-1', '" & DanSql & "', 1500, 0, N'Nabavka', N'Purchase', 1)")
        ' FA/7002 for asset 902 with 250 debit; the return test unposts this one.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblSSMaster WHERE VNID = N'FA' AND Nalog = 7002) " &
                  "INSERT INTO dbo.tblSSMaster (VNID, Nalog, DatNalog, Sifra, Dok, DatDok, Duguje, Potrazuje, OpisLoc, OpisEng, knjizeno) " &
                  "VALUES (N'FA', 7002, '" & DanSql & "', 902, N'R-2', '" & DanSql & "', 250, 0, N'Nabavka', N'Purchase', 1)")
        ' General ledger: journal GF/8001 of project FAFI, posted: 300.00 on account 6199 for the activity Training
        ' and the cost Travel, against account 2099.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblVrsteNaloga WHERE VNID = N'GF') INSERT INTO dbo.tblVrsteNaloga (VNID, VNLoc, VNEng) VALUES (N'GF', N'Glavna', N'General')")
        ' Inserted with AktivnostID 0; the 8001 debit line finds it by its English name.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblAktivnostiSub WHERE SubAktivnostNazivENG = N'Training') INSERT INTO dbo.tblAktivnostiSub (AktivnostID, SubAktivnostNazivENG, SubAktivnostNazivLOC) VALUES (0, N'Training', N'Obuka')")
        ' Created with group 0; the update further down moves it into Group FAFI on every
        ' construction.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblTroskovi WHERE TrosakNazivENG = N'Travel') INSERT INTO dbo.tblTroskovi (TrosakGrupaID, TrosakNazivENG, TrosakNazivLOC) VALUES (0, N'Travel', N'Putni')")
        ' Account types 4 here and 2 below are taken as they stand.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblKonta WHERE Konto = N'6199') INSERT INTO dbo.tblKonta (Konto, KontoTypeID, KontoEng, KontoLoc) VALUES (N'6199', 4, N'Costs', N'Troskovi')")
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblKonta WHERE Konto = N'2099') INSERT INTO dbo.tblKonta (Konto, KontoTypeID, KontoEng, KontoLoc) VALUES (N'2099', 2, N'Suppliers', N'Dobavljaci')")
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblIzvori WHERE IzvorNazivEng = N'Source FAFI') INSERT INTO dbo.tblIzvori (ProjectID, IzvorNazivEng, IzvorNazivLoc) SELECT ProjectID, N'Source FAFI', N'Izvor FAFI' FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI'")
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblObrJedinice WHERE ObrJedEng = N'Unit FAFI') INSERT INTO dbo.tblObrJedinice (ObrJedEng, ObrJedLoc) VALUES (N'Unit FAFI', N'Jedinica FAFI')")
        ' Stored with ProjectID -1, unlike the project-bound rows around it.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblTroskoviGrupe WHERE TrosakGrupaEng = N'Group FAFI') INSERT INTO dbo.tblTroskoviGrupe (TrosakGrupaEng, TrosakGrupaLoc, ProjectID) VALUES (N'Group FAFI', N'Grupa FAFI', -1)")
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblAktivnosti WHERE AktivnostNazivEng = N'Activity FAFI') INSERT INTO dbo.tblAktivnosti (ProjectID, AktivnostNazivEng, AktivnostNazivLOC) SELECT ProjectID, N'Activity FAFI', N'Aktivnost FAFI' FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI'")
        ' Each joined table is narrowed to one row by name, so one debit line goes in; if any name
        ' were missing the select returns no row and nothing is inserted. The guard checks only
        ' type and number, so this line must go in before the credit line below, or the guard
        ' would find that line and skip.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblGkMaster WHERE VNID = N'GF' AND Nalog = 8001) " &
                  "INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, DatDok, DOK, Konto, DUGUJE, POTRAZUJE, ProjectID, AktivnostID, TrosakID, ObrJedID, OpisEng, OpisLoc, SOE, Knjizeno) " &
                  "SELECT N'GF', 8001, '" & DanSql & "', '" & DanSql & "', N'G-1', N'6199', 300, 0, p.ProjectID, a.SubActivnostID, t.TrosakID, o.ObrJedID, N'Seminar', N'Seminar', 0, 1 " &
                  "FROM dbo.tblProjects p, dbo.tblAktivnostiSub a, dbo.tblTroskovi t, dbo.tblObrJedinice o WHERE p.ProjectShortName = N'FAFI' AND a.SubAktivnostNazivENG = N'Training' AND t.TrosakNazivENG = N'Travel' AND o.ObrJedEng = N'Unit FAFI'")
        ' The matching credit of 300 on 2099; its guard adds the account, so it still runs once
        ' the debit line exists. Together: 300 debit, 300 credit.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblGkMaster WHERE VNID = N'GF' AND Nalog = 8001 AND Konto = N'2099') " &
                  "INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, DatDok, DOK, Konto, DUGUJE, POTRAZUJE, ProjectID, OpisEng, OpisLoc, SOE, Knjizeno) " &
                  "SELECT N'GF', 8001, '" & DanSql & "', '" & DanSql & "', N'G-1', N'2099', 0, 300, ProjectID, N'Seminar', N'Seminar', 0, 1 FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI'")
        ' Contract C-FAFI of project FAFI with Partner FAFI over 5000.00; the financier covers 80 % of Travel.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblPartners WHERE PartnerName = N'Partner FAFI') INSERT INTO dbo.tblPartners (PartnerName) VALUES (N'Partner FAFI')")
        ' The contract of 5000 links project FAFI and Partner FAFI; the 8002 line with transaction
        ' 5 refers to it by WBCode.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblTenderi WHERE WBCode = N'C-FAFI') " &
                  "INSERT INTO dbo.tblTenderi (WBCode, NazivEng, NazivLoc, ProjectID, PartnerID, SignedOn, Ugovoreno, Aneks, DefaultSOE) " &
                  "SELECT N'C-FAFI', N'Contract FAFI', N'Ugovor FAFI', p.ProjectID, pa.PartnerID, '" & DanSql & "', 5000, 0, 0 FROM dbo.tblProjects p, dbo.tblPartners pa WHERE p.ProjectShortName = N'FAFI' AND pa.PartnerName = N'Partner FAFI'")
        ' The 80 percent for Travel holds from the 1st of January of Dan's year, so it covers Dan;
        ' on the 400 expense it gives the 320 and 80 split the SOE and contracts reports show.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblTroskoviProcenti WHERE TrosakID = (SELECT TrosakID FROM dbo.tblTroskovi WHERE TrosakNazivENG = N'Travel')) " &
                  "INSERT INTO dbo.tblTroskoviProcenti (TrosakID, ProjectID, Datum, POSTO) SELECT t.TrosakID, p.ProjectID, '" & Dan.Year & "-01-01', 80 FROM dbo.tblTroskovi t, dbo.tblProjects p WHERE t.TrosakNazivENG = N'Travel' AND p.ProjectShortName = N'FAFI'")
        ' Travel belongs to Group FAFI; the activity Activity FAFI has the sub-activity Workshop.
        db.Scalar("UPDATE dbo.tblTroskovi SET TrosakGrupaID = (SELECT TrosakGrupaID FROM dbo.tblTroskoviGrupe WHERE TrosakGrupaEng = N'Group FAFI') WHERE TrosakNazivENG = N'Travel'")
        ' Workshop hangs under Activity FAFI and so must come after it.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblAktivnostiSub WHERE SubAktivnostNazivENG = N'Workshop') " &
                  "INSERT INTO dbo.tblAktivnostiSub (AktivnostID, SubAktivnostNazivENG, SubAktivnostNazivLOC, ProjectID) SELECT AktivnostID, N'Workshop', N'Radionica', ProjectID FROM dbo.tblAktivnosti WHERE AktivnostNazivEng = N'Activity FAFI'")
        ' This year's budget of project FAFI from Source FAFI (tblBudget.Konto holds the source): 2000.00 in Q1.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblBudget WHERE IzvorID = (SELECT IzvorID FROM dbo.tblIzvori WHERE IzvorNazivEng = N'Source FAFI')) " &
                  "INSERT INTO dbo.tblBudget (ProjectID, Konto, Godina, IzvorID, Q1, Q2, Q3, Q4) SELECT p.ProjectID, CAST(i.IzvorID AS nvarchar(16)), " & Dan.Year & ", i.IzvorID, 2000, 0, 0, 0 " &
                  "FROM dbo.tblProjects p, dbo.tblIzvori i WHERE p.ProjectShortName = N'FAFI' AND i.IzvorNazivEng = N'Source FAFI'")
        ' Source FAFI B of project FAFI with a budget of 100.00 in Q1 (the budget job changes it).
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblIzvori WHERE IzvorNazivEng = N'Source FAFI B') INSERT INTO dbo.tblIzvori (ProjectID, IzvorNazivEng, IzvorNazivLoc) SELECT ProjectID, N'Source FAFI B', N'Izvor FAFI B' FROM dbo.tblProjects WHERE ProjectShortName = N'FAFI'")
        ' Plan B's Konto holds its source ID as text. Its guard is on the description only, so the
        ' Q2 of 500 the budget test writes stays for later constructions.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblBudget WHERE Opis = N'Plan B') " &
                  "INSERT INTO dbo.tblBudget (ProjectID, Konto, Godina, IzvorID, Q1, Q2, Q3, Q4, Opis) SELECT p.ProjectID, CAST(i.IzvorID AS nvarchar(16)), " & Dan.Year & ", i.IzvorID, 100, 0, 0, 0, N'Plan B' " &
                  "FROM dbo.tblProjects p, dbo.tblIzvori i WHERE p.ProjectShortName = N'FAFI' AND i.IzvorNazivEng = N'Source FAFI B'")
        ' Journal GF/8002 of project FAFI, posted on account 6199: 1000.00 received from Source FAFI (transaction 1)
        ' and 400.00 spent on Travel for the Workshop under contract C-FAFI (transaction 5).
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblGkMaster WHERE VNID = N'GF' AND Nalog = 8002) " &
                  "INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, DatDok, DOK, Konto, DUGUJE, POTRAZUJE, ProjectID, IzvorID, ObrJedID, TRANS, SOE, Knjizeno) " &
                  "SELECT N'GF', 8002, '" & DanSql & "', '" & DanSql & "', N'G-2', N'6199', 1000, 0, p.ProjectID, i.IzvorID, o.ObrJedID, 1, 0, 1 " &
                  "FROM dbo.tblProjects p, dbo.tblIzvori i, dbo.tblObrJedinice o WHERE p.ProjectShortName = N'FAFI' AND i.IzvorNazivEng = N'Source FAFI' AND o.ObrJedEng = N'Unit FAFI'")
        ' Guarded on type, number and transaction 5, so it still runs after the transaction 1
        ' line, whose guard checks only type and number. It holds 400 in POTRAZUJE and 0 in
        ' DUGUJE, with the Travel cost, the Workshop sub-activity and contract C-FAFI with its
        ' partner.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblGkMaster WHERE VNID = N'GF' AND Nalog = 8002 AND TRANS = 5) " &
                  "INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, DatDok, DOK, Konto, DUGUJE, POTRAZUJE, ProjectID, IzvorID, TrosakID, AktivnostID, ObrJedID, UgovorID, PartnerID, TRANS, SOE, Knjizeno) " &
                  "SELECT N'GF', 8002, '" & DanSql & "', '" & DanSql & "', N'G-3', N'6199', 0, 400, p.ProjectID, i.IzvorID, t.TrosakID, a.SubActivnostID, o.ObrJedID, c.TenderID, c.PartnerID, 5, 0, 1 " &
                  "FROM dbo.tblProjects p, dbo.tblIzvori i, dbo.tblTroskovi t, dbo.tblAktivnostiSub a, dbo.tblObrJedinice o, dbo.tblTenderi c WHERE p.ProjectShortName = N'FAFI' AND i.IzvorNazivEng = N'Source FAFI' AND t.TrosakNazivENG = N'Travel' AND a.SubAktivnostNazivENG = N'Workshop' AND o.ObrJedEng = N'Unit FAFI' AND c.WBCode = N'C-FAFI'")
    End Sub

    ''' <summary>
    ''' Shared field initialisers run in declaration order, so Dan is set before this formats it as
    ''' the current culture's short date, the text the date fields take.
    ''' </summary>
    Private Shared ReadOnly DanText As String = FormatDateTime(Dan, DateFormat.ShortDate)

    <Fact>
    Public Sub DataEntryPostsTwoFixedAssetLinesAndRefusesOneWithoutDocument()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().DataentryfaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.SSDnevni
            f.cmdNew.PerformClick()
            Ui.Pump()
            Dim s = CalnoVex.My.MyProject.Forms.SSSingleForm
            ' Journal FA/7000 is new: the seed holds only 7001 and 7002.
            s.txtVN.Text = "FA" : s.txtNalog.Text = "7000" : s.txtDatNalog.Text = DanText
            s.txtDok.Text = "D-1" : s.txtDatDok.Text = DanText
            s.txtSifra.Text = "901" : s.txtDuguje.Text = "100"
            s.cmdSave.PerformClick()
            ' Only the asset and debit change between saves; journal header and document stay in
            ' the fields for the next line.
            s.txtSifra.Text = "902" : s.txtDuguje.Text = "40"
            s.cmdSave.PerformClick()
            Assert.Empty(ui.Messages)
            ' An empty document is refused with the one message counted below, and adds no line.
            s.txtSifra.Text = "902" : s.txtDok.Text = ""
            s.cmdSave.PerformClick()
            Ui.Pump()
            Assert.Single(ui.Messages)
            Assert.Equal(3, f.LV.Items.Count)   ' two lines and the total
            ' 100 + 40 = 140, shown with a comma for decimals, the format these checks expect
            ' throughout.
            Assert.Contains("140,00", Ui.Cells(f.LV))
            f.cmdPost.PerformClick()
            ' Posting marks both saved lines of 7000; the refused line never reached the table.
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblSSMaster WHERE Nalog = 7000 AND knjizeno = 1")))
        End Using
    End Sub

    <Fact>
    Public Sub FixedAssetsAddsTwoAssetsAndRefusesOneWithoutName()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FixedassetsToolStripMenuItem1)
            Dim f = CalnoVex.My.MyProject.Forms.StalnaForm
            ' The third pass leaves the name empty, so that asset is refused and only one message
            ' appears.
            For Each naziv In {"Monitor", "Printer", ""}
                f.cmdNew.PerformClick()
                f.txtInvBroj.Text = "INV-" & naziv : f.txtNazivLoc.Text = naziv : f.txtNazivEng.Text = naziv
                f.cboProjekat.SelectedIndex = 0 : f.txtDatNabavke.Text = DanText
                ' On this form cmdPrint saves the asset.
                f.cmdPrint.PerformClick()
            Next
            Ui.Pump()
            Assert.Single(ui.Messages)
            f.cmdExit.PerformClick()
            Assert.Contains("Monitor", Ui.Cells(f.LV))
            Assert.Contains("Printer", Ui.Cells(f.LV))
            ' Exactly two such rows are expected, so the database must not already hold a Monitor
            ' or Printer.
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblStalnaSredstva WHERE NazivLoc IN (N'Monitor', N'Printer')")))
        End Using
    End Sub

    <Fact>
    Public Sub NomenclatureAddsTwoGroupsAndRefusesOneWithoutAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().NomenclatureToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.NomGrupeForm
            ' The third pass has an empty account, so its group, named "Grupa " alone, is refused.
            For Each konto In {"0231", "0232", ""}
                f.cmdNew.PerformClick()
                f.txtNaziv.Text = "Grupa " & konto : f.txtKonto.Text = konto
                f.cmdPrint.PerformClick()
            Next
            Ui.Pump()
            Assert.Single(ui.Messages)
            f.cmdExit.PerformClick()
            Assert.Contains("Grupa 0231", Ui.Cells(f.LV))
            Assert.Contains("Grupa 0232", Ui.Cells(f.LV))
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblNomGrupe WHERE Konto IN (N'0231', N'0232')")))
        End Using
    End Sub

    <Fact>
    Public Sub QuickAccountShowsThePostedLinesOfOneAsset()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FaquicjaccountToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BrzaForm
            ' Asset 901 has one posted line: R-1 with 1500 debit, shown as 1.500,00 with dot
            ' thousands and comma decimals.
            f.txtSifra.Text = "901"
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("PreviewWindow")
            Assert.Contains("R-1", text)
            Assert.Contains("1.500,00", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AccountCardsPrintTheCheckedAssetOfTheCheckedProject()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FaaccountToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KarticeForm
            ' Only asset 901 is checked among the accounts, with every project.
            f.LVKonta.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "901").Checked = True
            For Each i As ListViewItem In f.LVProjects.Items
                i.Checked = True
            Next
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("StalnaKarticeReport", text)
            Assert.Contains("R-1", text)
            Assert.Contains("1500", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub JournalPrintsAPostedFixedAssetJournal()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FajournalToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PovratNalogaForm
            ' Clearing first leaves only the chosen journal selected; column 2 holds the journal
            ' number.
            f.LV.SelectedItems.Clear()
            f.LV.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(2).Text = "7001").Selected = True
            ' Opened from the journal menu, cmdPovrat prints; the return test opens the same form
            ' from another menu, where the same button unposts.
            f.cmdPovrat.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("SSDnevniReport", text)
            ' The report shows asset 901's English name, so the journal's lines are joined to the
            ' asset.
            Assert.Contains("Computer", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ReturnUnpostsAFixedAssetJournal()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PovratSSToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PovratNalogaForm
            f.LV.SelectedItems.Clear()
            f.LV.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(2).Text = "7002").Selected = True
            f.cmdPovrat.PerformClick()
            Ui.Pump()
            ' 7002 is no longer posted, and the data entry form is left open.
            Assert.Equal(0, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblSSMaster WHERE Nalog = 7002 AND knjizeno = 1")))
            Assert.True(CalnoVex.My.MyProject.Forms.SSDnevni.Visible)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ListsPrintTheAssetsByNomenclatureGroup()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FalistsToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.OptionsForm
            ' rb1 chooses the listing by nomenclature group; its heading joins code and name.
            f.rb1.Checked = True
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("Stalna_Liste", text)
            Assert.Contains("901 - Oprema", text)
            Assert.Contains("INV-901", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CardsPrintTheInventoryTagsOfTheAssets()
        Using ui As New Ui
            ' This menu item goes straight to the report, with no form to fill.
            Ui.Click(Ui.MainWindow().FacardsToolStripMenuItem)
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("Stalna_Plocice", text)
            Assert.Contains("INV-901", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RecapitulationSumsThePostingsOfOneAsset()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FarekapitulacijaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
            ' From Dan to today, for asset 901 only.
            f.txtOdDat.Text = DanText : f.txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
            f.txtBroj.Text = "901"
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("StalnaRekapitulacija", text)
            Assert.Contains("Computer", text)
            Assert.Contains("1500", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SmallInventoryAddsTwoItemsAndRefusesOneWithoutEnglishName()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().SmallinventoryToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.SitniForm
            ' In the third pass only the English name is empty, the local name still getting "S "
            ' in front; that item is refused.
            For Each naziv In {"Stolica", "Lampa", ""}
                f.cmdNew.PerformClick()
                f.txtNazivLoc.Text = "S " & naziv : f.txtNazivEng.Text = naziv
                ' Quantity 3 at "2,5" each gives IZNOS 3 × 2.5 = 7.5, checked below for Lampa.
                f.txtKol.Text = "3" : f.txtCijena.Text = "2,5"
                f.cmdPrint.PerformClick()
            Next
            Ui.Pump()
            Assert.Single(ui.Messages)
            f.cmdExit.PerformClick()
            Assert.Contains("Stolica", Ui.Cells(f.LV))
            Assert.Contains("Lampa", Ui.Cells(f.LV))
            Assert.Equal(7.5, CDbl(db.Scalar("SELECT IZNOS FROM dbo.tblSitni WHERE NazivEng = N'Lampa'")))
        End Using
    End Sub
    <Fact>
    Public Sub JournalsPrintAPostedLedgerJournal()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FFJournalToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PovratNalogaForm
            f.LV.SelectedItems.Clear()
            ' 8001 is the ledger journal from Seed; its debit line is the 300 on G-1.
            f.LV.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(2).Text = "8001").Selected = True
            f.cmdPovrat.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("GKDnevniJournalReport", text)
            Assert.Contains("G-1", text)
            Assert.Contains("300", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ActivitiesSumThePostingsPerActivityAndCost()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FINAktivnostiToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaAktivnostForm
            ' Only the start date is set; the report sums the 8001 line under activity Training
            ' and cost Travel, 300.
            f.txtOdDat.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("PreviewWindow")
            Assert.Contains("Training", text)
            Assert.Contains("Travel", text)
            Assert.Contains("300,00", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub GeneralLedgerShowsTheJournalsOfThePeriod()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FMRGKToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.GKPregledForm
            f.txfOdDat.Text = DanText : f.txfDoDat.Text = DanText
            f.cmdTrazi.PerformClick()
            ' The grid is bound to a DataTable, so the check reads its rows, not the cells on
            ' screen.
            Dim rows = CType(f.DG.DataSource, Data.DataTable).Rows.Cast(Of Data.DataRow)()
            Assert.Contains(rows, Function(r) CStr(r("DOK")) = "G-1" AndAlso CDbl(r("DUGUJE")) = 300)
            ' No row falls outside the one-day period, so the search applied both dates.
            Assert.DoesNotContain(rows, Function(r) CDate(r("DATNALOG")) <> Dan)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub CostsCodesALedgerLineAndRefusesItWithoutUnit()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FMSTroskoviToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.FMRTroskoviForm
            f.txfNalog.Text = "8001"
            ' Of the two lines of 8001 this list shows exactly one.
            f.cmdRefresh.PerformClick()
            Assert.Equal(1, f.LV.Items.Count)
            Assert.Contains("G-1", Ui.Cells(f.LV))
            f.LV.Items(0).Selected = True
            ' The first Modify puts the selected line into edit; each later Modify saves it.
            f.cmdModify.PerformClick()
            ' Source and unit IDs are read as text, typed into the fields and pasted into the
            ' check's SQL.
            Dim izvor = CStr(db.Scalar("SELECT IzvorID FROM dbo.tblIzvori WHERE IzvorNazivEng = N'Source FAFI'"))
            Dim jedinica = CStr(db.Scalar("SELECT ObrJedID FROM dbo.tblObrJedinice WHERE ObrJedEng = N'Unit FAFI'"))
            ' Transaction 1 with a source but no unit is refused with one message.
            f.txtTransakcija.Text = "1" : f.txtIzvor.Text = izvor : f.txtObrJed.Text = ""
            f.cmdModify.PerformClick()
            Ui.Pump()
            Assert.Single(ui.Messages)
            f.txtObrJed.Text = jedinica
            f.cmdModify.PerformClick()
            ' One line of 8001 now carries transaction 1, the source and the unit.
            Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblGkMaster WHERE Nalog = 8001 AND TRANS = 1 AND IzvorID = " & izvor & " AND ObrJedID = " & jedinica)))
            Assert.Contains(Ui.Cells(f.LV), Function(c) c.Contains("Source FAFI"))
        End Using
    End Sub

    <Fact>
    Public Sub InvoicesListTheSupplierLinesOfTheLedger()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FMRFaktureToolStripMenuItem)
            ' The same form as the costs screen, opened from another menu; for 8001 it lists one
            ' line, of 300.
            Dim f = CalnoVex.My.MyProject.Forms.FMRTroskoviForm
            f.txfNalog.Text = "8001"
            f.cmdRefresh.PerformClick()
            Assert.Equal(1, f.LV.Items.Count)
            Assert.Contains("300,00", Ui.Cells(f.LV))
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub AccountStatementPrintsTheLinesOfOneAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FFAccountStatementToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaAccountForm
            ' Account 6199 carries the 8001 debit line with Unit FAFI, and both 8002 lines.
            f.LVKonta.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "6199").Selected = True
            f.rbsin.Checked = True : f.re1.Checked = True
            f.txtOdDat.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("(Account.rpt)", text)
            Assert.Contains("G-1", text)
            Assert.Contains("Unit FAFI", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub BudgetMasterCreatesTheBudgetLinesOfAProjectYear()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BudgetmasterToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BudgetMasterForm
            f.LB.SelectedItems.Clear()
            ' Column 1 of the project list holds the short name.
            f.LB.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = "FAFI").Selected = True
            Ui.Pump()
            ' FAFI has no budget master lines yet, so its list starts empty.
            Assert.Equal(0, f.LV.Items.Count)
            ' This confirmation is answered by setting OK on the dialog, not by pressing a button.
            ui.OnDialog("YesNoForm", Sub(d) d.DialogResult = DialogResult.OK)
            f.cmdNew.PerformClick()
            Ui.Pump()
            Assert.Contains("Source FAFI", Ui.Cells(f.LV))
            Assert.Contains("Activity FAFI", Ui.Cells(f.LV))
            ' Every line shown was written: the list's count equals FAFI's rows in
            ' tblBudgetMaster.
            Assert.Equal(f.LV.Items.Count, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblBudgetMaster b INNER JOIN dbo.tblProjects p ON b.ProjectID = p.ProjectID WHERE p.ProjectShortName = N'FAFI'")))
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub BalanceSheetSumsTheExpendituresAndReceiptsOfAProject()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FFBalanceSheetToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
            ' Items are matched late-bound on their Naziv member, so the project is picked by its
            ' short name.
            f.cboProject.SelectedItem = f.cboProject.Items.Cast(Of Object)().First(Function(i) CStr(i.Naziv) = "FAFI")
            f.cboIzvor.SelectedIndex = 0 : f.cboValuta.SelectedIndex = 0
            f.txtOdDat.Text = DanText : f.txtDoDat.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("BalanceSheet", text)
            ' Report cells are joined by tabs; both of Travel's amounts are the 400 of the 8002
            ' transaction 5 line.
            Assert.Contains("Travel" & vbTab & "400" & vbTab & "400", text)
            Assert.Contains("Source FAFI", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub SoeStatesTheExpendituresWithTheFinanciersShare()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().SOEToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.SOEForm
            For Each i As ListViewItem In f.LVIzvori.Items
                i.Checked = True
            Next
            f.cboDirektni.SelectedIndex = 2
            f.txtOdDat.Text = DanText : f.txtDoDat.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("FMR_SOE", text)
            Assert.Contains("C-FAFI", text)
            ' 400 spent, 320 covered by the financier at 80 percent, 80 left: 400 × 0.8 = 320 and
            ' 400 − 320 = 80.
            Assert.Contains(vbTab & "400" & vbTab & "320" & vbTab & "80", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SoeOldStatesTheExpendituresOfOneProject()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().SOEOLDToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
            f.cboProject.SelectedItem = f.cboProject.Items.Cast(Of Object)().First(Function(i) CStr(i.Naziv) = "FAFI")
            f.cboValuta.SelectedIndex = 0 : f.rbAna.Checked = True
            f.txtOdDat.Text = DanText : f.txtDoDat.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("FMR_SOE", text)
            ' G-3, the transaction 5 line, is in; G-2, the 1000 line with transaction 1, is left
            ' out.
            Assert.Contains("G-3", text)
            Assert.DoesNotContain("G-2", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ContractsSumThePaymentsPerContract()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FFContractsToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
            f.cboProject.SelectedItem = f.cboProject.Items.Cast(Of Object)().First(Function(i) CStr(i.Naziv) = "FAFI")
            f.cboIzvor.SelectedIndex = 0 : f.cboValuta.SelectedIndex = 0 : f.rbAna.Checked = True
            f.txtOdDat.Text = DanText : f.txtDoDat.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("C-FAFI", text)
            Assert.Contains("Partner FAFI", text)
            ' 320 is the financier's 80 percent of the 400 paid under C-FAFI.
            Assert.Contains("320", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub ReportRs1ComparesTheFinancingPlanWithTheSpending()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().RSIzvjestaj1ToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.RSFormUpitna1
            f.cboProject.SelectedItem = f.cboProject.Items.Cast(Of Object)().First(Function(i) CStr(i.Naziv) = "FAFI")
            f.cboValuta1.SelectedIndex = 0 : f.cboValuta2.SelectedIndex = 0
            f.txtDatum.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("RSReport1", text)
            Assert.Contains("1. STRUKTURA FINANSIRANJA", text)
            ' The source's local name and its Q1 budget of 2000 from Seed.
            Assert.Contains("Izvor FAFI", text)
            Assert.Contains("2000", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub AnnualReportSetsTheYearsFinancingOfAProject()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FFAnualToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.AnnualForm
            f.cboProject.SelectedItem = f.cboProject.Items.Cast(Of Object)().First(Function(i) CStr(i.Naziv) = "FAFI")
            f.cboValuta.SelectedIndex = 0 : f.rb1.Checked = True
            ' Up to the 31st of December of Dan's year, so the whole year's budget counts.
            f.txtDoDat.Text = FormatDateTime(New Date(Dan.Year, 12, 31), DateFormat.ShortDate)
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("(Annual1.rpt)", text)
            Assert.Contains("FINANCING" & vbTab & "By Source" & vbTab & "Source FAFI", text)
            Assert.Contains(vbTab & "2000" & vbTab & "2000", text)
            Assert.Contains("Activity FAFI", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub CostsWizardReportsTheExpendituresOfTheCheckedItems()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FINTroskoviToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaAllForm
            ' Checks every item of all eight lists, so no filter leaves out the Workshop line.
            For Each lv In {f.LVProjekti, f.LVGrupeTroskova, f.LVTroskovi, f.LVKomponente, f.LVAktivnosti, f.LVIzvori, f.LVObrJed, f.LVGrupe}
                For Each i As ListViewItem In lv.Items
                    i.Checked = True
                Next
            Next
            f.txtOdDat.Text = DanText : f.txtDoDat.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("Workshop", text)
            Assert.Contains("Travel", text)
            Assert.Contains("400", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    ' Contract C-FAFI in region Kanton FAFI A, another contract in Kanton FAFI B: with only B checked, the Travel
    ' expense of C-FAFI is left out.
    <Fact>
    Public Sub CostsWizardLeavesOutTheUncheckedRegions()
        ' Inserts the town if missing and returns its ID in one batch; its region is "Kanton "
        ' plus the given text.
        Dim grad = Function(n As String) db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblGradovi WHERE GradNaziv = N'Grad " & n & "') INSERT INTO dbo.tblGradovi (GradNaziv, Regija) VALUES (N'Grad " & n & "', N'Kanton " & n & "'); SELECT GradID FROM dbo.tblGradovi WHERE GradNaziv = N'Grad " & n & "'")
        db.Scalar("UPDATE dbo.tblTenderi SET GradID = " & CInt(grad("FAFI A")) & " WHERE WBCode = N'C-FAFI'")
        ' A second contract holding only code and town, so region B has a contract.
        db.Scalar("INSERT INTO dbo.tblTenderi (WBCode, GradID) VALUES (N'C-FAFI-B', " & CInt(grad("FAFI B")) & ")")
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().FINTroskoviToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.UpitnaAllForm
                For Each i As ListViewItem In f.LVKantoni.Items
                    ' Only region B is checked; C-FAFI's Travel line lies in region A.
                    i.Checked = (i.Text = "Kanton FAFI B")
                Next
                f.txtOdDat.Text = DanText : f.txtDoDat.Text = DanText
                f.cmdPrint.PerformClick()
                Assert.DoesNotContain("Travel", Ui.Shown("ReportForm"))
                Assert.Empty(ui.Messages)
            End Using
        Finally
            ' Puts C-FAFI back with no town, as Seed leaves it, and removes the B contract, even
            ' when the test fails.
            db.Scalar("UPDATE dbo.tblTenderi SET GradID = NULL WHERE WBCode = N'C-FAFI'; DELETE FROM dbo.tblTenderi WHERE WBCode = N'C-FAFI-B'")
        End Try
    End Sub
    <Fact>
    Public Sub BudgetChangesAndPrintsTheQuartersOfASourcesBudget()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BudgetToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BudgetFrom
            f.cboGodina.SelectedIndex = 0
            f.LB.SelectedItems.Clear()
            f.LB.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = "FAFI").Selected = True
            Ui.Pump()
            f.LV.SelectedItems.Clear()
            ' Column 3 holds the source's name; this row is Plan B.
            f.LV.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(3).Text = "Source FAFI B").Selected = True
            f.cmdModify.PerformClick()
            ' Modify loads the row's quarters; Q1 shows the seeded 100.
            Assert.Equal("100,00", f.txtQ1.Text)
            f.txtQ2.Text = "500"
            ' The first cmdPrint saves the change; the list's column 8 then shows the year total
            ' 100 + 500 = 600.
            f.cmdPrint.PerformClick()
            Assert.Equal(500, CDbl(db.Scalar("SELECT Q2 FROM dbo.tblBudget WHERE Opis = N'Plan B'")))
            Assert.Equal("600,00", f.LV.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(3).Text = "Source FAFI B").SubItems(8).Text)
            ' The second press opens the budget print dialog, filled below.
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Dim u = CalnoVex.My.MyProject.Forms.UpitnaBudget
            For Each i As ListViewItem In u.LVProjekti.Items
                i.Checked = (i.SubItems(1).Text = "FAFI")
            Next
            u.rbIzvori.Checked = True
            u.cmdPrint.PerformClick()
            ' Quarters 100, 500, 0 and 0, total 600.
            Assert.Contains("Source FAFI B" & vbTab & "100" & vbTab & "500" & vbTab & "0" & vbTab & "0" & vbTab & "600", Ui.Shown("ReportForm"))
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub SourcesAndUsesOfFundsSetsReceiptsAgainstExpenditures()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FFUsesOfFundsToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
            f.cboProject.SelectedItem = f.cboProject.Items.Cast(Of Object)().First(Function(i) CStr(i.Naziv) = "FAFI")
            f.cboValuta.SelectedIndex = 0
            f.txtOdDat.Text = DanText : f.txtDoDat.Text = DanText
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("SourcesAndUsesOfFunds", text)
            Assert.Contains(vbTab & "Source FAFI" & vbTab, text)
            Assert.Contains(vbTab & "400" & vbTab & "400" & vbTab, text)
            ' A cell starting with "-Source FAFI" is also expected in the report.
            Assert.Contains("-Source FAFI" & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub BudgetExecutionReportsTheExpendituresByCostGroup()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BudgetIzvrsenjeToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaBudget
            For Each i As ListViewItem In f.LVProjekti.Items
                i.Checked = (i.SubItems(1).Text = "FAFI")
            Next
            ' rbTroskovi groups by cost; Travel sits under Group FAFI because Seed moves it there.
            f.rbTroskovi.Checked = True : f.cboValuta.SelectedIndex = 0
            f.txtOdDat.Text = FormatDateTime(Dan, DateFormat.ShortDate) : f.txtDoDat.Text = f.txtOdDat.Text
            f.cmdPrint.PerformClick()
            Dim text = Ui.Shown("ReportForm")
            Assert.Contains("BudgetIzvrsenjeTroskovi", text)
            Assert.Contains("Group FAFI", text)
            ' Both amounts are the 400 of the 8002 transaction 5 line.
            Assert.Contains("Travel" & vbTab & "400" & vbTab & "400", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
End Class
